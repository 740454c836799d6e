' Runs a set of checks on the active Word document and turns each finding into a converter object
' for the caller. FunctionExecuter stores the active document in wdDoc. It then runs, in a fixed
' order, each enabled check: heading level, blank page, grammar, spelling, double-byte and table
' of contents. It joins their results into one list. The checks move Word's shared Selection, so
' they run one after another. Each long loop pumps messages and then reads Cancel, which pCancel
' sets; if it is set, the run stops with an ApplicationException. The closing properties map the
' six error-level fields to menu items, names and an index-based disable list, all in the same
' fixed order.
Imports Microsoft.Office.Interop

<Serializable()>
Public Class TF_Checker_Etc
    Inherits Checker_Core
    Implements ICloneable

    ''' <summary>
    ''' Each of the six checks is turned off by ErrorLevel_NoCheck. Any other value turns it on, and
    ''' that level is passed to every converter the check creates.
    ''' </summary>
    Public HeadingLevel As TF_Checker_ErrorLevel
    ''' <summary>
    ''' Outline-level cutoff for HeadingLevel_Check. A value of 0 means no cutoff; otherwise
    ''' headings whose outline level number is this value or greater are skipped.
    ''' </summary>
    Public UnCheckedOutLineLevel As Integer
    Public BlankPage As TF_Checker_ErrorLevel
    Public GrammaticalError As TF_Checker_ErrorLevel
    Public SpellCheck As TF_Checker_ErrorLevel
    Public DoubleBype As TF_Checker_ErrorLevel
    Public TocUpdate As TF_Checker_ErrorLevel

    ''' <summary>
    ''' Set from the active document at the start of each FunctionExecuter run. It is excluded from
    ''' serialization because it holds a live COM reference.
    ''' </summary>
    <NonSerialized()> Private wdDoc As Word.Document
    ''' <summary>
    ''' Only pCancel sets this, and nothing in this class clears it, so once it is True every later
    ''' run also stops at its first cancel check.
    ''' </summary>
    Private Cancel As Boolean = False

    ''' <summary>
    ''' Each enabled check runs once per call, and its converters are added in a fixed order, so
    ''' heading findings come first and table-of-contents findings last. An exception from any
    ''' check, including cancellation, propagates, and the converters gathered so far are discarded.
    ''' </summary>
    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        ' This must come first, because the checks reach the document through wdDoc.
        wdDoc = wdApp.ActiveDocument
        If HeadingLevel <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converters.AddRange(Me.HeadingLevel_Check)
        If BlankPage <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converters.AddRange(Me.BlankPage_Check)
        If GrammaticalError <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converters.AddRange(Me.GrammaticalError_Check)
        If SpellCheck <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converters.AddRange(Me.Spell_Check)
        If DoubleBype <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converters.AddRange(Me.DoubleByte_Check)
        If TocUpdate <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converters.AddRange(Me.TocUpdate_Check)
        Return Converters
    End Function
#Region "Checker Function"
    ''' <summary>
    ''' Reports outline-numbered headings that have no earlier heading, or that sit more than one
    ''' level below the heading before them. For each candidate, it collapses the Selection to the
    ''' heading start and asks Word for the previous heading. A level-4 heading after a level-2
    ''' heading is reported, since 2 &lt; 4 and 2 ≠ 3. A step up, such as level 5 to level 3, is not
    ''' reported, and neither is an equal level.
    ''' </summary>
    Private Function HeadingLevel_Check() As System.Collections.Generic.List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Display_Management.ShowMessage(My.Resources.AP_Message.String448, False, True, True, False)

        Dim wr As New WD_Common.Revision_Management
        Dim PCrage As Word.Range
        ' Selects the final paragraph and lets the UI refresh before the scan; the loop then moves
        ' the Selection itself for each heading.
        wdDoc.Paragraphs.Last.Range.Select()
        System.Windows.Forms.Application.DoEvents()

        Dim intprogress As Integer = 0
        ' Progress is intprogress / count * 100. With no list paragraphs the loop body never runs,
        ' so this division is never reached.
        Dim intprogress_Max As Integer = wdDoc.ListParagraphs.Count

        Dim p_start As Integer = 0
        For Each Paragraph1 As Word.Paragraph In wdDoc.ListParagraphs
            intprogress += 1
            Display_Management.ShowProgress(CType(intprogress / intprogress_Max, Single) * 100)
            '段落番号がある段落を対象とする
            '箇条書き、均等割り付けを除く。
            If Paragraph1.Range.ListFormat.ListType = Word.WdListType.wdListOutlineNumbering Then
                ' A paragraph whose start equals the one examined just before it is skipped, so
                ' each start position is checked only once in a row.
                If Paragraph1.Range.Start <> p_start Then
                    p_start = Paragraph1.Range.Start
                    '追加モードの場合は無視
                    If Check_RevsionRange(Paragraph1.Range) = True Then Continue For
                    '見出しレベル１はチェックしない。
                    '上位レベルをチェックしない場合も、ここからそのレベルを除外する
                    If Not Paragraph1.OutlineLevel = Word.WdOutlineLevel.wdOutlineLevel1 And _
                    Not Paragraph1.OutlineLevel = Word.WdOutlineLevel.wdOutlineLevelBodyText Then
                        ' The cutoff compares numeric outline levels. With 4, levels 4 to 9 are
                        ' skipped and only levels 2 and 3 are checked. With 0 nothing extra is
                        ' skipped.
                        If UnCheckedOutLineLevel <> 0 AndAlso _
                        CType(Paragraph1.OutlineLevel, Integer) >= UnCheckedOutLineLevel Then Continue For
                        '選択段落の上の段落を取得
                        wdApp.Selection.SetRange(Paragraph1.Range.Start, Paragraph1.Range.Start)
                        ' GoToPrevious moves the Selection to the nearest heading before the
                        ' collapsed cursor and returns its range. If that range starts at this
                        ' paragraph, the search did not get past it.
                        PCrage = wdApp.Selection.GoToPrevious(Word.WdGoToItem.wdGoToHeading)
                        ' In that case the search is repeated up to the paragraph's revision count
                        ' plus one times, and it stops once a range with a different start comes
                        ' back.
                        If Paragraph1.Range.Start = PCrage.Start Then
                            Dim cnt As Integer = PCrage.Paragraphs.First.Range.Revisions.Count
                            For i As Integer = cnt To 0 Step -1
                                PCrage = wdApp.Selection.GoToPrevious(Word.WdGoToItem.wdGoToHeading)
                                If Paragraph1.Range.Start <> PCrage.Start Then Exit For
                            Next
                        End If
                        ' If the range still starts at the paragraph's own start, no earlier
                        ' heading was found, so the heading is reported.
                        If (Paragraph1.Range.Start = PCrage.Start) Then
                            Converters.Add(New TF_Converter_HeadingLevel(HeadingLevel, Paragraph1.Range))
                        ElseIf PCrage.ParagraphFormat.OutlineLevel < Paragraph1.OutlineLevel AndAlso _
                        PCrage.ParagraphFormat.OutlineLevel <> Paragraph1.OutlineLevel - 1 Then
                            ' Reached when the previous heading has a smaller level number and is
                            ' more than one level higher, meaning a level was skipped.
                            Converters.Add(New TF_Converter_HeadingLevel(HeadingLevel, Paragraph1.Range))
                        End If
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    ' DoEvents lets pending UI events run, so a pCancel set by one of them is seen
                    ' here and ends the whole run with an ApplicationException. The other loops
                    ' follow the same pattern.
                    If Cancel Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
                End If
            End If
        Next
        Display_Management.RefreshProgress()
        Return Converters
    End Function

    ''' <summary>
    ''' Returns True for ranges that HeadingLevel_Check skips as revisions. A non-empty range
    ''' qualifies only if it has revisions and its Text is Nothing. An empty range qualifies only if
    ''' it has revisions, contains a table, and a deletion revision spans exactly the first table's
    ''' start and end.
    ''' </summary>
    Protected Function Check_RevsionRange(ByVal Range As Word.Range) As Boolean
        If Range.Revisions.Count > 0 Then
            If Range.Start - Range.End <> 0 Then
                If Range.Text Is Nothing = True Then Return True
            ElseIf Range.Tables.Count > 0 Then
                For Each tgt As Word.Revision In Range.Revisions
                    ' An error while reading one revision is ignored, and the scan moves on to the
                    ' next revision.
                    Try
                        If tgt.Type = Word.WdRevisionType.wdRevisionDelete Then
                            If tgt.Range.Start = Range.Tables(1).Range.Start And tgt.Range.End = Range.Tables(1).Range.End Then
                                Return True
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Walks the document page by page and reports each page whose trimmed text is empty and which
    ''' has no shapes. Each pass jumps to the start of page i and takes the span from the previous
    ''' page start as page i−1; the extra pass uses the document end. For pages starting at 0, 500
    ''' and 900, with the end at 1200, it checks 0–500, 500–900 and 900–1200.
    ''' </summary>
    Private Function BlankPage_Check() As System.Collections.Generic.List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Display_Management.ShowMessage(My.Resources.AP_Message.String449, False, True, True, False)
        wdDoc.Paragraphs.First.Range.Select()
        ' Switches the window to print layout before any page navigation; this view is not
        ' restored afterwards.
        wdApp.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
        ' Formatting marks are hidden during the scan. Finally turns them back on only if they
        ' were shown before, even when the check fails or is cancelled.
        Dim hantei2 As Boolean = wdApp.ActiveDocument.ActiveWindow.ActivePane.View.ShowAll
        '書式記号が表示されている場合は非表示にする
        If hantei2 = True Then wdApp.ActiveDocument.ActiveWindow.ActivePane.View.ShowAll = False
        Try
            ' The page number of the last character is used as the page count, which sets the loop
            ' bound.
            Dim pagecount As Integer = wdDoc.Paragraphs.Last.Range.Characters.Last.Information(Word.WdInformation.wdActiveEndPageNumber)

            Dim beforstart, afterstart As Integer
            Dim beforrange As Word.Range
            Dim i As Integer
            beforstart = 0
            For i = 2 To pagecount + 1
                If i <= pagecount Then
                    wdApp.Selection.GoTo(Word.WdGoToItem.wdGoToPage, Word.WdGoToDirection.wdGoToAbsolute, i)
                Else
                    wdDoc.Paragraphs.Last.Range.Select()
                    wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End If
                afterstart = wdApp.Selection.Start
                ' The jump did not move past the previous page start, so everything from
                ' beforstart to the document end is checked as one last page, and the loop ends.
                If beforstart = afterstart Then
                    '最終頁を調べる
                    wdDoc.Paragraphs.Last.Range.Select()
                    wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                    afterstart = wdApp.Selection.Start
                    ' The document end equals the previous page start, so the empty range at the
                    ' end is reported directly as a blank page.
                    If beforstart = afterstart Then
                        Converters.Add(New TF_Converter_BlankPage(BlankPage, wdApp.Selection.Range))
                        Exit For
                    Else
                        Try
                            beforrange = wdDoc.Range(beforstart, wdApp.Selection.Start)
                        Catch ex As Exception
                            Throw New Exception(ex.ToString)
                        End Try
                        If Check_BlankPageOfRange(beforrange) = False Then
                            Converters.Add(New TF_Converter_BlankPage(BlankPage, beforrange))
                        End If
                        Exit For
                    End If
                Else
                    Try
                        beforrange = wdDoc.Range(beforstart, wdApp.Selection.Start)
                    Catch ex As Exception
                        Throw New Exception(ex.ToString)
                    End Try
                    If Check_BlankPageOfRange(beforrange) = False Then
                        Converters.Add(New TF_Converter_BlankPage(BlankPage, beforrange))
                    End If
                    ' The current page start becomes the start of the next range.
                    beforstart = afterstart
                End If
                System.Windows.Forms.Application.DoEvents()
                ' Progress is i / (pagecount + 1) * 100, which reaches 100 on the extra final
                ' pass.
                Display_Management.ShowProgress(CType(i / (pagecount + 1), Single) * 100)
                If Cancel Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Next
            Display_Management.RefreshProgress()
        Catch ex As Exception
            Throw
        Finally
            If hantei2 = True Then
                wdApp.ActiveDocument.ActiveWindow.ActivePane.View.ShowAll = hantei2
            End If
        End Try
        Return Converters
    End Function

    ''' <summary>
    ''' Returns True when the range has content and False when it counts as blank. It trims leading
    ''' and trailing form feeds, then carriage returns, then whitespace. For example, Chr(12) &amp;
    ''' "abc" &amp; Chr(13) becomes "abc", so the result is True. If nothing is left, or Text is
    ''' Nothing, the result depends only on whether the range contains shapes.
    ''' </summary>
    Private Function Check_BlankPageOfRange(ByVal PageRange As Word.Range) As Boolean
        Dim pagetext As String = PageRange.Text
        '空白の場合
        If Not IsNothing(pagetext) Then
            pagetext = pagetext.Trim(Chr(12))
            pagetext = pagetext.Trim(Chr(13))
            pagetext = pagetext.Trim()
            If Not pagetext = "" Then Return True
        End If
        '図がある場合
        If PageRange.ShapeRange.Count = 0 Then Return False

        Return True
    End Function


    ''' <summary>
    ''' Adds one converter for each range in Word's grammatical-error collection for the document,
    ''' in collection order, each with the GrammaticalError level.
    ''' </summary>
    Private Function GrammaticalError_Check() As System.Collections.Generic.List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Display_Management.ShowMessage(My.Resources.AP_Message.String450, False, True, True, False)
        Dim errrange As Word.ProofreadingErrors = wdDoc.GrammaticalErrors

        Dim intprogress As Integer = 0
        Dim intprogress_Max As Integer = errrange.Count

        For Each errr As Word.Range In errrange
            Converters.Add(New TF_Converter_GrammaticalError(GrammaticalError, errr))

            intprogress += 1
            Display_Management.ShowProgress(CType(intprogress / intprogress_Max, Single) * 100)

            System.Windows.Forms.Application.DoEvents()
            If Cancel Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        Display_Management.RefreshProgress()
        Return Converters
    End Function


    ''' <summary>
    ''' Works like GrammaticalError_Check, but over Word's spelling-error collection and with the
    ''' SpellCheck level.
    ''' </summary>
    Private Function Spell_Check() As List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Display_Management.ShowMessage(My.Resources.AP_Message.String451, False, True, True, False)
        Dim errrange As Word.ProofreadingErrors = wdDoc.SpellingErrors

        Dim intprogress As Integer = 0
        Dim intprogress_Max As Integer = errrange.Count

        For Each errr As Word.Range In errrange
            Converters.Add(New TF_Converter_SpellingError(SpellCheck, errr))

            intprogress += 1
            Display_Management.ShowProgress(CType(intprogress / intprogress_Max, Single) * 100)
            System.Windows.Forms.Application.DoEvents()
            If Cancel Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        Display_Management.RefreshProgress()
        Return Converters

    End Function


    ''' <summary>
    ''' Reports runs found by the wildcard search whose Name font equals their NameFarEast font. The
    ''' document's paragraphs come back as a list of Paragraphs groups, and
    ''' Check_ParagraphDoubleByte searches each group separately.
    ''' </summary>
    Private Function DoubleByte_Check() As List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Display_Management.ShowMessage(My.Resources.AP_Message.String452, False, True, True, False)
        Dim Paragraphs As List(Of Word.Paragraphs) = Nothing
        Try
            ' Any failure while getting the groups, including a Nothing result, is replaced by an
            ' exception with a fixed resource message. An empty list ends the check with no
            ' findings.
            Paragraphs = Get_ParagraphsOfDocument()
            If Paragraphs.Count = 0 Then Return Converters
        Catch ex As Exception
            Throw New System.Exception(My.Resources.AP_ErrorMessage.String92)
        End Try
        System.Windows.Forms.Application.DoEvents()
        ' Sets up the shared Selection's Find once, here. Check_ParagraphDoubleByte calls Execute
        ' with no arguments, so it relies on this pattern and the wildcard flag being set before
        ' the loop.
        Find_Initialize()
        With wdApp.Selection.Find
            .MatchWildcards = True
            ' Wildcard pattern that matches one or more consecutive characters outside the
            ' bracketed set.
            .Text = "[!^21-~^11^12^13^t^s]{1,}"
        End With

        Display_Management.ShowMessage(My.Resources.AP_Message.String453, False, True, True, False)
        Dim intprogress As Integer = 0
        Dim intprogress_Max As Integer = Paragraphs.Count
        For Each PrhRanges As Word.Paragraphs In Paragraphs
            intprogress += 1
            Display_Management.ShowProgress(CType(intprogress / intprogress_Max, Single) * 100)
            Converters.AddRange(Me.Check_ParagraphDoubleByte(PrhRanges))
        Next
        Return Converters
    End Function


    ''' <summary>
    ''' Searches one group, from the start of its first paragraph to EndPoint, the end of its last
    ''' paragraph. The loop stops when nothing is found, when a match repeats the previous start,
    ''' when a match ends past EndPoint, or when the Selection reaches EndPoint. With EndPoint 200,
    ''' a match at 150–160 is tested, and a following match at 195–210 ends the loop untested.
    ''' </summary>
    Private Function Check_ParagraphDoubleByte(ByVal Paragraphs As Word.Paragraphs) As List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Dim EndPoint As Integer = Paragraphs.Last.Range.End
        Paragraphs.First.Range.Select()
        wdApp.Selection.Collapse()
        With wdApp.Selection.Find
            Dim Start As Integer = -1
            Dim Range1 As Word.Range
            Do
                .Execute()
                If .Found = False Then Exit Do
                Range1 = wdApp.Selection.Range
                '検索開始位置が同じならループを終了する
                If Start.Equals(Range1.Start) Then Exit Do
                '検索範囲を保存
                Start = Range1.Start
                '検索結果が現段落の範囲外なら終了する
                If Range1.End > EndPoint Then Exit Do

                ' A match is reported only when its Name and NameFarEast fonts are the same.
                If Range1.Font.Name = Range1.Font.NameFarEast Then
                    Converters.Add(New TF_Converter_DoubleByteError(DoubleBype, Range1))
                End If

                ' Collapsing to the end of the match makes the next Execute continue after it.
                wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                If Start.Equals(Range1.Start) Then
                    Range1.Select()
                    wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End If

                If wdApp.Selection.Range.End >= EndPoint Then Exit Do

                System.Windows.Forms.Application.DoEvents()
                If Cancel Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Loop
        End With
        Return Converters
    End Function


    ''' <summary>
    ''' Adds one converter with no range if the document has at least one table of contents or table
    ''' of figures. It does not check whether they are up to date.
    ''' </summary>
    Private Function TocUpdate_Check() As System.Collections.Generic.List(Of iConverter)
        Dim Converters As New List(Of iConverter)
        Display_Management.ShowMessage(My.Resources.AP_Message.String454, False, True, True, False)
        If wdDoc.TablesOfContents.Count <> 0 Or wdDoc.TablesOfFigures.Count <> 0 Then
            Converters.Add(New TF_Converter_TocUpdate(TocUpdate))
        End If
        If Cancel Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Return Converters
    End Function
#End Region

#Region "Checker共通クラス"
    ''' <summary>
    ''' Write-only switch that every check loop reads through Cancel.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Cancel = value
        End Set
    End Property


    Public Overrides Function CloneCopy() As iChecker
        Return CType(Me.Clone, TF_Checker_Etc)
    End Function

    ''' <summary>
    ''' MemberwiseClone is a shallow copy: the levels and Cancel are copied by value, and wdDoc
    ''' points to the same document.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return MemberwiseClone()
    End Function
#End Region

#Region "Invalid及び子、各namespace名"
    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String455
        End Get
    End Property


    ''' <summary>
    ''' Turns off each check whose flag is False, with indexes 0 to 5 in the SubCheckerNames order.
    ''' A True flag leaves the level as it is, so this never turns a check back on. The list needs
    ''' at least six entries, or the indexer throws.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As List(Of Boolean))
        If Not SubCheckerArray(0) Then Me.HeadingLevel = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If Not SubCheckerArray(1) Then Me.BlankPage = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If Not SubCheckerArray(2) Then Me.GrammaticalError = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If Not SubCheckerArray(3) Then Me.SpellCheck = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If Not SubCheckerArray(4) Then Me.DoubleBype = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If Not SubCheckerArray(5) Then Me.TocUpdate = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
    End Sub

    ''' <summary>
    ''' True as soon as any of the six checks has a level other than ErrorLevel_NoCheck; False only
    ''' when all six are off.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            If HeadingLevel <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If BlankPage <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If GrammaticalError <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If SpellCheck <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If DoubleBype <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If TocUpdate <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            Return False
        End Get
    End Property


    ''' <summary>
    ''' Always six menu items, in the DisabledSubChecker order, each flagged True when its check is
    ''' enabled. IIf returns Object, so the result is cast back to Boolean.
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of MenuItem)
        Get
            Dim Items As New List(Of MenuItem)
            Items.Add(New MenuItem(My.Resources.AP_Message.String456, CType(IIf(HeadingLevel <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False), Boolean)))
            Items.Add(New MenuItem(My.Resources.AP_Message.String457, CType(IIf(BlankPage <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False), Boolean)))
            Items.Add(New MenuItem(My.Resources.AP_Message.String458, CType(IIf(GrammaticalError <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False), Boolean)))
            Items.Add(New MenuItem(My.Resources.AP_Message.String459, CType(IIf(SpellCheck <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False), Boolean)))
            Items.Add(New MenuItem(My.Resources.AP_Message.String460, CType(IIf(DoubleBype <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False), Boolean)))
            Items.Add(New MenuItem(My.Resources.AP_Message.String461, CType(IIf(TocUpdate <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False), Boolean)))
            Return Items
        End Get
    End Property

    ''' <summary>
    ''' Lists only the enabled checks, in the same order. The strings are the ones the converters
    ''' return as pMessage, for example String462 for headings and String463 for blank pages.
    ''' </summary>
    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            Dim Names As New List(Of String)
            If HeadingLevel <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Names.Add(My.Resources.AP_Message.String462)
            If BlankPage <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Names.Add(My.Resources.AP_Message.String463)
            If GrammaticalError <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Names.Add(My.Resources.AP_Message.String464)
            If SpellCheck <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Names.Add(My.Resources.AP_Message.String465)
            If DoubleBype <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Names.Add(My.Resources.AP_Message.String466)
            If TocUpdate <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Names.Add(My.Resources.AP_Message.String467)
            Return Names
        End Get
    End Property
#End Region
End Class
