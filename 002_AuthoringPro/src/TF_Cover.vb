' Inserts a cover page from the active document's attached template, chosen in frmInsertCover.
' FunctionExecuter dispatches on Type to Executer_Cover, which shows the dialog prefilled with the
' previous choice. If the top position was picked, the existing cover page is removed first, and
' the building block is then inserted at the start of the selection.
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Office.Interop
<Serializable()> _
Public Class TF_Cover
    Inherits TF_Core
    Enum CoverType
        Cover
    End Enum
    Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Selects the action in FunctionExecuter. Cover is the only value defined.
    ''' </summary>
    Public Type As CoverType
    Public Overrides Sub FunctionExecuter()
        Select Case Type
            Case CoverType.Cover
                Call Executer_Cover()
        End Select
    End Sub
    ''' <summary>
    ''' Excluded from serialization. Within one instance, these two fields carry the last dialog
    ''' choice into the next run.
    ''' </summary>
    <NonSerialized()> _
    Private CoverName As String = ""
    <NonSerialized()> _
    Private InsertPosition As frmInsertCover.fInsertCover_InsertPosition = frmInsertCover.fInsertCover_InsertPosition.Top
    Private Sub Executer_Cover()
        Dim myObj As Object
        Dim frm As New frmInsertCover
        frm.CoverName = Me.CoverName
        frm.InsertPosision = Me.InsertPosition
        If frm.ShowDialog = DialogResult.OK Then
            Me.CoverName = frm.CoverName
            Me.InsertPosition = frm.InsertPosision
            ' For the top position, any existing cover page is removed through the late-bound
            ' WordBasic object, and the insertion point moves to the first paragraph.
            If Me.InsertPosition = frmInsertCover.fInsertCover_InsertPosition.Top Then
                Try
                    myObj = wdApp.GetType.InvokeMember("WordBasic", Reflection.BindingFlags.GetProperty, Nothing, wdApp, Nothing)
                    myObj.GetType.InvokeMember("RemoveCoverPage", Reflection.BindingFlags.InvokeMethod, Nothing, myObj, Nothing)
                Catch ex As Exception
                    Call Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String41, ex)
                    ' A removal failure skips the insertion entirely and only disposes the form.
                    GoTo CloseForm
                End Try
                wdApp.ActiveDocument.Paragraphs(1).Range.Select()
            End If
            ' Collapsing makes the building block go in at the start of the selection rather than
            ' replace it.
            wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseStart)
            Try
                With wdApp.ActiveDocument.AttachedTemplate
                    .BuildingBlockEntries(Me.CoverName).Insert(wdApp.Selection.Range, True)
                End With
                Call Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String334, Me.CoverName), False, False, True, False)
            Catch ex As Exception
                ' Error number 5941 gets its own message naming the cover. Any other failure is
                ' shown with the generic error text and the exception.
                If Err.Number = 5941 Then
                    Call Display_Management.ShowMessage(String.Format(My.Resources.AP_ErrorMessage.String42, Me.CoverName), False, False, True, False)
                Else
                    Call Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String43, ex)
                End If
            End Try
        End If
CloseForm:
        frm.Dispose()
    End Sub
    Public Sub Check_Parameter()
    End Sub
    Public Sub Change_TemplateSetting()
    End Sub

End Class
