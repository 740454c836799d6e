Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' The value a setting had under the add-in's previous version. Mono's settings provider keeps
        ''' no earlier versions (it does not implement this), so there is none: Nothing.
        ''' </summary>
        Public Shadows Function GetPreviousVersion(ByVal propertyName As String) As Object
            Try
                Return MyBase.GetPreviousVersion(propertyName)
            Catch ex As NotImplementedException
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
