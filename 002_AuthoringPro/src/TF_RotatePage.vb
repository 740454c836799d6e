' Rotates page orientation in the active Word document, either for the selected content alone or
' for the whole section at the cursor. FunctionExecuter validates the selection and then
' dispatches on Type to one of two private routines. Each routine turns revisions off before
' editing, restores them in Finally, and reports the result through Display_Management.
Imports Word = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_RotatePage
    Inherits TF_Core

#Region "Property"
    Public Enum RotatePageType
        RotateNewPage
        RotateNowPage
    End Enum
    Public Type As RotatePageType
#End Region

#Region "Function"

    Public Overrides Sub FunctionExecuter()
        Try
            ' If the selection check throws, its message is shown and neither rotation runs.
            WD_Common.Display_Management.Check_Selection(wdApp.Selection, False, False, True, True, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Select Case Me.Type
            Case RotatePageType.RotateNewPage
                Executer_RotateNewPage()
            Case RotatePageType.RotateNowPage
                Executer_RotateNowPage()
        End Select
    End Sub

    Private Sub Executer_RotateNewPage()
        Dim RevMng As New WD_Common.Revision_Management
        RevMng.RevOff()
        Try
            ' The orientation is read before any break is inserted, so the flip below is based on
            ' the section the selection started in.
            Dim Setting_Ori As Microsoft.Office.Interop.Word.WdOrientation = wdApp.Selection.Sections(1).PageSetup.Orientation
            Dim tmpRange As Word.Range = wdApp.Selection.Range
            wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            ' Document Range.End lies after the final paragraph mark, so when the selection
            ' already reaches End - 1 the new section simply runs to the document end and no
            ' trailing break is added.
            If wdApp.Selection.Range.End < wdApp.ActiveDocument.Range.End - 1 Then
                wdApp.Selection.InsertBreak(Word.WdBreakType.wdSectionBreakNextPage)
            End If

            ' Going back to the saved range's start and inserting a second break puts the
            ' selection in its own section, which is where the cursor now sits.
            tmpRange.Select()
            wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseStart)
            wdApp.Selection.InsertBreak(Word.WdBreakType.wdSectionBreakNextPage)

            ' Only this new section is flipped, so the sections around it keep the original
            ' orientation.
            Select Case Setting_Ori
                Case Word.WdOrientation.wdOrientPortrait
                    wdApp.Selection.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
                Case Word.WdOrientation.wdOrientLandscape
                    wdApp.Selection.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
            End Select
            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
            ' An empty original selection, for example Start = End = 120, gets message 385; a
            ' selection covering at least one character gets 386.
            If tmpRange.End - tmpRange.Start <= 0 Then
                Display_Management.ShowMessage(My.Resources.AP_Message.String385, False, False, True, False)
            Else
                Display_Management.ShowMessage(My.Resources.AP_Message.String386, False, False, True, False)
            End If
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String67, ex)
            Exit Sub
        Finally
            RevMng.RevRestore()
        End Try
    End Sub

    Private Sub Executer_RotateNowPage()
        Dim RevMng As New WD_Common.Revision_Management
        RevMng.RevOff()
        Try
            ' Collapsing to the start makes PageSetup refer to the section at the cursor, so that
            ' whole section is rotated in place without inserting any breaks.
            wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseStart)
            Select Case wdApp.Selection.PageSetup.Orientation
                Case Word.WdOrientation.wdOrientPortrait
                    wdApp.Selection.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
                Case Word.WdOrientation.wdOrientLandscape
                    wdApp.Selection.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
            End Select
            Display_Management.ShowMessage(My.Resources.AP_Message.String387, False, False, True, False)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String68, ex)
            Exit Sub
        Finally
            RevMng.RevRestore()
        End Try
    End Sub
#End Region

    Public Sub Check_Parameter()

    End Sub

    Public Sub Change_TemplateSetting()

    End Sub

    Public Sub New()

    End Sub
End Class
