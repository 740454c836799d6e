''' <summary>
''' Edits a list of chart-style entries in a grid, one row per entry. The Items setter builds the
''' rows from the list and keeps that list as the backing store. Cell events then write edits back
''' to the element at the same index as the row, so row order must match list order. Ribbon columns
''' go through shared ucCommon helpers. Style names are written by the combo editing control's
''' SelectedIndexChanged handler, which is attached when the editor appears and removed when the
''' edit ends. The heading column opens a dialog whose result is kept only on OK.
''' </summary>
Public Class ucChartStyleEditor
    ''' <summary>
    ''' The list passed to Items; its elements are changed in place and looked up by grid row index.
    ''' </summary>
    Private pItems As List(Of TF_ChartStyle)        'Button設定
    Private EditCaption As String                   'ダイアログキャプション
    Private HeadingStyle As List(Of TF_Style)       '見出しスタイルテンプレートリスト
    ''' <summary>
    ''' Set only between EditingControlShowing and CellEndEdit, so the selection handler is attached
    ''' for a single edit session.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

    ''' <summary>
    ''' Each value is used directly as a column index, so it must match the grid's column order.
    ''' </summary>
    Private Enum ColumnName
        ButtonName = 0
        Visible = 1
        LabelName = 2
        Icon = 3
        Style = 4
        CreateChartHeading = 5
        KeyTip = 6
        HintText = 7
    End Enum

    Public Sub New(ByVal EditCaption As String, ByVal HeadingStyle As List(Of TF_Style))
        InitializeComponent()

        Me.EditCaption = EditCaption
        ' Fills the Style column's choices before any row exists, so the setter's matching loop
        ' has names to compare against.
        ucCommon.Set_WordStyleName(DirectCast(EditorDataGridView.Columns(ColumnName.Style), DataGridViewComboBoxColumn))
        Me.HeadingStyle = HeadingStyle
    End Sub


    Public Property Items() As List(Of TF_ChartStyle)
        Set(ByVal Value As List(Of TF_ChartStyle))
            pItems = Value
            For Each T As TF_ChartStyle In pItems
                ' The new row's index matches the entry's position in pItems only when the grid
                ' starts empty.
                Dim IdxRow As Integer = EditorDataGridView.Rows.Add

                '値の設定
                With EditorDataGridView.Rows(IdxRow)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(IdxRow), T.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    ' For example, a caption of "Chart" makes the first row (IdxRow 0) read "Chart
                    ' 1".
                    .Cells(ColumnName.ButtonName).Value = EditCaption & Space(1) & (IdxRow + 1).ToString
                    'ステイル名
                    Dim combo As DataGridViewComboBoxCell = CType(.Cells(ColumnName.Style), DataGridViewComboBoxCell)
                    ' Assigns only a name found among the combo items; an unknown StyleName leaves
                    ' the cell empty, because a combo cell value missing from its Items makes the
                    ' grid raise a data error.
                    For Each item As Object In combo.Items
                        If item.ToString.Equals(T.StyleName) Then
                            combo.Value = T.StyleName
                            Exit For
                        End If
                    Next

                    '見出し作成
                    .Cells(ColumnName.CreateChartHeading).Value = My.Resources.AP_Message.String1405
                End With
            Next
        End Set
        Get
            Return pItems
        End Get
    End Property

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        'ヘッダーの場合
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        'テキストボックスはクリックされたＳｴＬＬまたは前にセルの内容を選択状態にする
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then dgv.BeginEdit(True)

        If e.ColumnIndex = ColumnName.Visible Then
            ' Flips the check value on each click in the cell; EndEdit commits it, which triggers
            ' CellEndEdit to store the setting in the entry's Ribbon.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If

        'アイコン選択
        If e.ColumnIndex = ColumnName.Icon Then ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)

        '見出し作成
        If e.ColumnIndex = ColumnName.CreateChartHeading Then EditorDataGridView_CreateHeadingClick(e)
    End Sub

    Private Sub EditorDataGridView_CreateHeadingClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim frmCreateChartHead As New frmCreateChartHeadingEditor(HeadingStyle)
        With frmCreateChartHead
            ' The dialog title is prefixed with the row's button name from column 0.
            .Text = EditorDataGridView.Rows(e.RowIndex).Cells(0).Value & .Text
            System.Windows.Forms.Application.DoEvents()
            ' The entry's current value is handed in and replaced only on OK, so Cancel leaves it
            ' unchanged.
            .sChartStyle = pItems(e.RowIndex).sChartStyle
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                pItems(e.RowIndex).sChartStyle = .sChartStyle
            End If
        End With
        frmCreateChartHead.Dispose()
    End Sub

    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pComboBox As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)

        'スタイル名
        'idx = "0" でコンボボックス選択時
        pItems(EditorDataGridView.CurrentCell.RowIndex).StyleName = CStr(pComboBox.SelectedItem)
    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        Dim idx As Integer = e.ColumnIndex
        ' The shared helper copies the edited ribbon column into the entry's Ribbon, using these
        ' column indexes to tell which field changed.
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)

        ' The grid can reuse its editing control, so removing the handler here stops later edits
        ' from stacking handlers and writing the name more than once.
        If dataGridViewComboBox IsNot Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If
    End Sub

    Private Sub EditorDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditorDataGridView.KeyDown
        Dim DataGridView As DataGridView = DirectCast(sender, DataGridView)

        Dim ColIdx As Integer = DataGridView.CurrentCellAddress.X
        Dim RowIdx As Integer = DataGridView.CurrentCellAddress.Y

        ' A combo cannot be emptied by selection, so Delete or Backspace on the Style column
        ' clears both the cell and the entry's StyleName.
        If ColIdx = ColumnName.Style AndAlso (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) Then
            DataGridView(ColIdx, RowIdx).Value = ""
            pItems(RowIdx).StyleName = ""
        End If
    End Sub

    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim DataGridView As DataGridView = DirectCast(sender, DataGridView)

            dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub

    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim DataGridView As DataGridView = DirectCast(sender, DataGridView)

        'ComboBoxにフォーカスが移ったときにドロップダウンリストがすぐに出るようにする
        If DataGridView.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then SendKeys.Send("{F4}")
    End Sub
End Class
