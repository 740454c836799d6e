''' <summary>
''' Hosts a grid editor for the style-check settings of one TF_Checker_Style, along with an
''' exception-style combo box and links to add, delete and bulk-select styles. The Items setter
''' fills the grid from CheckerStyle, so grid row i and CheckerStyle(i) stay aligned, and the
''' handlers below index both by the same row number. Edits are written straight back to pItems as
''' they happen: combo selections through a SelectedIndexChanged handler attached in
''' EditingControlShowing and detached in CellEndEdit, check boxes in CellEndEdit, and the format,
''' font and paragraph dialogs in the cell-click handlers. Error-level combos are owner-drawn with
''' icons whose order must match the error-level item order.
''' </summary>
Public Class ucChecker_StyleEditor

    '/編集対象のチェック設定
    Public Property Items() As TF_Checker_Style
        Get
            ' Returns the object the grid edits directly, so every grid change is already visible
            ' to whoever assigned it.
            Return pItems
        End Get
        Set(ByVal Value As TF_Checker_Style)
            ' Setting the combo index below raises cmbExceptionStyle_SelectedIndexChanged, which
            ' writes the same value back to pItems.
            pItems = Value
            '**例外スタイル設定の表示
            cmbExceptionStyle.SelectedIndex = CInt(pItems.ExceptionStyle)

            '**スタイルチェックグリッドの表示
            EditorDataGridView.Rows.Clear()
            ' Entries whose StyleName is not among the style column's items are dropped from the
            ' grid and later from CheckerStyle itself, so assigning Items can shrink the caller's
            ' list.
            Dim RemovedRowIndexes As New List(Of Integer)
            ' Despite its name, this counts CheckerStyle entries, so RemovedRowIndexes holds list
            ' indexes, not grid or column indexes.
            Dim ColumnIndex As Integer = 0
            For Each item As TF_Checker_Style.Style_Parameter In pItems.CheckerStyle
                Dim RowIndex As Integer = EditorDataGridView.Rows.Add
                With EditorDataGridView.Rows(RowIndex)
                    .Cells(0).Value = item.Invalid
                    Dim cmb As DataGridViewComboBoxCell = CType(.Cells(1), DataGridViewComboBoxCell)
                    Dim matched As Boolean = False
                    ' The name must match a combo item exactly (case-sensitive Equals); otherwise
                    ' the cell would hold a value outside its list.
                    For Each item2 As Object In cmb.Items
                        If item2.ToString.Equals(item.StyleName) = True Then
                            cmb.Value = item.StyleName
                            matched = True
                            Exit For
                        End If
                    Next

                    ' After RemoveAt the next Rows.Add reuses the same index, so the grid keeps
                    ' only matched entries, in list order.
                    If matched = False Then
                        '一覧になかった場合
                        EditorDataGridView.Rows.RemoveAt(RowIndex)
                        RemovedRowIndexes.Add(ColumnIndex)
                    Else
                        .Cells(5).Value = TF_Checker.ErrorLevelToString(item.TabLeader)
                        .Cells(6).Value = TF_Checker.ErrorLevelToString(item.List)
                        .Cells(7).Value = TF_Checker.ErrorLevelToString(item.BlankLine)
                    End If
                End With
                ColumnIndex = ColumnIndex + 1
            Next

            '**削除対象の設定を削除
            For i As Integer = RemovedRowIndexes.Count - 1 To 0 Step -1
                ' Removing from the highest index down keeps the lower recorded indexes valid;
                ' e.g. recorded {1,3} removes 3 first, then 1.
                pItems.CheckerStyle.RemoveAt(RemovedRowIndexes.Item(i))
            Next


        End Set
    End Property
    ''' <summary>
    ''' Backing store for Items; every handler assumes it is set before the user interacts with the
    ''' grid.
    ''' </summary>
    Private pItems As TF_Checker_Style

    Public Sub New()
        InitializeComponent()
        ' A single delegate instance is kept so EditingControlShowing can remove and re-add
        ' exactly this handler on the reused editing combo box.
        drawItemHandler = New DrawItemEventHandler(AddressOf cmb_DrawItem)

        '**エラーレベル関連のアイコン
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        ' The three icons are added in the order Error, Coution, Information, because cmb_DrawItem
        ' draws image N for combo item N.
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        '**Word標準のスタイル名をセット
        ucCommon.Set_WordStyleName(CType(EditorDataGridView.Columns(1), DataGridViewComboBoxColumn))

        '**エラーレベルの選択項目（共通）
        clmSettingTabLeader.Items.Clear()
        ' The order of these four strings must match the TF_Checker_ErrorLevel values, since the
        ' selected index is cast straight to that enum; the same four are repeated for each
        ' error-level column.
        clmSettingTabLeader.Items.Add(My.Resources.AP_Message.String294)
        clmSettingTabLeader.Items.Add(My.Resources.AP_Message.String295)
        clmSettingTabLeader.Items.Add(My.Resources.AP_Message.String296)
        clmSettingTabLeader.Items.Add(My.Resources.AP_Message.String297)

        clmList.Items.Clear()
        clmList.Items.Add(My.Resources.AP_Message.String294)
        clmList.Items.Add(My.Resources.AP_Message.String295)
        clmList.Items.Add(My.Resources.AP_Message.String296)
        clmList.Items.Add(My.Resources.AP_Message.String297)

        clmBlankLine.Items.Clear()
        clmBlankLine.Items.Add(My.Resources.AP_Message.String294)
        clmBlankLine.Items.Add(My.Resources.AP_Message.String295)
        clmBlankLine.Items.Add(My.Resources.AP_Message.String296)
        clmBlankLine.Items.Add(My.Resources.AP_Message.String297)

        ' Label shown in the format, font and paragraph columns, which open their dialogs from
        ' CellClick rather than holding data.
        clmSettingStyleFormat.Text = My.Resources.AP_Message.String1405
        clmSettingFont.Text = My.Resources.AP_Message.String1405
        clmSettingParagraph.Text = My.Resources.AP_Message.String1405

    End Sub


#Region " イベント関連 "
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' Header clicks report -1, and there is no row or list entry to act on.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If

        ' Columns 2 to 4 match ColumnName.StyleFormat, Font and Paragraph; the literal numbers
        ' must stay in step with that enum and the designer column order.
        If e.ColumnIndex = 2 Then
            EditorDataGridView_SettingStyleFormatClick(e)
        End If
        If e.ColumnIndex = 3 Then
            EditorDataGridView_SettingFontClick(e)
        End If
        If e.ColumnIndex = 4 Then
            EditorDataGridView_SettingParagraphClick(e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the format dialog for one row and, on OK, stores the result and copies it to every
    ''' style the user chose in CopyStyleNames.
    ''' </summary>
    Private Sub EditorDataGridView_SettingStyleFormatClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        '**スタイル名が無効であれば処理を終了
        If pItems.CheckerStyle(e.RowIndex).StyleName = "" Then
            MsgBox(My.Resources.AP_Message.String1383, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim frm As New frmSettingStyleFormat

        With frm
            .StyleName = pItems.CheckerStyle(e.RowIndex).StyleName
            .StyleFormatParameter = pItems.CheckerStyle(e.RowIndex).Format
            .AddedStyleNames = GetAddedStyleNames(e.RowIndex)

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                pItems.CheckerStyle(e.RowIndex).Format = .StyleFormatParameter

                ' Only the first entry with each chosen name receives the copy, because of Exit
                ' For; later duplicates keep their own format.
                For Each sName As String In .CopyStyleNames
                    For Each item As TF_Checker_Style.Style_Parameter In pItems.CheckerStyle
                        If sName = item.StyleName Then
                            item.Format = pItems.CheckerStyle(e.RowIndex).Format
                            Exit For
                        End If
                    Next
                Next
            End If
        End With
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Same flow as the format handler, but each copy target gets a CloneCopy of the font, and its
    ''' own acceptable values are kept unless CopyAcceptValue is set.
    ''' </summary>
    Private Sub EditorDataGridView_SettingFontClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        '**スタイル名が無効であれば処理を終了
        If pItems.CheckerStyle(e.RowIndex).StyleName = "" Then
            MsgBox(My.Resources.AP_Message.String1383, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim frm As New frmSettingFont


        With frm
            .StyleName = pItems.CheckerStyle(e.RowIndex).StyleName
            .FontParameter = pItems.CheckerStyle(e.RowIndex).Font
            .AddedStyleNames = GetAddedStyleNames(e.RowIndex)

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                pItems.CheckerStyle(e.RowIndex).Font = .FontParameter

                For Each sName As String In .CopyStyleNames
                    For Each item As TF_Checker_Style.Style_Parameter In pItems.CheckerStyle
                        If sName = item.StyleName Then
                            ' The target's acceptable values are saved before its Font is
                            ' replaced, so they can be put back when the user did not ask to copy
                            ' them.
                            Dim f As TF_Checker_Style.Style_Parameter.Font_Parameter.Font_AcceptableValue = item.Font.AcceptableValue.CloneCopy
                            item.Font = pItems.CheckerStyle(e.RowIndex).Font.CloneCopy
                            ' With CopyAcceptValue the source's cloned acceptable values stay;
                            ' otherwise the saved ones are restored below.
                            If .CopyAcceptValue = True Then
                                Exit For
                            End If
                            item.Font.AcceptableValue = f
                            Exit For
                        End If
                    Next
                Next
            End If
        End With
        frm.Dispose()

    End Sub


    ''' <summary>
    ''' Paragraph counterpart of the font handler: the cloned paragraph replaces each target's, and
    ''' the target keeps its own acceptable values unless CopyAcceptValue is set.
    ''' </summary>
    Private Sub EditorDataGridView_SettingParagraphClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        '**スタイル名が無効であれば処理を終了
        If pItems.CheckerStyle(e.RowIndex).StyleName = "" Then
            MsgBox(My.Resources.AP_Message.String1383, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim frm As New frmSettingParagraph
        With frm
            .StyleName = pItems.CheckerStyle(e.RowIndex).StyleName
            .ParagraphParameter = pItems.CheckerStyle(e.RowIndex).Paragraph
            .AddedStyleNames = GetAddedStyleNames(e.RowIndex)

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                pItems.CheckerStyle(e.RowIndex).Paragraph = .ParagraphParameter
                For Each sName As String In .CopyStyleNames
                    For Each item As TF_Checker_Style.Style_Parameter In pItems.CheckerStyle
                        If sName = item.StyleName Then
                            ' Snapshot of the target's acceptable values, taken before its
                            ' Paragraph is overwritten.
                            Dim p As TF_Checker_Style.Style_Parameter.Paragraph_Parameter.Paragraph_AcceptableValue = item.Paragraph.AcceptableValue.CloneCopy

                            item.Paragraph = pItems.CheckerStyle(e.RowIndex).Paragraph.CloneCopy

                            If .CopyAcceptValue = True Then
                                Exit For
                            End If

                            item.Paragraph.AcceptableValue = p
                            Exit For
                        End If
                    Next
                Next
            End If
        End With
        frm.Dispose()
    End Sub


    ''' <summary>
    ''' Without an argument it returns every style name in list order; with an index it leaves out
    ''' every entry sharing that row's name.
    ''' </summary>
    Private Function GetAddedStyleNames(Optional ByVal ExcluedIndex As Integer = -1) As List(Of String)
        Dim names As New List(Of String)
        For Each item As TF_Checker_Style.Style_Parameter In pItems.CheckerStyle
            ' Comparison is by name, not position, so for names A, B, A and ExcluedIndex 0 the
            ' result is just [B].
            If ExcluedIndex <> -1 AndAlso pItems.CheckerStyle(ExcluedIndex).StyleName = item.StyleName Then
                Continue For
            End If
            names.Add(item.StyleName)
        Next
        Return names
    End Function

    '**例外スタイルのコンボボックス
    Private Sub cmbExceptionStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExceptionStyle.SelectedIndexChanged
        ' The combo item index is used directly as the error-level value, so item order must
        ' follow the enum.
        pItems.ExceptionStyle = CType(cmbExceptionStyle.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub


    '**リスト選択肢が選択された
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs on every selection change while a grid combo is open, so pItems is updated before
        ' the cell ends editing.
        Dim resultComboBox As DataGridViewComboBoxEditingControl = CType(sender, DataGridViewComboBoxEditingControl)
        ' The current cell identifies which row and setting the editing control belongs to,
        ' because the grid reuses one control across cells.
        Select Case EditorDataGridView.CurrentCell.ColumnIndex
            Case CInt(ColumnName.Style)
                ' The style column stores the item text; the error-level columns below store the
                ' item index cast to the enum.
                pItems.CheckerStyle(EditorDataGridView.CurrentCell.RowIndex).StyleName = CType(resultComboBox.SelectedItem, String)

            Case CInt(ColumnName.TabLeader)
                pItems.CheckerStyle(EditorDataGridView.CurrentCell.RowIndex).TabLeader = CType(resultComboBox.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)

            Case CInt(ColumnName.List)
                pItems.CheckerStyle(EditorDataGridView.CurrentCell.RowIndex).List = CType(resultComboBox.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)

            Case CInt(ColumnName.BlankLine)
                pItems.CheckerStyle(EditorDataGridView.CurrentCell.RowIndex).BlankLine = CType(resultComboBox.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
        End Select
    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit

        ' Check-box cells have no combo editing control, so their value is read here once editing
        ' ends.
        With pItems.CheckerStyle(e.RowIndex)
            Select Case e.ColumnIndex
                Case CInt(ColumnName.Invalid)
                    Dim c As DataGridViewCheckBoxCell = CType(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)
                    .Invalid = CType(c.Value, Boolean)
            End Select
        End With
        ' The grid reuses its editing control, so the handler is detached here; otherwise handlers
        ' would pile up and later selections would also write through stale subscriptions.
        If dataGridViewComboBox IsNot Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Appends a new entry, initially with Invalid set, plus a matching grid row, keeping list and
    ''' grid indexes aligned.
    ''' </summary>
    Private Sub llblAddStyle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAddStyle.LinkClicked

        '**項目を追加
        With pItems
            ' The new entry reuses the last entry's style name, or the style column's first item
            ' when the list is empty or that name is empty.
            Dim LastName As String = ""
            If .CheckerStyle.Count <> 0 Then
                LastName = .CheckerStyle.Last.StyleName
            End If

            ' The new Style_Parameter's TabLeader, List and BlankLine keep whatever defaults its
            ' constructor gives; they are only displayed below.
            .CheckerStyle.Add(New TF_Checker_Style.Style_Parameter)
            .CheckerStyle.Last.Invalid = True
            If LastName <> "" Then
                .CheckerStyle.Last.StyleName = LastName
            Else
                '**スタイル名のコンボボックスを設定（先頭をデフォルトとする）
                Dim cmb As DataGridViewComboBoxColumn = CType(EditorDataGridView.Columns(1), DataGridViewComboBoxColumn)
                ' This needs at least one item in the style column, which the constructor fills
                ' through ucCommon.Set_WordStyleName.
                .CheckerStyle.Last.StyleName = cmb.Items(0).ToString
            End If

            Dim rowindex As Integer = EditorDataGridView.Rows.Add
            With EditorDataGridView.Rows(rowindex)
                .Cells(0).Value = pItems.CheckerStyle.Last.Invalid
                .Cells(1).Value = pItems.CheckerStyle.Last.StyleName
                .Cells(5).Value = TF_Checker.ErrorLevelToString(pItems.CheckerStyle.Last.TabLeader)
                .Cells(6).Value = TF_Checker.ErrorLevelToString(pItems.CheckerStyle.Last.List)
                .Cells(7).Value = TF_Checker.ErrorLevelToString(pItems.CheckerStyle.Last.BlankLine)

                '**アクティブ行を最終行にする
                EditorDataGridView.Focus()
                ' Selecting the new row's first cell scrolls to it; focusing the grid first lets
                ' the selection take effect.
                EditorDataGridView.CurrentCell = EditorDataGridView.Item(0, rowindex)
            End With
        End With
    End Sub


    ''' <summary>
    ''' Deletes the row of the first selected cell after confirmation, removing the same index from
    ''' CheckerStyle and the grid.
    ''' </summary>
    Private Sub llblDelStyle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDelStyle.LinkClicked
        If EditorDataGridView.SelectedCells.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1384, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The name shown comes from the grid cell, which the Items setter and the add handler keep
        ' equal to the list entry's name.
        Dim StyleName As String = CType(EditorDataGridView.Rows(EditorDataGridView.SelectedCells(0).RowIndex).Cells(1).Value, String)

        ' The row number is shown 1-based, so the third row appears as 3.
        Dim res As MsgBoxResult = MsgBox(String.Format(My.Resources.AP_Message.String1385, StyleName, (EditorDataGridView.SelectedCells(0).RowIndex + 1).ToString), MsgBoxStyle.OkCancel)
        If res = MsgBoxResult.Ok Then
            ' Both removals use the same index, so grid row i and CheckerStyle(i) still correspond
            ' afterwards.
            With pItems

                '**項目を削除
                .CheckerStyle.RemoveAt(EditorDataGridView.SelectedCells(0).RowIndex)

                '**グリッドの項目を削除
                EditorDataGridView.Rows.RemoveAt(EditorDataGridView.SelectedCells(0).RowIndex)

            End With

        End If


    End Sub

    ''' <summary>
    ''' Lets the user tick the set of style names to keep: unticked entries are removed, newly
    ''' ticked names are appended, and the grid is rebuilt through Items.
    ''' </summary>
    Private Sub llblStyleEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblStyleEdit.LinkClicked

        Dim frm As New frmSelEditStyleName(GetAddedStyleNames())
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            With pItems
                Dim SelectedNames As List(Of String) = frm.CheckedStyleNames
                Dim DeletedIndexes As New List(Of Integer)
                Dim ColumnIndex As Integer = 0
                ' Each kept name is struck from SelectedNames on its first match, so what remains
                ' are the new names, and a second entry with the same name is deleted; e.g.
                ' existing A, B, A with ticked {A, C} deletes indexes 1 and 2, then appends C.
                For Each item As TF_Checker_Style.Style_Parameter In .CheckerStyle
                    If SelectedNames.Contains(item.StyleName) = False Then
                        DeletedIndexes.Add(ColumnIndex)
                    Else
                        SelectedNames.Remove(item.StyleName)
                    End If
                    ColumnIndex = ColumnIndex + 1
                Next

                '**削除
                DeletedIndexes.Reverse()
                ' DeletedIndexes was reversed, so removal runs from the highest index down and the
                ' lower indexes stay valid.
                For Each index As Integer In DeletedIndexes
                    .CheckerStyle.RemoveAt(index)
                Next
                '**追加
                For Each s As String In SelectedNames
                    ' New entries start with Invalid set; reassigning Items afterwards rebuilds
                    ' every row and drops any name not in the style column.
                    .CheckerStyle.Add(New TF_Checker_Style.Style_Parameter)
                    .CheckerStyle.Last.Invalid = True
                    .CheckerStyle.Last.StyleName = s
                Next


                '**Items更新
                Items = pItems

            End With
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Owner-draw routine for the exception-style combo and the error-level editing combos, drawing
    ''' icon N beside item N.
    ''' </summary>
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbExceptionStyle.DrawItem

        e.DrawBackground()
        e.DrawFocusRectangle()
        Dim bounds As Rectangle = e.Bounds
        ' Index -1 occurs when there is no item to draw, as in an empty combo; only the background
        ' and focus rectangle are painted.
        If e.Index < 0 Then Return
        Dim str As String = CStr(sender.Items(e.Index))
        Using textBrush As New SolidBrush(e.ForeColor)
            Try
                ' With icons loaded, the text is shifted right by the icon width, e.g. 16 pixels
                ' for these images.
                If imgErrorLevel.Images.Count <> 0 Then
                    imgErrorLevel.Draw(e.Graphics, bounds.Left, bounds.Top, e.Index)
                    e.Graphics.DrawString(str, e.Font, textBrush, bounds.Left + imgErrorLevel.Images(e.Index).Width, bounds.Top)
                Else
                    e.Graphics.DrawString(str, e.Font, textBrush, bounds.Left, bounds.Top)
                End If


            Catch ex As Exception
                ' Any drawing failure, such as an item index with no matching image, falls back to
                ' text only, so the item still shows.
                e.Graphics.DrawString(str, e.Font, textBrush, bounds.Left, bounds.Top)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Holds the combo editing control that currently has the selection handler attached, so
    ''' CellEndEdit can detach it.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    Private drawItemHandler As DrawItemEventHandler
    ''' <summary>
    ''' Sets up each combo editor as it appears: plain drawing for style names, icon drawing for
    ''' error levels, and a live selection handler for both.
    ''' </summary>
    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        Dim c As ComboBox = CType(e.Control, ComboBox)
        If c Is Nothing = False Then
            ' Only the error-level columns get icons; style names are drawn normally.
            If EditorDataGridView.CurrentCell.ColumnIndex = CInt(ColumnName.Style) Then
                c.DrawMode = DrawMode.Normal
            Else
                c.DrawMode = DrawMode.OwnerDrawFixed
                ' 16 matches the 16x16 icons requested in the constructor.
                c.ItemHeight = 16
                ' Removing before adding keeps exactly one DrawItem subscription, since the same
                ' control is shown again for later cells.
                RemoveHandler c.DrawItem, drawItemHandler
                AddHandler c.DrawItem, drawItemHandler
            End If
            '**コンボボックス選択項目が選択された事を知らせる
            dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)
            ' Paired with the RemoveHandler in CellEndEdit, so at most one subscription is live
            ' while a cell is being edited.
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub


    '**セル内をクリックしたとき、入力用コンボボックスを表示する
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        ' Sends F4 so a combo cell opens its drop-down on entry, saving the user an extra click.
        Dim dgv As DataGridView = CType(sender, DataGridView)

        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' Comparing the cell type name covers the style and error-level columns, which are the
            ' combo columns.
            SendKeys.Send("{F4}")
        End If
    End Sub

    ''' <summary>
    ''' Clicking an error-level column header sets that column for every entry at once through
    ''' frmSelErrorLevel.
    ''' </summary>
    Private Sub EditorDataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles EditorDataGridView.ColumnHeaderMouseClick

        If e.ColumnIndex = CInt(ColumnName.TabLeader) Or e.ColumnIndex = CInt(ColumnName.List) Or e.ColumnIndex = CInt(ColumnName.BlankLine) Then
            ' A cell still being edited in that column is committed first, so its pending value is
            ' not written back over the bulk value.
            If EditorDataGridView.CurrentCell IsNot Nothing AndAlso EditorDataGridView.CurrentCell.ColumnIndex = e.ColumnIndex Then
                EditorDataGridView.EndEdit()
            End If
            Dim frm As New frmSelErrorLevel
            With frm
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim i As Integer = 0
                    For Each item As TF_Checker_Style.Style_Parameter In pItems.CheckerStyle
                        Select Case e.ColumnIndex
                            Case CInt(ColumnName.TabLeader)
                                item.TabLeader = .ErrorLevel
                            Case CInt(ColumnName.List)
                                item.List = .ErrorLevel
                            Case CInt(ColumnName.BlankLine)
                                item.BlankLine = .ErrorLevel
                        End Select
                        ' Grid row i is updated in step with CheckerStyle(i); this relies on the
                        ' list and grid having the same length and order.
                        EditorDataGridView.Rows(i).Cells(e.ColumnIndex).Value = TF_Checker.ErrorLevelToString(.ErrorLevel)
                        i = i + 1
                    Next
                End If

            End With
            frm.Dispose()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Grid column positions; they must match the designer's column order and the literal indexes
    ''' used in Cells(...) and CellClick.
    ''' </summary>
    Private Enum ColumnName
        Invalid = 0
        Style = 1
        StyleFormat = 2
        Font = 3
        Paragraph = 4
        TabLeader = 5
        List = 6
        BlankLine = 7
    End Enum
End Class
