' Presents a list of table-of-contents ribbon items as rows of an editable grid and writes the
' user's edits straight back into those item objects. Assigning Items fills one row per item, in
' list order, so a row index always doubles as the index into pItems for every handler below. The
' constructor loads the type choices and the gallery names, taken from the table-of-contents
' building blocks of the active document's attached template, so Word must have an active document
' before the control is created. Combo edits go through a handler that is attached when the
' editing control appears and removed when the edit ends.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Runtime.InteropServices
Public Class ucTOCEditor
    Private pItems As List(Of TF_TOC)
    Private EditCaption As String
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        TOCType
        GallaryName
        KeyTip
        HintText
    End Enum
    ''' <summary>
    '''     ダイアログで設定された値を使ってグリッドを再構成する。
    '''     (事後処理に使われる)
    ''' </summary>
    ''' <value> Ribbonアイテムの集合 </value>
    ''' <remarks>
    ''' </remarks>
    Public Property Items As List(Of TF_TOC)
        Get
            Return pItems
        End Get
        Set(ByVal Value As List(Of TF_TOC))
            pItems = Value
            For Each item As TF_TOC In pItems
                Dim i As Integer = EditorDataGridView.Rows.Add()
                With EditorDataGridView.Rows(i)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(i), item.Ribbon, _
                    ColumnName.Visible, _
                    ColumnName.LabelName, _
                    ColumnName.Icon, _
                    ColumnName.KeyTip, _
                    ColumnName.HintText)
                    ' The button caption is numbered from 1, so the third row (i = 2) shows
                    ' EditCaption followed by " 3".
                    .Cells(ColumnName.ButtonName).Value = EditCaption & Space(1) & (i + 1).ToString
                    Dim tocTypeComboCell As DataGridViewComboBoxCell = .Cells(ColumnName.TOCType)
                    ' The update type has no gallery, so its gallery cell is cleared and locked,
                    ' while the other two types leave it editable.
                    Select Case item.Type
                        Case TF_TOC.TOCType.TableOfContents
                            tocTypeComboCell.Value = TABLEOFCONTENTS
                            dgvComboCell_Enabled(.Cells(ColumnName.GallaryName))
                        Case TF_TOC.TOCType.ExternalTableOfContents
                            tocTypeComboCell.Value = EXTERNALTOC
                            dgvComboCell_Enabled(.Cells(ColumnName.GallaryName))
                        Case TF_TOC.TOCType.UpdateTOC
                            tocTypeComboCell.Value = UPDATETOC
                            dgvComboCell_Disabled(.Cells(ColumnName.GallaryName))
                    End Select
                    Dim gallaryNameComboCell As DataGridViewComboBoxCell = .Cells(ColumnName.GallaryName)
                    ' The gallery name is assigned only if the template's building blocks list it;
                    ' otherwise the cell keeps its default value rather than holding a name the
                    ' combo cannot show.
                    For Each itm In gallaryNameComboCell.Items
                        If itm.ToString.Equals(item.GallaryName) Then
                            gallaryNameComboCell.Value = item.GallaryName
                            Exit For
                        End If
                    Next
                End With
            Next item
        End Set
    End Property
    Public Sub New(ByVal EditCaption As String)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        Me.EditCaption = EditCaption
        ' System.Windows.Forms.DataGridViewComboBoxColumnオブジェクトを作成します。
        Dim tocTypeComboColumn As DataGridViewComboBoxColumn = CType( _
            EditorDataGridView.Columns(ColumnName.TOCType), _
            DataGridViewComboBoxColumn)
        ' The order of these three entries matters: the SelectedIndexChanged handler treats index
        ' 0 and 1 as the types that use a gallery and index 2 as the update type, and it stores
        ' the index directly as the item's Type.
        With tocTypeComboColumn.Items
            .Add(TABLEOFCONTENTS)
            .Add(EXTERNALTOC)
            .Add(UPDATETOC)
        End With
        Dim GallaryNameComboColumn As DataGridViewComboBoxColumn = CType( _
            EditorDataGridView.Columns(ColumnName.GallaryName), DataGridViewComboBoxColumn)
        Dim TOC_BB As Word.BuildingBlockType = WD_Common.wdApp.ActiveDocument.AttachedTemplate.BuildingBlockTypes(Word.WdBuildingBlockTypes.wdTypeTableOfContents)
        ' Word collections are 1-based, hence the loops from 1 to Count; every building block in
        ' every category is added, so identical names in two categories appear twice.
        For i As Integer = 1 To TOC_BB.Categories.Count
            With TOC_BB.Categories(i).BuildingBlocks
                For t As Integer = 1 To .Count
                    GallaryNameComboColumn.Items.Add(.Item(t).Name)
                Next
            End With
        Next
    End Sub
    '-------------------------------------------------------------------------
    '   Event handlers
    '-------------------------------------------------------------------------
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim EditorDataGridView As DataGridView = sender
        ' Clicks on a row or column header give -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        'Beginning of CurrentCell editing, because only one click.
        If EditorDataGridView.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then EditorDataGridView.BeginEdit(True)
        'CheckBox Column (Shift Value)
        If e.ColumnIndex = ColumnName.Visible Then
            ' The checkbox is toggled by hand and committed at once with EndEdit, so a single
            ' click flips the value without first entering edit mode.
            EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            EditorDataGridView.EndEdit()
        End If
        If e.ColumnIndex = ColumnName.Icon Then
            ' Only the grid row and the row's Ribbon object are passed on; the matching item is
            ' found by the row index.
            ucCommon.EditorDataGridView_IconClick(EditorDataGridView.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, 0, ColumnName.Icon)
        End If
    End Sub
    ''' <summary>
    ''' ComboBoxの値変更イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim dgvComboBoxControl As Windows.Forms.DataGridViewComboBoxEditingControl = sender
        Select Case EditorDataGridView.CurrentCell.ColumnIndex
            Case ColumnName.TOCType
                ' The index is stored directly as the item type, so the combo order set in the
                ' constructor must match the TOCType enum order.
                pItems(EditorDataGridView.CurrentCell.RowIndex).Type = dgvComboBoxControl.SelectedIndex
                Select Case dgvComboBoxControl.SelectedIndex
                    Case 0, 1
                        dgvComboCell_Enabled(EditorDataGridView.Rows(EditorDataGridView.CurrentCell.RowIndex).Cells(ColumnName.GallaryName))
                    Case 2
                        dgvComboCell_Disabled(EditorDataGridView.Rows(EditorDataGridView.CurrentCell.RowIndex).Cells(ColumnName.GallaryName))
                End Select
            Case ColumnName.GallaryName
                ' This fires while the value is still being picked, so the model changes even if
                ' the cell edit is later cancelled.
                pItems(EditorDataGridView.CurrentCell.RowIndex).GallaryName = dgvComboBoxControl.SelectedItem
        End Select
    End Sub
    ''' <summary>
    ''' This holds the grid's current combo editing control so its handler can be detached in
    ''' CellEndEdit; otherwise a reused editing control would gain one more handler with each edit
    ''' and update the model repeatedly.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As Windows.Forms.DataGridViewComboBoxEditingControl = Nothing
    ''' <summary>
    ''' These field initializers run before the constructor body, so the strings are already loaded
    ''' when the combo column is filled.
    ''' </summary>
    Private TABLEOFCONTENTS As String = My.Resources.AP_Message.String271
    Private EXTERNALTOC As String = My.Resources.AP_Message.String1426
    Private UPDATETOC As String = My.Resources.AP_Message.String1427
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        Dim columnIndex As Integer = e.ColumnIndex
        ' The shared routine handles the ribbon columns (visible, label, icon, key tip, hint) for
        ' the item at the same row index.
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, _
            ColumnName.Visible, _
            ColumnName.LabelName, _
            ColumnName.Icon, _
            ColumnName.KeyTip, _
            ColumnName.HintText)
        If Not dataGridViewComboBox Is Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If
    End Sub
    Private Sub dgvComboCell_Disabled(ByVal cell As DataGridViewComboBoxCell)
        ' Clearing the value as well as locking the cell stops a type with no gallery from keeping
        ' a stale gallery name on screen.
        cell.Value = ""
        cell.ReadOnly = True
    End Sub
    Private Sub dgvComboCell_Enabled(ByVal cell As DataGridViewComboBoxCell)
        ' The value is left as it was, so the gallery name has to be chosen again by the user.
        cell.ReadOnly = False
    End Sub
    ''' <summary>
    ''' [Del][Back]キーを押されたらDataGridView(Gallary Nameを削除)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EditorDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditorDataGridView.KeyDown
        Dim editorDGV As DataGridView = sender
        Dim columnIndex As Integer = editorDGV.CurrentCellAddress.X
        Dim rowIndex As Integer = editorDGV.CurrentCellAddress.Y
        ' Delete or Backspace in the gallery column clears both the cell and the item, since a
        ' combo cell offers no empty entry to select.
        If columnIndex = ColumnName.GallaryName AndAlso (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) Then
            editorDGV(columnIndex, rowIndex).Value = ""
            pItems(rowIndex).GallaryName = ""
        End If
    End Sub
    ''' <summary>
    ''' 表示されているコントロールがコンボボックスならば呼ばれます。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        If TypeOf (e.Control) Is Windows.Forms.DataGridViewComboBoxEditingControl Then
            Dim editorDGV As DataGridView = sender
            '編集のために表示されているコントロールを取得
            dataGridViewComboBox = CType(e.Control, Windows.Forms.DataGridViewComboBoxEditingControl)
            'イベントハンドラを追加
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim dgv As DataGridView = sender
        '未表示の場合にリストを表示する
        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' Sending F4 opens the drop-down list on entering the cell, so the user does not need
            ' an extra click; the keystroke goes to whichever control has focus.
            System.Windows.Forms.SendKeys.Send("{F4}")
        End If
    End Sub
End Class
