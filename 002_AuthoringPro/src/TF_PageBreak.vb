' Runs one of three Word break operations on the current selection, chosen by the public Type
' field: toggling page-break-before on the first selected paragraph, inserting a manual page
' break, or inserting a next-page section break. FunctionExecuter first validates the selection
' through Check_Selection; if that throws, the message is shown in a box and no break is made.
' Each operation reports its outcome through the shared Display_Management messages and routes any
' failure to ShowErrorMessage.
Imports Microsoft.Office.Interop.Word

<Serializable()> _
Public Class TF_PageBreak
    Inherits TF_Core

    Public Enum PageBreakType
        PageBreakBefore
        HardBreak
        SectionBreak
    End Enum

    ''' <summary>
    ''' Selects which break FunctionExecuter performs; left unset, the field holds 0, which is
    ''' PageBreakBefore.
    ''' </summary>
    Public [Type] As PageBreakType

    Public Overrides Sub FunctionExecuter()
        Try
            'Check xem selection có thỏa mãn ko
            WD_Common.Display_Management.Check_Selection(WD_Common.wdApp.Selection, False, False, True, True, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' A Type value outside the three members matches no case, so nothing is done and no
        ' message is shown.
        Select Case [Type]
            Case PageBreakType.PageBreakBefore
                Executer_PageBreakBefore()
            Case PageBreakType.HardBreak
                Executer_HardBreak()
            Case PageBreakType.SectionBreak
                Executer_SectionBreak()
        End Select
    End Sub

    Private Sub Executer_PageBreakBefore()
        Try
            ' Toggles rather than sets, so running the command twice on the same paragraph
            ' restores its original state; only the first paragraph of a multi-paragraph selection
            ' is affected.
            WD_Common.wdApp.Selection.Paragraphs(1).PageBreakBefore = Not WD_Common.wdApp.Selection.Paragraphs(1).PageBreakBefore
            WD_Common.wdApp.ScreenRefresh()
            'Hiện thị con trỏ lên khoảng màn hình
            WD_Common.wdApp.ActiveWindow.ScrollIntoView(WD_Common.wdApp.Selection.Range)
            ' The message is chosen from the state read back after the toggle, so it reports
            ' whether the break is now on or off.
            If WD_Common.wdApp.Selection.Paragraphs(1).PageBreakBefore = True Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String377, False, False, True, False)
            Else
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String378, False, False, True, False)
            End If
        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String61, ex)
        End Try
    End Sub

    Private Sub Executer_HardBreak()
        Dim CurPos As Integer
        Try
            CurPos = WD_Common.wdApp.Selection.Range.Start
            ' Collapses the selection to its start, so InsertBreak puts the break before the
            ' selected text instead of replacing it.
            WD_Common.wdApp.Selection.SetRange(CurPos, CurPos)
            WD_Common.wdApp.Selection.InsertBreak(WdBreakType.wdPageBreak)
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String379, False, False, True, False)
        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String62, ex)
        End Try
    End Sub

    Private Sub Executer_SectionBreak()
        Try
            WD_Common.wdApp.Selection.InsertBreak(WdBreakType.wdSectionBreakNextPage)
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String380, False, False, True, False)
        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String63, ex)
        End Try
    End Sub

    Public Sub Check_Parameter()
        'Do Nothing because TF_PageBreak has no parameter
    End Sub

    Public Sub Change_TemplateSetting()
        'Do Nothing
    End Sub

End Class
