''' <summary>
''' Dialog for setting an error level for each paragraph-format property of one style, and for
''' choosing other styles to copy those settings to. The caller sets StyleName, AddedStyleNames and
''' ParagraphParameter before showing it, then reads ParagraphParameter, CopyStyleNames and
''' CopyAcceptValue after an OK result. Each grid row stands for one property, and picking an entry
''' in that row's combo box writes the entry's index into the held parameter object at once. Combo
''' boxes are owner-drawn with one icon per item index from an image list filled in the constructor.
''' OK closes the dialog only after the acceptable-value checks pass.
''' </summary>
Public Class frmSettingParagraph

    ''' <summary>
    ''' Grid column indexes: CheckItem is column 0 and Check is column 1, so the declaration order
    ''' differs from the index order.
    ''' </summary>
    Private Enum ColumnName
        Check = 1
        CheckItem = 0
        TemplateValue = 2
    End Enum

    ''' <summary>
    ''' Object the grid edits write into; the same object is handed back through ParagraphParameter.
    ''' </summary>
    Private pParagraphParameter As TF_Checker_Style.Style_Parameter.Paragraph_Parameter
    Private pStyleName As String
    ''' <summary>
    ''' Created once in the constructor, so the same delegate instance is removed and re-added on
    ''' every editing control.
    ''' </summary>
    Private drawItemHandler As DrawItemEventHandler
    ''' <summary>
    ''' Combo editing control currently hooked for SelectedIndexChanged; it is reset to Nothing when
    ''' the cell edit ends.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    Private pCopyStyleNames As New List(Of String)
    Private pCopyAcceptValue As Boolean
    Private pAddedStyleNames As List(Of String)

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        drawItemHandler = New DrawItemEventHandler(AddressOf cmb_DrawItem)
        ' Images are added in this order because cmb_DrawItem uses a combo item's index as the
        ' image index, so item 0 gets the first icon, item 1 the second, and so on.
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))
        ' 2010/10/26追加
        ' 設定項目出力制御対応
        cmbErrorLevel.Items.Clear()
        ' Four level texts, in the order their indexes are used by the drawing code.
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String294)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String295)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String296)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String297)
        ' スタイルバージョン不正場合、項目チェック不可
        EditorDataGridView.Columns(ColumnName.CheckItem).ToolTipText = My.Resources.AP_Message.String1251
    End Sub

    Public WriteOnly Property StyleName() As String
        Set(ByVal value As String)
            ' Each assignment appends "(name)" to the current title, so a second assignment
            ' appends a second suffix.
            pStyleName = value
            Me.Text = Me.Text & "(" & pStyleName & ")"
        End Set
    End Property

    Public Property ParagraphParameter() As TF_Checker_Style.Style_Parameter.Paragraph_Parameter
        Get
            Return pParagraphParameter
        End Get
        Set(ByVal value As TF_Checker_Style.Style_Parameter.Paragraph_Parameter)
            ' The result of CloneCopy is stored rather than the passed object, and the grid edits
            ' then change this stored object.
            pParagraphParameter = value.CloneCopy
        End Set
    End Property

    Public ReadOnly Property CopyStyleNames() As List(Of String)
        Get
            Return pCopyStyleNames
        End Get
    End Property

    Public ReadOnly Property CopyAcceptValue() As Boolean
        Get
            Return pCopyAcceptValue
        End Get
    End Property

    Public WriteOnly Property AddedStyleNames() As List(Of String)
        Set(ByVal value As List(Of String))
            pAddedStyleNames = value
        End Set
    End Property

    Private Sub llblCopyAcceptValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblCopyAcceptValue.LinkClicked
        ' The sub-dialog is preloaded with the current selection, and its results replace the
        ' fields only on OK. Cancel keeps the earlier choice.
        Dim frmCopy As New frmSelCopyStyleName(pAddedStyleNames)
        With frmCopy
            .CheckedStyleNames = pCopyStyleNames
            .AcceptValue = pCopyAcceptValue
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                pCopyStyleNames = .CheckedStyleNames
                pCopyAcceptValue = .AcceptValue
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            .Dispose()
        End With
    End Sub

    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Reached only through the AddHandler in EditingControlShowing, so the sender is the
        ' grid's combo editing control.
        Dim comboBox As DataGridViewComboBoxEditingControl = CType(sender, DataGridViewComboBoxEditingControl)

        ' The row index chooses the property. Rows 0 to 25 map in order from Alignment to
        ' BaseLineAlignment, and any other row changes nothing.
        Select Case EditorDataGridView.CurrentCell.RowIndex
            Case 0
                ' The selected item index is cast straight to the error-level enum, so the combo
                ' item order must match the enum's value order. Example: choosing the third item
                ' stores the level whose value is 2.
                Me.pParagraphParameter.Alignment = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 1
                Me.pParagraphParameter.OutlineLevel = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 2
                Me.pParagraphParameter.LeftIndent = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 3
                Me.pParagraphParameter.FirstLineIndent = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 4
                Me.pParagraphParameter.RightIndent = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 5
                Me.pParagraphParameter.MirrorIndents = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 6
                Me.pParagraphParameter.AutoAdjustRightIndent = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 7
                Me.pParagraphParameter.SpaceBefore = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 8
                Me.pParagraphParameter.SpaceAfter = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 9
                Me.pParagraphParameter.LineSpacing = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 10
                Me.pParagraphParameter.NoSpaceBetweenParagraphsOfSameStyle = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 11
                Me.pParagraphParameter.DisableLineHeightGrid = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 12
                Me.pParagraphParameter.WidowControl = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 13
                Me.pParagraphParameter.KeepWithNext = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 14
                Me.pParagraphParameter.KeepTogether = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 15
                Me.pParagraphParameter.PageBreakBefore = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 16
                Me.pParagraphParameter.NoLineNumber = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 17
                Me.pParagraphParameter.Hyphenation = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
                ' 2010/10/26追加
            Case 18
                Me.pParagraphParameter.TextboxTightWrap = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 19
                Me.pParagraphParameter.FarEastLineBreakControl = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 20
                Me.pParagraphParameter.WordWrap = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 21
                Me.pParagraphParameter.HangingPunctuation = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 22
                Me.pParagraphParameter.HalfWidthPunctuationOnTopOfLine = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 23
                Me.pParagraphParameter.AddSpaceBetweenFarEastAndAlpha = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
            Case 24
                Me.pParagraphParameter.AddSpaceBetweenFarEastAndDigit = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
                ' 項目追加対応
            Case 25
                Me.pParagraphParameter.BaseLineAlignment = CType(comboBox.SelectedIndex(), TF_Checker.TF_Checker_ErrorLevel)
        End Select

    End Sub

    Private Sub EditorDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick

        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        ' Header cells report -1 for their row or column and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        ' Text-box cells go straight into edit mode with their content selected. The check
        ' compares the full type name as a string.
        If dgv.Columns(e.ColumnIndex).CellType.ToString().Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            dgv.BeginEdit(True)
        End If

    End Sub

    '-----------------------------------------------------------------------
    'FullName   : 
    'Summary    : ComboBoxに指定された項目を描画
    'Parameters : sender - オブジェクト
    '           : e - DrawItemEventArgs
    '-----------------------------------------------------------------------
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)

        e.DrawBackground()
        e.DrawFocusRectangle()

        Dim rect As Rectangle = e.Bounds
        ' A negative index (for example an empty list) gets only the background and focus
        ' rectangle drawn above.
        If e.Index < 0 Then Exit Sub
        Dim str As String = sender.Items(e.Index)

        Using br As New SolidBrush(e.ForeColor)
        Try
            ' With icons present, the icon at the item's index is drawn first and the text is
            ' shifted right by that icon's width. For example, with a 16-pixel image and rect.Left
            ' = 0, the text starts at x = 16.
            If imgErrorLevel.Images.Count <> 0 Then
                imgErrorLevel.Draw(e.Graphics, rect.Left, rect.Top, e.Index)
                e.Graphics.DrawString(str, e.Font, br, rect.Left + imgErrorLevel.Images(e.Index).Width, rect.Top)
            Else
                e.Graphics.DrawString(str, e.Font, br, rect.Left, rect.Top)
            End If
        Catch ex As Exception
            ' Any exception while drawing the icon falls back to text drawn at the left edge
            ' without an icon.
            e.Graphics.DrawString(str, e.Font, br, rect.Left, rect.Top)
        End Try
        End Using

    End Sub
    '-----------------------------------------------------------------------
    'FullName   : 
    'Summary    : セル編集時の設定
    'Parameters : sender - オブジェクト
    '           : e - DataGridViewEditingControlShowingEventArgs
    '-----------------------------------------------------------------------
    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing

        Try
            ' For a text-box editing control this cast throws, and the empty Catch below swallows
            ' it, so only combo editing controls are set up.
            Dim cmb As ComboBox = CType(e.Control, ComboBox)
            If (cmb IsNot Nothing) Then
                cmb.DrawMode = DrawMode.OwnerDrawFixed
                ' A height of 16 matches the 16 x 16 icons loaded in the constructor.
                cmb.ItemHeight = 16
                ' The grid can reuse the same editing control for later cells, so removing first
                ' keeps DrawItem from being attached twice.
                RemoveHandler cmb.DrawItem, drawItemHandler
                AddHandler cmb.DrawItem, drawItemHandler

                dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)
                ' Attached each time a combo editor appears and detached in CellEndEdit, so
                ' selection changes are written only while a cell is being edited.
                AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit

        If dataGridViewComboBox IsNot Nothing Then
            ' Detaching here stops a reused editing control from writing into the row of an
            ' earlier cell.
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If

    End Sub

    Private Sub DataGridView_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter

        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' Compares the short type name, unlike CellClick, which compares the full name.
        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' Pressing F4 opens the combo's drop-down, so entering a combo cell shows its list
            ' without a second click.
            SendKeys.Send("{F4}")
        End If

    End Sub
    '-----------------------------------------------------------------------
    'FullName   : 
    'Summary    : ＯＫボタンクリック時の処理
    'Parameters : sender - オブジェクト
    '           : e - イベントアーギュメント
    '-----------------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click


        ' The checks run in this order and the first one that fails leaves the dialog open. Left
        ' and first-line indents also pass their character-unit values.
        If Not CheckAcceptableVale_Alignment(Me.pParagraphParameter.AcceptableValue.Alignment) Then
            Exit Sub
        End If
        If Not CheckAcceptableVale_LeftIndent(Me.pParagraphParameter.AcceptableValue.LeftIndent, Me.pParagraphParameter.AcceptableValue.CharacterUnitLeftIndent) Then
            Exit Sub
        End If
        If Not CheckAcceptableVale_FirstLineIndent(Me.pParagraphParameter.AcceptableValue.FirstLineIndent, Me.pParagraphParameter.AcceptableValue.CharacterUnitFirstLineIndent) Then
            Exit Sub
        End If
        If Not CheckAcceptableVale_SpaceBefore(Me.pParagraphParameter.AcceptableValue.SpaceBefore) Then
            Exit Sub
        End If

        If Not CheckAcceptableVale_SpaceAfter(Me.pParagraphParameter.AcceptableValue.SpaceAfter) Then
            Exit Sub
        End If
        ' Reached only when every check returns True. Setting DialogResult to OK is what tells the
        ' caller to read back the edited values.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
