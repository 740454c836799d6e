''' <summary>
''' A user control that edits a list of TF_Style entries in a grid, one row per entry. Setting Items
''' fills the rows: the ribbon columns through ucCommon, a numbered caption, and the style combo
''' when the entry's name is among its choices. Edits go back into the same list by row index.
''' Ribbon cells are handed to ucCommon at end of edit. Combo selection and Delete or Backspace
''' write StyleName. The combo's selection handler is attached when its editing control is shown and
''' detached when the edit ends. The setter appends rows without clearing, so row i matches
''' pItems(i) only when the grid starts empty.
''' </summary>
Public Class ucStyleEditor


#Region "Field"
    ''' <summary>
    ''' Values run from 0 to 6 and are used directly as column indexes, so their order must match
    ''' the grid's column order.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        Style
        KeyTip
        HintText
    End Enum

    ''' <summary>
    ''' Holds the combo editing control only while a style cell is being edited, and is Nothing
    ''' otherwise.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

    Private pItems As List(Of TF_Style)
    ''' <summary>
    ''' Prefix for the ButtonName cell of each row.
    ''' </summary>
    Private EditCaption As String

#End Region

#Region "property"
    Public Property Items() As List(Of TF_Style)
        Get
            Return Me.pItems
        End Get
        Set(ByVal value As List(Of TF_Style))
            Me.pItems = value
            For Each it As TF_Style In Me.pItems
                Dim NewIndex As Integer = EditorDataGridView.Rows.Add()
                With EditorDataGridView.Rows(NewIndex)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(NewIndex), it.Ribbon, _
                                 ColumnName.Visible, _
                                 ColumnName.LabelName, _
                                 ColumnName.Icon, _
                                 ColumnName.KeyTip, _
                                 ColumnName.HintText)
                    ' With the caption "Style", the third row (NewIndex 2) reads "Style 3".
                    .Cells(ColumnName.ButtonName).Value = Me.EditCaption & Space(1) & (NewIndex + 1).ToString

                    Dim cmbCell As DataGridViewComboBoxCell = DirectCast(.Cells(ColumnName.Style), DataGridViewComboBoxCell)

                    ' The value is set only when the entry's name is one of the column's choices;
                    ' otherwise the combo stays empty.
                    For Each o As Object In cmbCell.Items
                        If o.ToString.Equals(it.StyleName) Then
                            cmbCell.Value = it.StyleName
                            Exit For
                        End If
                    Next

                End With
            Next
        End Set
    End Property
#End Region

#Region "Initialize"
    Public Sub New(ByVal EditCaption As String)
        InitializeComponent()
        Me.EditCaption = EditCaption
        ' The style choices are loaded here, before Items can be set, so the setter's matching
        ' loop has choices to compare against.
        ucCommon.Set_WordStyleName(CType(Me.EditorDataGridView.Columns(ColumnName.Style), DataGridViewComboBoxColumn))
    End Sub


#End Region

#Region "Event"

    Private Sub EditorDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' Header clicks report -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        ' BeginEdit(True) puts text cells straight into edit mode with their content selected.
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            dgv.BeginEdit(True)
        End If

        If e.ColumnIndex = ColumnName.Visible Then
            ' Each click flips the Visible value, and EndEdit then commits the cell.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If

        If e.ColumnIndex = ColumnName.Icon Then
            ' The row index selects the matching list entry, which relies on rows and pItems
            ' staying aligned.
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), Me.pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If


    End Sub

    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cBox As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)
        ' This runs on every change of selection in the open dropdown, not only on commit, and it
        ' writes to the entry of the current row.
        Me.pItems(EditorDataGridView.CurrentCell.RowIndex).StyleName = CStr(cBox.SelectedItem)
    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        Dim iCellIndex As Integer = e.ColumnIndex
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, Me.pItems(e.RowIndex).Ribbon, _
                                       ColumnName.Visible, _
                                       ColumnName.LabelName, _
                                       ColumnName.Icon, _
                                       ColumnName.KeyTip, _
                                       ColumnName.HintText)
        ' The grid can reuse its editing control, so detaching here keeps a later edit from
        ' stacking a second handler onto it.
        If Not (Me.dataGridViewComboBox Is Nothing) Then
            RemoveHandler Me.dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            Me.dataGridViewComboBox = Nothing
        End If
    End Sub

    ''' <summary>
    ''' DeleteとBackSpaceを直接押下した場合、スタイルをクリア
    ''' </summary>
    Private Sub EditorDataGridView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditorDataGridView.KeyDown
        Dim iCol, iRow As Integer

        Dim d As DataGridView = DirectCast(sender, DataGridView)
        iCol = d.CurrentCellAddress.X
        iRow = d.CurrentCellAddress.Y

        ' Only the style column reacts, and only to Delete or Backspace.
        If iCol = ColumnName.Style AndAlso (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) Then
            ' The cell and the list entry are both cleared, so the grid and the data agree.
            d.Item(iCol, iRow).Value = ""
            Me.pItems(iRow).StyleName = ""
        End If
    End Sub

    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim dgv As DataGridView = DirectCast(sender, System.Windows.Forms.DataGridView)
            '   Create the combo box editing control
            Me.dataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)

            '   Add an event handler to handle the item selection
            AddHandler Me.dataGridViewComboBox.SelectedIndexChanged, AddressOf Me.dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub

    ''' <summary>
    ''' combo boxセルに遷移時、直接ドロップダウンリストを表示
    ''' </summary>
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim dat As DataGridView = DirectCast(sender, DataGridView)
        If dat.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' F4 opens the combo's dropdown as soon as a combo cell is entered.
            SendKeys.Send("{F4}")
        End If
    End Sub

#End Region
End Class
