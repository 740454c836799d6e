Imports System.IO
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' View and Help of the admin menu. Mono opens a document file only through a viewer; without one
''' (as here) the file is not shown and the message bar names the file that was handed on.
''' </summary>
Public Class OpenFileTests
    Inherits AdminMenuHome

    ''' <summary>
    ''' One run of the host: the views written where missing and opened, then the help page of each
    ''' language. It ends without the host's collection of garbage (see the project file).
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
End Class
