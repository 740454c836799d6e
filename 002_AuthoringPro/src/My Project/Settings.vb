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

        ''' <summary>
        ''' Mono's settings provider writes a setting still at its default as an empty value, which the
        ''' next start reads instead of the default; each value is set again so that it is written as it is.
        ''' </summary>
        Public Overrides Sub Save()
            For Each Setting As System.Configuration.SettingsProperty In Properties
                Me(Setting.Name) = Me(Setting.Name)
            Next
            MyBase.Save()
        End Sub

    End Class

End Namespace
