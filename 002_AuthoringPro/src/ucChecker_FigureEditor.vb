''' <summary>
''' A user control that edits a figure-checking settings object held in pItems. The Items setter
''' copies error levels, the width margin, placement, style and alignment into the controls, and
''' each control's change handler writes its value straight back into that same object. Items must
''' therefore be assigned before the user changes any control, since every handler writes through
''' pItems. The constructor needs Word's active document for the error-level icons and the style
''' list. The four error-level combos are owner-drawn, each item beside the icon with the same
''' index.
''' </summary>
Public Class ucChecker_FigureEditor

    Private pItems As TF_Checker_Figure
    Public Property Items() As TF_Checker_Figure
        Get
            Return Me.pItems
        End Get
        Set(ByVal value As TF_Checker_Figure)
            Me.pItems = value

            ' The stored error level is used directly as the combo index, so item order must
            ' follow the numeric error-level values. Setting SelectedIndex also raises the
            ' matching handler, which writes the same value back.
            Me.cmbFigureWidthErrorLevel.SelectedIndex = pItems.FigureWidth
            Me.numFigureWidthMargin.Value = pItems.FigureWidthMargin
            ' This assignment also runs the placement handler, which enables or disables the
            ' placement option panel and the auto-shape checkbox.
            Me.cmbPlacementErrorLevel.SelectedIndex = pItems.Placement
            Me.cmbStyleErrorLevel.SelectedIndex = pItems.Style
            Me.cmbAlignmentErrorLevel.SelectedIndex = pItems.Alignment

            ' A CheckedChanged event fires only when the checked state actually changes. The Load
            ' handler therefore reapplies the enabled states that depend on optInline.
            Me.optInline.Checked = pItems.CheckParameter.Placement.Equals(Microsoft.Office.Interop.Word.WdOLEPlacement.wdInLine)
            Me.optFloatOverText.Checked = pItems.CheckParameter.Placement.Equals(Microsoft.Office.Interop.Word.WdOLEPlacement.wdFloatOverText)

            Me.chkPlacementAutoShape.Checked = pItems.CheckPlacementAutoShape

            ' SelectedItem matches only if the stored name is among the active document's style
            ' names. Otherwise SelectedIndex stays -1, the first style is selected, and the
            ' cmbStyle handler overwrites CheckParameter.Style with that name.
            Me.cmbStyle.SelectedItem = pItems.CheckParameter.Style
            If Me.cmbStyle.SelectedIndex = -1 Then
                Me.cmbStyle.SelectedIndex = 0
            End If

            ' An alignment value other than these three leaves the alignment buttons unchanged.
            Select Case pItems.CheckParameter.Alignment
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                    optAlignLeft.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                    optAlignCenter.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                    optAlignRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The icons are added in the order Error, Coution, Information, giving them indices 0, 1 and
    ''' 2. These match the combo item indices that cmb_DrawItem uses to pick an image.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        ' NameLocal gives the style names in the document's UI language. These are the same
        ' strings that cmbStyle stores into CheckParameter.Style.
        For Each objStyle As Microsoft.Office.Interop.Word.Style In wdApp.ActiveDocument.Styles
            Me.cmbStyle.Items.Add(objStyle.NameLocal)
        Next
    End Sub

    Private Sub cmbFigureWidthtErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFigureWidthErrorLevel.SelectedIndexChanged
        pItems.FigureWidth = cmbFigureWidthErrorLevel.SelectedIndex
    End Sub

    Private Sub cmbPlacementErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlacementErrorLevel.SelectedIndexChanged
        pItems.Placement = cmbPlacementErrorLevel.SelectedIndex

        ' When the placement check is off, the inline/float buttons and the auto-shape option are
        ' disabled, but their stored values are kept.
        If pItems.Placement = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            tlpPlacement.Enabled = False
            chkPlacementAutoShape.Enabled = False
        Else
            tlpPlacement.Enabled = True
            chkPlacementAutoShape.Enabled = True
        End If

    End Sub

    Private Sub cmbStyleErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStyleErrorLevel.SelectedIndexChanged
        pItems.Style = cmbStyleErrorLevel.SelectedIndex
    End Sub

    Private Sub cmbAlignmentErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlignmentErrorLevel.SelectedIndexChanged
        pItems.Alignment = cmbAlignmentErrorLevel.SelectedIndex
    End Sub

    Private Sub numFigureWidthMargin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numFigureWidthMargin.ValueChanged
        pItems.FigureWidthMargin = numFigureWidthMargin.Value
    End Sub

    Private Sub optInline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optInline.CheckedChanged
        ' Only optInline is watched, so an unchecked inline button is taken to mean float over
        ' text.
        pItems.CheckParameter.Placement = IIf(optInline.Checked, Microsoft.Office.Interop.Word.WdOLEPlacement.wdInLine, Microsoft.Office.Interop.Word.WdOLEPlacement.wdFloatOverText)

        ' When the placement check is off, the style and alignment controls keep whatever enabled
        ' state they had. Example: with placement checked and float over text chosen, both the
        ' style and alignment checks are disabled.
        If pItems.Placement <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            If pItems.CheckParameter.Placement = Microsoft.Office.Interop.Word.WdOLEPlacement.wdFloatOverText Then
                cmbStyleErrorLevel.Enabled = False
                cmbStyle.Enabled = False
                cmbAlignmentErrorLevel.Enabled = False
                tlpAlignment.Enabled = False
            ElseIf pItems.CheckParameter.Placement = Microsoft.Office.Interop.Word.WdOLEPlacement.wdInLine Then
                cmbStyleErrorLevel.Enabled = True
                cmbStyle.Enabled = True
                cmbAlignmentErrorLevel.Enabled = True
                tlpAlignment.Enabled = True
            End If
        End If

    End Sub

    Private Sub chkPlacementAutoShape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlacementAutoShape.CheckedChanged
        pItems.CheckPlacementAutoShape = chkPlacementAutoShape.Checked
    End Sub


    Private Sub cmbStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStyle.SelectedIndexChanged
        pItems.CheckParameter.Style = cmbStyle.SelectedItem.ToString()
    End Sub

    ''' <summary>
    ''' The three alignment buttons share this handler. It runs for unchecking as well as checking,
    ''' so it reads all three and stores whichever is checked now.
    ''' </summary>
    Private Sub optAlign_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAlignLeft.CheckedChanged, optAlignCenter.CheckedChanged, optAlignRight.CheckedChanged
        If optAlignLeft.Checked = True Then
            pItems.CheckParameter.Alignment = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
        ElseIf optAlignCenter.Checked = True Then
            pItems.CheckParameter.Alignment = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
        ElseIf optAlignRight.Checked = True Then
            pItems.CheckParameter.Alignment = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
        End If
    End Sub

    ''' <summary>
    ''' The background and focus rectangle are drawn before the Index test, so an empty selection is
    ''' still painted. An item's text starts one image-width to the right of its icon. An index with
    ''' no matching image throws, and the Catch block then draws the text alone.
    ''' </summary>
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbFigureWidthErrorLevel.DrawItem, cmbStyleErrorLevel.DrawItem, cmbPlacementErrorLevel.DrawItem, cmbAlignmentErrorLevel.DrawItem
        e.DrawBackground()
        e.DrawFocusRectangle()

        Dim r As Rectangle = e.Bounds
        If e.Index < 0 Then Return
        Dim szAdd As String = sender.Items(e.Index)
        Dim brText As New SolidBrush(e.ForeColor)
        Try
            If imgErrorLevel.Images.Count <> 0 Then
                imgErrorLevel.Draw(e.Graphics, r.Left, r.Top, e.Index)
                e.Graphics.DrawString(szAdd, e.Font, brText, r.Left + imgErrorLevel.Images.Item(e.Index).Width, r.Top)
            Else
                e.Graphics.DrawString(szAdd, e.Font, brText, r.Left, r.Top)
            End If
        Catch ex As Exception
            e.Graphics.DrawString(szAdd, e.Font, brText, r.Left, r.Top)
        Finally
            ' The Finally block disposes the brush on every path, including after a drawing
            ' failure.
            brText.Dispose()
        End Try
    End Sub

    Private Sub ucChecker_FigureEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This calls the inline handler once, so the style and alignment enabled states match the
        ' loaded placement even if no CheckedChanged event fired.
        Me.optInline_CheckedChanged(sender, e)
    End Sub

End Class
