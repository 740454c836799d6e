' A form that steps through a caller-supplied list of Word fields, selecting each one in the
' active document and scrolling it into view. Next and Previous wrap around the list. An entry
' whose result text is Nothing, or whose selection raises Word error 5825 or 5891, is removed and
' the handler calls itself to move on. FieldIndex is shared by both buttons, and Display_Field
' refreshes the labels after each move. FindFieldInfo must be set before the form loads, because
' Load reads its Count.
Imports WD_Common
Imports Word = Microsoft.Office.Interop.Word
Public Class frmFindField

   Private pFindField As List(Of FindFieldInfo)
   Property FindFieldInfo() As List(Of FindFieldInfo)
      Get
         Return pFindField
      End Get
      Set(ByVal value As List(Of FindFieldInfo))
         pFindField = value
      End Set
   End Property
   ''' <summary>
   ''' Starts at -1 so that the first Next lands on index 0 and the first Previous wraps to the last
   ''' entry.
   ''' </summary>
   Private FieldIndex As Integer = -1
   Property VisibleReferenceButton() As Boolean
      Get
         Return cmdReference.Visible
      End Get
      Set(ByVal value As Boolean)
         cmdReference.Visible = value
      End Set
   End Property
   Property DisplayMessage() As String
      Get
         Return lblDisplayMessage.Text
      End Get
      Set(ByVal value As String)
         lblDisplayMessage.Text = value
      End Set
   End Property

   Private Sub frmFindField_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      lblDisplayField.Text = ""
      ' Shows (0/N) until the first move, where N is the number of fields found.
      lblFieldCount.Text = "(0/" & pFindField.Count.ToString & ")"
   End Sub

   Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
      If pFindField.Count > 0 Then
         FieldIndex = FieldIndex + 1
         ' Wraps past the end; with 3 entries, index 2 becomes 3 and then resets to 0.
         If FieldIndex >= pFindField.Count Then
            FieldIndex = 0
         End If
         Try

            If Not pFindField(FieldIndex).InVisible Then
               If IsNothing(pFindField(FieldIndex).Field.Result.Text) Then
                  pFindField.RemoveAt(FieldIndex)
                  ' Steps back so that the recursive call's increment lands on the entry that
                  ' shifted into this slot; removing index 1 of 3 leaves the index at 0, and the
                  ' next call moves to the former index 2.
                  FieldIndex = FieldIndex - 1
                  cmdNext_Click(sender, e)
                  Exit Sub
               Else
                  pFindField(FieldIndex).Field.Select()
               End If
            Else
               pFindField(FieldIndex).Field.Select()
               ' Collapsing to the end leaves an insertion point after the field rather than a
               ' selection of it.
               wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End If

            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection)
         Catch ex As Exception
            ' These two error numbers are handled like an empty result: the entry is dropped and
            ' navigation continues; any other error stops the move and leaves the labels
            ' unchanged.
            If Err.Number = 5825 Or Err.Number = 5891 Then
               pFindField.RemoveAt(FieldIndex)
               FieldIndex = FieldIndex - 1
               cmdNext_Click(sender, e)
            Else
               Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String111, ex)
               Exit Sub
            End If

         End Try

      End If
      Display_Field()
   End Sub

   Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
      If pFindField.Count > 0 Then
         FieldIndex = FieldIndex - 1
         If FieldIndex < 0 Then
            FieldIndex = pFindField.Count - 1
         End If
         Try
            If Not pFindField(FieldIndex).InVisible Then
               If IsNothing(pFindField(FieldIndex).Field.Result.Text) Then
                  ' No index adjustment is needed here, because the recursive call's decrement
                  ' already moves to the preceding entry, and from index 0 it wraps to the new
                  ' last entry.
                  pFindField.RemoveAt(FieldIndex)
                  cmdPrev_Click(sender, e)
                  Exit Sub
               Else
                  pFindField(FieldIndex).Field.Select()
               End If
            Else
               pFindField(FieldIndex).Field.Select()
               wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End If

            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection)
         Catch ex As Exception
            If Err.Number = 5825 Or Err.Number = 5891 Then
               pFindField.RemoveAt(FieldIndex)
               cmdPrev_Click(sender, e)
            Else
               Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String111, ex)
               Exit Sub
            End If
         End Try
      End If
      Display_Field()
   End Sub
   Private Sub Display_Field()
      ' Once every entry has been removed, the labels show an empty count instead of indexing the
      ' list.
      If pFindField.Count > 0 Then
         lblDisplayField.Text = pFindField(FieldIndex).Display
         lblFieldCount.Text = "(" & (FieldIndex + 1).ToString & "/" & pFindField.Count.ToString & ")"

      Else
         lblDisplayField.Text = My.Resources.AP_Message.String1074
         lblFieldCount.Text = "(0/0)"
      End If
   End Sub

   Private Sub cmdReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReference.Click
      Dim clDisplay As New Display_Management
      ' A new cross-reference panel is created only when no visible panel is reported for this
      ' title, so repeated clicks do not stack panels.
      If Not clDisplay.Visible_CustomPanel(My.Resources.AP_Message.String335) Then

         Dim uc As New ucInsertCrossReference
         clDisplay.Set_CustomPanel(uc, My.Resources.AP_Message.String335)
      End If

   End Sub


End Class
