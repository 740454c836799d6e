''' <summary>
''' A user control that edits a TF_Checker_PageBreak settings object. Assigning Items loads its four
''' break levels into combo boxes and its count into a numeric box, and each control's change
''' handler writes edits straight back into that same object. The combo boxes are owner-drawn, each
''' item with an icon from an image list that the constructor fills from the host application's
''' command-bar images. The count box's handler is attached only when the control loads.
''' </summary>
Public Class ucChecker_PageBreakEditor

    Public Property Items As TF_Checker_PageBreak
        Get
            Return pItems
        End Get
        Set(ByVal value As TF_Checker_PageBreak)
            pItems = value

            ' Setting SelectedIndex raises SelectedIndexChanged, which writes the same value back
            ' into pItems; pItems is assigned first so the handlers have an object to write to.
            cmbPageBreak.SelectedIndex = pItems.PageBreak
            cmbColumnBreak.SelectedIndex = pItems.ColumnBreak
            cmbSectionBreak.SelectedIndex = pItems.SectionBreak
            cmbSequenceLineBreak.SelectedIndex = pItems.SequenceLineBreak
            ' The count box's ValueChanged handler is attached only in Load, so a change made here
            ' before Load is not written back.
            numSequenceLineBreakCount.Value = pItems.SequenceLineBreakCount
        End Set
    End Property
    Private pItems As TF_Checker_PageBreak

    Public Sub New()
        InitializeComponent()

        ' The order of insertion matters: image 0, 1 and 2 are drawn beside combo items 0, 1 and 2
        ' in cmb_DrawItem.
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert( _
            WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert( _
            WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert( _
            WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))
    End Sub

    Private Sub cmbPageBreak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPageBreak.SelectedIndexChanged
        pItems.PageBreak = cmbPageBreak.SelectedIndex
    End Sub
    Private Sub cmbColumnBreak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColumnBreak.SelectedIndexChanged
        pItems.ColumnBreak = cmbColumnBreak.SelectedIndex
    End Sub
    Private Sub cmbSectionBreak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSectionBreak.SelectedIndexChanged
        pItems.SectionBreak = cmbSectionBreak.SelectedIndex
    End Sub
    Private Sub cmbSequenceLineBreak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSequenceLineBreak.SelectedIndexChanged
        pItems.SequenceLineBreak = cmbSequenceLineBreak.SelectedIndex
    End Sub
    Private Sub numSequenceLineBreakCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pItems.SequenceLineBreakCount = Convert.ToInt32(numSequenceLineBreakCount.Value)
    End Sub

    Private Sub cmb_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbPageBreak.DrawItem, cmbColumnBreak.DrawItem, cmbSectionBreak.DrawItem, cmbSequenceLineBreak.DrawItem
        e.DrawBackground()
        e.DrawFocusRectangle()

        ' An index of -1 means there is no item to draw, so only the background and focus
        ' rectangle are painted.
        If e.Index < 0 Then Return

        Dim r = e.Bounds
        Dim s As String = sender.Items(e.Index)
        Dim br As New SolidBrush(e.ForeColor)

        Try
            If imgErrorLevel.Images.Count = 0 Then
                e.Graphics.DrawString(s, e.Font, _
                    br, r.Left, r.Top)
            Else
                ' If an item index has no matching image, the call throws and the Catch draws the
                ' text alone.
                imgErrorLevel.Draw(e.Graphics, r.Left, r.Top, e.Index)
                e.Graphics.DrawString(s, e.Font, _
                    br, r.Left + imgErrorLevel.Images(e.Index).Width, r.Top)
            End If
        Catch ex As Exception
            e.Graphics.DrawString(s, e.Font, _
                br, r.Left, r.Top)
        Finally
            br.Dispose()
        End Try

    End Sub

    Private Sub ucChecker_PageBreakEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddHandler numSequenceLineBreakCount.ValueChanged, AddressOf numSequenceLineBreakCount_ValueChanged

    End Sub
End Class
