Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports WordHost

''' <summary>
''' What the admin menu's tests share: a template with a document in the host, started behind the
''' licence check as the ConfigPro branch of Set_TemplateInitialize leaves the ribbon (the admin
''' buttons shown, the configuration loaded with the checker) with an edition for which the editor
''' opens, and User, who answers the dialogs as they come up.
''' </summary>
Public MustInherit Class AdminMenuHome

    Protected Host As Host
    Protected Template As String
    Protected ConfigFolder As String

    ''' <summary>
    ''' The Free install, a template Report.dotx in a folder of its own and a document attached to it,
    ''' started in the host.
    ''' </summary>
    Protected Sub Start()
        TestHome.InstallFree()
        Dim Folder As String = Path.Combine(TestHome.Root, "tpl" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Template = Path.Combine(Folder, "Report.dotx")
        File.WriteAllText(Template, "Normal" & vbTab & "Report template" & vbLf)
        ConfigFolder = Path.Combine(Folder, "Report")
        Host = Host.Start(TestHome.NewDocument(Template, "Normal" & vbTab & "Introduction", "Normal" & vbTab & "Text."))
    End Sub

    Protected ReadOnly Property Ribbon As Object
        Get
            Return Host.Ribbon
        End Get
    End Property

    Protected ReadOnly Property ConfigFile As String
        Get
            Return ConfigFolder & "\Template.config"
        End Get
    End Property

    ''' <summary>
    ''' As the ConfigPro branch leaves the ribbon: New enabled without a configuration, Edit, View and
    ''' Upload with one, which is then loaded with the checker; the edition is one the editor opens for.
    ''' </summary>
    Protected Sub BehindTheLicence()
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
    Protected Function CreateConfig(Optional ByVal Folder As String = Nothing) As Object
        If Folder Is Nothing Then Folder = ConfigFolder
        Directory.CreateDirectory(Folder & "\Icon")
        Dim Config As Object = Activator.CreateInstance(AddInType("AuthoringPro_Config"))
        Config.Create(Folder & "\Template.config")
        Config.HeadingStyle(0).Ribbon.Visible = True
        Config.Save(True, False)
        Return Config
    End Function

    Protected Function AddInType(ByVal Name As String) As Type
        Return Ribbon.GetType().Assembly.GetType("Authoring_Pro." & Name, True)
    End Function

    ''' <summary>
    ''' A text of the add-in's resources (My.Resources.AP_Message, AP_ErrorMessage).
    ''' </summary>
    Protected Function Text(ByVal Resource As String, ByVal Name As String) As String
        Return CStr(AddInType("My.Resources." & Resource).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
    End Function

    ''' <summary>
    ''' What the message bar shows.
    ''' </summary>
    Protected Function MessageBarText() As String
        For Each f As Form In Application.OpenForms
            If f.Name = "frmMessageBar" Then Return f.Controls.Find("lblMessage", True)(0).Text
        Next
        Return ""
    End Function

    Protected Shared Function IsReadOnly(ByVal FileName As String) As Boolean
        Return (File.GetAttributes(FileName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly
    End Function

    ''' <summary>
    ''' The user at the dialogs a click opens (Dialogs), with the steps of the admin menu's windows.
    ''' </summary>
    Protected NotInheritable Class User
        Inherits Dialogs

        Public Sub New(ByVal ParamArray Steps() As Func(Of Form, Boolean))
            MyBase.New(Steps)
        End Sub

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
    End Class
End Class
