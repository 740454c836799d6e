' Provides Word header and footer commands: jumping into the current page's header or footer, and
' copying section 1's header and footer to every other section of the active document.
' FunctionExecuter dispatches on Type. The copy command saves and later restores display and
' revision state around a dialog-driven flow. In that flow the document handle and display manager
' are held in fields so the helper routines can share them. A print copy validates section 1,
' builds rotated text-box copies and then gives each later section its own unlinked copy. A normal
' copy relinks every later section to the one before it.
Imports Microsoft.Office.Interop

<Serializable()> _
Partial Public Class TF_HeaderFooter
    Inherits TF_Core

    ''' <summary>
    ''' Selects which command FunctionExecuter runs.
    ''' </summary>
    Public Enum HeaderFooterType
        EditHeader
        EditFooter
        CopyHeaderFooter
    End Enum
    Public [Type] As HeaderFooterType

    ''' <summary>
    ''' Live COM objects excluded from serialization; both are assigned at the start of
    ''' Executer_CopyHeaderFooter before any helper reads them.
    ''' </summary>
    <NonSerialized()> Dim wdDoc As Microsoft.Office.Interop.Word.Document
    <NonSerialized()> Dim wdDsp As WD_Common.Display_Management

    ''' <summary>
    ''' Shape names given to the generated text boxes, which Check_HeaderFooter uses to tell them
    ''' apart from other floating shapes in the header.
    ''' </summary>
    Private Const AP_HeaderTextName As String = "CopyTextHeaderShape"
    Private Const AP_FooterTextName As String = "CopyTextFooterShape"

    ''' <summary>
    ''' A Type value outside the three enum members falls through the Select and does nothing.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        Select Case [Type]
            Case HeaderFooterType.EditHeader
                Executer_EditHeader()

            Case HeaderFooterType.EditFooter
                Executer_EditFooter()

            Case HeaderFooterType.CopyHeaderFooter
                Executer_CopyHeaderFooter()
        End Select
    End Sub

    Private Sub Executer_EditHeader()
        ' Setting SeekView moves the editing focus into the header of the page currently shown in
        ' the active pane.
        With wdApp.ActiveDocument.ActiveWindow.ActivePane.View
            .SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
        End With
    End Sub

    Private Sub Executer_EditFooter()
        With wdApp.ActiveDocument.ActiveWindow.ActivePane.View
            .SeekView = Word.WdSeekView.wdSeekCurrentPageFooter
        End With
    End Sub

    Private Sub Executer_CopyHeaderFooter()
        ' Revision state and display state are captured here and put back in the Finally block.
        ' Because the Exit Sub statements sit inside the Try, the early exits for a single
        ' section, a cancelled dialog or a failed check still restore both.
        Dim revMgr As New WD_Common.Revision_Management
        revMgr.RevOff()
        wdDsp = New WD_Common.Display_Management()
        wdDsp.Save()

        wdDoc = wdApp.ActiveDocument

        Try
            ' With only one section there is nothing to copy to, so the user is warned and nothing
            ' changes.
            If wdDoc.Sections.Count = 1 Then
                MsgBox(My.Resources.AP_ErrorMessage.String46, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim frm As New frmSelectHeaderFooterCopyType
            If frm.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                frm.Dispose()
                Exit Sub
            Else
                ' The chosen copy type is read before Dispose, since the form is no longer used
                ' after that.
                Dim copyType As frmSelectHeaderFooterCopyType.HeaderFooterCopyType = frm.CopyType
                frm.Dispose()
                wdDsp.Wait()

                ' Selecting the first paragraph and switching to print layout gives the later
                ' header and footer seeks a known starting view.
                wdDoc.Paragraphs.First.Range.Select()
                wdApp.ActiveWindow.View.Type = Word.WdViewType.wdPrintView

                Select Case copyType
                    Case frmSelectHeaderFooterCopyType.HeaderFooterCopyType.PrintCopy
                        ' The print copy runs in a fixed order: validate section 1, build the text
                        ' copy, propagate it to every section, then run the different-orientation
                        ' cleanup. A failed check leaves the document untouched.
                        If Check_HeaderFooter() = False Then Exit Sub
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String347, False, True, False, False)
                        Create_CopyHeaderFooterToText()
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String348, False, True, False, False)
                        PrintCopy_HeaderFooterToAllSection()
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String349, False, True, False, False)
                        Delete_DiffOrientationHeaderFooter()

                    Case frmSelectHeaderFooterCopyType.HeaderFooterCopyType.NormalCopy
                        ' The normal copy first removes any text left by an earlier print copy. It
                        ' then switches to normal view and relinks the sections.
                        Delete_PrintCopyText()
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String350, False, True, False, False)
                        WD_Common.Display_Management.Show_NormalView(wdDoc)
                        NormalCopy_HeaderFooterToAllSection()
                        wdDsp.Restore()

                End Select
            End If

            ' Reached only when the chosen branch finishes without an early exit or exception.
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String351, True, False, True, False)

        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String47, ex)
        Finally
            wdDsp.Play()
            wdDsp.Restore()
            revMgr.RevRestore()
        End Try
    End Sub

    Private Function Check_HeaderFooter() As Boolean
        ' Only section 1's primary header and footer are inspected. Tables and inline shapes in
        ' either one stop the copy outright.
        If wdDoc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Tables.Count > 0 Then
            MsgBox(My.Resources.AP_ErrorMessage.String48, MsgBoxStyle.Exclamation)
            Return False
        End If
        If wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Tables.Count > 0 Then
            MsgBox(My.Resources.AP_ErrorMessage.String49, MsgBoxStyle.Exclamation)
            Return False
        End If

        If wdDoc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.InlineShapes.Count > 0 Then
            MsgBox(My.Resources.AP_ErrorMessage.String50, MsgBoxStyle.Exclamation)
            Return False
        End If
        If wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.InlineShapes.Count > 0 Then
            MsgBox(My.Resources.AP_ErrorMessage.String51, MsgBoxStyle.Exclamation)
            Return False
        End If

        ' A header distance larger than the top margin would make TopMargin - HeaderDistance
        ' negative, and that value is the header text box's width in Add_HeaderTextBox. The same
        ' applies to the footer distance and bottom margin.
        If wdDoc.Sections(1).PageSetup.HeaderDistance > wdDoc.Sections(1).PageSetup.TopMargin Then
            MsgBox(My.Resources.AP_ErrorMessage.String52, MsgBoxStyle.Exclamation)
            Return False
        End If
        If wdDoc.Sections(1).PageSetup.FooterDistance > wdDoc.Sections(1).PageSetup.BottomMargin Then
            MsgBox(My.Resources.AP_ErrorMessage.String53, MsgBoxStyle.Exclamation)
            Return False
        End If

        Dim shapeFlg As Boolean = False

        ' The loop always runs to the end; one shape not named after the generated text boxes is
        ' enough to trigger the Yes/No prompt.
        For Each shp As Microsoft.Office.Interop.Word.Shape In wdDoc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.ShapeRange
            If shp.Name.Equals(AP_HeaderTextName) = False And shp.Name.Equals(AP_FooterTextName) = False Then
                shapeFlg = True
            End If
        Next
        If shapeFlg = True Then
            If MsgBox(My.Resources.AP_Message.String352, MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' Unlike the header test, any footer shape counts, including ones named after the
        ' generated text boxes.
        If wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.ShapeRange.Count > 0 Then
            If MsgBox(My.Resources.AP_Message.String353, MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Function Add_HeaderTextBox() As Microsoft.Office.Interop.Word.Shape
        Dim shp As Microsoft.Office.Interop.Word.Shape = Nothing
        Dim ps As Microsoft.Office.Interop.Word.PageSetup = wdDoc.Sections(1).PageSetup

        ' The box is placed on the side of the page with its text rotated, so printable width
        ' becomes its height. Take a portrait page 595 by 842 with all margins 72 and a header
        ' distance of 36. Left is 842 - 72 - (72 - 72) = 770, top is 72, width is 72 - 36 = 36 and
        ' height is 595 - 144 = 451.
        If ps.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientPortrait Then
            shp = wdDoc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationDownward, _
                                                                             ps.PageHeight - ps.TopMargin - (ps.BottomMargin - ps.LeftMargin), _
                                                                             ps.LeftMargin, _
                                                                             ps.TopMargin - ps.HeaderDistance, _
                                                                             ps.PageWidth - ps.LeftMargin - ps.RightMargin)

        ElseIf ps.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape Then
            shp = wdDoc.Sections(1).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationUpward, _
                                                                                                              ps.LeftMargin - (ps.TopMargin - ps.HeaderDistance), _
                                                                                                              ps.RightMargin, _
                                                                                                              ps.TopMargin - ps.HeaderDistance, _
                                                                                                              ps.PageWidth - ps.LeftMargin - ps.RightMargin)
        End If

        ' Any orientation other than portrait or landscape leaves shp unassigned.
        shp.Name = AP_HeaderTextName
        Set_HeaderFooterTextBoxSetting(shp)
        ps = Nothing
        Return shp
    End Function

    Private Function Add_FooterTextBox() As Microsoft.Office.Interop.Word.Shape
        Dim shp As Microsoft.Office.Interop.Word.Shape = Nothing
        Dim ps As Microsoft.Office.Interop.Word.PageSetup = wdDoc.Sections(1).PageSetup

        If ps.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientPortrait Then
            ' The width is the space from the first footer paragraph's vertical position to the
            ' page bottom. If that paragraph sits at 806 on an 842 page, the width is 36. With
            ' equal left and bottom margins, left is 0.
            shp = wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationDownward, _
                                                                                                         ps.LeftMargin - ps.BottomMargin, _
                                                                                                         ps.LeftMargin, _
                                                                                                         ps.PageHeight - wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Paragraphs(1).Range.Information(Word.WdInformation.wdVerticalPositionRelativeToPage), _
                                                                                                         ps.PageWidth - ps.LeftMargin - ps.RightMargin)

        ElseIf ps.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape Then
            ' tmp is the distance from the first footer paragraph to the page bottom. It serves
            ' both as the box width and as an offset from the left position.
            Dim tmpf As Single = wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Paragraphs(1).Range.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
            Dim tmp As Single = ps.PageHeight - tmpf
            shp = wdDoc.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationUpward, _
                                                                                                         ps.PageHeight - ps.TopMargin - (ps.BottomMargin - ps.LeftMargin) + ps.BottomMargin - tmp, _
                                                                                                         ps.RightMargin, _
                                                                                                         tmp, _
                                                                                                         ps.PageWidth - ps.LeftMargin - ps.RightMargin)

        End If

        shp.Name = AP_FooterTextName
        Set_HeaderFooterTextBoxSetting(shp)
        ps = Nothing
        Return shp
    End Function

    Private Sub Set_HeaderFooterTextBoxSetting(ByVal shp As Microsoft.Office.Interop.Word.Shape)
        With shp
            ' Hiding border and fill and zeroing the inner margins lets the copied text sit
            ' exactly where the box is placed.
            .Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            .TextFrame.MarginTop = 0
            .TextFrame.MarginLeft = 0
            .TextFrame.MarginRight = 0
            .TextFrame.MarginBottom = 0
        End With
    End Sub

    Private Sub Copy_HeaderFooter(ByVal HeaderFooterRange As Microsoft.Office.Interop.Word.Range, _
                                ByVal CopyTextBox As Microsoft.Office.Interop.Word.Shape, _
                                ByVal SeekView As Microsoft.Office.Interop.Word.WdSeekView)
        ' No counts source paragraphs, and the copy in the text box keeps the same numbering. The
        ' new line typed on each pass creates the next target paragraph, so paragraph No always
        ' exists when it is selected.
        Dim No As Integer = 1
        Dim err As Boolean
        For Each SrcPara As Microsoft.Office.Interop.Word.Paragraph In HeaderFooterRange.Paragraphs
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String354, False, False, True, False)

            '//閲覧モードを通常に変更
            wdDoc.Paragraphs(1).Range.Select()
            wdApp.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
            '//表示範囲を変更
            wdDoc.ActiveWindow.ActivePane.View.SeekView = SeekView

            SrcPara.Range.Select()

            ' Extending left by one character on the selected paragraph drops its paragraph mark,
            ' so only the text is copied and pasted over the target paragraph.
            wdApp.Selection.MoveLeft(1, 1, 1)
            err = False

            Try
                wdApp.Selection.Range.Copy()
                CopyTextBox.TextFrame.TextRange.Paragraphs(No).Range.Select()
                wdApp.Selection.Paste()

            Catch ex As Exception
                ' When the copy or paste fails, the selection is moved to the end of the target
                ' paragraph instead. The new line is still typed so the numbering stays aligned,
                ' but formatting is skipped for that paragraph.
                err = True
                Try
                    CopyTextBox.TextFrame.TextRange.Paragraphs(No).Range.Select()
                    wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                Catch ex2 As Exception

                End Try

            End Try

            wdApp.Selection.TypeText(vbNewLine)

            If err = False Then
                CopyTextBox.TextFrame.TextRange.Paragraphs(No).Range.Select()
                ' Paragraph format is copied first, then character formatting, both matched by
                ' position against the pasted text.
                wdApp.Selection.Paragraphs(1).Format = SrcPara.Format

                Copy_Font(SrcPara.Range, wdApp.Selection.Paragraphs(1).Range)
            End If

            wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            No = No + 1
        Next
    End Sub

    Private Sub Copy_Font(ByVal orgRange As Microsoft.Office.Interop.Word.Range, _
                        ByVal cpRange As Microsoft.Office.Interop.Word.Range)
        Dim i As Integer = 1
        ' Characters are paired by index, so this relies on cpRange having at least as many
        ' characters as orgRange, which holds when cpRange holds a paste of the same text.
        For Each r As Microsoft.Office.Interop.Word.Range In orgRange.Characters
            cpRange.Characters(i).Font = r.Font
            cpRange.Characters(i).HighlightColorIndex = r.HighlightColorIndex
            i = i + 1
        Next
    End Sub

    Private Sub PrintCopy_HeaderFooterToAllSection()
        Dim i As Integer = 1
        Dim iMax As Integer = wdDoc.Sections.Count
        For Each sct As Microsoft.Office.Interop.Word.Section In wdDoc.Sections
            ' Section 1 is the source and is left alone. Each later section drops its first-page
            ' and odd/even variants so only the primary header and footer need handling.
            If sct.Index <> 1 Then
                With sct.PageSetup
                    .DifferentFirstPageHeaderFooter = 0
                    .OddAndEvenPagesHeaderFooter = 0
                End With

                ' Linking to the previous section pulls in its content. The check below repeats
                ' the link if it did not take, and DoEvents lets Word process the change before
                ' the unlink.
                sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = True
                sct.Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = True
                If sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                    sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = True
                    sct.Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = True
                End If

                System.Windows.Forms.Application.DoEvents()

                ' Unlinking afterwards leaves each section holding its own copy of the previous
                ' section's header and footer, rather than a live link to it.
                sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False
                sct.Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False
            End If

            ' Progress is i / iMax as a percentage. With four sections it reports 25, 50, 75 and
            ' 100; with three sections, 1/3 gives 33.
            WD_Common.Display_Management.ShowProgress(CInt(CSng(i / iMax) * 100))
            i = i + 1
        Next
        WD_Common.Display_Management.RefreshProgress()
    End Sub

    Private Sub NormalCopy_HeaderFooterToAllSection()
        Dim i As Integer = 1
        Dim iMax As Integer = wdDoc.Sections.Count
        For Each sct As Microsoft.Office.Interop.Word.Section In wdDoc.Sections
            If sct.Index <> 1 Then
                With sct.PageSetup
                    .DifferentFirstPageHeaderFooter = 0
                    .OddAndEvenPagesHeaderFooter = 0
                End With

                ' Here the sections are left linked, so every later section displays section 1's
                ' primary header and footer.
                sct.Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = True
                sct.Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = True

                System.Windows.Forms.Application.DoEvents()
            End If

            WD_Common.Display_Management.ShowProgress(CInt(CSng(i / iMax) * 100))
            i = i + 1
        Next
    End Sub

    Public Sub Check_Parameter()

    End Sub
    Public Sub Change_TemplateSetting()

    End Sub
End Class
