''' <summary>
''' Dialog that offers actions for one converter item and reports the chosen action through Result.
''' The caller assigns Converter, which sets each button's caption and image from the item's state.
''' Each click handler then reads its button's caption back to decide which result to store, and
''' closes the form. Because the captions carry that choice, Converter must be set before the form
''' is shown, and Result stays Result_Cancel if the form closes without a button press.
''' </summary>
Public Class frmSelectOperation

    Public Enum SelectOperationResult
        Result_Cancel
        Result_Convert
        Result_Restore
        Result_Exclude
        Result_Include
        Result_AddComment
        Result_DelComment
        Result_None
    End Enum

    ''' <summary>
    ''' Captions are loaded once per form instance; the click handlers compare button Text against
    ''' these same fields, so the setter and the handlers must use the same field for each state.
    ''' </summary>
    Dim ConvertText As String = My.Resources.AP_Message.String1040
    Dim RestoreText As String = My.Resources.AP_Message.String1041
    Dim ExcludeText As String = My.Resources.AP_Message.String1042
    Dim IncludeText As String = My.Resources.AP_Message.String1043
    Dim AddCommentText As String = My.Resources.AP_Message.String1044
    Dim DelCommentText As String = My.Resources.AP_Message.String1045

    ''' <summary>
    ''' The Cancel default covers closing the window from its title bar, where no handler sets a
    ''' value.
    ''' </summary>
    Private pResult As SelectOperationResult = SelectOperationResult.Result_Cancel

    Public Property Result() As SelectOperationResult
        Get
            Return pResult
        End Get
        Set(ByVal value As SelectOperationResult)
            pResult = value
        End Set
    End Property

    ''' <summary>
    ''' Expects a non-Nothing converter, since its members are read directly. For example,
    ''' InvalidConvert True, Converted True and Excluded False give an enabled convert button
    ''' captioned Restore.
    ''' </summary>
    Public WriteOnly Property Converter() As iConverter
        Set(ByVal value As iConverter)
        lblDetail.Text = value.Detail

        Hint.ToolTipTitle = Me.Text
        Hint.SetToolTip(lblDetail, lblDetail.Text)

        ' The convert button is usable only when InvalidConvert is True; otherwise it keeps its
        ' designer caption and is disabled.
        If value.InvalidConvert Then
            If Not value.Converted Then
                cmdConvert.Image = My.Resources.AP_Resources.repair
                cmdConvert.Text = ConvertText
            Else
                cmdConvert.Image = My.Resources.AP_Resources.restore
                cmdConvert.Text = RestoreText
            End If
        Else
            cmdConvert.Enabled = False
        End If

        If Not value.Excluded Then
            cmdExcludeInclude.Image = My.Resources.AP_Resources.exclude
            cmdExcludeInclude.Text = ExcludeText
        Else
            cmdExcludeInclude.Image = My.Resources.AP_Resources.include
            cmdExcludeInclude.Text = IncludeText
            ' This runs after the convert block, so an excluded item disables conversion even when
            ' InvalidConvert would have enabled it.
            cmdConvert.Enabled = False
        End If

        If Not value.Commented Then
            cmdComment.Image = My.Resources.AP_Resources.AddComment
            cmdComment.Text = AddCommentText
        Else
            cmdComment.Image = My.Resources.AP_Resources.DelComment
            cmdComment.Text = DelCommentText
        End If
    End Set
    End Property

    Private Sub cmdConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvert.Click
        ' If the caption matches neither string, pResult is left unchanged and the form still
        ' closes.
        If cmdConvert.Text = ConvertText Then
            pResult = SelectOperationResult.Result_Convert
        ElseIf cmdConvert.Text = RestoreText Then
            pResult = SelectOperationResult.Result_Restore
        End If
        Me.Close()
    End Sub

    Private Sub cmdExcludeInclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcludeInclude.Click
        If cmdExcludeInclude.Text = ExcludeText Then
            pResult = SelectOperationResult.Result_Exclude
        ElseIf cmdExcludeInclude.Text = IncludeText Then
            pResult = SelectOperationResult.Result_Include
        End If
        Me.Close()
    End Sub

    Private Sub cmdComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdComment.Click
        If cmdComment.Text = AddCommentText Then
            pResult = SelectOperationResult.Result_AddComment
        ElseIf cmdComment.Text = DelCommentText Then
            pResult = SelectOperationResult.Result_DelComment
        End If
        Me.Close()
    End Sub

    Private Sub cmdNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNone.Click
        ' Result_None lets the caller tell an explicit choice of no action apart from a cancel.
        pResult = SelectOperationResult.Result_None
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        pResult = SelectOperationResult.Result_Cancel
        Me.Close()
    End Sub

End Class
