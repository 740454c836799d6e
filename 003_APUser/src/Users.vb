Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms
Imports AP_Crypt
Imports AP_Licence.Checker

''' <summary>
''' Instances are persisted whole with BinaryFormatter, so the user file holds exactly one
''' serialized Users object, and every method here reads or writes that single object.
''' </summary>
<Serializable()> _
Public Class Users
    Public item As List(Of UserInformation)
    ''' <summary>
    ''' This field is skipped when saving, and BinaryFormatter does not run field initializers, so
    ''' on a deserialized instance it is Nothing.
    ''' </summary>
    <NonSerialized()> _
    Private RegKeyName As String = "UserName"


    <Serializable()> _
    Public Class UserInformation
        Public ComputerName As String
        Public InstallDate As Date
        Public Edition As AP_Licence.Checker.EditionType
        ''' <summary>
        ''' ComputerName is stored in encrypted form, and only this accessor turns it back into
        ''' plain text using the ComputerName key.
        ''' </summary>
        Public Function Get_DecryptComputerName() As String
            Get_DecryptComputerName = DesCrypt.DecryptString(ComputerName, CryptKey.ComputerName)
        End Function

    End Class
    ''' <summary>
    ''' This ignores the current instance and writes a fresh Users with an empty list, so any
    ''' existing file at this path is overwritten.
    ''' </summary>
    Public Sub CreateUserFile(ByVal UserFileName As String)
        ' ファイルとストリームを開く
        Dim fs As New FileStream(UserFileName, _
            FileMode.Create)
        Dim U As New Users
        U.item = New List(Of UserInformation)
        ' BinaryFormatterオブジェクトを作成
        Dim f As New BinaryFormatter()
        'シリアル化して書き込む
        f.Serialize(fs, U)

        'ファイルを閉じる
        fs.Close()
    End Sub

    Public Sub RegUser(ByVal UserFileName As String, ByVal EncryptRegUserName As String _
        , ByVal Edition As AP_Licence.Checker.EditionType, ByVal LicenceCount As Integer)
        Dim fs As FileStream = Nothing

        ' The open is tried up to 10 times, one second apart, and the UI keeps pumping messages in
        ' between, but only an IOException such as a locked file triggers a retry.
        For i As Integer = 1 To 10
            Try
                fs = New FileStream(UserFileName, FileMode.Open)
            Catch ioex As IOException
                System.Threading.Thread.Sleep(1000)
                Application.DoEvents()
                GoTo NextTry
            Catch ex As Exception
                ' Any other failure ends the method at once and keeps only the original message.
                Throw New Exception(ex.Message)
            End Try
            Exit For
NextTry:
        Next
        ' The stream is still Nothing only when all 10 attempts failed.
        If IsNothing(fs) Then
            Throw New Exception(String.Format(My.Resources.AP_User_Message.String1, UserFileName))
        End If

        ' BinaryFormatterオブジェクトを作成
        Dim f As New BinaryFormatter()
        'デシリアライズする
        Dim U As Users = CType(f.Deserialize(fs), Users)

        ' The limit is checked before any duplicate is removed. For example, with LicenceCount 3
        ' and three entries, re-registering a name already present still throws.
        If U.item.Count >= LicenceCount Then
            'ファイルを閉じる
            fs.Close()
            Throw New Exception(My.Resources.AP_User_Message.String2)
        End If

        ' At most the first entry with the same encrypted name is removed, and Exit For is
        ' required because changing the list makes the enumerator fail on its next step.
        For Each UI As UserInformation In U.item
            If EncryptRegUserName.Equals(UI.ComputerName) Then
                U.item.Remove(UI)
                Exit For
            End If
        Next

        ' The new entry gets the current time, so re-registering a name refreshes its InstallDate
        ' and moves it to the end of the list.
        Dim u1 As New UserInformation
        u1.ComputerName = EncryptRegUserName
        u1.InstallDate = Now
        u1.Edition = Edition
        U.item.Add(u1)

        'ファイルを閉じる
        fs.Close()

        ' ファイルとストリームを開く
        fs = New FileStream(UserFileName, _
            FileMode.Create)

        'シリアル化して書き込む
        f.Serialize(fs, U)

        'ファイルを閉じる
        fs.Close()

    End Sub

    ''' <summary>
    ''' This takes the same retry path as RegUser, but the file is rewritten only when a matching
    ''' entry was actually removed.
    ''' </summary>
    Public Sub UnRegUser(ByVal UserFileName As String, ByVal EncryptRegUserName As String)
        Dim fs As FileStream = Nothing

        For i As Integer = 1 To 10
            Try
                fs = New FileStream(UserFileName, FileMode.Open)
            Catch ioex As IOException
                System.Threading.Thread.Sleep(1000)
                Application.DoEvents()
                GoTo NextTry
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
            Exit For
NextTry:
        Next
        If IsNothing(fs) Then
            Throw New Exception(String.Format(My.Resources.AP_User_Message.String1, UserFileName))
        End If

        ' BinaryFormatterオブジェクトを作成
        Dim f As New BinaryFormatter()
        'デシリアライズする
        Dim U As Users = CType(f.Deserialize(fs), Users)

        Dim j As Boolean = False
        For Each UI As UserInformation In U.item
            If EncryptRegUserName.Equals(UI.ComputerName) Then
                j = U.item.Remove(UI)
                Exit For
            End If
        Next

        If j Then
            'ファイルを閉じる
            fs.Close()

            ' ファイルとストリームを開く
            fs = New FileStream(UserFileName, _
                FileMode.Create)

            'シリアル化して書き込む
            f.Serialize(fs, U)

            'ファイルを閉じる
            fs.Close()
        Else
            'ファイルを閉じる
            fs.Close()
        End If


    End Sub

    ''' <summary>
    ''' The file is opened read-only, with no retry, and the deserialized list is returned directly.
    ''' </summary>
    Public Shared Function GetUser(ByVal UserFileName As String) As List(Of UserInformation)

        ' ファイルとストリームを開く
        Dim fs As New FileStream(UserFileName, _
            FileMode.Open, FileAccess.Read)

        ' BinaryFormatterオブジェクトを作成
        Dim f As New BinaryFormatter()
        'デシリアライズする
        Dim U As Users = CType(f.Deserialize(fs), Users)

        'ファイルを閉じる
        fs.Close()

        GetUser = U.item
    End Function

    ''' <summary>
    ''' Unlike CreateUserFile, this serializes the current instance and its list to the given path.
    ''' </summary>
    Public Sub SaveUser(ByVal OutputFileName As String)
        ' ファイルとストリームを開く
        Dim fs As New FileStream(OutputFileName, _
            FileMode.Create)

        ' BinaryFormatterオブジェクトを作成
        Dim f As New BinaryFormatter()
        'シリアル化して書き込む
        f.Serialize(fs, Me)

        'ファイルを閉じる
        fs.Close()
    End Sub

End Class
