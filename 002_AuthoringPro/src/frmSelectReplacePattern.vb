''' <summary>
''' Lets the user pick one of several replace patterns for a match. OK uses the selected pattern,
''' Ignore skips the match and Cancel stops the conversion.
''' </summary>
Public Class frmSelectReplacePattern

    Private pItems As List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter)

    ''' <summary>
    ''' The text that was found, shown above the list.
    ''' </summary>
    Public Property Title() As String
        Get
            Return txtTitle.Text
        End Get
        Set(ByVal value As String)
            txtTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' One row per pattern: the replacement text and the pattern's message.
    ''' </summary>
    Public Property Items() As List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter))
            pItems = value
            lvReplacePattern.Items.Clear()
            For Each Pattern As TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter In value
                lvReplacePattern.Items.Add(New ListViewItem(New String() {Pattern.ReplaceString, Pattern.Message}))
            Next
        End Set
    End Property

    Public Property SelectedIndex() As Integer
        Get
            If lvReplacePattern.SelectedIndices.Count = 0 Then Return -1
            Return lvReplacePattern.SelectedIndices(0)
        End Get
        Set(ByVal value As Integer)
            lvReplacePattern.Items(value).Selected = True
        End Set
    End Property

    ''' <summary>
    ''' OK needs a selected pattern.
    ''' </summary>
    Private Sub lvReplacePattern_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvReplacePattern.SelectedIndexChanged
        OK_Button.Enabled = (SelectedIndex <> -1)
    End Sub

    Private Sub lvReplacePattern_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvReplacePattern.DoubleClick
        If SelectedIndex <> -1 Then OK_Button.PerformClick()
    End Sub
End Class
