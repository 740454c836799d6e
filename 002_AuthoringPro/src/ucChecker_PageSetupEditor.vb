''' <summary>
''' A user control that edits a TF_Checker_PageSetup through a two-row grid, where row 0 always
''' stands for portrait and row 1 for landscape. Assigning Items rebuilds both rows from the object.
''' Clicking the PageSetup column opens a settings dialog for that row's orientation, writes the
''' result back, and can copy it onto the other orientation. Ending an edit in the Invalid column
''' stores the checkbox value in the matching orientation.
''' </summary>
Public Class ucChecker_PageSetupEditor

    ''' <summary>
    ''' The enum values are used directly as cell indexes, so their order must match the grid's
    ''' column order: Invalid is 0, Orientation is 1 and PageSetup is 2.
    ''' </summary>
    Private Enum ColumnName
        Invalid
        Orientation
        PageSetup
    End Enum

    ''' <summary>
    ''' This is the object being edited. The click and edit handlers assign into its Portrait and
    ''' Landscape members.
    ''' </summary>
    Private pItems As TF_Checker_PageSetup
    ''' <summary>
    ''' プロパティ
    ''' </summary>
    Public Property Items() As TF_Checker_PageSetup
        Get
            Return pItems
        End Get
        Set(ByVal value As TF_Checker_PageSetup)
            pItems = value
            ' The grid is cleared and rebuilt with exactly two rows. The handlers below rely on
            ' row 0 being portrait and row 1 being landscape. The value must not be Nothing,
            ' because its members are read.
            EditorDataGridView.Rows.Clear()
            EditorDataGridView.Rows.Add()
            EditorDataGridView.Rows(0).Cells(ColumnName.Invalid).Value = value.Portrait.Invalid
            EditorDataGridView.Rows(0).Cells(ColumnName.Orientation).Value = My.Resources.AP_Message.String1297
            EditorDataGridView.Rows.Add()
            EditorDataGridView.Rows(1).Cells(ColumnName.Invalid).Value = value.Landscape.Invalid
            EditorDataGridView.Rows(1).Cells(ColumnName.Orientation).Value = My.Resources.AP_Message.String1298

        End Set
    End Property

    Public Sub New()

        InitializeComponent()

        clmSettingPageSetup.Text = My.Resources.AP_Message.String1405


    End Sub

    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick

        Dim wSender As DataGridView = sender
        ' Clicks on the header row or header column report an index of -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Return

        Select Case e.ColumnIndex
            Case ColumnName.PageSetup
                EditorDataGridView_SettingPageSetupClick(e)
        End Select

    End Sub

    ''' <summary>
    ''' 用紙設定クリック
    ''' </summary>
    Private Sub EditorDataGridView_SettingPageSetupClick(ByVal e As DataGridViewCellEventArgs)
        ' The dialog receives the clicked row's orientation label and that orientation's
        ' parameters. Before the dialog is shown, the first section of the template document is
        ' switched to the same orientation. The edited parameters are written back only when the
        ' dialog returns OK.
        Dim frmPageSetup As New frmSettingPageSetup()
        With frmPageSetup
            .Orientation = EditorDataGridView.Rows(e.RowIndex).Cells(ColumnName.Orientation).Value
            Select Case e.RowIndex
                Case 0 '縦
                    frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientPortrait
                    .PageSetupParameter = pItems.Portrait
                Case 1 '横
                    frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape
                    .PageSetupParameter = pItems.Landscape
            End Select
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case e.RowIndex
                    Case 0 '縦
                        pItems.Portrait = .PageSetupParameter
                    Case 1 '横
                        pItems.Landscape = .PageSetupParameter
                End Select
                ' With ApplyAllPageSetup set and the first prompt confirmed, the edited side is
                ' cloned onto the other side. If the second prompt is answered No, the other side
                ' keeps its own UnTemplateValue. For example, editing row 0 and answering No makes
                ' Landscape a copy of Portrait but restores Landscape's previous UnTemplateValue.
                If .ApplyAllPageSetup AndAlso MsgBox(String.Format(My.Resources.AP_Message.String1380, EditorDataGridView.Rows(e.RowIndex).Cells(ColumnName.Orientation).Value), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                    Dim wDialog As MsgBoxResult
                    wDialog = MsgBox(My.Resources.AP_Message.String1381, MsgBoxStyle.YesNo Or MsgBoxStyle.Information)
                    ' This stays Nothing when the answer is Yes. It is read only on the No path,
                    ' after it has been filled.
                    Dim wUnTemplateValueBuffer As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue = Nothing
                    Select Case e.RowIndex
                        Case 0 '縦
                            If wDialog = MsgBoxResult.No Then
                                wUnTemplateValueBuffer = pItems.Landscape.UnTemplateValue.CloneCopy
                            End If
                            pItems.Landscape = pItems.Portrait.CloneCopy
                            If wDialog = MsgBoxResult.No Then
                                pItems.Landscape.UnTemplateValue = wUnTemplateValueBuffer
                            End If
                        Case 1 '横
                            If wDialog = MsgBoxResult.No Then
                                wUnTemplateValueBuffer = pItems.Portrait.UnTemplateValue.CloneCopy
                            End If
                            pItems.Portrait = pItems.Landscape.CloneCopy
                            If wDialog = MsgBoxResult.No Then
                                pItems.Portrait.UnTemplateValue = wUnTemplateValueBuffer
                            End If
                    End Select
                    MsgBox(String.Format(My.Resources.AP_Message.String1382, EditorDataGridView.Rows(e.RowIndex).Cells(ColumnName.Orientation).Value), MsgBoxStyle.Information)
                End If
            End If
        End With
        frmPageSetup.Dispose()
    End Sub

    ''' <summary>
    ''' Only edits in the Invalid column are handled. The checkbox value goes to Portrait for row 0
    ''' and to Landscape for row 1.
    ''' </summary>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit

        Select Case e.ColumnIndex
            Case ColumnName.Invalid
                Dim wCheckCell As DataGridViewCheckBoxCell
                wCheckCell = EditorDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Select Case e.RowIndex
                    Case 0 '縦
                        pItems.Portrait.Invalid = wCheckCell.Value
                    Case 1 '横
                        pItems.Landscape.Invalid = wCheckCell.Value
                End Select
        End Select


    End Sub

End Class
