''' <summary>
''' Shows symbol entries in a grid, one row per entry, and edits them in place. The Items setter
''' adds the rows, leaving the shared ribbon columns to ucCommon and filling the name and unit cells
''' itself. Click and end-edit handlers find the entry by row index, so grid row n must stay paired
''' with list item n. Unit settings are edited in a modal dialog and saved to the entry only on OK.
''' </summary>
Public Class ucSymbolEditor

    ''' <summary>
    ''' Member values double as grid column indices, from ButtonName at 0 to HintText at 6.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        SettingSymbolUnit
        KeyTip
        HintText
    End Enum

    Private pItems As List(Of TF_Symbol)
    Property Items() As List(Of TF_Symbol)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_Symbol))
            pItems = value

            Dim RowID As Integer
            For Each Symbol As TF_Symbol In pItems
                RowID = EditorDataGridView.Rows.Add
                With EditorDataGridView.Rows(RowID)
                    ' Columns 1, 2, 3, 5 and 6 are Visible, LabelName, Icon, KeyTip and HintText,
                    ' while column 4 is filled below.
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(RowID), Symbol.Ribbon, 1, 2, 3, 5, 6)

                    Select Case Symbol.Type
                        Case TF_Symbol.SymbolType.Symbol
                            ' Numbering starts at one, so the row at index 0 is formatted with
                            ' "1".
                            .Cells(0).Value = String.Format(My.Resources.AP_Message.String1424, (RowID + 1).ToString)

                            .Cells(4).Value = My.Resources.AP_Message.String1405
                        Case TF_Symbol.SymbolType.VisibleTab
                            .Cells(0).Value = My.Resources.AP_Message.String1425
                    End Select
                End With
            Next
        End Set
    End Property

    Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = CType(sender, DataGridView)

        '列ヘッダーもしくは行ヘッダーでマウスクリックされた場合は何もしない
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If

        'テキストボックスのセルの場合のみ、クリックと同時に編集モードとする
        If dgv.Columns(e.ColumnIndex).CellType.ToString().Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            dgv.BeginEdit(True)
        End If

        If e.ColumnIndex = ColumnName.Visible Then
            ' The value is flipped by hand on each click, and EndEdit then commits it.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()
        End If

        'スタイルを選択
        If e.ColumnIndex = ColumnName.Icon Then
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, 0, 3)
        End If

        If e.ColumnIndex = ColumnName.SettingSymbolUnit Then
            EditorDataGridView_SettingSymbolUnitClick(e)
        End If

    End Sub

    Private Sub EditorDataGridView_SettingSymbolUnitClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' VisibleTab entries have no unit settings, so a click on their unit cell does nothing.
        If pItems(e.RowIndex).Type <> TF_Symbol.SymbolType.VisibleTab Then
            ' The dialog receives the row's ButtonName cell value.
            Dim frm As New frmSettingSymbolUnitEditor(EditorDataGridView.Rows(e.RowIndex).Cells(ColumnName.ButtonName).Value)
            With frm
                .sSymbolUnit = pItems(e.RowIndex).sSymbol

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    pItems(e.RowIndex).sSymbol = .sSymbolUnit
                End If
            End With
            frm.Dispose()
        End If
    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        ' Writes the edited cell back into the entry's ribbon data, using the column indices the
        ' setter used.
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, 1, 2, 3, 5, 6)
    End Sub
End Class
