' The start of AP_UserRegister.exe, as RegComputer/UnRegComputer (001) run it:
'   1 "<user file>" "<encrypted computer name>" "<edition name>" <user count>   registers
'   2 "<user file>" "<encrypted computer name>"                                 unregisters
' Ends with -1 when that fails (the reason goes to the error output), else 0.
Public Module Program
    Public Function Main(ByVal Args() As String) As Integer
        Try
            If Args(0) = "1" Then
                Call New Users().RegUser(Args(1), Args(2), [Enum].Parse(GetType(AP_Licence.Checker.EditionType), Args(3)), CInt(Args(4)))
            ElseIf Args(0) = "2" Then
                Call New Users().UnRegUser(Args(1), Args(2))
            End If
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return -1
        End Try
        Return 0
    End Function
End Module
