' A user control that edits header and footer check settings. Assigning Items copies each setting
' into the combo boxes and checkboxes, and each control's change handler writes its value back
' into pItems. Combo indices convert directly to and from TF_Checker_ErrorLevel, so each list's
' item order must follow that enumeration. The handlers dereference pItems, so Items must be
' assigned before the user changes any control. The constructor loads icons from Word, and the
' owner-drawn combo boxes paint them beside each entry by item index.
#Region " Imports "

Imports Authoring_Pro.TF_Checker
Imports Authoring_Pro.WD_Common
Imports AP_Installation

#End Region

Public Class ucChecker_HeaderFooterEditor

    ''' <summary>
    ''' Holds the settings that every change handler updates in place.
    ''' </summary>
    Private pItems As TF_Checker_HeaderFooter

    Public Property Items() As TF_Checker_HeaderFooter
        Get
            Return Me.pItems
        End Get
        Set(ByVal value As TF_Checker_HeaderFooter)
            pItems = value
            ' Setting SelectedIndex raises SelectedIndexChanged when the index changes, which
            ' writes the same level back and updates the matching checkbox's Enabled state.
            Me.cmbHeaderContentsCheck.SelectedIndex = CInt(Me.pItems.HeaderContentsCheck)
            Me.chkUnCheck_DiffOrientation_HeaderContents.Checked = Me.pItems.UnCheck_DiffOrientation_HeaderContentsCheck
            Me.cmbExistsHeaderCheck.SelectedIndex = CInt(Me.pItems.ExistsHeaderCheck)

            Me.cmbFooterContentsCheck.SelectedIndex = CInt(Me.pItems.FooterContentsCheck)
            Me.chkUnCheck_DiffOrientation_FooterContents.Checked = Me.pItems.UnCheck_DiffOrientation_FooterContentsCheck
            Me.cmbExistsFooterCheck.SelectedIndex = CInt(Me.pItems.ExistsFooterCheck)

            Me.cmbSeqPageNumCheck.SelectedIndex = CInt(Me.pItems.SeqPageNumCheck)
        End Set
    End Property


#Region " ucControllerのイベント・コマンド定義 "

#Region " コントロールのイベント "

    Private Sub cmbHeaderContentsCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHeaderContentsCheck.SelectedIndexChanged
        ' ErrorLevel_NoCheck disables the orientation checkbox and any other level enables it, so
        ' the option is editable only while header contents are checked.
        Me.pItems.HeaderContentsCheck = CType(Me.cmbHeaderContentsCheck.SelectedIndex, TF_Checker_ErrorLevel)
        If Me.pItems.HeaderContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            Me.chkUnCheck_DiffOrientation_HeaderContents.Enabled = False
        Else
            Me.chkUnCheck_DiffOrientation_HeaderContents.Enabled = True
        End If
    End Sub

    Private Sub chkUnCheck_DiffOrientation_HeaderContents_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUnCheck_DiffOrientation_HeaderContents.CheckedChanged
        ' Also raised by the Items setter when the loaded value differs from the current check
        ' state.
        Me.pItems.UnCheck_DiffOrientation_HeaderContentsCheck = Me.chkUnCheck_DiffOrientation_HeaderContents.Checked
    End Sub

    Private Sub cmbExistsHeaderCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExistsHeaderCheck.SelectedIndexChanged
        ' Existence checks have no dependent option, so only the level is stored.
        Me.pItems.ExistsHeaderCheck = CType(Me.cmbExistsHeaderCheck.SelectedIndex, TF_Checker_ErrorLevel)
    End Sub

    Private Sub cmbFooterContentsCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFooterContentsCheck.SelectedIndexChanged
        Me.pItems.FooterContentsCheck = CType(Me.cmbFooterContentsCheck.SelectedIndex, TF_Checker_ErrorLevel)
        ' Mirrors the header handler, applied to the footer contents level and its orientation
        ' checkbox.
        If Me.pItems.FooterContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            Me.chkUnCheck_DiffOrientation_FooterContents.Enabled = False
        Else
            Me.chkUnCheck_DiffOrientation_FooterContents.Enabled = True
        End If
    End Sub

    Private Sub chkUnCheck_DiffOrientation_FooterContents_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUnCheck_DiffOrientation_FooterContents.CheckedChanged
        Me.pItems.UnCheck_DiffOrientation_FooterContentsCheck = Me.chkUnCheck_DiffOrientation_FooterContents.Checked
    End Sub

    Private Sub cmbExistsFooterCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExistsFooterCheck.SelectedIndexChanged
        Me.pItems.ExistsFooterCheck = CType(Me.cmbExistsFooterCheck.SelectedIndex, TF_Checker_ErrorLevel)
    End Sub

    Private Sub cmbSeqPageNumCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeqPageNumCheck.SelectedIndexChanged
        Me.pItems.SeqPageNumCheck = CType(Me.cmbSeqPageNumCheck.SelectedIndex, TF_Checker_ErrorLevel)
    End Sub

#End Region

#End Region ' ucControllerのイベント・コマンド定義

    ''' <summary>
    ''' Runs after designer initialisation and reads built-in Office images through the active
    ''' document of WD_Common.wdApp, so a document must be open in Word when this control is
    ''' created.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。


        Me.imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", _
                                                                                        16, 16)))
        ' Images are added in order Error, Coution, Information, so they get indices 0, 1 and 2,
        ' which cmb_DrawItem pairs with the combo item of the same index.
        Me.imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", _
                                                                                16, 16)))
        Me.imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", _
                                                                                        16, 16)))
    End Sub

    ''' <summary>
    ''' One owner-draw handler serves all five combo boxes: for item index 1 it draws the Coution
    ''' image at the left edge, then the text offset by the image list's ImageSize width.
    ''' </summary>
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbExistsFooterCheck.DrawItem, cmbExistsHeaderCheck.DrawItem, cmbFooterContentsCheck.DrawItem, cmbSeqPageNumCheck.DrawItem, cmbHeaderContentsCheck.DrawItem
        e.DrawBackground()
        e.DrawFocusRectangle()
        Dim rect As Rectangle = e.Bounds
        ' A negative index means there is no item to draw, so only the background and focus
        ' rectangle are painted.
        If e.Index < 0 Then Return
        ' sender is typed Object, so Items is resolved by late binding at run time.
        Dim text As String = CStr(sender.Items(e.Index))
        Using brush As New System.Drawing.SolidBrush(e.ForeColor)
        Try
            If Me.imgErrorLevel.Images.Count <> 0 Then
                Me.imgErrorLevel.Draw(e.Graphics, rect.Left, rect.Top, e.Index)
                e.Graphics.DrawString(text, e.Font, brush, rect.Left + imgErrorLevel.ImageSize.Width, rect.Top)
            Else
                ' When no images were loaded, the text starts at the left edge without an icon
                ' gap.
                e.Graphics.DrawString(text, e.Font, brush, rect.Left, rect.Top)
            End If
        Catch ex As Exception
            ' Any drawing failure, such as an item index beyond the three images, falls back to
            ' plain text at the left edge.
            e.Graphics.DrawString(text, e.Font, brush, rect.Left, rect.Top)
        End Try
        End Using

    End Sub
End Class
