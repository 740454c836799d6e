Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports WordHost
Imports Xunit

''' <summary>
''' The template admin menu (the Office menu's mbTemplateAdmin): new, edit and upload configuration,
''' about and language (view and help, which open files, are in OpenFile/).
''' </summary>
Public Class AdminMenuTests
    Inherits AdminMenuHome

    <Fact>
    Public Sub NewConfig_No_CreatesFolderIconsAndConfiguration_ThenOpensTheEditor()
        ' With no configuration yet, BehindTheLicence leaves only New enabled; the steps answer
        ' the first message No and close the editor that follows.
        Start()
        Try
            BehindTheLicence()
            Using U As New User(User.Answer("No"), User.CloseForm("frmTemplateEditor"))
                Host.Click("btnNewConfig")
                ' Seen holds what each step met, in order: the resource message first, then the
                ' editor's type name.
                Assert.Equal(Text("AP_Message", "String3"), U.Seen(0))
                Assert.Equal("frmTemplateEditor", U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            Assert.True(Directory.Exists(ConfigFolder & "/Icon"))
            ' The file is read back with the second argument False, unlike the editor's True.
            Dim Config As Object = Activator.CreateInstance(AddInType("AuthoringPro_Config"), New Object() {ConfigFile, False})
            ' A new configuration holds 9 heading styles and 5 checkers and records the template's
            ' file name.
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
            ' CreateConfig(Other) writes Other/Template.config and Other/Icon, the same layout
            ' Start expects for Report.dotx and its Report folder.
            CreateConfig(Other)
            File.WriteAllText(Other & "/Icon/logo.png", "icon")
            BehindTheLicence()
            ' Yes leads to a file dialog where the other template is chosen, then to the editor
            ' for the copied configuration.
            Using U As New User(User.Answer("Yes"), User.ChooseFile(Other & ".dotx"), User.CloseForm("frmTemplateEditor"))
                Host.Click("btnNewConfig")
                Assert.Equal(0, U.Left)
            End Using
            ' The copy is compared byte for byte, and the extra icon file must come along with the
            ' Icon folder.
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
            ' CreateConfig leaves the first heading button unlabelled, so no label is shown before
            ' editing.
            Assert.False(Host.Find("btnHeading1").ShowLabel)
            ' The editor sets the label Chapter and the style Heading 1 on row 0, saves and
            ' closes. The message that follows (String8, checked as Seen(1)) is answered No.
            Using U As New User(User.EditHeading1("Chapter", "Heading 1"), User.Answer("No"))
                Host.Click("btnEditConfig")
                Assert.Equal(Text("AP_Message", "String8"), U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            ' Saving writes the views too (the checker's with the Perfect editions).
            Assert.True(File.Exists(ConfigFolder & "/View/Template config.html"))
            Assert.True(File.Exists(ConfigFolder & "/View/Checker config.html"))

            ' Calling it again reloads the saved file through Load_TemplateConfig, since the
            ' configuration now exists.
            BehindTheLicence()
            Assert.True(Host.Find("btnHeading1").Visible)
            Assert.Equal("Chapter", Host.Find("btnHeading1").Label)
            ' Selecting the first paragraph makes the button apply its style there, which shows
            ' that the saved style name took effect.
            Host.Document.Paragraphs(1).Range.Select()
            Host.Click("btnHeading1")
            Assert.Equal("Heading 1", CStr(Host.Document.Paragraphs(1).Style.ToString))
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
        ' The import's file dialog is given no folder: it starts on the desktop, which must exist.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", TestHome.Root)
        Try
            CreateConfig()
            Dim Other As String = Path.Combine(Path.GetDirectoryName(Template), "Other")
            Dim OtherConfig As Object = CreateConfig(Other)
            ' Other gets a heading label and style and a body label; only the heading part is
            ' ticked later, so the body label must not arrive.
            OtherConfig.HeadingStyle(0).Ribbon.LabelName = "Part"
            OtherConfig.HeadingStyle(0).StyleName = "Heading 1"
            OtherConfig.BodyStyle(0).Ribbon.LabelName = "Body"
            OtherConfig.Save(True, False)
            BehindTheLicence()
            ' Import opens the file dialog and then the importer. TickImport(0, 0) ticks the first
            ' item of the first group before ImportInEditor goes on to Save and close.
            Using U As New User(User.ImportInEditor(), User.ChooseFile(Other & "/Template.config"), User.TickImport(0, 0), User.Answer("No"))
                Host.Click("btnEditConfig")
                Assert.Equal(0, U.Left)
            End Using
            BehindTheLicence()
            Assert.Equal("Part", Host.Find("btnHeading1").Label)
            Dim Saved As Object = Activator.CreateInstance(AddInType("AuthoringPro_Config"), New Object() {ConfigFile, False})
            ' The body part of Other was not ticked, so the saved body style keeps no label.
            Assert.Null(Saved.BodyStyle(0).Ribbon.LabelName)
        Finally
            ' Reset in Finally so the desktop setting does not carry over to other tests.
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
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
            ' The folder is chosen in the browser, then the confirmation naming the template and
            ' the target is acknowledged.
            Using U As New User(User.ChooseFolder(Target), User.Answer("OK"))
                Host.Click("btnUpload")
                Assert.Equal(String.Format(Text("AP_Message", "String10"), "Report.dotx", Target), U.Seen(1))
                Assert.Equal(0, U.Left)
            End Using
            Assert.Equal(File.ReadAllText(Template), File.ReadAllText(Target & "/Report.dotx"))
            ' Both the template and its configuration folder are copied, and each copy is set
            ' read-only.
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
            ' Choosing the folder the template already lives in yields the error message, and the
            ' folder's entries and the template's writable state stay as before.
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

    <Fact>
    Public Sub About_ShowsProductVersionCompanyAndEdition()
        Start()
        Try
            Using U As New User(User.Answer("OK"))
                ' btnAbort is the About button. With the Free install from Start, the edition
                ' placeholder is filled with LC_Free after the name, version and company lines and
                ' a blank line.
                Host.Click("btnAbort")
                Assert.Equal("Authoring Pro 1.1.0" & vbCrLf & "torviVia" & vbCrLf & vbCrLf & String.Format(Text("AP_Message", "About_Edition"), "LC_Free"), U.Seen(0))
            End Using
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Language_Japanese_IsKeptAndSetAtTheNextStart()
        Start()
        Try
            Assert.Equal("Heading", Host.Find("tgrpHeading").Label)
            ' Yes chooses Japanese and the second dialog confirms it; the choice is written to the
            ' registry as Lang and read at the next start.
            Using U As New User(User.Answer("Yes"), User.Answer("OK"))
                Host.Click("btnLanguage")
                Assert.Equal(Text("AP_Message", "Language_Changed"), U.Seen(1))
            End Using
            Assert.Equal("ja-JP", Registry.CurrentUser.OpenSubKey(TestHome.RegLocation).GetValue("Lang"))
            Host.Stop()
            ' The thread culture is reset before restarting, so ja-JP can only come from the Lang
            ' value read at start.
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
            Host = Host.Start(TestHome.NewDocument(Template, "Normal" & vbTab & "Text."))
            Assert.Equal("ja-JP", Threading.Thread.CurrentThread.CurrentUICulture.Name)
            Assert.Equal("みだし", Host.Find("tgrpHeading").Label)
            ' No switches back. The confirmation is already shown from the Japanese resources, and
            ' the third start shows the English label again.
            Using U As New User(User.Answer("No"), User.Answer("OK"))
                Host.Click("btnLanguage")
                Assert.Equal("言語を設定しました。Word の次回起動時に有効になります。", U.Seen(1))
            End Using
            Host.Stop()
            Host = Host.Start(TestHome.NewDocument(Template, "Normal" & vbTab & "Text."))
            Assert.Equal("Heading", Host.Find("tgrpHeading").Label)
        Finally
            Host.Stop()
            ' Restored even on failure so the next test starts with the invariant UI culture.
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
        End Try
    End Sub
End Class
