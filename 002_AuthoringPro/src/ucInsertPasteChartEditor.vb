' Provides a grid editor in which each row stands for one insert/paste chart button from the Items
' list, with a row's index matching its list index. Setting Items fills the grid, and cell clicks,
' combo selections and edit-end events write changes straight back into the same list objects. The
' chart setting column opens a dialog seeded from the row's item, and its values are copied back
' only on OK. A combo editing control is hooked when it is shown and unhooked when editing ends,
' so selection changes reach only the row being edited.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.Office.Tools.Ribbon

Partial Public Class ucInsertPasteChartEditor
    ''' <summary>
    ''' 挿入/貼り付け・チャート ユーザーコントロール
    ''' </summary>

    Private pItems As List(Of TF_InsertPasteChart)
    Private EditCaption As String
    Private ChartStyle As List(Of TF_ChartStyle)

    ''' <summary>
    ''' Column positions in the grid; every cell access and each ucCommon call uses these indexes,
    ''' so they must follow the designer's column order.
    ''' </summary>
    Private Enum ColumnName As Integer
        ButtonName = 0              'ボタン名
        Visible = 1                 '表示/非表示
        LabelName = 2               'ラベル名
        Icon = 3                    'アイコン
        InsertPasteType = 4         '挿入/貼り付け
        InsertPasteChartSetting = 5 '挿入/貼り付け・チャート 設定
        KeyTip = 6                  'キーヒント
        HintText = 7                'ポップヒント
    End Enum

    ''' <summary>
    ''' Holds the combo editing control only while a combo cell is being edited; it is Nothing at
    ''' all other times.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

    ''' <summary>
    ''' These resource strings serve both as the combo list entries and as cell values, so a cell
    ''' value always matches a list entry.
    ''' </summary>
    Private INSERT As String = My.Resources.AP_Message.String1417
    Private PASTE As String = My.Resources.AP_Message.String1418

    ''' <summary>
    ''' 項目コレクション
    ''' </summary>
    Public Property Items() As List(Of TF_InsertPasteChart)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_InsertPasteChart))
            pItems = value
            Dim row As Integer
            For Each item In pItems
                ' Rows are appended to whatever the grid already holds, so row i lines up with
                ' pItems(i) only when the grid starts out empty.
                row = EditorDataGridView.Rows.Add
                With EditorDataGridView.Rows(row)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(row), item.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    ' Rows are numbered from one, so grid row 0 gets the caption followed by " 1".
                    .Cells(ColumnName.ButtonName).Value = EditCaption + Space(1) + (row + 1).ToString
                    Dim dgvCmbCell As DataGridViewComboBoxCell = DirectCast(.Cells(ColumnName.InsertPasteType), DataGridViewComboBoxCell)
                    ' Any other Type leaves the combo cell without a value.
                    Select Case item.Type
                        Case TF_InsertPasteChart.InsertPasteChartType.InsertPasteChartType_Insert
                            dgvCmbCell.Value = INSERT
                        Case TF_InsertPasteChart.InsertPasteChartType.InsertPasteChartType_Paste
                            dgvCmbCell.Value = PASTE
                    End Select
                    ' The setting column shows a fixed resource label; the real settings live in
                    ' the item and are edited through the dialog.
                    .Cells(ColumnName.InsertPasteChartSetting).Value = My.Resources.AP_Message.String1405
                End With
            Next
        End Set
    End Property

    Public Sub New(ByVal EditCaption As String, ByVal ChartStyle As List(Of TF_ChartStyle))

        ' この呼び出しは、Windows フォーム、VB 用のデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.EditCaption = EditCaption
        Me.ChartStyle = ChartStyle

        '「挿入/貼付」種別
        Dim InsertPasteType As DataGridViewComboBoxColumn = CType(EditorDataGridView.Columns(ColumnName.InsertPasteType), DataGridViewComboBoxColumn)
        ' The order of adding matters: the selection handler turns the list position straight into
        ' the type enum, so INSERT sits at index 0 and PASTE at index 1.
        InsertPasteType.Items.Add(INSERT)
        InsertPasteType.Items.Add(PASTE)

    End Sub

#Region "イベント"

    ''' <summary>
    ''' セルクリック
    ''' </summary>
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Header clicks report -1, and no pItems entry exists for them.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If
        ' Text cells go straight into edit mode with their contents selected, so one click is
        ' enough to start typing.
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            dgv.BeginEdit(True)
        End If
        '表示/非表示
        If e.ColumnIndex = ColumnName.Visible Then
            ' Flips the stored Boolean and commits at once, so CellEndEdit passes the new value to
            ' the ribbon item.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If
        'アイコン
        If e.ColumnIndex = ColumnName.Icon Then
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If
        '挿入/貼り付け・チャート 設定
        If e.ColumnIndex = ColumnName.InsertPasteChartSetting Then
            EditorDataGridView_CreateHeadingClick(e)
        End If
    End Sub

    ''' <summary>
    ''' 挿入/貼り付け・チャート名称設定クリック
    ''' </summary>
    Private Sub EditorDataGridView_CreateHeadingClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim Editor As New frmInsertPasteChartEditor(ChartStyle)
        With Editor
            ' The dialog title is prefixed with the row's button name from column 0.
            .Text = EditorDataGridView.Rows(e.RowIndex).Cells(0).Value & .Text
            System.Windows.Forms.Application.DoEvents()
            ' Type is passed in for display but not copied back; it changes only through the combo
            ' column.
            .Type = pItems(e.RowIndex).Type
            .sInsertTitle = pItems(e.RowIndex).sInsertTitle
            .sPasteSpecial = pItems(e.RowIndex).sPasteSpecial
            .InsertType = pItems(e.RowIndex).InsertType
            .sInsertFigure = pItems(e.RowIndex).sInsertFigure
            .sInsertTable = pItems(e.RowIndex).sInsertTable

            ' Cancel or close leaves the item unchanged.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                pItems(e.RowIndex).sInsertTitle = .sInsertTitle
                pItems(e.RowIndex).sPasteSpecial = .sPasteSpecial
                pItems(e.RowIndex).InsertType = .InsertType
                pItems(e.RowIndex).sInsertFigure = .sInsertFigure
                pItems(e.RowIndex).sInsertTable = .sInsertTable
            End If
        End With
        ' Forms shown with ShowDialog are not disposed on close, so the dialog is freed here.
        Editor.Dispose()
    End Sub

    ''' <summary>
    ''' コンボボックス値変更
    ''' </summary>
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dgvCmb As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)
        ' CurrentCell gives the row, because the editing control carries no row index of its own.
        pItems(EditorDataGridView.CurrentCell.RowIndex).Type = CType(dgvCmb.SelectedIndex, TF_InsertPasteChart.InsertPasteChartType)
    End Sub

    ''' <summary>
    ''' セル編集終了
    ''' </summary>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        Dim iColIdx As Integer = e.ColumnIndex
        Call ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)

        If dataGridViewComboBox IsNot Nothing Then
            ' The grid reuses its editing control, so the handler is removed here and then added
            ' again in EditingControlShowing; otherwise handlers would pile up.
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 選択されたコントロール表示
    ''' </summary>
    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        If TypeOf e.Control Is System.Windows.Forms.DataGridViewComboBoxEditingControl Then
            Dim dataGridView As DataGridView = CType(sender, DataGridView)

            ' Kept in the field so CellEndEdit can find and unhook this same control.
            dataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub

    ''' <summary>
    ''' データグリッドセルにフォーカスが移った時
    ''' </summary>
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Checks the short type name, unlike CellClick, which checks the full name.
        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            'コンボボックス表示
            System.Windows.Forms.SendKeys.Send("{F4}")
        End If
    End Sub

#End Region

End Class
