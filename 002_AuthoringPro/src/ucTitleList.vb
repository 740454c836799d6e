''' <summary>
''' Task pane holding a list of titles, one per line, for inserting several figures at once. While
''' "use" is ticked the titles are taken from here instead of the single title box.
''' </summary>
Public Class ucTitleList

    Public Event Use_TitleList()
    Public Event Nouse_TitleList()

    ''' <summary>
    ''' The non-empty lines, in order.
    ''' </summary>
    Public Function GetTitle() As List(Of String)
        Dim Titles As New List(Of String)
        For Each Line As String In txtTitleList.Lines
            If Line.Trim <> "" Then Titles.Add(Line)
        Next
        Return Titles
    End Function

    Private Sub chkUseTitleList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseTitleList.CheckedChanged
        If chkUseTitleList.Checked Then
            RaiseEvent Use_TitleList()
        Else
            RaiseEvent Nouse_TitleList()
        End If
    End Sub
End Class
