' A user control edits six special-font settings, each shown as an owner-drawn combo box whose
' selected index is the stored value. Assigning Items pushes the parameter's values into the combo
' boxes. From then on, each SelectedIndexChanged handler writes its new index back into the held
' parameter. Icons taken from Word's built-in images when the control is constructed are drawn
' before each item's text.
Imports System.Windows.Forms
Public Class ucChecker_SpecialFontEditor
    Private pItems As TF_Checker_Style.SpecialFont_Parameter
    Public Property Items() As TF_Checker_Style.SpecialFont_Parameter
        Get
            Return pItems
        End Get
        Set(ByVal value As TF_Checker_Style.SpecialFont_Parameter)
            ' pItems must be set before the indexes, because each SelectedIndex assignment below
            ' raises its change handler, which writes into pItems; in this order those handlers
            ' only write back the values just read.
            pItems = value

            With pItems
                ' Each stored value is used as a list position, so it must lie between -1 and the
                ' item count minus one, or the assignment throws.
                Me.cmbHighlightColor.SelectedIndex = .HighlightColor
                Me.cmbShading.SelectedIndex = .Shading
                Me.cmbPhoneticGuide.SelectedIndex = .PhoneticGuide
                Me.cmbBorder.SelectedIndex = .Border
                Me.cmbModifyEnclosure.SelectedIndex = .ModifyEnclosure
                Me.cmbAnimation.SelectedIndex = .Animation
            End With
        End Set
    End Property

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        With imgErrorLevel
            ' Drawing looks icons up by position rather than by key, so the add order matters:
            ' item 0 gets the first icon, item 1 the second, item 2 the third.
            .Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
            .Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
            .Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))
        End With
    End Sub

    ''' <summary>
    ''' Each of these handlers copies the raw index, so -1 is stored when the selection is cleared.
    ''' </summary>
    Private Sub cmbHighlightColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHighlightColor.SelectedIndexChanged
        pItems.HighlightColor = cmbHighlightColor.SelectedIndex
    End Sub

    Private Sub cmbShading_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShading.SelectedIndexChanged
        pItems.Shading = cmbShading.SelectedIndex
    End Sub
    Private Sub cmbPhoneticGuide_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPhoneticGuide.SelectedIndexChanged
        pItems.PhoneticGuide = cmbPhoneticGuide.SelectedIndex
    End Sub

    Private Sub cmbBorder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBorder.SelectedIndexChanged
        pItems.Border = cmbBorder.SelectedIndex
    End Sub

    Private Sub cmbModifyEnclosure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModifyEnclosure.SelectedIndexChanged
        pItems.ModifyEnclosure = cmbModifyEnclosure.SelectedIndex
    End Sub

    Private Sub cmbAnimation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnimation.SelectedIndexChanged
        pItems.Animation = cmbAnimation.SelectedIndex
    End Sub

    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbHighlightColor.DrawItem, cmbShading.DrawItem, cmbPhoneticGuide.DrawItem, cmbBorder.DrawItem, cmbModifyEnclosure.DrawItem, cmbAnimation.DrawItem
        e.DrawBackground()
        e.DrawFocusRectangle()
        ' アイコンの描画
        Dim rectIcon As New Rectangle(e.Bounds.Location, e.Bounds.Size)
        ' The index is -1 when there is no item to paint, so only the background and focus are
        ' drawn.
        If e.Index < 0 Then Exit Sub
        Dim text As String = sender.Items(e.Index)
        Using textBrush As New SolidBrush(e.ForeColor)
            Try
                ' The text is shifted right by the icon's width so the two do not overlap.
                If Me.imgErrorLevel.Images.Count <> 0 Then
                    'アイコンの描画
                    Me.imgErrorLevel.Draw(e.Graphics, rectIcon.Left, rectIcon.Top, e.Index)

                    'テキストの描画
                    e.Graphics.DrawString(text, e.Font, textBrush, rectIcon.Left + imgErrorLevel.Images(e.Index).Width, rectIcon.Top)
                Else
                    e.Graphics.DrawString(text, e.Font, textBrush, rectIcon.Left, rectIcon.Top)
                End If
            Catch ex As Exception
                ' If an item has no icon at its position, such as index 3 with three images, it is
                ' drawn as plain text instead.
                e.Graphics.DrawString(text, e.Font, textBrush, rectIcon.Left, rectIcon.Top)
            End Try
        End Using
    End Sub
End Class
