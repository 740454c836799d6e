''' <summary>
''' Edits the finalize options of a TF_Checker_Finalize through check boxes, text boxes and a
''' numeric box. The Final property moves the data: its getter builds a fresh object from the
''' controls on each read, and its setter copies an object's values into them. Each optional
''' document property pairs a check box with an input. The CheckedChanged handlers keep that input
''' enabled only while its box is checked, so reading Final returns whatever the controls hold at
''' that moment.
''' </summary>
Public Class frmSettingFinalize
    Public Property Final() As TF_Checker_Finalize
        Get
            ' A new object is built on every read, so changing the returned instance does not
            ' alter the form; assign it back through the setter to show changes.
            Dim obj As TF_Checker_Finalize = New TF_Checker_Finalize
            With obj
                .AcceptRevision = chkAcceptRevision.Checked
                .DeleeteComment = chkDeleteComment.Checked
                .DeleteLineNumbering = chkDeleteLineNumbering.Checked
                .UpdateFiled = chkUpdateField.Checked
                .UpdateToc = chkUpdateToc.Checked
                .bAuthor = chkAuthor.Checked
                ' Text is copied even when its check box is off, so each flag and its string
                ' travel independently and a disabled text box still returns its old value.
                .Author = txtAuthor.Text
                .bManager = chkManager.Checked
                .Manager = txtManager.Text
                .bCompany = chkCompany.Checked
                .Company = txtCompany.Text
                .bTitle = chkTitle.Checked
                .Title = txtTitle.Text
                .bSubject = chkSubject.Checked
                .Subject = txtSubject.Text
                .bKeyword = chkKeyword.Checked
                .Keyword = txtKeyword.Text
                .bCategory = chkCategory.Checked
                .Category = txtCategory.Text
                .bStatus = chkStatus.Checked
                .Status = txtStatus.Text
                .bComment = chkComment.Checked
                .Comment = txtComment.Text
                .bAcceptCheckCount = chkAcceptCheckCount.Checked
                ' NumericUpDown holds a Decimal; CType rounds it to the nearest Integer with
                ' halves going to even, e.g. 2.5 gives 2 and 3.5 gives 4.
                .AcceptCheckCount = CType(numAcceptCheckCount.Value, Integer)
                .Final = chkFinalize.Checked
            End With
            Return obj
        End Get
        Set(ByVal value As TF_Checker_Finalize)
            ' value must not be Nothing, since the first member read below would then throw.
            Dim obj As TF_Checker_Finalize = value
            chkAcceptRevision.Checked = obj.AcceptRevision
            chkDeleteComment.Checked = obj.DeleeteComment
            chkDeleteLineNumbering.Checked = obj.DeleteLineNumbering
            chkUpdateField.Checked = obj.UpdateFiled
            chkUpdateToc.Checked = obj.UpdateToc
            chkAuthor.Checked = obj.bAuthor
            ' Enabled is set explicitly because CheckedChanged fires only when Checked actually
            ' changes; if the box already had the incoming state its handler would not run. The
            ' same holds for every pair below.
            txtAuthor.Enabled = obj.bAuthor
            txtAuthor.Text = obj.Author
            chkManager.Checked = obj.bManager
            txtManager.Enabled = obj.bManager
            txtManager.Text = obj.Manager
            chkCompany.Checked = obj.bCompany
            txtCompany.Enabled = obj.bCompany
            txtCompany.Text = obj.Company
            chkTitle.Checked = obj.bTitle
            txtTitle.Enabled = obj.bTitle
            txtTitle.Text = obj.Title
            chkSubject.Checked = obj.bSubject
            txtSubject.Enabled = obj.bSubject
            txtSubject.Text = obj.Subject
            chkKeyword.Checked = obj.bKeyword
            txtKeyword.Enabled = obj.bKeyword
            txtKeyword.Text = obj.Keyword
            chkCategory.Checked = obj.bCategory
            txtCategory.Enabled = obj.bCategory
            txtCategory.Text = obj.Category
            chkStatus.Checked = obj.bStatus
            txtStatus.Enabled = obj.bStatus
            txtStatus.Text = obj.Status
            chkComment.Checked = obj.bComment
            txtComment.Enabled = obj.bComment
            txtComment.Text = obj.Comment
            chkAcceptCheckCount.Checked = obj.bAcceptCheckCount
            numAcceptCheckCount.Enabled = obj.bAcceptCheckCount
            ' NumericUpDown throws ArgumentOutOfRangeException for a value outside its Minimum and
            ' Maximum, so the incoming count must fit that range.
            numAcceptCheckCount.Value = obj.AcceptCheckCount
            chkFinalize.Checked = obj.Final
        End Set
    End Property

    Private Sub chkAuthor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAuthor.CheckedChanged
        ' sender is the check box that raised the event; Checked is resolved late bound on Object,
        ' which needs Option Strict off. Each handler below repeats this pattern for its own
        ' input.
        txtAuthor.Enabled = sender.Checked
    End Sub

    Private Sub chkManager_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkManager.CheckedChanged
        txtManager.Enabled = sender.Checked
    End Sub

    Private Sub chkCompany_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCompany.CheckedChanged
        txtCompany.Enabled = sender.Checked
    End Sub

    Private Sub chkTitle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTitle.CheckedChanged
        txtTitle.Enabled = sender.Checked
    End Sub

    Private Sub chkSubject_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubject.CheckedChanged
        txtSubject.Enabled = sender.Checked
    End Sub

    Private Sub chkKeyword_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKeyword.CheckedChanged
        txtKeyword.Enabled = sender.Checked
    End Sub

    Private Sub chkCategory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCategory.CheckedChanged
        txtCategory.Enabled = sender.Checked
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        txtStatus.Enabled = sender.Checked
    End Sub

    Private Sub chkComment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkComment.CheckedChanged
        txtComment.Enabled = sender.Checked
    End Sub

    Private Sub chkAcceptCheckCount_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAcceptCheckCount.CheckedChanged
        numAcceptCheckCount.Enabled = sender.Checked
    End Sub
End Class
