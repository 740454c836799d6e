' A user control that lists TF_Custom items in a DataGridView, one row per item, and writes edits
' back into those items. Setting Items fills the rows. Ribbon-related cells are handled by the
' ucCommon helpers, while the macro-name combo column gets its choices from
' WD_Common.GetMacroNames. During combo editing, EditingControlShowing attaches a selection
' listener and CellEndEdit detaches it. Every handler treats a grid row index as the index into
' pItems, so rows and list entries must stay in the same order.
Imports Microsoft.Office.Interop
Imports System.Windows.Forms

Public Class ucCustomEditor
    ''' <summary>
    ''' The members are used as column indexes, so the grid's columns must appear in exactly this
    ''' order.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        MacroName
        KeyTip
        HintText
    End Enum

    Private pItems As List(Of TF_Custom)
    Private EditCaption As String

    Public Property Items() As List(Of TF_Custom)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_Custom))
            ' Rows are appended to whatever the grid already holds, one per item, in list order,
            ' which keeps row i matched to pItems(i).
            pItems = value
            Dim rowIndex As Integer
            For Each item As TF_Custom In pItems
                rowIndex = EditorDataGridView.Rows.Add()
                With Me.EditorDataGridView.Rows(rowIndex)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(rowIndex), item.Ribbon, ColumnName.Visible, _
                                          ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    ' The button name is the caption plus the 1-based row number, so with caption
                    ' "Custom" row 0 shows "Custom 1".
                    .Cells(ColumnName.ButtonName).Value = EditCaption & Space(1) & (rowIndex + 1).ToString()
                    Dim comboBoxHeadline As DataGridViewComboBoxCell = CType(.Cells(ColumnName.MacroName), DataGridViewComboBoxCell)
                    comboBoxHeadline.Value = item.MacroName

                End With
            Next
        End Set
    End Property

    ''' <summary>
    ''' EditCaption is stored here before Items can be set, because the Items setter reads it. The
    ''' macro list is loaded into the combo column only once, at construction.
    ''' </summary>
    Public Sub New(ByVal EditCaption As String)
        InitializeComponent()
        Me.EditCaption = EditCaption

        ''// Combobox用アイテムの設定
        Dim comboMacroName As DataGridViewComboBoxColumn = CType(EditorDataGridView.Columns(ColumnName.MacroName), DataGridViewComboBoxColumn)
        ''// マクロ名一覧用アイテムの追加
        For Each macroName As String In WD_Common.GetMacroNames(False)
            comboMacroName.Items.Add(macroName)
        Next

    End Sub

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' A click on a column or row header reports -1 for that index and is ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Return

        ''// テキストボックスセルならすぐ編集モードに移行する
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then dgv.BeginEdit(True)

        ' The Visible cell toggles on a single click. EndEdit commits the change so that
        ' CellEndEdit pushes it into the item's Ribbon.
        If e.ColumnIndex = ColumnName.Visible Then
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If

        ''// アイコン選択時
        If e.ColumnIndex = ColumnName.Icon Then _
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)

    End Sub

    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    ''' <summary>
    ''' Fires on every selection change in the open drop-down, so MacroName is updated before the
    ''' edit is confirmed or cancelled.
    ''' </summary>
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim col As DataGridViewComboBoxEditingControl = CType(sender, DataGridViewComboBoxEditingControl)
        Try
            ''// コンボボックス列のアイテムの選択項目を更新 
            pItems(EditorDataGridView.CurrentCell.RowIndex).MacroName = CType(col.SelectedItem, String)
            ''// AutoCompleteの関係上，Closingで更新すると確定以外のキャンセルなどで動作しない
        Catch ex As Exception
        End Try
    End Sub

    ''// コンボボックス編集時のリスナーを解除する
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        Dim col As Integer = e.ColumnIndex
        Call ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, _
                                            ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText) ''// その他の共通処理

        ' The grid reuses its editing control across cells, so the listener is removed here to
        ' keep handlers from stacking up and firing for later edits.
        If Not dataGridViewComboBox Is Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If
    End Sub

    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim dgv As DataGridView = CType(sender, DataGridView)

            ''// Combobox列のプルダウンの編集モードでない場合はキャストしない
            Dim col As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)
            ' DropDown style lets the user type a macro name that is not in the list, which
            ' CellValidating then accepts.
            col.DropDownStyle = ComboBoxStyle.DropDown

            ''// dataGridViewComboBox のコントロールリスナーを作る
            dataGridViewComboBox = col
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged

        End If

    End Sub

    Private Sub EditorDataGridView_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles EditorDataGridView.CellValidating
        Dim dgv As DataGridView = CType(sender, DataGridView)

        ''// コンボボックス列の最終列(無効値)だったら
        If e.ColumnIndex = ColumnName.MacroName AndAlso TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then

            ''// 入力された値をコンボボックス列の候補に追加
            Dim col As DataGridViewComboBoxColumn = CType(dgv.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
            ' Empty text leaves both the cell and the item unchanged.
            If Not e.FormattedValue.ToString() = "" Then
                ' The typed name is added to the column's items before it is assigned, because a
                ' combo cell value outside its items raises DataError.
                If Not col.Items.Contains(e.FormattedValue) Then col.Items.Add(e.FormattedValue)
                dgv(e.ColumnIndex, e.RowIndex).Value = e.FormattedValue
                pItems(e.RowIndex).MacroName = e.FormattedValue.ToString()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs when a cell value is not among the column's items, for example a MacroName set by Items
    ''' that GetMacroNames did not return. Adding that value and reassigning it makes the cell
    ''' valid.
    ''' </summary>
    Private Sub EditorDataGridView_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles EditorDataGridView.DataError
        Dim dgv As DataGridView = CType(sender, DataGridView)

        '' コンボボックス列の最終列(無効値)だったら
        If e.ColumnIndex = ColumnName.MacroName AndAlso TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
            '' 現在の値をコンボボックス列の候補に追加
            Dim col As DataGridViewComboBoxColumn = CType(dgv.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
            If Not col.Items.Contains(dgv(e.ColumnIndex, e.RowIndex).Value) Then col.Items.Add(dgv(e.ColumnIndex, e.RowIndex).Value)
            dgv(e.ColumnIndex, e.RowIndex).Value = dgv(e.ColumnIndex, e.RowIndex).Value
        End If

    End Sub

    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' Sending F4 opens the combo drop-down as soon as the cell is entered, so the choices
        ' appear without a second click.
        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            SendKeys.Send("{F4}")
        End If
    End Sub

End Class
