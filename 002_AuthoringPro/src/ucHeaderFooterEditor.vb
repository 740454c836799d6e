''' <summary>
''' Shows a list of header and footer ribbon items as rows in EditorDataGridView and writes the
''' user's edits back to those items. Setting Items adds one row per item: ucCommon.Set_RibbonItem
''' fills the shared ribbon columns, and a resource string chosen by the item's Type fills the
''' button name. Clicks start editing in text-box columns, toggle the Visible cell, or pass the Icon
''' cell to ucCommon. Finished edits go to ucCommon along with the matching item's Ribbon. Rows are
''' added without clearing, so grid row N matches pItems(N) only when Items is set once on an empty
''' grid.
''' </summary>
Public Class ucHeaderFooterEditor
    Private pItems As List(Of TF_HeaderFooter)
    Public Property Items() As List(Of TF_HeaderFooter)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_HeaderFooter))
            pItems = value
            Dim iRow As Integer
            For Each item In pItems
                ' Rows.Add returns the index of the new row, which the following lines use to fill
                ' that row.
                iRow = EditorDataGridView.Rows.Add()
                With EditorDataGridView.Rows(iRow)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(iRow), item.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    ' A Type other than these three cases leaves the ButtonName cell empty.
                    Select Case item.Type
                        Case TF_HeaderFooter.HeaderFooterType.EditHeader
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1413
                        Case TF_HeaderFooter.HeaderFooterType.EditFooter
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1414
                        Case TF_HeaderFooter.HeaderFooterType.CopyHeaderFooter
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1415
                    End Select
                End With
            Next
        End Set
    End Property
    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    ''' <summary>
    ''' Each value is used as a column position and compared with e.ColumnIndex, so the order must
    ''' match the grid's column order.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        KeyTip
        HintText
    End Enum
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim iDataGridView As DataGridView = DirectCast(sender, DataGridView)
        ' An index of -1 means a header cell was clicked, which is not an item cell.
        If (e.RowIndex = -1 Or e.ColumnIndex = -1) Then Return

        ' Only text-box columns enter edit mode on a single click; BeginEdit(True) selects the
        ' cell's existing text.
        If iDataGridView.Columns(e.ColumnIndex).CellType.ToString().Equals("System.Windows.Forms.DataGridViewTextBoxCell") = True Then
            iDataGridView.BeginEdit(True)
        End If

        If e.ColumnIndex = ColumnName.Visible Then
            ' The Visible cell's value is flipped directly on each click, and EndEdit then closes
            ' any edit in progress.
            iDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not iDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            iDataGridView.EndEdit()
        End If

        If e.ColumnIndex = ColumnName.Icon Then
            ucCommon.EditorDataGridView_IconClick(iDataGridView.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If

    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        ' Every finished cell edit is handed to ucCommon with the Ribbon of the item at the same
        ' row index and the column positions.
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
    End Sub
End Class
