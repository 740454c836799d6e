Imports System.IO
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' View and Help of the admin menu, and an icon file chosen in the editor. Mono opens a document file only through a viewer; without one
''' (as here) the file is not shown and the message bar names the file that was handed on.
''' </summary>
Public Class OpenFileTests
    Inherits AdminMenuHome

    ''' <summary>
    ''' One run of the host: the views written where missing and opened, then the help page of each
    ''' language. The tests here end without the host's collection of garbage (see the project file).
    ''' </summary>
    <Fact>
    Public Sub ViewConfigAndHelp_OpenTheirFiles()
        Start()
        CreateConfig()
        BehindTheLicence()
        Host.Click("btnViewConfig")
        Assert.Contains("Report.dotx", File.ReadAllText(ConfigFolder & "/View/Template config.html"))
        Assert.True(File.Exists(ConfigFolder & "/View/Checker config.html"))
        Assert.StartsWith(String.Format(Text("AP_ErrorMessage", "File_NotOpened"), ConfigFolder & "\View\Checker config.html"), MessageBarText())

        For Each Language As String In {"ja-JP", "en"}
            Registry.CurrentUser.CreateSubKey(TestHome.RegLocation).SetValue("Lang", Language)
            Host.Click("btnHelp")
            Dim Page As String = TestHome.InstallFolder & "Help." & Language & ".html"
            Assert.True(File.Exists(Page))
            Assert.StartsWith(String.Format(Text("AP_ErrorMessage", "File_NotOpened"), Page), MessageBarText())
        Next
        Host.AddIn.Stop()
        Host.Application.Quit(False)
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
            Host.AddIn.Stop()
            Host.Application.Quit(False)
        End Try
    End Sub
End Class
