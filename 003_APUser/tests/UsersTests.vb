Imports System.IO
Imports System.Resources
Imports AP_Crypt
Imports AP_Licence.Checker
Imports AP_User
Imports Xunit

''' <summary>
''' Each test gets its own temporary folder holding a freshly created user file, made in the
''' constructor and deleted in Dispose, so no test sees another's registrations.
''' </summary>
Public Class UsersTests
    Implements IDisposable

    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "apuser-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly UserFile As String = Path.Combine(Dir, "user")
    ''' <summary>
    ''' Computer names are handed over encrypted with the ComputerName key, as the program's
    ''' arguments require; entries keep this encrypted form, and Get_DecryptComputerName gives the
    ''' plain name back.
    ''' </summary>
    Private ReadOnly PcA As String = DesCrypt.EncryptString("PC-A", CryptKey.ComputerName)
    Private ReadOnly PcB As String = DesCrypt.EncryptString("PC-B", CryptKey.ComputerName)

    Public Sub New()
        Directory.CreateDirectory(Dir)
        Call New Users().CreateUserFile(UserFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Dir, True)
    End Sub

    ''' <summary>
    ''' Expected texts come from the AP_User assembly's own message resources, so the assertions
    ''' follow whatever those resources hold.
    ''' </summary>
    Private Shared Function Message(ByVal Name As String) As String
        Return New ResourceManager("AP_User.AP_User_Message", GetType(Users).Assembly).GetString(Name)
    End Function

    <Fact>
    Public Sub Program_RegistersComputerOnce_AndUnregistersIt()
        Assert.Equal(0, Program.Main({"1", UserFile, PcA, "VL_Professional", "5"}))
        ' Registering the same computer a second time adds no entry: the one entry takes the later
        ' edition.
        Assert.Equal(0, Program.Main({"1", UserFile, PcA, "VL_PerfectForAuthor", "5"}))

        Dim List As List(Of Users.UserInformation) = Users.GetUser(UserFile)
        Assert.Single(List)
        Assert.Equal("PC-A", List(0).Get_DecryptComputerName())
        Assert.Equal(EditionType.VL_PerfectForAuthor, List(0).Edition)

        ' Argument "2" unregisters the computer, leaving an empty list.
        Assert.Equal(0, Program.Main({"2", UserFile, PcA}))
        Assert.Empty(Users.GetUser(UserFile))
    End Sub

    <Fact>
    Public Sub Program_EndsWithMinusOne_WhenTheUserCountIsUsedUp()
        ' A user count of 1 is filled by PC-A, so registering PC-B must fail.
        Assert.Equal(0, Program.Main({"1", UserFile, PcA, "VL_Professional", "1"}))

        ' The error output is redirected to capture the failure message, then restored in Finally
        ' so that later output is not lost.
        Dim Output As TextWriter = Console.Error
        Dim Err As New StringWriter()
        Console.SetError(Err)
        Try
            Assert.Equal(-1, Program.Main({"1", UserFile, PcB, "VL_Professional", "1"}))
        Finally
            Console.SetError(Output)
        End Try

        Assert.Equal(Message("String2"), Err.ToString().Trim())
        Assert.Equal({PcA}, Users.GetUser(UserFile).Select(Function(U) U.ComputerName))
    End Sub

    <Fact>
    Public Sub RegUser_GivesString1_WhenTheUserFileCannotBeOpened()
        ' The path is never created, so RegUser throws a plain Exception whose message is String1
        ' formatted with that path.
        Dim Missing As String = Path.Combine(Dir, "none")
        Dim ex As Exception = Assert.Throws(Of Exception)(Sub() Call New Users().RegUser(Missing, PcA, EditionType.VL_Professional, 5))
        Assert.Equal(String.Format(Message("String1"), Missing), ex.Message)
    End Sub

    <Fact>
    Public Sub SaveUser_ListReadsBackWithGetUser()
        Dim U As New Users()
        ' The list is set directly and saved to a second file; GetUser must read back the
        ' encrypted name, the time to the second and the edition.
        U.item = New List(Of Users.UserInformation)
        U.item.Add(New Users.UserInformation With {.ComputerName = PcB, .InstallDate = New Date(2020, 5, 6, 7, 8, 9), .Edition = EditionType.AU_Custom})
        Dim Other As String = Path.Combine(Dir, "copy")
        U.SaveUser(Other)

        Dim Back As Users.UserInformation = Assert.Single(Users.GetUser(Other))
        Assert.Equal(PcB, Back.ComputerName)
        Assert.Equal(New Date(2020, 5, 6, 7, 8, 9), Back.InstallDate)
        Assert.Equal(EditionType.AU_Custom, Back.Edition)
    End Sub
End Class
