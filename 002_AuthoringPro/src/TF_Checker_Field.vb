' Checks the active Word document for fields that fail or change when updated, for hyperlinks that
' lead outside the document, and for plain-text mentions of referable items that are not
' cross-reference fields, and returns one iConverter per finding. FunctionExecuter stores the
' active document in wdDoc and then runs Field_Check and UnReference_Check according to three
' error levels, where ErrorLevel_NoCheck switches a check off. UnReference_Check relies on
' GetFindReferences, which collects the texts and ranges of numbered paragraphs, bookmarks,
' footnotes, endnotes and configured caption styles, and then searches the document for each
' collected text. The field-update, collection and search loops poll the Cancel flag set through
' pCancel and abort with an ApplicationException.
Imports System.Collections
Imports System.Collections.Generic
Imports Microsoft.Office.Interop
<Serializable()> Partial Public Class TF_Checker_Field
    Inherits Checker_Core
    Implements ICloneable

    ''' <summary>
    ''' Level for the field-update pass. It is also passed into every ErrorField converter that the
    ''' pass creates.
    ''' </summary>
    Public ErrorField As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Level for reporting hyperlink fields. Invalid, InvalidCheckerNames and DisabledSubChecker
    ''' never read or change it.
    ''' </summary>
    Public HyperLinkField As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Level for plain-text mentions found by UnReference_Check, passed into each UnReference
    ''' converter.
    ''' </summary>
    Public UnReference As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Reference types whose targets are searched. A FindReference with ReferType -1 is filtered by
    ''' UnReferenceOriginalType instead.
    ''' </summary>
    Public UnReferenceType As List(Of Word.WdReferenceType)
    Public UnReferenceOriginalType As List(Of String)
    ''' <summary>
    ''' Local style names (Style.NameLocal) whose search hits are ignored.
    ''' </summary>
    Public UnReferenceExcludeStyle As List(Of String)
    ''' <summary>
    ''' Live COM document, excluded from serialization. FunctionExecuter reassigns it on every call,
    ''' and UnReference_Check and GetFindReferences read it, so they must only run after that
    ''' assignment.
    ''' </summary>
    <NonSerialized()> Private wdDoc As Word.Document
    ''' <summary>
    ''' Polled inside the loops. Setting it through pCancel ends a running check at the next poll.
    ''' </summary>
    Private Cancel As Boolean = False

    ''' <summary>
    ''' Field_Check runs when either the field or the hyperlink level is enabled and decides
    ''' internally which passes to make. RefreshProgress is called after each stage whether or not
    ''' that stage ran.
    ''' </summary>
    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim sFunctionExecuter As New List(Of iConverter)

        ' Must come before UnReference_Check, which uses wdDoc for the collections and for the
        ' position where the body ends.
        wdDoc = WD_Common.wdApp.ActiveDocument
        If ErrorField <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck OrElse _
            HyperLinkField <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            sFunctionExecuter.AddRange(Field_Check())
        End If
        WD_Common.Display_Management.RefreshProgress()
        If UnReference <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            sFunctionExecuter.AddRange(UnReference_Check())
        End If
        WD_Common.Display_Management.RefreshProgress()
        Return sFunctionExecuter
    End Function

    ''' <summary>
    ''' Calling Update rewrites field results in the document as a side effect. Each converter
    ''' receives the field's Result range together with the text captured before the update.
    ''' </summary>
    Private Function Field_Check() As List(Of iConverter)
        Dim sField_Check As New List(Of iConverter)
        Dim sField As List(Of Word.Field)
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String337, False, True, True, False)
        Try 'Get All Syntax on document
            sField = WD_Common.Get_FieldOfDocument()
            ' The early return also keeps sCount above zero for the progress divisions below.
            If sField.Count = 0 Then 'If not reference , return to upper level.
                Return sField_Check
            End If
        Catch ex As Exception
            ' Any failure while collecting the fields is replaced by a generic exception carrying
            ' a resource message. The original exception is dropped.
            Throw New Exception(My.Resources.AP_ErrorMessage.String44)
        End Try
        Application.DoEvents()

        Dim sString, sPreString As String
        If ErrorField <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String477, False, True, True, False)
            Dim sIndex, sCount As Integer
            sIndex = 0
            sCount = sField.Count
            ' The first pass takes every field type except REF, so REF fields in the second pass
            ' are updated only after all other fields.
            For Each sInlineField As Word.Field In sField
                sIndex += 1
                ' Example: field 3 of 4 gives CSng(0.75) * 50 = 37.5, which CType rounds to 38.
                ' The first pass fills the range 0 to 50.
                WD_Common.Display_Management.ShowProgress(CType(CSng(sIndex / sCount) * 50, Integer))
                Dim sType As Word.WdFieldType
                Try
                    sType = sInlineField.Type
                Catch ex As Exception
                    Continue For
                End Try
                If sType <> Word.WdFieldType.wdFieldRef Then
                    Dim sCodeText As String
                    Try
                        sCodeText = sInlineField.Code.Text
                        ' Skips fields whose code contains "_Toc" in any case or "TOC" in upper
                        ' case. Fields whose type, code or result cannot be read are skipped
                        ' silently.
                        If sCodeText.IndexOf("_Toc", StringComparison.OrdinalIgnoreCase) <> -1 OrElse _
                           sCodeText.IndexOf("TOC") <> -1 Then
                            Continue For
                        End If
                    Catch ex As Exception
                        Continue For
                    End Try
                    Try
                        ' Captured before Update so the old text can be compared with the new one
                        ' and shown in the report.
                        sPreString = sInlineField.Result.Text
                    Catch ex As Exception
                        Continue For
                    End Try
                    ' Outcomes: if Update returns False, an ErrorField is created with False.
                    ' Empty text before and after means no finding. Text before and empty after
                    ' creates ErrorFieldInVisible. Otherwise a failed
                    ' TF_CrossReference.Check_Start_Zero_String comparison creates an ErrorField
                    ' with True.
                    If Not sInlineField.Update() Then
                        sField_Check.Add(New TF_Converter_Field_ErrorField(ErrorField, sInlineField.Result, sPreString, False))
                    Else
                        sString = sInlineField.Result.Text
                        If Not (sPreString = "" And sString = "") Then
                            If sPreString <> "" And sString = "" Then
                                sField_Check.Add(New TF_Converter_Field_ErrorFieldInVisible(ErrorField, sInlineField.Result, sPreString))
                            ElseIf Not TF_CrossReference.Check_Start_Zero_String(sString, sPreString) Then
                                sField_Check.Add(New TF_Converter_Field_ErrorField(ErrorField, sInlineField.Result, sPreString, True))
                            End If
                        End If
                    End If
                End If

                If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Next


            sIndex = 0
            ' Mirrors the first pass for REF fields only and reuses sCount. Progress is mapped to
            ' 50 to 100, so field 2 of 4 gives 25 + 50 = 75.
            For Each sInlineShape As Word.Field In sField
                sIndex += 1
                WD_Common.Display_Management.ShowProgress(CType(CSng((sIndex / sCount) * 50) + 50, Integer))
                Dim sType As Word.WdFieldType
                Try
                    sType = sInlineShape.Type
                Catch ex As Exception
                    Continue For
                End Try
                If sType = Word.WdFieldType.wdFieldRef Then
                    Dim sCodeText As String
                    Try
                        sCodeText = sInlineShape.Code.Text
                        If sCodeText.IndexOf("_Toc", StringComparison.OrdinalIgnoreCase) <> -1 OrElse _
                           sCodeText.IndexOf("TOC") <> -1 Then
                            Continue For
                        End If
                    Catch ex As Exception
                        Continue For
                    End Try
                    Try
                        sPreString = sInlineShape.Result.Text
                    Catch ex As Exception
                        Continue For
                    End Try
                    If Not sInlineShape.Update() Then
                        sField_Check.Add(New TF_Converter_Field_ErrorField(ErrorField, sInlineShape.Result, sPreString, False))
                    Else
                        sString = sInlineShape.Result.Text
                        If Not (sPreString = "" And sString = "") Then
                            If sPreString <> "" And sString = "" Then
                                sField_Check.Add(New TF_Converter_Field_ErrorFieldInVisible(ErrorField, sInlineShape.Result, sPreString))
                            ElseIf Not TF_CrossReference.Check_Start_Zero_String(sString, sPreString) Then
                                sField_Check.Add(New TF_Converter_Field_ErrorField(ErrorField, sInlineShape.Result, sPreString, True))
                            End If
                        End If
                    End If
                End If
                If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Next
        End If

        ' Progress restarts at 0 and runs to 100 here. Field results are only read in this pass,
        ' never updated.
        If HyperLinkField <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String478, False, True, True, False)
            Dim sIndex, sCount As Integer
            sIndex = 0
            sCount = sField.Count
            For Each sInlineField As Word.Field In sField
                sIndex += 1
                WD_Common.Display_Management.ShowProgress(CType(CSng(sIndex / sCount) * 100, Integer))
                Dim sType As Word.WdFieldType
                Try
                    sType = sInlineField.Type
                Catch ex As Exception
                    Continue For
                End Try
                ' Only HYPERLINK fields without the \l switch are reported. In Word field syntax,
                ' \l names a location inside the document, so the reported links point outside it.
                ' Code text that is Nothing is skipped.
                If sType = Word.WdFieldType.wdFieldHyperlink Then
                    If Not sInlineField.Code.Text Is Nothing Then
                        If sInlineField.Code.Text.IndexOf("\l", StringComparison.OrdinalIgnoreCase) = -1 Then
                            sField_Check.Add(New TF_Converter_Field_HyperLink(HyperLinkField, sInlineField))
                        End If
                    End If
                End If
            Next
        End If
        Return sField_Check
    End Function

    ''' <summary>
    ''' For each collected target of a selected type, finds every case-insensitive occurrence of its
    ''' text from the start of the document. An occurrence is reported unless it is the target
    ''' itself, lies inside any collected target, has an excluded style, or shares its paragraph
    ''' with a PAGEREF field or a matching REF field.
    ''' </summary>
    Private Function UnReference_Check() As List(Of iConverter)
        Dim sUnReference_Check As New List(Of iConverter)
        Dim sIndex, sIndexTotal As Integer
        Dim sIsExcludeStyle As Boolean

        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String479, False, True, True, False)
        ' With no targets the loop never runs, so sIndexTotal is never zero in the progress
        ' division.
        Dim sFindRefertmp As List(Of FindReference) = GetFindReferences()
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String480, False, True, True, False)
        sIndex = 0
        sIndexTotal = sFindRefertmp.Count

        'if document is too small, the hit search will return twice, one on header and another on body.
        'So build up a method that record every position that was already found.
        'Just like the following code, record the last search stopped position.ID. So the next time, when
        'ID was still the last stopped position, that means 

        Dim sDocEnd As Integer = wdDoc.Paragraphs.Last.Range.End
        For Each tmpFindReference As FindReference In sFindRefertmp
            'Use Item to find the condition.
            If tmpFindReference.ReferType <> -1 Then 'Use type to find
                ' Targets not selected in the configuration jump straight to the progress update
                ' and skip the search.
                If Not UnReferenceType.Contains(tmpFindReference.ReferType) Then GoTo Continue_Reference_Upper
            Else 'Use Original type to find
                If Not UnReferenceOriginalType.Contains(tmpFindReference.ReferOriginalType) Then GoTo Continue_Reference_Upper
            End If

            ' Selecting the first paragraph and collapsing the selection puts the insertion point
            ' at the start of the document. Selection.Find then searches forward, and each Execute
            ' selects its hit, so the next Execute continues after it.
            wdDoc.Paragraphs.First.Range.Select()
            Dim sSelection As Word.Selection = WD_Common.wdApp.Selection
            sSelection.Collapse()
            WD_Common.Find_Initialize()
            Dim sFindObject As Microsoft.Office.Interop.Word.Find = WD_Common.wdApp.Selection.Find
            sFindObject.Text = tmpFindReference.ReferString
            sFindObject.MatchCase = False
            ' Start of the previous hit, with -1 meaning there has been none yet.
            Dim tmpSearchEndPos As Integer = -1
            Do
                sFindObject.Execute()
                If Not sFindObject.Found Then Exit Do
                Dim sWdRange As Word.Range = WD_Common.wdApp.Selection.Range
                ' A second hit on the same start means Find is repeating itself, as described in
                ' the note above, so the search ends.
                If tmpSearchEndPos.Equals(sWdRange.Start) Then Exit Do
                tmpSearchEndPos = sWdRange.Start
                ' Hits ending past the end of the last body paragraph stop the search for this
                ' target.
                If sWdRange.End > sDocEnd Then Exit Do 'prevent lastest position issues
                Try
                    ' If the style cannot be read, the hit is not excluded and goes on to the
                    ' remaining tests.
                    Dim sStyle As String = sWdRange.Style.NameLocal
                    If UnReferenceExcludeStyle.Contains(sStyle) Then GoTo Continue_Find_Upper
                Catch ex As Exception
                End Try
                sIsExcludeStyle = False
                ' Self test, for example a hit at 105 and a target range of 100 to 120: 100 <= 105
                ' and 120 >= 106, so the hit is the target's own text. A hit at 120 fails, because
                ' 120 >= 121 is false. Despite its name, sIsExcludeStyle marks this self-match.
                For sInner As Integer = 0 To tmpFindReference.ReferStart.Count - 1
                    If tmpFindReference.ReferStart(sInner) <= tmpSearchEndPos And _
                        tmpFindReference.ReferEnd(sInner) >= tmpSearchEndPos + 1 Then
                        sIsExcludeStyle = True
                        Exit For
                    End If
                Next
                If Not sIsExcludeStyle Then
                    ' Scans fields in the hit's whole first paragraph. Any PAGEREF there
                    ' suppresses the hit regardless of position. A REF field counts only if its
                    ' result starts or ends exactly at the hit and contains the target text.
                    For Each sField As Word.Field In sWdRange.Paragraphs.First.Range.Fields
                        If Not IsNothing(sField.Code.Text) Then
                            If sField.Code.Text.Trim().IndexOf("PAGEREF") = 0 Then
                                GoTo Continue_Find_Upper
                            End If
                            If sField.Code.Text.Trim().IndexOf("REF") = 0 AndAlso (sField.Result.Start = sWdRange.Start Or sField.Result.End = sWdRange.End) AndAlso sField.Result.Text.Contains(tmpFindReference.ReferString) Then
                                GoTo Continue_Find_Upper
                            End If
                        End If
                    Next
                    ' Also suppresses hits inside any target range of any type, for example
                    ' heading text that also appears within a bookmark or footnote that was
                    ' collected.
                    For Each sTMP As FindReference In sFindRefertmp
                        For sInner As Integer = 0 To sTMP.ReferStart.Count - 1
                            If sTMP.ReferStart(sInner) <= tmpSearchEndPos And _
                                sTMP.ReferEnd(sInner) >= tmpSearchEndPos + 1 Then
                                GoTo Continue_Find_Upper
                            End If
                        Next
                    Next
                    ' The converter gets the hit range plus both type values, so either kind of
                    ' filter can be reported.
                    sUnReference_Check.Add(New TF_Converter_Field_UnReference(UnReference, sWdRange, tmpFindReference.ReferType, tmpFindReference.ReferOriginalType, tmpFindReference.ReferString))
                End If
Continue_Find_Upper:
                ' Reached after every hit, whether reported or skipped. The search for this target
                ' ends once the selection reaches the end of the body.
                If WD_Common.wdApp.Selection.Range.End >= sDocEnd Then Exit Do
                Application.DoEvents()
                If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Loop
            sFindObject = Nothing
' The target jump lands here, past the line that releases the Find object.
Continue_Reference_Upper:
            Application.DoEvents()
            sIndex += 1
            ' Example: target 5 of 20 gives 0.25 * 100 = 25.
            WD_Common.Display_Management.ShowProgress(CType(CSng(sIndex / sIndexTotal) * 100, Integer))
        Next
        Return sUnReference_Check
    End Function

    ''' <summary>
    ''' One distinct target text. ReferStart and ReferEnd are parallel lists that are always
    ''' appended in pairs, so index i gives the range of one occurrence.
    ''' </summary>
    Private Class FindReference
        Public ReferString As String
        Public ReferType As Word.WdReferenceType
        Public ReferOriginalType As String
        Public ReferStart As New List(Of Integer)
        Public ReferEnd As New List(Of Integer)
    End Class

    ''' <summary>
    ''' Collects in this order: numbered list paragraphs, bookmarks, footnotes, endnotes, and
    ''' finally caption styles through GetChartStyleFindRefer. Texts are merged by exact,
    ''' case-sensitive equality across all kinds, so the first kind seen keeps the type. Progress is
    ''' set to 10, 20, 30 and 40 after the first four stages.
    ''' </summary>
    Private Function GetFindReferences() As List(Of FindReference)
        Dim sFindReference As New List(Of FindReference)
        Dim sString As String

        For Each sList As Word.Paragraph In wdDoc.ListParagraphs
            If Not sList.Range.Text Is Nothing Then
                Select Case sList.Range.ListFormat.ListType
                    ' Only numbered list types are used. Bullet lists and other list types are
                    ' ignored.
                    Case Word.WdListType.wdListSimpleNumbering, Word.WdListType.wdListOutlineNumbering, Word.WdListType.wdListMixedNumbering
                        ' Strips Chr(7), the end-of-cell mark, and then Chr(13), the paragraph
                        ' mark, from both ends.
                        sString = sList.Range.Text.Trim(Chr(7)).Trim(Chr(13))
                        ' If the same text was already collected, only the new range is added, so
                        ' repeated numbered paragraphs share one entry.
                        For Each sFindRefer As FindReference In sFindReference
                            If sFindRefer.ReferString.Equals(sString) Then
                                sFindRefer.ReferStart.Add(sList.Range.Start)
                                sFindRefer.ReferEnd.Add(sList.Range.End)
                                GoTo Continue_List_Upper
                            End If
                        Next
                        ' Numbered paragraphs at body-text outline level become numbered items,
                        ' and all other outline levels become headings.
                        If sList.OutlineLevel = Word.WdOutlineLevel.wdOutlineLevelBodyText Then
                            Dim sRefer As New FindReference
                            sRefer.ReferType = Word.WdReferenceType.wdRefTypeNumberedItem
                            sRefer.ReferString = sString
                            sRefer.ReferStart.Add(sList.Range.Start)
                            sRefer.ReferEnd.Add(sList.Range.End)
                            sFindReference.Add(sRefer)
                        Else
                            Dim sRefer As New FindReference
                            sRefer.ReferType = Word.WdReferenceType.wdRefTypeHeading
                            sRefer.ReferString = sString
                            sRefer.ReferStart.Add(sList.Range.Start)
                            sRefer.ReferEnd.Add(sList.Range.End)
                            sFindReference.Add(sRefer)
                        End If
                End Select
            End If
Continue_List_Upper:
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next

        WD_Common.Display_Management.ShowProgress(10)

        ' Bookmarks follow the same merge rule. A bookmark whose text equals a collected heading
        ' joins that entry and keeps the heading type.
        For Each sBookMark As Word.Bookmark In wdDoc.Bookmarks
            If sBookMark.Range.Text IsNot Nothing Then
                sString = sBookMark.Range.Text.Trim(Chr(7)).Trim(Chr(13))
                For Each sFindRefer As FindReference In sFindReference
                    If sFindRefer.ReferString.Equals(sString) Then
                        sFindRefer.ReferStart.Add(sBookMark.Range.Start)
                        sFindRefer.ReferEnd.Add(sBookMark.Range.End)
                        GoTo Continue_Bookmark_Upper
                    End If
                Next
                Dim sRefer As New FindReference
                sRefer.ReferType = Word.WdReferenceType.wdRefTypeBookmark
                sRefer.ReferString = sString
                sRefer.ReferStart.Add(sBookMark.Range.Start)
                sRefer.ReferEnd.Add(sBookMark.Range.End)
                sFindReference.Add(sRefer)
            End If
Continue_Bookmark_Upper:
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        WD_Common.Display_Management.ShowProgress(20)
        ' Footnotes are matched by the text of their own note range.
        For Each sFootNote As Word.Footnote In wdDoc.Footnotes
            If sFootNote.Range.Text IsNot Nothing Then
                sString = sFootNote.Range.Text.Trim(Chr(7)).Trim(Chr(13))
                For Each sFindRefer As FindReference In sFindReference
                    If sFindRefer.ReferString.Equals(sString) Then
                        sFindRefer.ReferStart.Add(sFootNote.Range.Start)
                        sFindRefer.ReferEnd.Add(sFootNote.Range.End)
                        GoTo Continue_FootNote_Upper
                    End If
                Next
                Dim sRefer As New FindReference
                sRefer.ReferType = Word.WdReferenceType.wdRefTypeFootnote
                sRefer.ReferString = sString
                sRefer.ReferStart.Add(sFootNote.Range.Start)
                sRefer.ReferEnd.Add(sFootNote.Range.End)
                sFindReference.Add(sRefer)
            End If
Continue_FootNote_Upper:
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        WD_Common.Display_Management.ShowProgress(30)
        ' Endnotes are handled the same way as footnotes.
        For Each sEndNote As Word.Endnote In wdDoc.Endnotes
            If sEndNote.Range.Text IsNot Nothing Then
                sString = sEndNote.Range.Text.Trim(Chr(7)).Trim(Chr(13))
                For Each sFindRefer As FindReference In sFindReference
                    If sFindRefer.ReferString.Equals(sString) Then
                        sFindRefer.ReferStart.Add(sEndNote.Range.Start)
                        sFindRefer.ReferEnd.Add(sEndNote.Range.End)
                        GoTo Continue_EndNote_Upper
                    End If
                Next
                Dim sRefer As New FindReference
                sRefer.ReferType = Word.WdReferenceType.wdRefTypeEndnote
                sRefer.ReferString = sString
                sRefer.ReferStart.Add(sEndNote.Range.Start)
                sRefer.ReferEnd.Add(sEndNote.Range.End)
                sFindReference.Add(sRefer)
            End If
Continue_EndNote_Upper:
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        WD_Common.Display_Management.ShowProgress(40)

        ' Figure, table and appendix caption styles from the configuration are used only when both
        ' the style name and FirstText are non-empty.
        Dim sChartStyle As New List(Of TF_ChartStyle)

        For Each item As TF_ChartStyle In rbAuthoringPro.tConfig.FigureHeadingStyle
            If Not item.StyleName = "" And Not item.sChartStyle.FirstText = "" Then
                sChartStyle.Add(item)
            End If
        Next
        For Each item As TF_ChartStyle In rbAuthoringPro.tConfig.TableHeadingStyle
            If Not item.StyleName = "" And Not item.sChartStyle.FirstText = "" Then
                sChartStyle.Add(item)
            End If
        Next
        For Each item As TF_ChartStyle In rbAuthoringPro.tConfig.AppendixHeadingStyle
            If Not item.StyleName = "" And Not item.sChartStyle.FirstText = "" Then
                sChartStyle.Add(item)
            End If
        Next

        ' Receives the filtered styles together with the list built so far, which is then
        ' returned.
        GetChartStyleFindRefer(sChartStyle, sFindReference)

        WD_Common.Display_Management.RefreshProgress()
        Return sFindReference
    End Function

    ''' <summary>
    ''' Write-only. The flag is only polled by the loops above.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' Creates the three filter lists empty, so Contains works before any configuration is loaded.
    ''' </summary>
    Public Sub New()
        UnReferenceType = New System.Collections.Generic.List(Of Microsoft.Office.Interop.Word.WdReferenceType)
        UnReferenceOriginalType = New System.Collections.Generic.List(Of String)
        UnReferenceExcludeStyle = New System.Collections.Generic.List(Of String)
    End Sub

#Region " Overrides Function Implement "

    ''' <summary>
    ''' Replaces the two string lists in the memberwise copy with new lists, so editing them on the
    ''' clone leaves the original unchanged. UnReferenceType stays shared between the two objects,
    ''' so changing its contents on either one affects both.
    ''' </summary>
    Public Overrides Function CloneCopy() As iChecker
        Dim sClone As TF_Checker_Field = CType(Me.Clone, TF_Checker_Field)
        Dim sUnReferenceOriginalType As New List(Of String)
        Dim sUnReferenceExcludeStyle As New List(Of String)
        For Each sItem As String In sClone.UnReferenceOriginalType
            sUnReferenceOriginalType.Add(sItem)
        Next
        For Each sItem As String In sClone.UnReferenceExcludeStyle
            sUnReferenceExcludeStyle.Add(sItem)
        Next
        sClone.UnReferenceOriginalType = sUnReferenceOriginalType
        sClone.UnReferenceExcludeStyle = sUnReferenceExcludeStyle
        Return sClone
    End Function

    ''' <summary>
    ''' Shallow copy: list fields and wdDoc refer to the same objects as the original.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String312
        End Get
    End Property

    ''' <summary>
    ''' Only item 0 is read. When it is False, the field-update and unreference checks are switched
    ''' off, and the hyperlink level is left unchanged.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        If Not SubCheckerArray(0) Then
            ErrorField = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            UnReference = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        End If
    End Sub

    ''' <summary>
    ''' True when either the field-update check or the unreference check is enabled.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            If ErrorField <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If UnReference <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' One menu item, which matches the single flag that DisabledSubChecker reads.
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            Dim sList As New List(Of TF_Checker.MenuItem)
            sList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String481, True))
            Return sList
        End Get
    End Property

    ''' <summary>
    ''' Returns at most one name: the same message whichever of the two checks is enabled, or an
    ''' empty list when neither is enabled.
    ''' </summary>
    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            Dim sList As New List(Of String)
            If ErrorField <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                sList.Add(My.Resources.AP_Message.String482)
                Return sList
            End If
            If UnReference <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                sList.Add(My.Resources.AP_Message.String482)
                Return sList
            End If
            Return sList
        End Get
    End Property

#End Region

End Class
