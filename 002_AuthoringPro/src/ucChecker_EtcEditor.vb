''' <summary>
''' User control that edits one TF_Checker_Etc settings object through combo boxes. Setting Items
''' copies each of the object's values into the matching combo box's SelectedIndex. Each combo's
''' SelectedIndexChanged handler then writes the chosen index back into that same object, so Items
''' must be assigned before any handler runs. The heading-level combo also switches
''' TableLayoutPanel1 off when its value is NoCheck. The constructor loads three Word icons into an
''' image list, and one owner-draw handler paints each listed combo's items with the icon whose
''' index matches the item's.
''' </summary>
Public Class ucChecker_EtcEditor
    '==========================================================================================
    ' プロパティ：アイテム
    '==========================================================================================
    Private pItems As TF_Checker_Etc
    Public Property Items() As TF_Checker_Etc
        Get
            Return pItems
        End Get
        Set(ByVal value As TF_Checker_Etc)
            pItems = value

            ' The enum value is used directly as the index, so the combo's item order must follow
            ' the enum's value order.
            Me.cmbHeadingLevel.SelectedIndex = pItems.HeadingLevel

            ' This repeats the handler's panel logic because SelectedIndexChanged fires only when
            ' the index actually changes, so an unchanged level would otherwise leave the panel
            ' state stale.
            If pItems.HeadingLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                Me.TableLayoutPanel1.Enabled = False

            Else
                Me.TableLayoutPanel1.Enabled = True

            End If

            Me.cmbUnCheckedOutLineLevel.SelectedIndex = pItems.UnCheckedOutLineLevel

            ' CInt turns the stored level into an index, so a level of 0 selects the first item.
            Me.cmbBlankPage.SelectedIndex = CInt(pItems.BlankPage)
            Me.cmbGrammaticalError.SelectedIndex = CInt(pItems.GrammaticalError)
            Me.cmbSpellCheck.SelectedIndex = CInt(pItems.SpellCheck)
            Me.cmbDoubleByteCheck.SelectedIndex = CInt(pItems.DoubleBype)
            Me.cmbTocUpdate.SelectedIndex = CInt(pItems.TocUpdate)
        End Set
    End Property

    '==========================================================================================
    ' コンストラクタ
    '==========================================================================================
    Public Sub New()
        InitializeComponent()

        'コマンドボックスのコンボボックスの項目の横に表示するイメージを取得
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        ' The images are added in the order Error, Coution, Information, which makes them indexes
        ' 0, 1 and 2; the DrawItem handler picks images by item index, so item 1 gets the Risks
        ' icon.
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))
    End Sub

    '-----------------------------------------------------------------------------
    'イベント：レベル_コンボボックスの値変更時
    Private Sub cmbHeadingLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHeadingLevel.SelectedIndexChanged
        ' The reverse of the Items setter: index 0 becomes the enum value 0.
        pItems.HeadingLevel = CType(Me.cmbHeadingLevel.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)

        If pItems.HeadingLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            Me.TableLayoutPanel1.Enabled = False

        Else
            Me.TableLayoutPanel1.Enabled = True

        End If

    End Sub

    '-----------------------------------------------------------------------------
    '書式_ブランクページ
    Private Sub cmbBlankPage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBlankPage.SelectedIndexChanged
        pItems.BlankPage = CType(Me.cmbBlankPage.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    '-----------------------------------------------------------------------------
    '書式_文法的エラー
    Private Sub cmbGrammaticalError_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGrammaticalError.SelectedIndexChanged
        pItems.GrammaticalError = CType(Me.cmbGrammaticalError.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    '-----------------------------------------------------------------------------
    '書式_スペルチェック
    Private Sub cmbSpellCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSpellCheck.SelectedIndexChanged
        pItems.SpellCheck = CType(Me.cmbSpellCheck.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    '-----------------------------------------------------------------------------
    '書式_半角カナ混入
    Private Sub cmbDoubleByteCheck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoubleByteCheck.SelectedIndexChanged
        pItems.DoubleBype = CType(Me.cmbDoubleByteCheck.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    '-----------------------------------------------------------------------------
    '書式_目次更新
    Private Sub cmbTocUpdate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTocUpdate.SelectedIndexChanged
        pItems.TocUpdate = CType(Me.cmbTocUpdate.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    '-----------------------------------------------------------------------------
    '書式_見出しに指定するスタイルの階層数
    Private Sub cmbUnCheckedOutLineLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnCheckedOutLineLevel.SelectedIndexChanged
        ' This level is stored as a plain index with no enum cast, and this combo is not in the
        ' DrawItem list, so it gets no icons.
        pItems.UnCheckedOutLineLevel = Me.cmbUnCheckedOutLineLevel.SelectedIndex
    End Sub


    '-----------------------------------------------------------------------------
    '描写
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbDoubleByteCheck.DrawItem, cmbGrammaticalError.DrawItem, cmbHeadingLevel.DrawItem, cmbSpellCheck.DrawItem, cmbTocUpdate.DrawItem, cmbBlankPage.DrawItem
        Dim no As String
        Dim rec As Drawing.Rectangle

        ' Background and focus are drawn before the index check, so a slot with index -1 (no
        ' selection) is still cleared.
        e.DrawBackground()
        e.DrawFocusRectangle()

        rec = e.Bounds
        If e.Index < 0 Then Return
        ' sender is late-bound here, so this works for any of the six combos, and each item is
        ' converted to a string.
        no = sender.Items(e.Index)

        Using brush As New System.Drawing.SolidBrush(e.ForeColor)
            Try
                ' With images, the text is shifted right by the image width; for example, 16-pixel
                ' images put the text at rec.Left + 16.
                If imgErrorLevel.Images.Count <> 0 Then ' Picture無かったらイメージ部分描画しない
                    imgErrorLevel.Draw(e.Graphics, rec.Left, rec.Top, e.Index)
                    e.Graphics.DrawString(no, e.Font, brush, rec.Left + imgErrorLevel.ImageSize.Width, rec.Top)
                Else
                    e.Graphics.DrawString(no, e.Font, brush, rec.Left, rec.Top)
                End If
            Catch ex As Exception
                ' If drawing the icon fails, the item falls back to plain text at the left edge.
                e.Graphics.DrawString(no, e.Font, brush, rec.Left, rec.Top)
            End Try
        End Using

    End Sub
End Class
