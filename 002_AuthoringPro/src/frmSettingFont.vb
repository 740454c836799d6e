''' <summary>
''' Lets the user edit one style's font check settings in a grid, where each row stands for one font
''' property and picking an item in that row's combo box writes the item's index into the matching
''' property of pFontParameter. When a combo box editor opens it is switched to owner drawing, so
''' each item is painted with the icon at the same index in imgErrorLevel, and a
''' SelectedIndexChanged handler is attached; CellEndEdit detaches it again. A caller sets
''' FontParameter and StyleName before showing the form, and can read FontParameter, CopyStyleNames
''' and CopyAcceptValue afterwards. OK closes the form only when six acceptable-value checks all
''' pass.
''' </summary>
Public Class frmSettingFont

    ''' <summary>
    ''' Grid edits are written straight into this object, and the FontParameter getter returns this
    ''' same instance.
    ''' </summary>
    Private pFontParameter As TF_Checker_Style.Style_Parameter.Font_Parameter    'フォントのエラーレベル&許容できる値
    Private pStyleName As String                        'スタイル名
    Private drawItemHandler As DrawItemEventHandler     'ColumnのDrawItem用イベントハンドラ
    ''' <summary>
    ''' Not Nothing only between EditingControlShowing and CellEndEdit, so that CellEndEdit can
    ''' detach the handler from the exact control it was attached to.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing    'Event発生源（DataGridViewComboBoxの値が変更した時用）
    Private pCopyStyleNames As New List(Of String)
    Private pCopyAcceptValue As Boolean
    Private pAddedStyleNames As List(Of String)

    ''' <summary>
    ''' Values give column positions in EditorDataGridView, so CheckItem is the first column and
    ''' TemplateValue the third.
    ''' </summary>
    Private Enum ColumnName
        Check = 1
        CheckItem = 0
        TemplateValue = 2
    End Enum

    Public Sub New()
        InitializeComponent()

        ' Built once so that EditingControlShowing removes and re-adds the same handler, and a
        ' reused editing control never gets DrawItem attached twice.
        drawItemHandler = New DrawItemEventHandler(AddressOf cmb_DrawItem)

        'イメージリストにアイコンを追加する
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        'コンボボックスの表示項目は,４つ
        cmbErrorLevel.Items.Clear()
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String294)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String295)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String296)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String297)

        'ヘッダーにToolTipを設定する
        EditorDataGridView.Columns(0).ToolTipText = My.Resources.AP_Message.String1251

    End Sub

    Public WriteOnly Property StyleName() As String
        Set(ByVal value As String)
            pStyleName = value
            ' The name is appended to the current title, so setting this twice appends two names.
            Me.Text = Me.Text & "(" & pStyleName & ")"
        End Set
    End Property

    Public Property FontParameter() As TF_Checker_Style.Style_Parameter.Font_Parameter

        Get
            Return pFontParameter
        End Get
        Set(ByVal value As TF_Checker_Style.Style_Parameter.Font_Parameter)
            ' The stored object is the result of CloneCopy, not the caller's argument.
            pFontParameter = value.CloneCopy
        End Set

    End Property

    Public ReadOnly Property CopyStyleNames() As List(Of String)
        Get
            ' Returns the list object itself; the link dialog may replace it with a new list when
            ' confirmed.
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

        ' The copy dialog is seeded with the added style names and the current choices. Its
        ' results are taken only on OK, so Cancel keeps the previous selections.
        Dim Form As New frmSelCopyStyleName(pAddedStyleNames)
        With Form
            .CheckedStyleNames = pCopyStyleNames
            .AcceptValue = pCopyAcceptValue
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                pCopyStyleNames = .CheckedStyleNames
                pCopyAcceptValue = .AcceptValue
            End If

            .Dispose()
        End With
    End Sub
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim comboBox As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)

        ' The row index selects the property, so row order in the grid must match cases 0 to 26;
        ' any other row changes nothing. The stored value is the item position, e.g. picking the
        ' third item in row 6 sets FontSize to 2.
        Select Case EditorDataGridView.CurrentCell.RowIndex
            Case 0
                pFontParameter.FontNameJP = comboBox.SelectedIndex
            Case 1
                pFontParameter.FontNameJP_Basic = comboBox.SelectedIndex
            Case 2
                pFontParameter.FontNameENG = comboBox.SelectedIndex
            Case 3
                pFontParameter.FontNameENG_Basic = comboBox.SelectedIndex
            Case 4
                pFontParameter.Italic = comboBox.SelectedIndex
            Case 5
                pFontParameter.Bold = comboBox.SelectedIndex
            Case 6
                pFontParameter.FontSize = comboBox.SelectedIndex
            Case 7
                pFontParameter.FontColor = comboBox.SelectedIndex
            Case 8
                pFontParameter.UnderLine = comboBox.SelectedIndex
            Case 9
                pFontParameter.UnderLineColor = comboBox.SelectedIndex
            Case 10
                pFontParameter.EmphasisMark = comboBox.SelectedIndex
            Case 11
                pFontParameter.StrikeThrough = comboBox.SelectedIndex
            Case 12
                pFontParameter.DoubleStrikeThrough = comboBox.SelectedIndex
            Case 13
                pFontParameter.Superscript = comboBox.SelectedIndex
            Case 14
                pFontParameter.Subscript = comboBox.SelectedIndex
            Case 15
                pFontParameter.Shadow = comboBox.SelectedIndex
            Case 16
                pFontParameter.Outline = comboBox.SelectedIndex
            Case 17
                pFontParameter.Emboss = comboBox.SelectedIndex
            Case 18
                pFontParameter.Engrave = comboBox.SelectedIndex
            Case 19
                pFontParameter.SmallCaps = comboBox.SelectedIndex
            Case 20
                pFontParameter.AllCaps = comboBox.SelectedIndex
            Case 21
                pFontParameter.Hidden = comboBox.SelectedIndex
            Case 22
                pFontParameter.Scaling = comboBox.SelectedIndex
            Case 23
                pFontParameter.Spacing = comboBox.SelectedIndex
            Case 24
                pFontParameter.Position = comboBox.SelectedIndex
            Case 25
                pFontParameter.Kerning = comboBox.SelectedIndex
            Case 26
                pFontParameter.DisableCharacterSpaceGrid = comboBox.SelectedIndex
        End Select
    End Sub
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        ' Header cells report -1 for the row or column, so clicks on them are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Return

        'テキストボックスのセルなら、クリック時にすぐ編集モードにする
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            dgv.BeginEdit(True)
        End If
    End Sub
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        '背景などの描画
        e.DrawBackground()
        e.DrawFocusRectangle()

        'Rectangle クラスでBoundsのメソッドを参照
        Dim rect As Rectangle = e.Bounds
        ' Background and focus are painted first, so even a call with no item index clears its
        ' area.
        If e.Index < 0 Then Return
        ' Late-bound access to sender, so any control with an Items collection works here.
        Dim text As String = sender.Items(e.Index)
        Using brush As New SolidBrush(e.ForeColor)
        Try
            ' Text is shifted right by the icon width, e.g. a 16-pixel icon at Left 0 puts the
            ' text at x = 16.
            If imgErrorLevel.Images.Count <> 0 Then
                '描画する絵の指定
                imgErrorLevel.Draw(e.Graphics, rect.Left, rect.Top, e.Index)
                '文字列の書き込み
                e.Graphics.DrawString(text, e.Font, brush, rect.Left + imgErrorLevel.Images(e.Index).Width, rect.Top)
            Else
                '文字列の書き込み
                e.Graphics.DrawString(text, e.Font, brush, rect.Left, rect.Top)
            End If
        Catch ex As Exception
            '文字列の書き込み
            e.Graphics.DrawString(text, e.Font, brush, rect.Left, rect.Top)
        End Try
        End Using
    End Sub
    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        Try
            ' DirectCast throws for non-combo editing controls such as text boxes, and the empty
            ' Catch swallows that, so only combo editors are set up.
            Dim comboBox As ComboBox = DirectCast(e.Control, ComboBox)
            If Not comboBox Is Nothing Then
                '描画方法等をセットする
                comboBox.DrawMode = DrawMode.OwnerDrawFixed
                ' Matches the 16 by 16 icons loaded in the constructor.
                comboBox.ItemHeight = 16
                'DrawItemに、作成したイベントハンドラを追加する
                RemoveHandler comboBox.DrawItem, drawItemHandler
                AddHandler comboBox.DrawItem, drawItemHandler

                '呼び出し元に設定した値を反映させる
                dataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)

                '値が変更された時のイベントハンドラを追加する
                AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        If Not dataGridViewComboBox Is Nothing Then
            ' Detaching stops a reused editing control from writing its later selections into
            ' another row's property.
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged
            dataGridViewComboBox = Nothing
        End If
    End Sub
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        'コンボボックス列ならドロップダウン
        If dgv.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' F4 is sent to the focused control, so the combo box drops down as soon as the cell
            ' is entered.
            SendKeys.Send("{F4}")
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        '許容できる値をチェックする
        If Not CheckAcceptableVale_FontNameJP(pFontParameter.AcceptableValue.FontNameJP) Then Exit Sub
        If Not CheckAcceptableVale_FontNameJP_Basic(pFontParameter.AcceptableValue.FontNameJP_Basic) Then Exit Sub
        If Not CheckAcceptableVale_FontNameENG(pFontParameter.AcceptableValue.FontNameENG) Then Exit Sub
        If Not CheckAcceptableVale_FontNameENG_Basic(pFontParameter.AcceptableValue.FontNameENG_Basic) Then Exit Sub
        If Not CheckAcceptableVale_FontSize(pFontParameter.AcceptableValue.FontSize) Then Exit Sub
        If Not CheckAcceptableVale_FontColor(pFontParameter.AcceptableValue.FontColor) Then Exit Sub

        ' OK is set before closing, so ShowDialog returns OK only when every check above passed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
