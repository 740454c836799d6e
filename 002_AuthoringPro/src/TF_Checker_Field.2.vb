Imports Microsoft.Office.Interop

Partial Public Class TF_Checker_Field

    ''' <summary>
    ''' Adds the captions to the search list, after list items, bookmarks and notes. A caption is
    ''' a paragraph in one of the caption styles; its text up to the end of its SEQ number (for
    ''' example "Figure 1-2") is what a cross-reference would show. Captions count as the caption
    ''' label's type (-1, with the label as the original type), and a text already in the list only
    ''' gains another source range, as in GetFindReferences.
    ''' </summary>
    Private Sub GetChartStyleFindRefer(ByVal ChartStyles As List(Of TF_ChartStyle), ByVal FindReferences As List(Of FindReference))
        For Each Para As Word.Paragraph In wdDoc.Paragraphs
            Dim StyleName As String
            Try
                StyleName = CType(Para.Style, Word.Style).NameLocal
            Catch ex As Exception
                Continue For
            End Try
            For Each ChartStyle As TF_ChartStyle In ChartStyles
                If ChartStyle.StyleName <> StyleName Then Continue For
                Dim Label As String = ChartStyle.sChartStyle.FirstText.Trim
                Dim NumberEnd As Integer = -1
                For Each fld As Word.Field In Para.Range.Fields
                    If fld.Code.Text.IndexOf("SEQ """ & Label & """") <> -1 Then NumberEnd = fld.Result.End
                Next
                If NumberEnd = -1 Then Continue For

                Dim CaptionText As String = wdDoc.Range(Para.Range.Start, NumberEnd).Text.Trim
                Dim Found As Boolean = False
                For Each Refer As FindReference In FindReferences
                    If Refer.ReferString.Equals(CaptionText) Then
                        Refer.ReferStart.Add(Para.Range.Start)
                        Refer.ReferEnd.Add(Para.Range.End)
                        Found = True
                        Exit For
                    End If
                Next
                If Not Found Then
                    Dim Refer As New FindReference
                    Refer.ReferType = CType(-1, Word.WdReferenceType)
                    Refer.ReferOriginalType = Label
                    Refer.ReferString = CaptionText
                    Refer.ReferStart.Add(Para.Range.Start)
                    Refer.ReferEnd.Add(Para.Range.End)
                    FindReferences.Add(Refer)
                End If
                Exit For
            Next
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
    End Sub

End Class
