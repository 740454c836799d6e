Imports Microsoft.Office.Interop

Partial Public Class TF_HeaderFooter

    ''' <summary>
    ''' Print copy, step 1: the header and footer of section 1 are copied, paragraph by paragraph,
    ''' into the rotated text boxes that Add_HeaderTextBox and Add_FooterTextBox place where the
    ''' header and footer fall on a page of the other orientation. Boxes from an earlier run are
    ''' removed first.
    ''' </summary>
    Private Sub Create_CopyHeaderFooterToText()
        Delete_PrintCopyText()
        Dim Header As Word.HeaderFooter = wdDoc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
        Dim Footer As Word.HeaderFooter = wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
        ' The ranges are taken before the boxes are added, so only the author's paragraphs are copied.
        Dim HeaderRange As Word.Range = Header.Range
        Dim FooterRange As Word.Range = Footer.Range
        Copy_HeaderFooter(HeaderRange, Add_HeaderTextBox(), Word.WdSeekView.wdSeekCurrentPageHeader)
        Copy_HeaderFooter(FooterRange, Add_FooterTextBox(), Word.WdSeekView.wdSeekCurrentPageFooter)
        wdDoc.ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
    End Sub

    ''' <summary>
    ''' Print copy, last step: every section now holds section 1's header and footer and the text
    ''' boxes. Sections in section 1's orientation keep the header and footer and lose the boxes;
    ''' the others keep only the boxes, and the text of their header and footer paragraphs is
    ''' deleted (the paragraphs stay, as they anchor the boxes).
    ''' </summary>
    Private Sub Delete_DiffOrientationHeaderFooter()
        Dim Orientation As Word.WdOrientation = wdDoc.Sections(1).PageSetup.Orientation
        For Each sct As Word.Section In wdDoc.Sections
            Dim Parts As Word.HeaderFooter() = {sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary), _
                                                sct.Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)}
            For Each Part As Word.HeaderFooter In Parts
                If sct.PageSetup.Orientation = Orientation Then
                    Delete_CopyTextBoxes(Part)
                Else
                    For Each Para As Word.Paragraph In Part.Range.Paragraphs
                        Dim TextRange As Word.Range = Para.Range
                        If TextRange.End - TextRange.Start > 1 Then
                            TextRange.SetRange(TextRange.Start, TextRange.End - 1)
                            TextRange.Text = ""
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Removes the text boxes of an earlier print copy from every section, before a normal copy or
    ''' a new print copy.
    ''' </summary>
    Private Sub Delete_PrintCopyText()
        For Each sct As Word.Section In wdDoc.Sections
            Delete_CopyTextBoxes(sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary))
            Delete_CopyTextBoxes(sct.Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary))
        Next
    End Sub

    Private Sub Delete_CopyTextBoxes(ByVal Part As Word.HeaderFooter)
        Dim Boxes As New List(Of Word.Shape)
        For Each shp As Word.Shape In Part.Range.ShapeRange
            If shp.Name = AP_HeaderTextName OrElse shp.Name = AP_FooterTextName Then Boxes.Add(shp)
        Next
        For Each shp As Word.Shape In Boxes
            shp.Delete()
        Next
    End Sub

End Class
