Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports WordHost
Imports Xunit

''' <summary>
''' The template admin menu (the Office menu's mbTemplateAdmin): new, edit, view and upload
''' configuration, help, about and language. Each test starts behind the licence check, as the
''' ConfigPro branch of Set_TemplateInitialize leaves the ribbon (the admin buttons shown, the
''' configuration loaded with the checker) with an edition for which the editor opens; the dialogs are
''' answered by User as they come up.
''' </summary>
Public Class AdminMenuTests

    Private Host As Host
    Private Template As String
    Private ConfigFolder As String

    ''' <summary>
    ''' The Free install, a template Report.dotx in a folder of its own and a document attached to it,
    ''' started in the host.
    ''' </summary>
    Private Sub Start()
        TestHome.InstallFree()
        ' A file dialog given no folder starts on the desktop, which must exist.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", TestHome.Root)
        Dim Folder As String = Path.Combine(TestHome.Root, "tpl" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Template = Path.Combine(Folder, "Report.dotx")
        File.WriteAllText(Template, "Normal" & vbTab & "Report template" & vbLf)
        ConfigFolder = Path.Combine(Folder, "Report")
        Host = Host.Start(TestHome.NewDocument(Template, "Normal" & vbTab & "Introduction", "Normal" & vbTab & "Text."))
    End Sub

    Private ReadOnly Property Ribbon As Object
        Get
            Return Host.Ribbon
        End Get
    End Property

    Private ReadOnly Property ConfigFile As String
        Get
            Return ConfigFolder & "\Template.config"
        End Get
    End Property

    ''' <summary>
    ''' As the ConfigPro branch leaves the ribbon: New enabled without a configuration, Edit, View and
    ''' Upload with one, which is then loaded with the checker; the edition is one the editor opens for.
    ''' </summary>
    Private Sub BehindTheLicence()
        Dim ConfigExisted As Boolean = File.Exists(ConfigFile)
        If ConfigExisted Then
            Ribbon.GetType().GetMethod("Load_TemplateConfig", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(String), GetType(Boolean)}, Nothing).Invoke(Ribbon, New Object() {ConfigFolder & "\Template.config", True})
        End If
        For Each Name As String In {"btnNewConfig", "btnEditConfig", "btnViewConfig", "btnUpload"}
            Host.Find(Name).Visible = True
            Host.Find(Name).Enabled = ConfigExisted
        Next
        Host.Find("btnNewConfig").Enabled = Not ConfigExisted
        Host.Find("tabAuthoringPro").Visible = ConfigExisted
        Ribbon.GetType().GetField("edition", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Ribbon, AP_Licence.Checker.EditionType.Perfect)
    End Sub

    ''' <summary>
    ''' A configuration made as New's No makes it (AuthoringPro_Config.Create), with the first heading
    ''' button shown (unlabelled, no style yet).
    ''' </summary>
    Private Function CreateConfig(Optional ByVal Folder As String = Nothing) As Object
        If Folder Is Nothing Then Folder = ConfigFolder
        Directory.CreateDirectory(Folder & "\Icon")
        Dim Config As Object = Activator.CreateInstance(AddInType("AuthoringPro_Config"))
        Config.Create(Folder & "\Template.config")
        Config.HeadingStyle(0).Ribbon.Visible = True
        Config.Save(True, False)
        Return Config
    End Function

    Private Function AddInType(ByVal Name As String) As Type
        Return Ribbon.GetType().Assembly.GetType("Authoring_Pro." & Name, True)
    End Function

    ''' <summary>
    ''' A text of the add-in's resources (My.Resources.AP_Message, AP_ErrorMessage).
    ''' </summary>
    Private Function Text(ByVal Resource As String, ByVal Name As String) As String
        Return CStr(AddInType("My.Resources." & Resource).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
    End Function

    ''' <summary>
    ''' What the message bar shows.
    ''' </summary>
    Private Function MessageBarText() As String
        For Each f As Form In Application.OpenForms
            If f.Name = "frmMessageBar" Then Return f.Controls.Find("lblMessage", True)(0).Text
        Next
        Return ""
    End Function

    Private Shared Function IsReadOnly(ByVal FileName As String) As Boolean
        Return (File.GetAttributes(FileName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly
    End Function

    <Fact>
    Public Sub NewConfig_No_CreatesFolderIconsAndConfiguration_ThenOpensTheEditor()
        Start()
        Try
            BehindTheLicence()
            Using U As New User(User.Answer("No"), User.CloseForm("frmTemplateEditor"))
                Host.Click("btnNewConfig")
                Assert.Equal(Text("AP_Message", "String3"), U.Seen(0))
                Assert.Equal("frmTemplateEditor", U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            Assert.True(Directory.Exists(ConfigFolder & "/Icon"))
            Dim Config As Object = Activator.CreateInstance(AddInType("AuthoringPro_Config"), New Object() {ConfigFile, False})
            Assert.Equal(9, Config.HeadingStyle.Count)
            Assert.Equal(5, Config.Checker.Count)
            Assert.Equal("Report.dotx", Config.TemplateName)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub NewConfig_Yes_CopiesTheConfigurationOfAnotherTemplate()
        Start()
        Try
            Dim Other As String = Path.Combine(Path.GetDirectoryName(Template), "Other")
            File.WriteAllText(Other & ".dotx", "Normal" & vbTab & "Other template" & vbLf)
            CreateConfig(Other)
            File.WriteAllText(Other & "/Icon/logo.png", "icon")
            BehindTheLicence()
            Using U As New User(User.Answer("Yes"), User.ChooseFile(Other & ".dotx"), User.CloseForm("frmTemplateEditor"))
                Host.Click("btnNewConfig")
                Assert.Equal(0, U.Left)
            End Using
            Assert.Equal(File.ReadAllBytes(Other & "/Template.config"), File.ReadAllBytes(ConfigFolder & "/Template.config"))
            Assert.Equal("icon", File.ReadAllText(ConfigFolder & "/Icon/logo.png"))
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub EditConfig_HeadingLabelSaved_ReloadShowsItOnTheRibbon()
        Start()
        Try
            CreateConfig()
            BehindTheLicence()
            Assert.False(Host.Find("btnHeading1").ShowLabel)
            Using U As New User(User.EditHeading1("Chapter", "Heading 1"), User.Answer("No"))
                Host.Click("btnEditConfig")
                Assert.Equal(Text("AP_Message", "String8"), U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            ' Saving writes the views too (the checker's with the Perfect editions).
            Assert.True(File.Exists(ConfigFolder & "/View/Template config.html"))
            Assert.True(File.Exists(ConfigFolder & "/View/Checker config.html"))

            BehindTheLicence()
            Assert.True(Host.Find("btnHeading1").Visible)
            Assert.Equal("Chapter", Host.Find("btnHeading1").Label)
            Host.Document.Paragraphs(1).Range.Select()
            Host.Click("btnHeading1")
            Assert.Equal("Heading 1", CStr(Host.Document.Paragraphs(1).Style.ToString))
        Finally
            Host.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' An image file chosen as a button's icon is copied into the configuration's icon folder and
    ''' shown on the ribbon after the reload.
    ''' </summary>
    <Fact>
    Public Sub EditConfig_IconFileCopiedIntoTheIconFolder()
        Start()
        Try
            CreateConfig()
            BehindTheLicence()
            Dim Picture As String = Path.Combine(TestHome.Root, "logo.png")
            Using b As New Drawing.Bitmap(16, 16)
                b.Save(Picture, Drawing.Imaging.ImageFormat.Png)
            End Using
            Using U As New User(User.EditHeading1("Chapter", "Heading 1", True), User.ChooseIconFile(Picture), User.Answer("No"))
                Host.Click("btnEditConfig")
                Assert.Equal(0, U.Left)
            End Using
            Assert.True(File.Exists(ConfigFolder & "/Icon/logo.png"))
            BehindTheLicence()
            Assert.NotNull(Host.Find("btnHeading1").Image)
        Finally
            Host.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' The editor's Import takes the ticked parts of another configuration; Save keeps them.
    ''' </summary>
    <Fact>
    Public Sub EditConfig_ImportsTheTickedPartsOfAnotherConfiguration()
        Start()
        Try
            CreateConfig()
            Dim Other As String = Path.Combine(Path.GetDirectoryName(Template), "Other")
            Dim OtherConfig As Object = CreateConfig(Other)
            OtherConfig.HeadingStyle(0).Ribbon.LabelName = "Part"
            OtherConfig.HeadingStyle(0).StyleName = "Heading 1"
            OtherConfig.BodyStyle(0).Ribbon.LabelName = "Body"
            OtherConfig.Save(True, False)
            BehindTheLicence()
            Using U As New User(User.ImportInEditor(), User.ChooseFile(Other & "/Template.config"), User.TickImport(0, 0), User.Answer("No"))
                Host.Click("btnEditConfig")
                Assert.Equal(0, U.Left)
            End Using
            BehindTheLicence()
            Assert.Equal("Part", Host.Find("btnHeading1").Label)
            Dim Saved As Object = Activator.CreateInstance(AddInType("AuthoringPro_Config"), New Object() {ConfigFile, False})
            Assert.Null(Saved.BodyStyle(0).Ribbon.LabelName)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Upload_CopiesTemplateAndConfigurationReadOnly()
        Start()
        Try
            CreateConfig()
            BehindTheLicence()
            Dim Target As String = Path.Combine(TestHome.Root, "pub" & Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(Target)
            Using U As New User(User.ChooseFolder(Target), User.Answer("OK"))
                Host.Click("btnUpload")
                Assert.Equal(String.Format(Text("AP_Message", "String10"), "Report.dotx", Target), U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            Assert.Equal(File.ReadAllText(Template), File.ReadAllText(Target & "/Report.dotx"))
            Assert.True(IsReadOnly(Target & "/Report.dotx"))
            Assert.True(File.Exists(Target & "/Report/Template.config"))
            Assert.True(IsReadOnly(Target & "/Report/Template.config"))
            Assert.Equal(Text("AP_Message", "String12"), MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Upload_RefusesTheTemplatesOwnFolder()
        Start()
        Try
            CreateConfig()
            BehindTheLicence()
            Dim Before As String() = Directory.GetFileSystemEntries(Path.GetDirectoryName(Template))
            Using U As New User(User.ChooseFolder(Path.GetDirectoryName(Template)), User.Answer("OK"))
                Host.Click("btnUpload")
                Assert.Equal(Text("AP_ErrorMessage", "String8"), U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            Assert.Equal(Before, Directory.GetFileSystemEntries(Path.GetDirectoryName(Template)))
            Assert.False(IsReadOnly(Template))
        Finally
            Host.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Mono opens a document file only through a viewer; without one (as here) the view is not
    ''' shown and the message bar names the file that was handed on.
    ''' </summary>
    <Fact>
    Public Sub ViewConfig_WritesTheMissingViewsAndOpensThem()
        Start()
        Try
            CreateConfig()
            BehindTheLicence()
            Host.Click("btnViewConfig")
            Dim Html As String = File.ReadAllText(ConfigFolder & "/View/Template config.html")
            Assert.Contains("Report.dotx", Html)
            Assert.True(File.Exists(ConfigFolder & "/View/Checker config.html"))
            Assert.StartsWith(String.Format(Text("AP_ErrorMessage", "File_NotOpened"), ConfigFolder & "\View\Checker config.html"), MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Theory>
    <InlineData("ja-JP")>
    <InlineData("en")>
    Public Sub Help_OpensTheInstalledPageOfTheLanguage(ByVal Language As String)
        Start()
        Try
            Registry.CurrentUser.CreateSubKey(TestHome.RegLocation).SetValue("Lang", Language)
            Host.Click("btnHelp")
            Dim Page As String = TestHome.InstallFolder & "Help." & Language & ".html"
            Assert.True(File.Exists(Page))
            Assert.StartsWith(String.Format(Text("AP_ErrorMessage", "File_NotOpened"), Page), MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsProductVersionCompanyAndEdition()
        Start()
        Try
            Using U As New User(User.Answer("OK"))
                Host.Click("btnAbort")
                Assert.Equal("Authoring Pro " & AddInType("AP_Common").GetMethod("Get_ProgramVersion").Invoke(Nothing, Nothing) & vbCrLf & "torviVia" & vbCrLf & vbCrLf & String.Format(Text("AP_Message", "About_Edition"), "LC_Free"), U.Seen(0))
            End Using
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Language_Japanese_IsKeptAndSetAtTheNextStart()
        Start()
        Try
            Using U As New User(User.Answer("Yes"), User.Answer("OK"))
                Host.Click("btnLanguage")
                Assert.Equal(Text("AP_Message", "Language_Changed"), U.Seen(1))
            End Using
            Assert.Equal("ja-JP", Registry.CurrentUser.OpenSubKey(TestHome.RegLocation).GetValue("Lang"))
            Host.Stop()
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
            Host = Host.Start(TestHome.NewDocument(Template, "Normal" & vbTab & "Text."))
            Assert.Equal("ja-JP", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        Finally
            Host.Stop()
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
        End Try
    End Sub

    ''' <summary>
    ''' The user at the dialogs a click opens: each step acts on the modal window that came up last
    ''' (after the click that opened it has returned to the window's message loop). Seen lists what
    ''' each step saw: a message box's text, another window's type name.
    ''' </summary>
    Private NotInheritable Class User
        Implements IDisposable

        Private ReadOnly Steps As New List(Of Func(Of Form, Boolean))
        Private ReadOnly Timer As New Timer With {.Interval = 100}
        Private Handled As Form
        Private Idle As Integer
        Public ReadOnly Seen As New List(Of String)

        Public Sub New(ByVal ParamArray Steps() As Func(Of Form, Boolean))
            For Each s In Steps
                Me.Steps.Add(s)
            Next
            Current = Me
            AddHandler Timer.Tick, AddressOf Tick
            Timer.Start()
        End Sub

        ''' <summary>
        ''' The steps not taken.
        ''' </summary>
        Public ReadOnly Property Left As Integer
            Get
                Return Steps.Count
            End Get
        End Property

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
            Dim Top As Form = Nothing
            For Each f As Form In Application.OpenForms
                If f.Visible AndAlso f.Modal Then Top = f
            Next
            If Top Is Nothing OrElse Top Is Handled Then Exit Sub
            ' A window no step takes would block the test: it is closed after five seconds.
            Idle += 1
            If Idle > 50 Then
                Seen.Add("unexpected " & Top.GetType.Name & " " & Top.Text & " " & CStr(Field(Top, "msgbox_text")))
                Idle = 0
                Top.Close()
                Exit Sub
            End If
            If Steps.Count = 0 Then Exit Sub
            ' A step leaves the list while it runs: a window it opens goes to the next one.
            Dim [Step] As Func(Of Form, Boolean) = Steps(0)
            Steps.RemoveAt(0)
            Handled = Top
            Top.BeginInvoke(New Action(Sub()
                                           If [Step](Top) Then
                                               Idle = 0
                                           Else
                                               Steps.Insert(0, [Step])
                                               Handled = Nothing
                                           End If
                                       End Sub))
        End Sub

        Private Shared Function Field(ByVal o As Object, ByVal Name As String, Optional ByVal Type As Type = Nothing) As Object
            Dim f As FieldInfo = If(Type, o.GetType()).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance)
            Return If(f Is Nothing, Nothing, f.GetValue(o))
        End Function

        ''' <summary>
        ''' Clicks the message box's button of that text.
        ''' </summary>
        Public Shared Function Answer(ByVal ButtonText As String) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       For Each b As Button In f.Controls.OfType(Of Button)()
                           If b.Text = ButtonText Then
                               Current.Seen.Add(CStr(Field(f, "msgbox_text")))
                               b.PerformClick()
                               Return True
                           End If
                       Next
                       Return False
                   End Function
        End Function

        ''' <summary>
        ''' Closes the window of that type name.
        ''' </summary>
        Public Shared Function CloseForm(ByVal TypeName As String) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       If f.GetType.Name <> TypeName Then Return False
                       Current.Seen.Add(TypeName)
                       f.Close()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' In the file dialog, enters the file's name and clicks Open.
        ''' </summary>
        Public Shared Function ChooseFile(ByVal FileName As String) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       Dim Dialog As Object = Field(f, "owner")
                       If Not TypeOf Dialog Is FileDialog Then Return False
                       Current.Seen.Add(f.Text)
                       CType(Field(Dialog, "fileNameComboBox", GetType(FileDialog)), ComboBox).Text = FileName
                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' In the template editor: Import (its dialogs go to the next steps), then Save and close.
        ''' </summary>
        Public Shared Function ImportInEditor() As Func(Of Form, Boolean)
            Return Function(f As Form)
                       If f.GetType.Name <> "frmTemplateEditor" Then Return False
                       Current.Seen.Add(f.GetType.Name)
                       CType(f.Controls.Find("btnImport", True)(0), Button).PerformClick()
                       CType(f.Controls.Find("btnSave", True)(0), Button).PerformClick()
                       f.Close()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' In the import dialog, ticks one part (group, item) and clicks OK.
        ''' </summary>
        Public Shared Function TickImport(ByVal Group As Integer, ByVal Item As Integer) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       If f.GetType.Name <> "frmConfigImporter" Then Return False
                       Current.Seen.Add(f.GetType.Name)
                       CType(f.Controls.Find("tvImportName", True)(0), TreeView).Nodes(Group).Nodes(Item).Checked = True
                       CType(f.Controls.Find("cmdOK", True)(0), Button).PerformClick()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' In the folder browser, opens the tree down to the folder, selects it and clicks OK.
        ''' </summary>
        Public Shared Function ChooseFolder(ByVal Folder As String) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       Dim Tree As TreeView = f.Controls.OfType(Of TreeView)().FirstOrDefault()
                       If Tree Is Nothing Then Return False
                       Current.Seen.Add(f.Text)
                       Dim RealPath = Function(n As TreeNode) CStr(n.GetType().GetProperty("RealPath", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(n))
                       Dim Node As TreeNode = Tree.Nodes(0)
                       For i As Integer = 1 To 30
                           If RealPath(Node) = Folder Then Exit For
                           Node.Expand()
                           Dim [Next] As TreeNode = Nothing
                           For Each c As TreeNode In Node.Nodes
                               Dim p As String = RealPath(c)
                               If p = "MyComputer://" AndAlso [Next] Is Nothing Then [Next] = c
                               If p IsNot Nothing AndAlso p.StartsWith("/") AndAlso (Folder & "/").StartsWith(p.TrimEnd("/"c) & "/") AndAlso ([Next] Is Nothing OrElse RealPath([Next]) = "MyComputer://" OrElse p.Length > RealPath([Next]).Length) Then [Next] = c
                           Next
                           If [Next] Is Nothing Then Exit For
                           Node = [Next]
                       Next
                       Tree.SelectedNode = Node
                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' In the template editor's first editor (the heading styles): gives the first button the label
        ''' and the style, saves and closes the editor.
        ''' </summary>
        Public Shared Function EditHeading1(ByVal Label As String, ByVal Style As String, Optional ByVal ChooseIcon As Boolean = False) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       If f.GetType.Name <> "frmTemplateEditor" Then Return False
                       Current.Seen.Add(f.GetType.Name)
                       Dim Grid As DataGridView = CType(f.Controls.Find("EditorDataGridView", True)(0), DataGridView)
                       ' Label (column 2): typed into the cell.
                       Grid.CurrentCell = Grid(2, 0)
                       Grid.BeginEdit(True)
                       Grid.EditingControl.Text = Label
                       Grid.EndEdit()
                       ' Style (column 4): chosen from the cell's list.
                       Grid.CurrentCell = Grid(4, 0)
                       Grid.BeginEdit(True)
                       CType(Grid.EditingControl, ComboBox).SelectedItem = Style
                       Grid.EndEdit()
                       ' Icon (column 3): a click opens the icon dialog.
                       If ChooseIcon Then Grid.GetType().GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(3, 0)})
                       CType(f.Controls.Find("btnSave", True)(0), Button).PerformClick()
                       f.Close()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' In the icon dialog, chooses an image file and clicks OK.
        ''' </summary>
        Public Shared Function ChooseIconFile(ByVal FileName As String) As Func(Of Form, Boolean)
            Return Function(f As Form)
                       If f.GetType.Name <> "frmSelectIcon" Then Return False
                       Current.Seen.Add(f.GetType.Name)
                       CType(f.Controls.Find("optImageFile", True)(0), RadioButton).Checked = True
                       f.Controls.Find("txtImageFileName", True)(0).Text = FileName
                       CType(f.Controls.Find("cmdOK", True)(0), Button).PerformClick()
                       Return True
                   End Function
        End Function

        ''' <summary>
        ''' The User whose steps run now (one at a time).
        ''' </summary>
        Private Shared Current As User

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Stop()
            Timer.Dispose()
            Current = Nothing
        End Sub
    End Class
End Class
