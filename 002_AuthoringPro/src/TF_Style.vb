''' <summary>
''' Applies the stored StyleName to the selection through WD_Common.Set_Style. While Ribbon.Visible
''' is true, Check_Parameter rejects a Nothing or empty name. Change_TemplateSetting blanks a name
''' that is missing from the given style list, so a later check then fails.
''' </summary>
<Serializable()> Public Class TF_Style
    Inherits TF_Core

#Region "Property"
    Public StyleName As String
#End Region

#Region "Function"
    Public Overrides Sub FunctionExecuter()
        WD_Common.Set_Style(Me.StyleName, False)
    End Sub
#End Region

    Public Sub Check_Parameter()
        If Ribbon.Visible Then
            If StyleName = "" Then
                Throw New Exception(My.Resources.AP_ErrorMessage.String36)
            End If
        End If
    End Sub

    Public Sub Change_TemplateSetting(ByVal Styles As List(Of String))
        If Ribbon.Visible Then
            If Not IsNothing(Me.StyleName) Then
                For Each itemSty As String In Styles
                    If Me.StyleName.Equals(itemSty) Then
                        Exit Sub
                    End If
                Next
                Me.StyleName = ""
            End If
        End If
    End Sub

    Public Sub New()

    End Sub
End Class
