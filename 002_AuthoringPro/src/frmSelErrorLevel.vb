' Dialog that lets the user choose an error level from an owner-drawn combo box, with an Office
' icon beside each entry. The constructor loads three icons from Word into the image list, places
' the form at the mouse pointer and selects the error level. ErrorLevel maps the enum straight to
' the combo index, and cmb_DrawItem uses the same index to pick the icon. Item order, image order
' and enum values must therefore line up.
Imports Microsoft.Office.Interop.Word
Public Class frmSelErrorLevel
    Private drawItemHandler As DrawItemEventHandler

    Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()
        drawItemHandler = New DrawItemEventHandler(AddressOf Me.cmb_DrawItem)
        ' Image order sets which icon each combo entry gets: indexes 0, 1 and 2 take these three
        ' in turn.
        Me.imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        Me.imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        Me.imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        Me.Location = Cursor.Position
        ' Goes through the property setter, so the combo starts on the entry whose index equals
        ' this enum value.
        Me.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
    Public Property ErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            ' Returns the raw index as the enum, which is -1 when nothing is selected.
            Return Me.cmbExceptionStyle.SelectedIndex
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            Me.cmbExceptionStyle.SelectedIndex = value
        End Set
    End Property
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub cmb_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbExceptionStyle.DrawItem
        ' Background and focus are drawn before the index check, so even a call with no item
        ' clears its area.
        e.DrawBackground()
        e.DrawFocusRectangle()
        Dim bounds As System.Drawing.Rectangle = e.Bounds
        If e.Index < 0 Then Return
        Dim cmbItemName As String = sender.Items(e.Index)
        Using textBrush As New SolidBrush(e.ForeColor)
        Try
            If imgErrorLevel.Images.Count <> 0 Then
                ' The icon is picked by the item's index, and the text is shifted right by the
                ' image list's width, e.g. 16 pixels if it is 16 wide.
                imgErrorLevel.Draw(e.Graphics, bounds.Left, bounds.Top, e.Index)
                e.Graphics.DrawString(cmbItemName, e.Font, textBrush, bounds.Left + imgErrorLevel.ImageSize.Width, bounds.Top)
            Else
                e.Graphics.DrawString(cmbItemName, e.Font, textBrush, bounds.Left, bounds.Top)
            End If
        Catch ex As Exception
            ' If drawing the icon fails, the text is still drawn at the left edge without it.
            e.Graphics.DrawString(cmbItemName, e.Font, textBrush, bounds.Left, bounds.Top)
        End Try
        End Using
    End Sub
End Class
