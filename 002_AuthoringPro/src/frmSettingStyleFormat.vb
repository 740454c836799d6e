' Dialog that edits a copy of a style-format parameter in a grid whose combo-box cells are
' owner-drawn with icons, and lets the user pick other style names to copy the settings to. The
' constructor loads three Office icons and four error-level captions. When a grid cell starts
' editing, its combo box gets the draw handler and a selection handler, which writes the chosen
' index into the parameter by row. CellEndEdit detaches the selection handler. Callers set
' StyleFormatParameter, StyleName and AddedStyleNames before showing the form, and read
' StyleFormatParameter, CopyStyleNames and CopyAcceptValue afterwards.
Imports TF_Checker.TF_Checker_ErrorLevel
Imports TF_Checker_Style.Style_Parameter
Imports System.Windows.Forms

Public Class frmSettingStyleFormat

    ''' <summary>
    ''' Column indexes of EditorDataGridView; CheckItem selects the first column for its tooltip.
    ''' </summary>
    Private Enum ColumnName
        CheckItem = 0
        Check = 1
        TemplateValue = 2
    End Enum

    ''' <summary>
    ''' Holds the CloneCopy result, not the caller's object, so grid edits go to this stored
    ''' instance.
    ''' </summary>
    Private pStyleFormatParameter As TF_Checker_Style.Style_Parameter.StyleFormat_Parameter

    Private pStyleName As String

    '追加スタイル名
    Private pAddedStyleNames As List(Of String)

    'ComboBox描画用
    Private drawItemHandler As DrawItemEventHandler

    'コンボボックス用
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

    'コピー用スタイル名
    Private pCopyStyleNames As New List(Of String)

    'コピー用 適用可能チェック
    Private pCopyAcceptValue As Boolean


    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        drawItemHandler = New DrawItemEventHandler(AddressOf cmb_DrawItem)

        ' cmb_DrawItem picks the image by the item's index, so the order of these adds decides
        ' which item gets which icon.
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))

        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))

        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        cmbErrorLevel.Items.Clear()

        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String294)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String295)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String296)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String297)

        EditorDataGridView.Columns(ColumnName.CheckItem).ToolTipText = My.Resources.AP_Message.String1251

    End Sub

    Public WriteOnly Property StyleName() As String
        Set(ByVal value As String)
            pStyleName = value

            ' Appends to the current caption on every set, e.g. "Style" with value "Heading"
            ' becomes "Style(Heading)"; setting it twice appends twice.
            Me.Text = Me.Text & "(" & pStyleName & ")"
        End Set
    End Property


    Public Property StyleFormatParameter() As TF_Checker_Style.Style_Parameter.StyleFormat_Parameter
        Get
            Return pStyleFormatParameter
        End Get
        Set(ByVal value As TF_Checker_Style.Style_Parameter.StyleFormat_Parameter)
            pStyleFormatParameter = value.CloneCopy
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

    Private Sub llblCopyAcceptValue_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llblCopyAcceptValue.LinkClicked

        ' pAddedStyleNames is Nothing unless AddedStyleNames was set before the link is clicked.
        Dim ofrmSelCopyStyleName As New frmSelCopyStyleName(pAddedStyleNames)

        With ofrmSelCopyStyleName
            ' The checkbox is disabled, so the accept value passes through the dialog unchanged.
            .chkAcceptValue.Enabled = False
            .CheckedStyleNames = pCopyStyleNames
            .AcceptValue = pCopyAcceptValue
            ' Only OK commits; on cancel the previous selection and flag stay as they were.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                pCopyStyleNames = .CheckedStyleNames
                pCopyAcceptValue = .AcceptValue
            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            .Dispose()
        End With


    End Sub

    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)


        Dim dgvCmb As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)

        ' The row picks the field: row 0 is the base style and row 1 the next paragraph style;
        ' other rows change nothing. The index is stored as is, so choosing the third item stores
        ' 2.
        Select Case EditorDataGridView.CurrentCell.RowIndex
            Case 0
                pStyleFormatParameter.BaseStyle = dgvCmb.SelectedIndex

            Case 1
                pStyleFormatParameter.NextParagraphStyle = dgvCmb.SelectedIndex


        End Select

       
    End Sub
    Private Sub cmb_DrawItem(ByVal sender As Object, _
                            ByVal e As DrawItemEventArgs)

        e.DrawBackground()
        e.DrawFocusRectangle() 'されたときに点線枠を描画する時

        ' Index is -1 when there is no item to draw; the background and focus frame are still
        ' drawn.
        If e.Index < 0 Then
            Return
        End If

        Dim rc As Rectangle = e.Bounds
        ' 値を描画
        Dim disp As String = sender.Items(e.Index)
        Using br As New SolidBrush(e.ForeColor)
        Try

            ' アイテムごとの画像を描画
            If imgErrorLevel.Images.Count <> 0 = True Then

                ' Draws the icon at the item's own index, then shifts the text right by that
                ' icon's width, e.g. to Left+16 for a 16-pixel icon.
                imgErrorLevel.Draw(e.Graphics, rc.Left, rc.Top, e.Index)

                e.Graphics.DrawString(disp, e.Font, br, rc.Left + imgErrorLevel.Images(e.Index).Width, rc.Top)

            Else

                e.Graphics.DrawString(disp, e.Font, br, rc.Left, rc.Top)

            End If

        Catch ex As Exception
            ' If icon drawing throws, for example because no image exists at that index, the text
            ' alone is drawn at the left edge.
            e.Graphics.DrawString(disp, e.Font, br, rc.Left, rc.Top)

        End Try
        End Using
    End Sub

    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        ' ここで対象のコンボボックスを取得
        Dim cmb As ComboBox = DirectCast(e.Control, ComboBox)
        ' コンボボックスが現在のセルでないなら何もしない
        If cmb Is Nothing Then
            Return
        End If

        ' あとは好きに設定

        ' とりあえず、アイテムの高さを16にして、自分でアイテムごとに描画するようにします
        cmb.DrawMode = DrawMode.OwnerDrawFixed
        ' Matches the 16x16 icons loaded in the constructor.
        cmb.ItemHeight = 16

        ' The grid reuses its editing control, so the handler is removed first to keep it attached
        ' only once.
        RemoveHandler cmb.DrawItem, drawItemHandler
        AddHandler cmb.DrawItem, drawItemHandler

        ' Kept in a field so CellEndEdit can detach the selection handler from the same control.
        dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)

        AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged

    End Sub

    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit

        If Not dataGridViewComboBox Is Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged

            ' Cleared so that the next edit attaches to whichever control is then shown.
            dataGridViewComboBox = Nothing
        End If

    End Sub

    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter

        Dim dataGridView As DataGridView = DirectCast(sender, DataGridView)

        If dataGridView.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' Sending F4 opens the drop-down, so a combo cell shows its list as soon as it is
            ' entered.
            SendKeys.Send("{F4}")
        End If

    End Sub

End Class
