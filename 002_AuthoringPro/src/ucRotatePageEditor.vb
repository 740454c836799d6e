' Edits the ribbon buttons for rotating pages in a grid, one row per TF_RotatePage. Assigning
' Items fills the rows through ucCommon.Set_RibbonItem. The click and end-edit handlers then look
' up pItems by grid row index, so row order must stay the same as list order. Cell edits are
' passed to ucCommon so they can be written back to each item's Ribbon.
Imports System.Drawing
Imports System.Windows.Forms

Public Class ucRotatePageEditor

#Region "定数"
    ''' <summary>
    ''' 列名
    ''' </summary>
    Private Enum ColumnName
        ButtonName = 0
        Visible = 1
        LabelName = 2
        Icon = 3
        KeyTip = 4
        HintText = 5
    End Enum

#End Region

#Region "プロパティ"
    Private pItems As List(Of TF_RotatePage)
    ''' <summary>
    '''nothing禁止
    ''' </summary>
    Public Property Items() As List(Of TF_RotatePage)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_RotatePage))
            pItems = value
            Dim i As Integer
            ' Rows are appended to whatever the grid already holds. Row i stays aligned with
            ' pItems(i) only while the grid starts out empty.
            For Each item As TF_RotatePage In pItems
                i = EditorDataGridView.Rows.Add()

                With EditorDataGridView.Rows(i)

                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(i), item.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)

                    ' A Type other than these two cases leaves the ButtonName cell empty.
                    Select Case item.Type
                        Case TF_RotatePage.RotatePageType.RotateNewPage
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1422
                        Case TF_RotatePage.RotatePageType.RotateNowPage
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1423
                    End Select
                End With
            Next

        End Set
    End Property
#End Region

#Region "コンストラクタ"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
#End Region

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick

        Dim dgv As DataGridView = CType(sender, DataGridView)

        'ヘッダークリック、エラー対策
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If

        ' The column's cell type is matched by its full type name. Only plain text-box columns
        ' enter edit mode on a single click, with their content selected.
        If dgv.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            dgv.BeginEdit(True)
        End If

        '表示非表示チェックボックス
        If (e.ColumnIndex = ColumnName.Visible) Then
            ' The checkbox value is flipped by hand, and EndEdit commits the new value at once.
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            dgv.EndEdit()

        End If

        'アイコンセル押下時に画像ダイアログを表示する
        If e.ColumnIndex = ColumnName.Icon Then

            ' The Ribbon of the clicked row's item is handed over together with the row, so the
            ' dialog result can be stored on both.
            ucCommon.EditorDataGridView_IconClick(dgv.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, 0, ColumnName.Icon)

        End If

    End Sub

    '検証
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles EditorDataGridView.CellEndEdit

        ' Shared validation receives the edited cell, the Ribbon of the matching item and each
        ' column index. It can then tell which ribbon setting changed.
        Call ucCommon.dgv_RibbonCellEndEdit( _
            EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), _
            e, pItems(e.RowIndex).Ribbon, _
            ColumnName.Visible, _
            ColumnName.LabelName, _
            ColumnName.Icon, _
            ColumnName.KeyTip, _
            ColumnName.HintText)

    End Sub
End Class
