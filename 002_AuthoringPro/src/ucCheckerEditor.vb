''' <summary>
''' A grid-based user control that lists checker entries, one row per item, and writes the user's
''' edits back into that same list. Assigning Items builds the rows; after that, the click, edit-end
''' and combo-change handlers find the entry to update by row index, so row order must match list
''' order. The constructor fills the dropdown choices for start type and log subfolder. Combo
''' changes are captured by a handler that is attached when the editing control appears and detached
''' when editing ends. Rows of the finalize type get their start type and log cells locked.
''' </summary>
Public Class ucCheckerEditor
    ''' <summary>
    ''' These values are the grid's column indexes. Only the first two are set explicitly and the
    ''' rest count on from there, so CheckerStartType is 5 and CheckLogSaveSubFolder is 7, matching
    ''' the literal indexes used below.
    ''' </summary>
    Private Enum ColumnName
        ButtonName = 0 'ボタン名
        Visible = 1 '表示
        LabelName
        Icon
        SettingChecker
        CheckerStartType
        CheckLogSaveLocation
        CheckLogSaveSubFolder
        KeyTip
        HintText
    End Enum
    ''' <summary>
    ''' Backing list for the grid, where row r always edits pItems(r).
    ''' </summary>
    Private pItems As List(Of TF_Checker)  'Checkerを生成、保存、削除するClass
    Property Items() As List(Of TF_Checker)
        Get
            Return pItems
        End Get
        Set(ByVal Value As List(Of TF_Checker))
            ' Each entry gets a newly added row, and its index r is what the handlers later use to
            ' reach the entry again.
            pItems = Value
            Dim r As Integer
            Dim pChecker As TF_Checker
            For Each pChecker In pItems
                r = EditorDataGridView.Rows.Add()
                With EditorDataGridView.Rows.Item(r)
                    ' The shared ribbon columns are filled by Set_RibbonItem, which is given the
                    ' column indexes to use.
                    Set_RibbonItem(EditorDataGridView.Rows(r), pChecker.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    If pChecker.Type = TF_Checker.TF_Checker_Type.Type_Checker Then
                        ' Checker rows are numbered from 1, so row 0 is formatted with "1".
                        .Cells(ColumnName.ButtonName).Value = String.Format(My.Resources.AP_Message.String1406, (r + 1).ToString)    'No.
                        .Cells(ColumnName.SettingChecker).Value = (My.Resources.AP_Message.String1405) '設定[...]
                        ' Cell 5 is the start type combo. Only the values 0 and 1 map to a display
                        ' text; any other value leaves the cell empty.
                        Dim cmb As DataGridViewComboBoxCell = .Cells(5)
                        Select Case pChecker.CheckStartType
                            Case 0
                                cmb.Value = My.Resources.AP_Message.String1407 'On Load
                            Case 1
                                cmb.Value = My.Resources.AP_Message.String1408 'On Main
                        End Select
                        .Cells(ColumnName.CheckLogSaveLocation).Value = pChecker.CheckLogSaveLocation
                        Dim cmbCheckLogSaveSubFolder As DataGridViewComboBoxCell = .Cells(ColumnName.CheckLogSaveSubFolder)
                        ' The subfolder value is turned into the same text the constructor added
                        ' as column items, so the combo shows a matching entry.
                        cmbCheckLogSaveSubFolder.Value = TF_Checker.SaveLogSubFolderTypeToString(pChecker.CheckLogSaveSubFolder)
                    ElseIf pChecker.Type = TF_Checker.TF_Checker_Type.Type_Finalize Then
                        .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1409 'Final
                        .Cells(ColumnName.SettingChecker).Value = (My.Resources.AP_Message.String1405) '設定[...]
                        ' Finalize rows cannot edit start type or log settings.
                        .Cells(ColumnName.CheckerStartType).ReadOnly = True
                        .Cells(ColumnName.CheckLogSaveLocation).ReadOnly = True
                        .Cells(ColumnName.CheckLogSaveSubFolder).ReadOnly = True
                    End If
                End With
            Next
        End Set
    End Property
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Dim cmb As DataGridViewComboBoxColumn
        ' Columns 5 and 7 are the two combo columns. The selection handler stores SelectedIndex
        ' directly, so the order of Add calls here is the value mapping: On Load is 0 and On Main
        ' is 1.
        cmb = EditorDataGridView.Columns(5)
        cmb.Items.Add(My.Resources.AP_Message.String1407) 'On Load
        cmb.Items.Add(My.Resources.AP_Message.String1408) 'On Main
        cmb = EditorDataGridView.Columns(7)
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_USERNAME))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_AUTHOR))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_LASTAUTHOR))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_MANAGER))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_COMPANYNAME))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_TITLE))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_SUBJECT))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_KEYWORD))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_CATEGORY))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_STATUS))
        cmb.Items.Add(TF_Checker.SaveLogSubFolderTypeToString(TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_COMMENT))
    End Sub
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim DataGridView As DataGridView = sender
        ' Header clicks report -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        ' Text columns enter edit mode on a single click.
        If DataGridView.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") = True Then DataGridView.BeginEdit(True)
        If e.ColumnIndex = ColumnName.Visible Then
            ' Visible is flipped by hand. EndEdit then commits it, which raises CellEndEdit and
            ' reaches the ribbon handler through Case Else.
            DataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not DataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            DataGridView.EndEdit()
        End If
        If e.ColumnIndex = ColumnName.Icon Then
            ' Opens icon handling for this row, passing the entry's Ribbon.
            EditorDataGridView_IconClick(DataGridView.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If
        If e.ColumnIndex = ColumnName.SettingChecker Then EditorDataGridView_SettingCheckerClick(e)
    End Sub
    Private Sub EditorDataGridView_SettingCheckerClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim frmChecker As frmCheckerEditor
        Dim frmFinal As frmSettingFinalize
        ' Row 4 is taken to be the finalize entry by position, not by checking its Type. Every
        ' other row opens the checker editor.
        If Not e.RowIndex = 4 Then
            frmChecker = New frmCheckerEditor
            With frmChecker
                ' The dialog title is prefixed with the row's button name text.
                .Text = EditorDataGridView.Rows(e.RowIndex).Cells(ColumnName.ButtonName).Value & .Text
                Application.DoEvents()
                .AP_Checker = pItems(e.RowIndex)
                If .ShowDialog() = DialogResult.OK Then
                    ' On OK the edited checker replaces the list entry; on cancel the list is left
                    ' unchanged.
                    pItems(e.RowIndex) = .AP_Checker
                End If
            End With
            frmChecker.Dispose()
        Else
            frmFinal = New frmSettingFinalize
            With frmFinal
                .Final = pItems(e.RowIndex).Final
                If .ShowDialog() = DialogResult.OK Then
                    ' Only the Final settings are copied back for the finalize row.
                    pItems(e.RowIndex).Final = .Final
                End If
            End With
            frmFinal.Dispose()
        End If

    End Sub
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        ' Label name and log location are stored straight into the entry; every other column goes
        ' to the shared ribbon handler.
        Select Case e.ColumnIndex
            Case ColumnName.LabelName
                Dim cell As DataGridViewTextBoxCell = EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
                pItems(e.RowIndex).Ribbon.LabelName = cell.Value
            Case ColumnName.CheckLogSaveLocation
                Dim cell As DataGridViewTextBoxCell = EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
                pItems(e.RowIndex).CheckLogSaveLocation = cell.Value
            Case Else
                dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
        End Select

        ' ComboBoxイベントを解除
        If Not dataGridViewComboBox Is Nothing Then
            ' The grid reuses its editing control, so the handler is removed here to stop it
            ' reporting changes for a later cell.
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If
    End Sub
    ' dataGridViewComboBox の SelectedIndexChanged イベントハンドラ
    Private Sub dataGridViewComboBox_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As EventArgs)
        Dim comboBox As DataGridViewComboBoxEditingControl = sender
        ' The sender is the shared editing control, so the current cell supplies the row and
        ' column. For example, picking On Main stores 1 as CheckStartType.
        Select Case EditorDataGridView.CurrentCell.ColumnIndex
            Case ColumnName.CheckerStartType
                pItems(EditorDataGridView.CurrentCell.RowIndex).CheckStartType = comboBox.SelectedIndex
            Case ColumnName.CheckLogSaveSubFolder
                pItems(EditorDataGridView.CurrentCell.RowIndex).CheckLogSaveSubFolder = comboBox.SelectedIndex
        End Select
    End Sub
    ''' <summary>
    ''' Holds the active combo editor from EditingControlShowing until CellEndEdit releases it.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    Private Sub DataGridView_EditingControlShowing( _
        ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        ' ComboBox の場合は
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim DataGridView As DataGridView = sender

            ' dataGridViewComboBox を設定し、イベントを設定
            dataGridViewComboBox = e.Control
            ' Attached only while a combo cell is being edited, and paired with the RemoveHandler
            ' in CellEndEdit.
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim DataGridView As DataGridView = sender
        ' Sending F4 on entering a combo cell opens its dropdown, so a value can be picked without
        ' an extra click.
        If DataGridView.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            'ComboBoxの時、自動でDropDownする
            System.Windows.Forms.SendKeys.Send("{F4}")
        End If
    End Sub
End Class
