' Edits a list of cross-reference ribbon items in a grid, one row per item. Assigning Items fills
' the rows, with the shared ribbon fields set through ucCommon and the button name chosen by item
' type. Clicks toggle visibility, open the icon picker, or open the external reference settings
' dialog, and finishing a cell edit writes the value back to that item's Ribbon. Every handler
' takes row index i as pItems(i), so rows must keep the order the setter gives them.
Imports Microsoft.Office.Tools.Ribbon
Public Class ucCrossReferenceEditor

#Region "プロパティ"
    ''' <summary>
    ''' Backing list shared by the handlers, which index it by grid row number.
    ''' </summary>
    Private pItems As List(Of TF_CrossReference)
    Public Property Items() As List(Of TF_CrossReference)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_CrossReference))
            pItems = value
            Dim AddRowID As Integer
            For Each W_Item As TF_CrossReference In pItems
                ' Rows.Add returns the new row's index, and rows are added in list order, so each
                ' row index lines up with its item's list index.
                AddRowID = EditorDataGridView.Rows.Add()
                With EditorDataGridView.Rows(AddRowID)
                    '* データセット
                    ucCommon.Set_RibbonItem(EditorDataGridView.Rows(AddRowID), W_Item.Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
                    ' Only the external reference panel gets text in the Setting cell. Other types
                    ' leave it empty, matching SettingClick, which acts on that type alone.
                    Select Case W_Item.Type
                        Case TF_CrossReference.CrossReferenceType.CrossReference
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String270
                        Case TF_CrossReference.CrossReferenceType.CrossReferencePanel
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1410
                        Case TF_CrossReference.CrossReferenceType.ExternalReferencePanel
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1411
                            .Cells(ColumnName.Setting).Value = My.Resources.AP_Message.String1405
                        Case TF_CrossReference.CrossReferenceType.UpdateField
                            .Cells(ColumnName.ButtonName).Value = My.Resources.AP_Message.String1412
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
#Region "画面イベント"
#Region "DataGridView : クリック"
    ''' <summary>
    ''' セル：クリック
    ''' </summary>
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick

        Dim DGV As DataGridView = CType(sender, DataGridView)

        ' Header clicks report -1 for the row or column, so leave before anything is indexed.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If

        ' Puts text box columns into edit mode on a single click instead of the usual second
        ' click.
        If DGV.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            DGV.BeginEdit(True)
        End If

        If e.ColumnIndex = ColumnName.Visible Then
            ' チェックを切り替える
            DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not (DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            ' Commits the toggled check value at once.
            DGV.EndEdit()
        End If

        If e.ColumnIndex = ColumnName.Icon Then
            ucCommon.EditorDataGridView_IconClick(DGV.Rows(e.RowIndex), pItems(e.RowIndex).Ribbon, ColumnName.ButtonName, ColumnName.Icon)
        End If
        If e.ColumnIndex = ColumnName.Setting Then
            EditorDataGridView_SettingClick(e)
        End If

    End Sub

    ''' <summary>
    ''' セル：設定クリック
    ''' </summary>
    Private Sub EditorDataGridView_SettingClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' The dialog's result is stored only on OK. Cancel leaves the item unchanged.
        If pItems(e.RowIndex).Type = TF_CrossReference.CrossReferenceType.ExternalReferencePanel Then
            Dim dlg As New frmExternalReferenceSetting
            With dlg
                .ExternalReference = pItems(e.RowIndex).ExternalReference
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    pItems(e.RowIndex).ExternalReference = .ExternalReference
                End If
            End With
            ' A form shown with ShowDialog is not disposed on close, so it is released here.
            dlg.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' セル：編集終了
    ''' </summary>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        '* リボン
        ucCommon.dgv_RibbonCellEndEdit(EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex), e, pItems(e.RowIndex).Ribbon, ColumnName.Visible, ColumnName.LabelName, ColumnName.Icon, ColumnName.KeyTip, ColumnName.HintText)
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Values double as column indices in declaration order (ButtonName is 0, HintText is 6), so
    ''' they must follow the grid's column order.
    ''' </summary>
    Private Enum ColumnName
        ButtonName
        Visible
        LabelName
        Icon
        Setting
        KeyTip
        HintText
    End Enum

End Class
