Imports System.Collections.Specialized
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests' temporary home: this process's registry and ApplicationData point at a folder emptied
''' at each run (Mono keeps the registry in files under a folder it reads once; ApplicationData
''' follows XDG_CONFIG_HOME), so the real ones stay untouched. InstallFree installs the add-in there
''' as the installer's example does; NewDocument writes a document in the Word stand-in's format.
''' </summary>
Public Module TestHome
    Public Const RegLocation As String = "SOFTWARE\torviVia\Authoring Pro"
    ''' <summary>
    ''' One per test process, so that runs side by side leave each other alone; removed at the end.
    ''' </summary>
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "AuthoringPro.Tests-home-" & Process.GetCurrentProcess().Id)
    ' Written with "/": Mono looks for the installed add-in's dllmap (Authoring Pro.dll.config) by the
    ' path it was loaded from, and finds none in a path with "\".
    Private ReadOnly Profile As String = Root & "/tester"
    Public ReadOnly AppData As String = Profile & "/AppData/Roaming"
    ''' <summary>
    ''' The install folder; the Free install puts "Authoring Pro.dotm" here too.
    ''' </summary>
    Public ReadOnly InstallFolder As String = AppData & "\torviVia\Authoring Pro\"

    Sub New()
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
        Dim KeyHandler As Type = GetType(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
        If KeyHandler Is Nothing Then Throw New PlatformNotSupportedException("The tests run under Mono.")
        KeyHandler.GetField("user_store", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, Path.Combine(Root, "registry-user"))
        KeyHandler.GetField("machine_store", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, Path.Combine(Root, "registry-machine"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", AppData)
        ' The add-in's user settings (My.Settings) are kept under local application data.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Profile & "/AppData/Local")
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                           Try
                                                               Directory.Delete(Root, True)
                                                           Catch ex As IOException
                                                           End Try
                                                       End Sub
    End Sub

    ''' <summary>
    ''' Nothing installed, then the Free edition: the add-in's files (this test's build output holds
    ''' them, the ja-JP satellite in its sub-folder) copied into the install folder and the installer's Setup run.
    ''' </summary>
    Public Sub InstallFree()
        Registry.CurrentUser.DeleteSubKeyTree(RegLocation, False)
        If Directory.Exists(Profile) Then Directory.Delete(Profile, True)
        Directory.CreateDirectory(InstallFolder)
        Dim Source As String = Path.GetDirectoryName(GetType(TestHome).Assembly.Location)
        For Each File1 As String In Directory.GetFiles(Source, "*", SearchOption.AllDirectories)
            Dim Target As String = InstallFolder & File1.Substring(Source.Length + 1)
            Directory.CreateDirectory(Path.GetDirectoryName(Target))
            File.Copy(File1, Target, True)
        Next
        Dim Parameters As New StringDictionary
        Parameters("RegLocation") = RegLocation
        Parameters("RoamingSubDir") = "\torviVia\Authoring Pro"
        Parameters("TargetDir") = InstallFolder
        Parameters("InstallerDir") = InstallFolder
        Call New AP_Installation.Setup().Executer(Parameters, AP_Licence.Checker.EditionType.FreeEdition)
    End Sub

    ''' <summary>
    ''' A document attached to the template, with paragraphs given as "style" &amp; vbTab &amp; "text".
    ''' </summary>
    Public Function NewDocument(ByVal Template As String, ByVal ParamArray Paragraphs() As String) As String
        Dim FileName As String = Path.Combine(Root, "doc" & Guid.NewGuid.ToString("N") & ".docx")
        File.WriteAllText(FileName, "#template " & Template & vbLf & String.Join(vbLf, Paragraphs) & vbLf)
        Return FileName
    End Function
End Module
