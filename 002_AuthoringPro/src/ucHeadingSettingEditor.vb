''' <summary>
''' Shows a list of heading setting ribbon items in EditorDataGridView and writes the user's edits
''' back to those items. Setting Items adds one row per item: ucCommon.Set_RibbonItem fills the
''' shared ribbon columns, and the item's Type selects the resource text for the button name and,
''' for HeadingSetting rows only, for the HeadingSetting column. Clicks start editing in text-box
''' columns, toggle Visible, pass Icon to ucCommon, or open the indent dialog from the
''' HeadingSetting column. Grid row indexes are used directly as indexes into pItems, so rows must
''' be added once, in list order, on an empty grid.
''' </summary>
Public Class ucHeadingSettingEditor
    Private pItems As List(Of TF_HeadingSetting)
    Public Property Items() As List(Of TF_HeadingSetting)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_HeadingSetting))
            pItems = value
            Dim iRow As Integer
            For Each item In pItems
                iRow = EditorDataGridView.Rows.Add()
                With EditorDataGridView.Rows(iRow)
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(iRow), item.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    Select Case item.Type
                        Case TF_HeadingSetting.HeadingSettingType.HeadingSetting
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String273
                            ' Chart heading rows get no text here because their HeadingSetting
                            ' cell does nothing when clicked.
                            .Cells(ColumnName.HeadingSetting).Value = My.Resources.AP_Message.String1405
                        Case TF_HeadingSetting.HeadingSettingType.ChartHeadingSetting
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1416
                    End Select
                End With
            Next
        End Set
    End Property
    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    ''' <summary>
    ''' HeadingSetting sits between Icon and KeyTip, so KeyTip and HintText are one position higher
    ''' than in the header and footer editor's enum.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        HeadingSetting
        KeyTip
        HintText
    End Enum
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim iDataGridView As DataGridView = DirectCast(sender, DataGridView)
        ' An index of -1 means a header cell was clicked, which is not an item cell.
        If (e.RowIndex = -1 Or e.ColumnIndex = -1) Then Return

        If iDataGridView.Columns(e.ColumnIndex).CellType.ToString().Equals("System.Windows.Forms.DataGridViewTextBoxCell") = True Then
            iDataGridView.BeginEdit(True)
        End If

        If e.ColumnIndex = ColumnName.Visible Then
            ' The cell's value is flipped directly on each click, and EndEdit then closes any edit
            ' in progress.
            iDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not iDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            iDataGridView.EndEdit()
        End If

        If e.ColumnIndex = ColumnName.Icon Then
            ucCommon.EditorDataGridView_IconClick(iDataGridView.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If

        If e.ColumnIndex = ColumnName.HeadingSetting Then
            EditorDataGridView_HeadingSettingClick(e)
        End If
    End Sub

    Private Sub EditorDataGridView_HeadingSettingClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' For ChartHeadingSetting rows the click is ignored and no dialog opens.
        If pItems(e.RowIndex).Type <> TF_HeadingSetting.HeadingSettingType.ChartHeadingSetting Then

            Dim iFrm_HeadingSetting As New frmHeadingSettingEditor
            With iFrm_HeadingSetting
                ' The dialog starts from the item's current AddIndent and writes its value back
                ' only when the result is OK, so Cancel leaves the item unchanged.
                .AddIndent = pItems(e.RowIndex).AddIndent
                If .ShowDialog() = DialogResult.OK Then
                    pItems(e.RowIndex).AddIndent = .AddIndent
                End If
            End With
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            iFrm_HeadingSetting.Dispose()
        End If

    End Sub
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        ' Every finished cell edit is passed to ucCommon with the Ribbon of the row's item;
        ' HeadingSetting is not among the columns passed.
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
    End Sub
End Class
