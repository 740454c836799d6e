' A user control that edits a TF_Checker_FindReplace rule set in a DataGridView, where grid row i
' always stands for CheckerFindReplace(i). Setting Items rebuilds every row from the list. The
' link-label handlers add, insert, copy, delete and reorder rules by doing the same index
' operation on the list and on the grid rows, so the two never drift apart. Edits flow back into
' pItems through CellEndEdit for text cells, the error-level combo's SelectedIndexChanged, and the
' pattern dialog opened from the FindPattern column. Items must be assigned before the user
' interacts, because nearly every handler dereferences pItems.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices


Public Class ucChecker_FindReplaceEditor
    ''' <summary>
    ''' These values are used directly as cell indexes, so they must match the grid's column order.
    ''' The FindPattern column shows no value of its own; clicking it opens the pattern dialog.
    ''' </summary>
    Private Enum ColumnName As Integer
        ErrorLevel = 0
        FindString = 1
        ReplaceString = 2
        FindPattern = 3
        DetailMessage = 4
    End Enum

#Region "Items"
    ''' <summary>
    ''' Backing field shared by all handlers. Its CheckerFindReplace list is indexed in step with
    ''' EditorDataGridView.Rows.
    ''' </summary>
    Dim pItems As TF_Checker_FindReplace
    Public Property Items() As TF_Checker_FindReplace
        Get
            Return pItems
        End Get
        Set(ByVal value As TF_Checker_FindReplace)
            pItems = value
            ' pItems is assigned before the checkbox is set, so the CheckedChanged handler this
            ' may fire writes into the new object rather than the old one.
            chkDoubleCheck.Checked = pItems.DoubleCheck
            ' Clearing first lets the Import handler call this setter again and get a full redraw
            ' instead of appended duplicates.
            EditorDataGridView.Rows.Clear()

            Dim dic As New List(Of Integer)
            Dim rowCount As Integer = 0

            For Each p As TF_Checker_FindReplace.FindReplace_Parameter In pItems.CheckerFindReplace
                'Rows.Addの行は「追加された行のインデックス」になります
                Dim i As Integer = EditorDataGridView.Rows.Add()
                Dim r As DataGridViewRow = EditorDataGridView.Rows(i)
                r.Cells(ColumnName.ErrorLevel).Value = TF_Checker.ErrorLevelToString(p.ErrorLevel)
                r.Cells(ColumnName.FindString).Value = p.FindPattern.FindString
                ' A rule that does not replace keeps an empty, read-only replace cell. Otherwise
                ' the cell shows only the first replace pattern's string. It turns green when
                ' there are more, so 3 patterns show the first in green and the rest can only be
                ' edited in the dialog.
                If Not p.UnReplace Then
                    r.Cells(ColumnName.ReplaceString).Value = p.ReplacePattern.First.ReplaceString
                    If p.ReplacePattern.Count > 1 Then
                        r.Cells(ColumnName.ReplaceString).Style.ForeColor = Color.Green
                    End If
                Else
                    r.Cells(ColumnName.ReplaceString).ReadOnly = True
                End If
                r.Cells(ColumnName.DetailMessage).Value = p.DetailMessage
                ' Rules flagged as Imported are tinted light cyan across every cell of the row.
                If p.Imported = True Then
                    For Each c As DataGridViewCell In r.Cells
                        c.Style.BackColor = Color.LightCyan
                    Next
                End If
                r = Nothing
                rowCount += 1
            Next
        End Set
    End Property
#End Region

#Region "Initialization"
    ''' <summary>
    ''' Kept as one delegate instance so that RemoveHandler in EditingControlShowing detaches
    ''' exactly the instance that was attached earlier.
    ''' </summary>
    Private drawItemHandler As DrawItemEventHandler
    ''' <summary>
    ''' ucChecker_FindReplaceEditor クラスの新しいインスタンスを初期化します。
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        drawItemHandler = New DrawItemEventHandler(AddressOf cmb_DrawItem)
        ' The icons come from Word's command bars, so an active document must exist when the
        ' control is built. The add order matters because cmb_DrawItem picks an image by the combo
        ' item index.
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))
        ' Four items against three images: when item index 3 is drawn, the image lookup throws and
        ' the Catch in cmb_DrawItem draws the text alone.
        cmbErrorLevel.Items.Clear()
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String294)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String295)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String296)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String297)
        llblFindReplacePattern.Text = My.Resources.AP_Message.String1405
    End Sub
#End Region

#Region "EditorDataGridView"

    ''' <summary>
    ''' 編集時に表示するコントロール
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

    ''' <summary>
    ''' Clicks on headers, where the row or column index is -1, are ignored. A single click puts a
    ''' text cell straight into edit mode, and a click in the FindPattern column opens the full
    ''' pattern editor.
    ''' </summary>
    Private Sub EditorDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Return
        End If

        'テキストセルの場合
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            'セルが編集中にする
            dgv.BeginEdit(True)
        End If

        If e.ColumnIndex = ColumnName.FindPattern Then
            EditorDataGridView_FindReplacePatternClick(e)
        End If
    End Sub

    ''' <summary>
    ''' Copies five properties of the clicked row's rule into the dialog. Only on OK does it write
    ''' them back and refresh the FindString, ReplaceString and DetailMessage cells. The ErrorLevel
    ''' cell is left as it was. The rule is found by the row index, which relies on the row-to-list
    ''' alignment.
    ''' </summary>
    Private Sub EditorDataGridView_FindReplacePatternClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim frm As New frmFindReplacePattern
        With frm
            .FindPattern = pItems.CheckerFindReplace(e.RowIndex).FindPattern
            .ReplacePattern = pItems.CheckerFindReplace(e.RowIndex).ReplacePattern
            .UnReplace = pItems.CheckerFindReplace(e.RowIndex).UnReplace
            .Meassage = pItems.CheckerFindReplace(e.RowIndex).Message
            .DetailMeassage = pItems.CheckerFindReplace(e.RowIndex).DetailMessage
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                pItems.CheckerFindReplace(e.RowIndex).FindPattern = .FindPattern
                pItems.CheckerFindReplace(e.RowIndex).ReplacePattern = .ReplacePattern
                pItems.CheckerFindReplace(e.RowIndex).UnReplace = .UnReplace
                pItems.CheckerFindReplace(e.RowIndex).Message = .Meassage
                pItems.CheckerFindReplace(e.RowIndex).DetailMessage = .DetailMeassage
                EditorDataGridView(ColumnName.FindString, e.RowIndex).Value = .FindPattern.FindString
                ' Unlike the Items setter, this also resets ReadOnly and ForeColor, because a row
                ' can switch between replacing and non-replacing, or between one and several
                ' patterns.
                If .UnReplace = False Then
                    EditorDataGridView(ColumnName.ReplaceString, e.RowIndex).Value = .ReplacePattern.First.ReplaceString
                    EditorDataGridView(ColumnName.ReplaceString, e.RowIndex).ReadOnly = False
                    If .ReplacePattern.Count > 1 Then
                        EditorDataGridView(ColumnName.ReplaceString, e.RowIndex).Style.ForeColor = Color.Green
                    Else
                        EditorDataGridView(ColumnName.ReplaceString, e.RowIndex).Style.ForeColor = Color.Black
                    End If
                Else
                    ' A rule that no longer replaces gets its cell emptied, so a stale replace
                    ' string is not left on screen.
                    EditorDataGridView(ColumnName.ReplaceString, e.RowIndex).Value = ""
                    EditorDataGridView(ColumnName.ReplaceString, e.RowIndex).ReadOnly = True
                End If
                EditorDataGridView(ColumnName.DetailMessage, e.RowIndex).Value = .DetailMeassage
            End If
        End With

        'ダイアログを閉じる
        frm.Dispose()
    End Sub

#End Region

#Region "Command Button Click"

    ''' <summary>
    ''' Appends a default rule and an empty row. Only the ErrorLevel cell is filled, from the new
    ''' rule's default level. The other cells stay blank until edited, and focus moves to the new
    ''' row's FindString cell.
    ''' </summary>
    Private Sub llblAddFindReplace_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAddFindReplace.LinkClicked
        Dim i As Integer
        With pItems
            '検索置換規則を１つ追加
            .CheckerFindReplace.Add(New TF_Checker_FindReplace.FindReplace_Parameter())
            'データグリッドビューに行を追加
            'Rows.Addの行は「追加された行のインデックス」になります
            i = EditorDataGridView.Rows.Add()
            EditorDataGridView(ColumnName.ErrorLevel, i).Value = TF_Checker.ErrorLevelToString(.CheckerFindReplace.Last.ErrorLevel)
            'データグリッドビューにフォーカスを設定
            EditorDataGridView.Focus()
            '最後に追加されたセルにカレントセルを設定
            EditorDataGridView.CurrentCell = EditorDataGridView(ColumnName.FindString, i)
        End With
    End Sub

    ''' <summary>
    ''' Inserts a default rule at the current row's index, so the new rule lands above the selected
    ''' one and everything below shifts down by one in both list and grid.
    ''' </summary>
    Private Sub llblSelectedAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSelectedAdd.LinkClicked
        If EditorDataGridView.CurrentRow Is Nothing Then Return
        Dim idx As Integer = EditorDataGridView.CurrentRow.Index
        With pItems
            '検索置換規則を１つ追加
            .CheckerFindReplace.Insert(idx, New TF_Checker_FindReplace.FindReplace_Parameter())
            '選択行の位置に行を追加
            EditorDataGridView.Rows.Insert(idx, New DataGridViewRow())
            EditorDataGridView.Rows(idx).Height = 30
            EditorDataGridView(ColumnName.ErrorLevel, idx).Value = TF_Checker.ErrorLevelToString(.CheckerFindReplace(idx).ErrorLevel)
            'データグリッドビューにフォーカスを設定
            EditorDataGridView.Focus()
            '追加されたセルにカレントセルを設定
            EditorDataGridView.CurrentCell = EditorDataGridView(ColumnName.FindString, idx)
        End With
    End Sub

    ''' <summary>
    ''' Inserts CloneCopy at idx, so the copy sits above the original, which moves to idx + 1. The
    ''' grid does the same with its own copy of the row.
    ''' </summary>
    Private Sub llblSelectedCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSelectedCopy.LinkClicked
        If EditorDataGridView.CurrentRow Is Nothing Then Return
        Dim idx As Integer = EditorDataGridView.CurrentRow.Index
        If idx = -1 Then Return
        With pItems
            '①検索置換規則をコピー
            .CheckerFindReplace.Insert(idx, .CheckerFindReplace(idx).CloneCopy())
            '選択行の位置に行を追加
            Dim r As DataGridViewRow = DirectCast(EditorDataGridView.Rows(idx).Clone(), DataGridViewRow)
            ''② DataGridViewRowの各セルに値をコピー
            For i As Integer = 0 To EditorDataGridView.Rows(idx).Cells.Count - 1
                ' Cloning a DataGridViewRow carries over cell settings and styles but not values,
                ' so each value is copied by hand.
                r.Cells(i).Value = EditorDataGridView.Rows(idx).Cells(i).Value
            Next
            ''③ コピーされた行をその上に挿入
            EditorDataGridView.Rows.Insert(idx, r)
        End With
    End Sub

    ''' <summary>
    ''' Works on the row of the first selected cell and asks for confirmation. The prompt shows the
    ''' FindString and a 1-based row number, so row index 2 is shown as 3. The list entry is removed
    ''' before the grid row because both removals read SelectedCells(0).RowIndex, which changes once
    ''' the grid row is gone.
    ''' </summary>
    Private Sub llblDelFindReplace_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDelFindReplace.LinkClicked
        '選択されているセルがあるか？
        If EditorDataGridView.SelectedCells.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1376, MsgBoxStyle.Exclamation)
            Return
        End If

        '選択されている文字列で取得
        Dim s As String
        ' Column 1 is FindString. A blank new row gives Nothing here, which String.Format shows as
        ' empty.
        s = EditorDataGridView.Rows(EditorDataGridView.SelectedCells(0).RowIndex).Cells(1).Value

        '確認メッセージの表示
        If MsgBox(String.Format(My.Resources.AP_Message.String1377, s, (EditorDataGridView.SelectedCells(0).RowIndex + 1).ToString), MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            'オブジェクトの削除
            With pItems
                '行の削除
                .CheckerFindReplace.RemoveAt(EditorDataGridView.SelectedCells(0).RowIndex)
                '表示の更新
                EditorDataGridView.Rows.RemoveAt(EditorDataGridView.SelectedCells(0).RowIndex)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Moves the current rule up by one with remove-then-insert on both the list and the grid. For
    ''' example, idx 2 becomes 1. The current cell then follows the moved row and keeps its column.
    ''' </summary>
    Private Sub llblUp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUp.LinkClicked
        If EditorDataGridView.CurrentRow Is Nothing Then Return
        'まず、選択している行を取得し、
        Dim idx As Integer = EditorDataGridView.CurrentRow.Index
        '最上位行なら何もしない
        If idx = 0 Then Exit Sub
        With pItems
            Dim RowCol As TF_Checker_FindReplace.FindReplace_Parameter = .CheckerFindReplace(idx)
            '行を削除して
            .CheckerFindReplace.RemoveAt(idx)
            '一つ上の位置に差し込む
            .CheckerFindReplace.Insert(idx - 1, RowCol)
            Dim DataGridViewCol As DataGridViewRow = EditorDataGridView.Rows(idx)
            EditorDataGridView.Rows.RemoveAt(idx)
            EditorDataGridView.Rows.Insert(idx - 1, DataGridViewCol)
            ' Setting CurrentCell moves the selection onto the moved row, so repeated clicks keep
            ' moving the same rule.
            EditorDataGridView.CurrentCell = EditorDataGridView.Rows(idx - 1).Cells(EditorDataGridView.CurrentCell.ColumnIndex)
        End With
    End Sub

    ''' <summary>
    ''' Moves the current rule down by one. After RemoveAt the list is one shorter. With 5 rows and
    ''' idx 3, Count becomes 4, idx equals Count - 1, and Add puts the rule at index 4. For lower
    ''' rows, Insert at idx + 1 is used.
    ''' </summary>
    Private Sub llblDown_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDown.LinkClicked
        If EditorDataGridView.CurrentRow Is Nothing Then Return
        'まず、選択している行を取得し、
        Dim idx As Integer = EditorDataGridView.CurrentRow.Index
        '最下位行なら何もしない
        If idx = EditorDataGridView.Rows.Count - 1 Then Exit Sub
        With pItems
            Dim RowCol As TF_Checker_FindReplace.FindReplace_Parameter = .CheckerFindReplace(idx)
            '行を削除して
            .CheckerFindReplace.RemoveAt(idx)
            '一つ下の位置に差し込む
            If idx = .CheckerFindReplace.Count - 1 Then
                .CheckerFindReplace.Add(RowCol)
            Else
                .CheckerFindReplace.Insert(idx + 1, RowCol)
            End If
            Dim DataGridViewCol As DataGridViewRow = EditorDataGridView.Rows(idx)
            EditorDataGridView.Rows.RemoveAt(idx)
            ' The grid follows the same rule after its own RemoveAt, so the grid row ends at the
            ' same index as the list entry.
            If idx = EditorDataGridView.Rows.Count - 1 Then
                EditorDataGridView.Rows.Add(DataGridViewCol)
            Else
                EditorDataGridView.Rows.Insert(idx + 1, DataGridViewCol)
            End If
            EditorDataGridView.CurrentCell = EditorDataGridView.Rows(idx + 1).Cells(EditorDataGridView.CurrentCell.ColumnIndex)
        End With
    End Sub

    ''' <summary>
    ''' Moves the current rule to index 0 in both the list and the grid, then selects it in the same
    ''' column. It does nothing if the rule is already first.
    ''' </summary>
    Private Sub llblFirst_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblFirst.LinkClicked
        If EditorDataGridView.CurrentRow Is Nothing Then Return
        'まず、選択している行を取得し、
        Dim idx As Integer = EditorDataGridView.CurrentRow.Index
        '最上位行なら何もしない
        If idx = 0 Then Exit Sub
        With pItems
            Dim RowCol As TF_Checker_FindReplace.FindReplace_Parameter = .CheckerFindReplace(idx)
            '行を削除して
            .CheckerFindReplace.RemoveAt(idx)
            '   一番目の位置に差し込む
            .CheckerFindReplace.Insert(0, RowCol)
            Dim DataGridViewCol As DataGridViewRow = EditorDataGridView.Rows(idx)
            EditorDataGridView.Rows.RemoveAt(idx)
            EditorDataGridView.Rows.Insert(0, DataGridViewCol)
            EditorDataGridView.CurrentCell = EditorDataGridView.Rows(0).Cells(EditorDataGridView.CurrentCell.ColumnIndex)
        End With
    End Sub

    ''' <summary>
    ''' Moves the current rule to the end of both the list and the grid, then selects the last row
    ''' in the same column. It does nothing if the rule is already last.
    ''' </summary>
    Private Sub llblLast_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblLast.LinkClicked
        If EditorDataGridView.CurrentRow Is Nothing Then Return
        'まず、選択している行を取得し、
        Dim idx As Integer = EditorDataGridView.CurrentRow.Index
        '最下位行なら何もしない
        If idx = EditorDataGridView.Rows.Count - 1 Then Exit Sub
        With pItems
            Dim RowCol As TF_Checker_FindReplace.FindReplace_Parameter = .CheckerFindReplace(idx)
            '行を削除して
            .CheckerFindReplace.RemoveAt(idx)
            '一番下に差し込む
            .CheckerFindReplace.Add(RowCol)
            Dim DataGridViewCol As DataGridViewRow = EditorDataGridView.Rows(idx)
            EditorDataGridView.Rows.RemoveAt(idx)
            EditorDataGridView.Rows.Add(DataGridViewCol)
            EditorDataGridView.CurrentCell = EditorDataGridView.Rows(EditorDataGridView.Rows.Count - 1).Cells(EditorDataGridView.CurrentCell.ColumnIndex)
        End With
    End Sub

    ''' <summary>
    ''' Writes the whole rule set through pItems.Export to the chosen file. On failure the error
    ''' goes both to the shared error display and to a message box, and the success message is not
    ''' shown.
    ''' </summary>
    Private Sub llblExport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblExport.LinkClicked
        Dim dlg As New Windows.Forms.SaveFileDialog
        With dlg
            .Filter = My.Resources.AP_Message.String1378
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    pItems.Export(.FileName)
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1379, True, False, True, False)
                Catch ex As Exception
                    WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String121, ex)
                    MsgBox(My.Resources.AP_ErrorMessage.String121, MsgBoxStyle.Critical)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' pItems.Import loads into the same object. Reassigning Items then re-runs the setter, so the
    ''' checkbox and every grid row reflect the imported data. If Import throws, the setter is
    ''' skipped and the grid keeps its old rows.
    ''' </summary>
    Private Sub llblImport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblImport.LinkClicked
        Dim dlg As New Windows.Forms.OpenFileDialog
        With dlg
            .Filter = My.Resources.AP_Message.String1378
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    pItems.Import(.FileName)
                    Items = pItems
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1227, True, False, True, False)
                Catch ex As Exception
                    WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String136, ex)
                    MsgBox(My.Resources.AP_ErrorMessage.String136, MsgBoxStyle.Critical)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Also runs when the Items setter changes the checkbox, which just writes the loaded value
    ''' back.
    ''' </summary>
    Private Sub chkDoubleCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDoubleCheck.CheckedChanged
        pItems.DoubleCheck = chkDoubleCheck.Checked
    End Sub

    ''' <summary>
    ''' Attached to the combo's editing control in EditingControlShowing. The editing control
    ''' belongs to the current cell, so CurrentCell.RowIndex names the rule being edited.
    ''' SelectedIndex is cast straight to the enum, so combo position i means level i.
    ''' </summary>
    Private Sub dataGridViewComboBox_SelectedIndexChanged( _
            ByVal sender As Object, _
            ByVal e As EventArgs)

        Dim combo As DataGridViewComboBoxEditingControl = _
            DirectCast(sender, DataGridViewComboBoxEditingControl)

        pItems.CheckerFindReplace(EditorDataGridView.CurrentCell.RowIndex).ErrorLevel = CType(combo.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)

    End Sub

    ''' <summary>
    ''' Text edits are written back when editing ends. Convert.ToString turns a cleared cell's
    ''' Nothing into an empty string. A ReplaceString edit changes only the first replace pattern,
    ''' and the ErrorLevel column is not handled here because its combo handler already updates
    ''' pItems.
    ''' </summary>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        Select Case e.ColumnIndex
            Case ColumnName.FindString
                pItems.CheckerFindReplace(e.RowIndex).FindPattern.FindString = Convert.ToString(EditorDataGridView(e.ColumnIndex, e.RowIndex).Value)
            Case ColumnName.ReplaceString
                pItems.CheckerFindReplace(e.RowIndex).ReplacePattern.First.ReplaceString = Convert.ToString(EditorDataGridView(e.ColumnIndex, e.RowIndex).Value)
            Case ColumnName.DetailMessage
                pItems.CheckerFindReplace(e.RowIndex).DetailMessage = Convert.ToString(EditorDataGridView(e.ColumnIndex, e.RowIndex).Value)
        End Select
    End Sub

#Region "EditorDataGridView Other Code"

    ''' <summary>
    ''' Owner-draw for the error-level drop-down. It paints the background and focus rectangle, then
    ''' the icon at the item's index, with the text offset by the icon's width. With no images the
    ''' text alone is drawn at the left edge.
    ''' </summary>
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        '描画する領域を決定する
        e.DrawBackground()
        '項目にフォーカスがあたっているときは
        'フォーカス・カーソルを描画する
        e.DrawFocusRectangle()

        '描画する項目の文字列を取得する
        Dim Rect As Rectangle = e.Bounds
        ' An index below zero comes with no item to draw, so only the background and focus
        ' rectangle are painted.
        If e.Index < 0 Then Return
        Dim s As String = sender.Items(e.Index)
        Using br As New SolidBrush(e.ForeColor)
        Try
            If imgErrorLevel.Images.Count <> 0 Then
                imgErrorLevel.Draw(e.Graphics, Rect.Left, Rect.Top, e.Index)


                e.Graphics.DrawString(s, e.Font, br, Rect.Left + +imgErrorLevel.Images(e.Index).Width, Rect.Top)
            Else
                e.Graphics.DrawString(s, e.Font, br, Rect.Left, Rect.Top)
            End If
        Catch ex As Exception
            e.Graphics.DrawString(s, e.Font, br, Rect.Left, Rect.Top)
        End Try
        End Using
    End Sub

    ''' <summary>
    ''' The grid reuses one editing control per cell type. Text cells fail the ComboBox cast and
    ''' return in the Catch. For the combo, owner-draw is switched on with 16-pixel items to match
    ''' the 16x16 icons. Each handler is removed before being added so repeated edits do not stack
    ''' duplicate subscriptions.
    ''' </summary>
    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        '表示されているコントロールの取得
        'ComboBoxを取得する
        Dim ColsBox As ComboBox = Nothing
        Try
            ColsBox = CType(e.Control, ComboBox)
        Catch ex1 As Exception
            Return
        End Try
        'コントロールがComboBoxか調べる
        If Not ColsBox Is Nothing Then
            'DrawModeを設定する
            ColsBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            '項目の高さを設定する
            ColsBox.ItemHeight = 16
            '結合している場合、削除する
            RemoveHandler ColsBox.DrawItem, drawItemHandler
            'DrawItemイベントハンドラを追加する
            AddHandler ColsBox.DrawItem, drawItemHandler
            'フォーカスがなくなったと判定するために
            '   ComboBoxをフィールドに記憶しておく
            dataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)
            ' Removing first keeps SelectedIndexChanged from running the write-back more than once
            ' per change after the control has been shown several times.
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            ' ハンドラを追加する
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub

    ''' <summary>
    ''' Sending F4 drops the combo list open as soon as the cell is entered, so one click picks a
    ''' level instead of needing one click to edit and another to open.
    ''' </summary>
    Private Sub DataGridView_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim dgv As DataGridView = CType(sender, DataGridView)

        'ComboBox列ならば、クリックされた時点ですぐに編集状態にする
        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            'セルに入った時点で、編集状態に移行する
            System.Windows.Forms.SendKeys.Send("{F4}")
        End If
    End Sub

#End Region

#End Region

End Class
