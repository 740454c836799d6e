''' <summary>
''' User control that shows TF_Cover items in EditorDataGridView, one row per item, and edits their
''' ribbon settings in place. Assigning Items fills the rows through ucCommon.Set_RibbonItem. Clicks
''' and finished edits are passed to ucCommon with the RibbonProperty looked up by row index, so the
''' rows must stay in the same order as pItems. Column indices 0 to 5 are written as literals that
''' match ColumnName.
''' </summary>
Public Class ucCoverEditor
    Private pItems As List(Of TF_Cover)

    Public Property Items() As List(Of TF_Cover)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_Cover))
            pItems = value
            For Each item As TF_Cover In pItems
                ' 行追加
                Dim nRowIndex As Integer = EditorDataGridView.Rows.Add

                With EditorDataGridView.Rows.Item(nRowIndex)
                    ' RibbonProperty
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows.Item(nRowIndex), _
                                    item.Ribbon, 1, 2, 3, 4, 5)

                    ' Type
                    Select Case item.Type
                        Case TF_Cover.CoverType.Cover
                            .Cells(0).Value = My.Resources.AP_Message.String272
                    End Select
                End With
            Next
        End Set
    End Property

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' セルがクリックされた時の処理への不随コンロール利用可否設定
    ''' クリック時にEditモードとするか否か
    ''' クリック時にチェックマークの状態を変更する
    ''' </summary>
    ''' <param name="sender">dgv</param>
    ''' <param name="e">セル番号</param>
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick

        Dim dgvEditor As DataGridView = CType(sender, DataGridView)
        ' Clicks on headers report -1 for the row or column and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        'テキストボックスタイプのセルがクリックされた時
        If dgvEditor.Columns.Item(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            ' Text cells enter edit mode on a single click, with their text selected.
            dgvEditor.BeginEdit(True)
        End If

        'チェックボックスをクリック時、セルのEditモードにせず、チェックの状態を変更
        If e.ColumnIndex = 1 Then
            ' The checkbox value is flipped directly, without using edit mode.
            dgvEditor.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgvEditor.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgvEditor.EndEdit()
        End If

        'クリック時にアイコン選択ダイアログを起動
        If e.ColumnIndex = 3 Then
            ' Column 0 supplies the dialog title, and column 3 receives the new image.
            ucCommon.EditorDataGridView_IconClick(dgvEditor.Rows.Item(e.RowIndex), _
                                                pItems(e.RowIndex).Ribbon, 0, 3)
        End If

    End Sub

    ''' <summary>
    ''' セル中の文字が変更された時、pItemsへ反映する
    ''' </summary>
    ''' <param name="sender">dgv</param>
    ''' <param name="e">セル番号</param>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        ' e.RowIndex picks both the cell and the pItems entry that receives its value.
        ucCommon.dgv_RibbonCellEndEdit( _
                    EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, _
                    pItems(e.RowIndex).Ribbon, 1, 2, 3, 4, 5)
    End Sub

    ''' <summary>
    ''' Names the column indices that the handlers above pass as plain numbers.
    ''' </summary>
    Private Enum ColumnName
        ButtonName = 0
        Visible = 1
        LabelName = 2
        Icon = 3
        KeyTip = 4
        HintText = 5
    End Enum


End Class
