''' <summary>
''' Shows a list of TF_PageSetup items in EditorDataGridView, one row per item in list order, with
''' an extra column that opens a page setup dialog. The constructor stores a caption, and assigning
''' Items uses it to number each row's button name. Click and edit handlers reach an item as
''' pItems(e.RowIndex). They hand ribbon changes to ucCommon. A click on the setup column copies the
''' item's settings into frmCreatePageSetupEditor and copies them back only when the dialog returns
''' OK.
''' </summary>
Public Class ucPageSetupEditor
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        ''' <summary>
        ''' Because this column sits between Icon and KeyTip, KeyTip and HintText use indexes 5 and
        ''' 6, not 4 and 5 as in the page break editor.
        ''' </summary>
        SettingPageSetup
        KeyTip
        HintText
    End Enum

    Private pItems As List(Of TF_PageSetup)
    ''' <summary>
    ''' Set only by the constructor and read by the Items setter, so it must be set before Items is
    ''' assigned.
    ''' </summary>
    Private EditCaption As String
    Public Property Items() As List(Of TF_PageSetup)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_PageSetup))
            pItems = value
            Dim iRow As Integer
            For Each aItem As TF_PageSetup In pItems
                iRow = EditorDataGridView.Rows.Add
                With EditorDataGridView.Rows(iRow)
                    ' After the ribbon cells are filled, the button name is the caption plus a
                    ' one-based row number: with caption "Setup", rows 0 and 1 show "Setup 1" and
                    ' "Setup 2".
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(iRow), aItem.Ribbon, _
                                            ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, _
                                            ColumnName.KeyTip, ColumnName.HintText)
                    'ボタン名をセット
                    .Cells(ColumnName.ButtonName).Value = EditCaption & Space(1) & (iRow + 1).ToString
                    'ページの設定追加
                    .Cells(ColumnName.SettingPageSetup).Value = My.Resources.AP_Message.String1405
                End With
            Next
        End Set

    End Property
    Public Sub New(ByVal EditCaption As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.EditCaption = EditCaption
    End Sub

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick

        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' A click on the column header row or the row header column reports -1 and is ignored.
        If (e.RowIndex = -1 Or e.ColumnIndex = -1) Then Exit Sub

        'テキストボックスセルの場合、クリック一度で編集状態に入る
        If dgv.Columns.Item(e.ColumnIndex).CellType.ToString.Equals( _
                "System.Windows.Forms.DataGridViewTextBoxCell") = True Then
            dgv.BeginEdit(True)
        End If

        'チェックボックス処理を行うセルの場合
        If e.ColumnIndex = ColumnName.Visible Then
            ' Flips the Visible checkbox on a single click; EndEdit then ends any edit in
            ' progress.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If

        'ボタンイメージ変更
        If e.ColumnIndex = ColumnName.Icon Then
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If

        'ページ設定内容の表示
        If e.ColumnIndex = ColumnName.SettingPageSetup Then
            ' The e.RowIndex of the click picks which item the dialog edits.
            EditorDataGridView_CreateHeadingClick(e)
        End If
    End Sub

    Private Sub EditorDataGridView_CreateHeadingClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim frmCreatePageSetupEditor As New frmCreatePageSetupEditor
        With frmCreatePageSetupEditor
            ' Puts the row's button name in front of the dialog's existing title.
            .Text = EditorDataGridView.Rows(e.RowIndex).Cells(0).Value & _
                    .Text
            Application.DoEvents()
            ' The dialog starts from the item's current setting text and range.
            .sPageSetupSetting = pItems(e.RowIndex).sPageSetupSetting
            .SettingRange = pItems(e.RowIndex).SettingRange
            ' Only OK copies the results back; any other result leaves the item unchanged.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                '設定内容の反映
                pItems(e.RowIndex).sPageSetupSetting = .sPageSetupSetting
                pItems(e.RowIndex).SettingRange = .SettingRange
            End If
        End With
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here.
        frmCreatePageSetupEditor.Dispose()
    End Sub

    ''' <summary>
    ''' The event's row index selects both the edited cell's row and the matching item in pItems.
    ''' </summary>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        'アイテムのプロパティとサムネールの連動
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, _
            pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
    End Sub
End Class
