''' <summary>
''' Shows a list of TF_PageBreak items in EditorDataGridView and writes cell edits back to them.
''' Assigning Items adds one row per item, in list order. ucCommon.Set_RibbonItem fills each row's
''' ribbon cells, and the first cell gets a resource text chosen by the break type. The click and
''' edit handlers find an item as pItems(e.RowIndex), so row N must stay paired with item N. The
''' ColumnName values are used as column indexes, so their order must match the grid's columns.
''' </summary>
Public Class ucPageBreakEditor
    ''' <summary>
    ''' Members take values 0 to 5 in this order, and each value is the index of its grid column.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        KeyTip
        HintText
    End Enum

    Private pItems As List(Of TF_PageBreak)
    Public Property Items() As List(Of TF_PageBreak)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_PageBreak))
            pItems = value
            Dim iRow As Integer
            ' Each item appends a row, and the index Rows.Add returns is used to fill that row.
            For Each PageBreak As TF_PageBreak In pItems
                iRow = EditorDataGridView.Rows.Add
                With EditorDataGridView.Rows(iRow)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(iRow), PageBreak.Ribbon, _
                                            ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, _
                                            ColumnName.KeyTip, ColumnName.HintText)
                    ' A type other than these three leaves the first cell unset.
                    Select Case PageBreak.Type
                        Case TF_PageBreak.PageBreakType.PageBreakBefore
                            .Cells(0).Value = My.Resources.AP_Message.String1419
                        Case TF_PageBreak.PageBreakType.HardBreak
                            .Cells(0).Value = My.Resources.AP_Message.String1420
                        Case TF_PageBreak.PageBreakType.SectionBreak
                            .Cells(0).Value = My.Resources.AP_Message.String1421
                    End Select
                End With
            Next
        End Set

    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' A click on the column header row or the row header column reports -1 and is ignored.
        If (e.RowIndex = -1 Or e.ColumnIndex = -1) Then Exit Sub

        'テキストボックスセルの場合、クリック一度で編集状態に入る
        If dgv.Columns.Item(e.ColumnIndex).CellType.ToString.Equals( _
                "System.Windows.Forms.DataGridViewTextBoxCell") = True Then
            ' Passing True selects the cell's whole text when editing starts.
            dgv.BeginEdit(True)
        End If

        'チェックボックス処理を行うセルの場合
        If e.ColumnIndex = ColumnName.Visible Then
            ' Flips the Visible checkbox on a single click instead of waiting for the grid's own
            ' toggle; EndEdit then ends any edit in progress.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If

        'ボタンイメージ変更
        If e.ColumnIndex = ColumnName.Icon Then
            ' The row's Ribbon and the ButtonName and Icon column indexes are passed so ucCommon
            ' can update both the item and the row.
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If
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
