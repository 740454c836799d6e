' Checks the primary, first-page and even-page headers and footers of the active Word document,
' section by section, and returns one result object per finding. FunctionExecuter returns an empty
' list when all five sub-checks are set to NoCheck. Otherwise it takes the active document, shows
' a status message and hands the document's Sections to HeaderFooter_Check. That loop runs each
' enabled sub-check on every section in document order, carrying comparison baselines and
' orientation flags from one iteration to the next, and reports progress after each section.
' SubCheckerNames and DisabledSubChecker use the same five-position order of sub-checks.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
<Serializable()> Public Class TF_Checker_HeaderFooter
    Inherits Checker_Core
    Implements ICloneable
    ''' <summary>
    ''' Error level for comparing each section's primary header text against the last reported one.
    ''' ErrorLevel_NoCheck switches this sub-check off, and the same holds for the other four level
    ''' fields.
    ''' </summary>
    Public HeaderContentsCheck As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' When True, sections whose page orientation differs from the first section's are left out of
    ''' the header content comparison.
    ''' </summary>
    Public UnCheck_DiffOrientation_HeaderContentsCheck As Boolean
    ''' <summary>
    ''' Level for reporting any non-empty header that a section defines itself, meaning section 1 or
    ''' a header not linked to the previous section.
    ''' </summary>
    Public ExistsHeaderCheck As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Footer counterpart of HeaderContentsCheck, with its own baseline and its own orientation
    ''' option.
    ''' </summary>
    Public FooterContentsCheck As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' When True, sections whose orientation differs from the first section's are left out of the
    ''' footer content comparison.
    ''' </summary>
    Public UnCheck_DiffOrientation_FooterContentsCheck As Boolean
    Public ExistsFooterCheck As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Level for reporting page-number fields in sections after the first whose page numbering
    ''' restarts.
    ''' </summary>
    Public SeqPageNumCheck As TF_Checker.TF_Checker_ErrorLevel

    ''' <summary>
    ''' Taken from the active document on each run. It is NonSerialized because a live Word COM
    ''' object cannot be serialized along with the settings.
    ''' </summary>
    <NonSerialized()> Private wdDoc As Document
    ''' <summary>
    ''' Set through pCancel and tested after every section of the loop. A True value aborts the run.
    ''' </summary>
    Private Cancel As Boolean = False

    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim wdConv As New System.Collections.Generic.List(Of iConverter)

        ' The orientation options are not considered here. With all five levels at NoCheck,
        ' nothing is read from Word, not even the active document.
        If _
            HeaderContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
            ExistsHeaderCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
            FooterContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
            ExistsFooterCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
            SeqPageNumCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            Return wdConv
        End If

        ' The document is fetched on each run rather than stored with the settings, so the check
        ' works on whichever document is active at that moment.
        wdDoc = wdApp.ActiveDocument

        Display_Management.ShowMessage(My.Resources.AP_Message.String1470, False, True, True, False) 'ヘッダー・フッターをチェックしています...

        ' All findings come from a single pass over the sections. The progress display is
        ' refreshed only after the pass finishes.
        wdConv.AddRange(HeaderFooter_Check(wdDoc.Sections))
        Display_Management.RefreshProgress()
        Return wdConv
    End Function

    ''' <summary>
    ''' Walks the sections once in document order, so the state carried between iterations (two text
    ''' baselines and two orientation flags) always describes earlier sections. Results are appended
    ''' section by section. Within a section the order is header contents, header existence, footer
    ''' contents, footer existence, page numbering.
    ''' </summary>
    Private Function HeaderFooter_Check(ByVal Sections As Sections) As System.Collections.Generic.List(Of iConverter)
        Dim EndCnt As Integer = Sections.Count
        Dim wdConv As New System.Collections.Generic.List(Of iConverter)
        ' Header baseline. It is seeded from section 1 and replaced only when a later section
        ' differs and is reported, so each report marks a change from the last reported text.
        Dim Content_Prev As String = ""
        ' Footer baseline, kept under the same rule as the header baseline.
        Dim tmpFooterText As String
        Dim tmpOrientation As WdOrientation
        ' True when the previous section was left out of the footer comparison because of its
        ' orientation. It forces the next section to be compared even if its footer is linked.
        Dim DiffOrientation_Footer As Boolean
        ' The header counterpart of DiffOrientation_Footer, despite its name.
        Dim DiffOrientation_Footer_tmp As Boolean

        Dim CurrentDocCnt As Integer = 0

        tmpFooterText = ""

        DiffOrientation_Footer = False
        DiffOrientation_Footer_tmp = False
        ' The reference orientation is the first section's and is never updated. So "different
        ' orientation" always means different from section 1, not from the previous section.
        tmpOrientation = Sections.First.PageSetup.Orientation

        For Each wdSec As Section In Sections

            'ヘッダー内容チェック
            If HeaderContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                ' Section 1 only seeds the baseline and is never itself reported for contents.
                If wdSec.Index = 1 Then
                    ' Field codes are shown while reading, so fields compare by their code text
                    ' instead of by the results they display in each section.
                    Content_Prev = GetShowFieldCodeRangeText(wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range)
                Else
                    ' Worked case with the option on: sections are portrait, landscape, then
                    ' portrait and linked. Section 2 differs from section 1's orientation, so it
                    ' is skipped and the flag is set. Section 3 matches section 1, and the flag
                    ' forces its comparison even though it is linked, because the text it inherits
                    ' comes from the skipped section.
                    If UnCheck_DiffOrientation_HeaderContentsCheck = False OrElse tmpOrientation = wdSec.PageSetup.Orientation Then
                        ' Without that flag a linked header is skipped, since it repeats a header
                        ' that has already been examined.
                        If DiffOrientation_Footer_tmp OrElse wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                            If Content_Prev <> GetShowFieldCodeRangeText(wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range) Then
                                wdConv.Add(New TF_Converter_HeaderFooter_HeaderContents(HeaderContentsCheck, wdSec.Index, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range, UnCheck_DiffOrientation_HeaderContentsCheck))
                                ' The reported text becomes the new baseline, so identical later
                                ' headers are not reported again.
                                Content_Prev = GetShowFieldCodeRangeText(wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range)
                            End If
                        End If
                    End If

                    ' The flag is recomputed for every section after the first, so it affects only
                    ' the section that follows.
                    If UnCheck_DiffOrientation_HeaderContentsCheck = True AndAlso tmpOrientation <> wdSec.PageSetup.Orientation Then
                        DiffOrientation_Footer_tmp = True
                    Else
                        DiffOrientation_Footer_tmp = False
                    End If
                End If
            End If

            'ヘッダー有無チェック
            If ExistsHeaderCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                Dim tmpText As String = ""
                ' Linked headers are skipped because the header they repeat was already tested in
                ' an earlier section. Every non-empty header found is reported, whatever its text.
                If wdSec.Index = 1 OrElse wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                    tmpText = wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Text
                    ' Text is read here without showing field codes. StrTriming turns a header
                    ' that holds only a paragraph mark into an empty string, so such a header is
                    ' not reported.
                    If Me.StrTriming(tmpText) <> "" Then
                        wdConv.Add(New TF_Converter_HeaderFooter_ExistsHeader(ExistsHeaderCheck, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range))
                    End If
                End If

                ' 先頭ページ別指定の場合
                If wdSec.PageSetup.DifferentFirstPageHeaderFooter = Microsoft.Office.Core.MsoTriState.msoTrue AndAlso (wdSec.Index = 1 OrElse wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).LinkToPrevious = False) Then
                    tmpText = wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range.Text
                    If Me.StrTriming(tmpText) <> "" Then
                        wdConv.Add(New TF_Converter_HeaderFooter_ExistsHeader(ExistsHeaderCheck, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range))
                    End If
                End If

                ' 奇数・偶数ページ別指定の場合
                If wdSec.PageSetup.OddAndEvenPagesHeaderFooter = Microsoft.Office.Core.MsoTriState.msoTrue AndAlso (wdSec.Index = 1 OrElse wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).LinkToPrevious = False) Then
                    tmpText = wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range.Text
                    If Me.StrTriming(tmpText) <> "" Then
                        wdConv.Add(New TF_Converter_HeaderFooter_ExistsHeader(ExistsHeaderCheck, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range))
                    End If
                End If
            End If

            'フッター内容チェック
            If FooterContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                ' Mirrors the header content comparison, using tmpFooterText as the baseline and
                ' DiffOrientation_Footer as the carry flag.
                If wdSec.Index = 1 Then
                    tmpFooterText = GetShowFieldCodeRangeText(wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range)
                Else
                    If UnCheck_DiffOrientation_FooterContentsCheck = False OrElse tmpOrientation = wdSec.PageSetup.Orientation Then
                        If DiffOrientation_Footer OrElse wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                            If tmpFooterText <> GetShowFieldCodeRangeText(wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range) Then
                                wdConv.Add(New TF_Converter_HeaderFooter_FooterContents(FooterContentsCheck, wdSec.Index, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range, UnCheck_DiffOrientation_FooterContentsCheck))
                                tmpFooterText = GetShowFieldCodeRangeText(wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range)
                            End If
                        End If
                    End If

                    ' Recomputed for every section after the first, so it affects only the next
                    ' section's footer comparison.
                    If UnCheck_DiffOrientation_FooterContentsCheck = True AndAlso tmpOrientation <> wdSec.PageSetup.Orientation Then
                        DiffOrientation_Footer = True
                    Else
                        DiffOrientation_Footer = False
                    End If
                End If
            End If

            'フッター有無チェック
            If ExistsFooterCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                Dim tmpText As String = ""
                ' Mirrors the header existence check, covering the primary, first-page and
                ' even-page footers.
                If wdSec.Index = 1 OrElse wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                    tmpText = wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range.Text
                    If Me.StrTriming(tmpText) <> "" Then
                        wdConv.Add(New TF_Converter_HeaderFooter_ExistsFooter(ExistsFooterCheck, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range))
                    End If
                End If

                ' 先頭ページ別指定の場合
                If wdSec.PageSetup.DifferentFirstPageHeaderFooter = Microsoft.Office.Core.MsoTriState.msoTrue AndAlso (wdSec.Index = 1 OrElse wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).LinkToPrevious = False) Then
                    tmpText = wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range.Text
                    If Me.StrTriming(tmpText) <> "" Then
                        wdConv.Add(New TF_Converter_HeaderFooter_ExistsFooter(ExistsFooterCheck, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range))
                    End If
                End If

                ' 奇数・偶数ページ別指定の場合
                If wdSec.PageSetup.OddAndEvenPagesHeaderFooter = Microsoft.Office.Core.MsoTriState.msoTrue AndAlso (wdSec.Index = 1 OrElse wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).LinkToPrevious = False) Then
                    tmpText = wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range.Text
                    If Me.StrTriming(tmpText) <> "" Then
                        wdConv.Add(New TF_Converter_HeaderFooter_ExistsFooter(ExistsFooterCheck, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range))
                    End If
                End If
            End If

            'ページ連番チェック
            If SeqPageNumCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                ' Section 1 is never reported. Only later sections are checked, and only when the
                ' primary header's page-number setting restarts numbering.
                If wdSec.Index <> 1 Then
                    Dim wdRange As Range
                    ' The search stops at the first PAGE field found. The order is primary header,
                    ' primary footer, first-page header, first-page footer, even header, even
                    ' footer. So each such section yields at most one report, pointing at that
                    ' range, and a restart with no page field yields none.
                    If wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.RestartNumberingAtSection Then
                        wdRange = wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range
                        If ExistsPageNumField(wdRange) Then
                            wdConv.Add(New TF_Converter_HeaderFooter_SeqPageNum(SeqPageNumCheck, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range))
                        Else
                            wdRange = wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range
                            If ExistsPageNumField(wdRange) Then
                                wdConv.Add(New TF_Converter_HeaderFooter_SeqPageNum(SeqPageNumCheck, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).Range))
                            Else
                                Dim FirstPageFound As Boolean = False
                                If wdSec.PageSetup.DifferentFirstPageHeaderFooter = Microsoft.Office.Core.MsoTriState.msoTrue Then
                                    wdRange = wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range
                                    If ExistsPageNumField(wdRange) Then
                                        wdConv.Add(New TF_Converter_HeaderFooter_SeqPageNum(SeqPageNumCheck, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range))
                                        FirstPageFound = True
                                    Else
                                        wdRange = wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range
                                        If ExistsPageNumField(wdRange) Then
                                            wdConv.Add(New TF_Converter_HeaderFooter_SeqPageNum(SeqPageNumCheck, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterFirstPage).Range))
                                            FirstPageFound = True
                                        End If
                                    End If
                                End If

                                ' Even pages are searched only when no PAGE field was found on the
                                ' first-page header or footer.
                                If FirstPageFound = False AndAlso wdSec.PageSetup.OddAndEvenPagesHeaderFooter = Microsoft.Office.Core.MsoTriState.msoTrue Then
                                    wdRange = wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range
                                    If ExistsPageNumField(wdRange) Then
                                        wdConv.Add(New TF_Converter_HeaderFooter_SeqPageNum(SeqPageNumCheck, wdSec.Headers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range))
                                    Else
                                        wdRange = wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range
                                        If ExistsPageNumField(wdRange) Then
                                            wdConv.Add(New TF_Converter_HeaderFooter_SeqPageNum(SeqPageNumCheck, wdSec.Footers(WdHeaderFooterIndex.wdHeaderFooterEvenPages).Range))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Processes pending window messages between sections, so UI events can run and change
            ' Cancel before it is tested below.
            System.Windows.Forms.Application.DoEvents()

            CurrentDocCnt = CurrentDocCnt + 1
            ' Percentage of sections done. With 4 sections, after the third one 3 / 4 = 0.75,
            ' which gives 75.
            Display_Management.ShowProgress(CSng(CurrentDocCnt / EndCnt) * 100)
            ' Cancelling throws instead of returning, so the results gathered for earlier sections
            ' are discarded.
            If Me.Cancel = True Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        Return wdConv
    End Function

    ''' <summary>
    ''' Switches every field in the range to show its code, reads the range text, then switches the
    ''' fields back. Fields that throw when toggled are left as they are and are not restored. A
    ''' range with no fields returns its plain text.
    ''' </summary>
    Private Function GetShowFieldCodeRangeText(ByVal Range As Range) As String
        Dim ShowFieldCode As New System.Collections.Generic.List(Of Microsoft.Office.Interop.Word.Field)
        Dim RetValue As String
        For Each wdfld As Microsoft.Office.Interop.Word.Field In Range.Fields
            Try

                wdfld.ShowCodes = True
                ' Only fields that were switched successfully are recorded, so the loop below
                ' restores exactly those.
                ShowFieldCode.Add(wdfld)
            Catch ex As Exception
            End Try
        Next

        RetValue = Range.Text

        For Each wdfld As Microsoft.Office.Interop.Word.Field In ShowFieldCode
            Try
                ' Each recorded field is set back to show its result. A failure here is ignored so
                ' that the text already read is still returned.
                wdfld.ShowCodes = False
            Catch ex As Exception
            End Try
        Next

        Return RetValue
    End Function

    ''' <summary>
    ''' Trims form feeds, then carriage returns, then whitespace from both ends. For example, a text
    ''' consisting only of Chr(13) becomes an empty string.
    ''' </summary>
    Private Function StrTriming(ByVal TrimString As String) As String
        TrimString = TrimString.Trim(Chr(12))
        TrimString = TrimString.Trim(Chr(13))
        StrTriming = TrimString.Trim
    End Function

    ''' <summary>
    ''' Returns True at the first PAGE field in the range. Fields whose type cannot be read are
    ''' skipped, and a range with no PAGE field gives False.
    ''' </summary>
    Private Function ExistsPageNumField(ByVal Range As Range) As Boolean
        For Each wdfld As Microsoft.Office.Interop.Word.Field In Range.Fields
            Try
                If wdfld.Type = Word.WdFieldType.wdFieldPage Then
                    Return True
                End If
            Catch ex As Exception
            End Try
        Next
        Return False
    End Function

    ''' <summary>
    ''' The only way to set Cancel from outside. The main loop reads it after each section.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Me.Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' Only the two existence checks are set to NoCheck explicitly. The other levels and both
    ''' orientation options keep their type defaults.
    ''' </summary>
    Public Sub New()
        ExistsHeaderCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        ExistsFooterCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
    End Sub

    Public Overrides Function CloneCopy() As iChecker
        ' Returns the memberwise copy from Clone, typed as iChecker.
        Return CType(Clone(), TF_Checker_HeaderFooter)
    End Function

    Public Function Clone() As Object Implements System.ICloneable.Clone
        ' Shallow copy: the level and option fields, Cancel and the wdDoc reference are copied as
        ' they stand.
        Return Me.MemberwiseClone()
    End Function

    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String1460
        End Get
    End Property

    ''' <summary>
    ''' Positions 0 to 4 map to header contents, header existence, footer contents, footer existence
    ''' and page numbering, the order SubCheckerNames builds. False switches that check to NoCheck
    ''' and True leaves it unchanged. The list needs at least five entries, and the orientation
    ''' options are not touched.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        If SubCheckerArray(0) = False Then HeaderContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If SubCheckerArray(1) = False Then ExistsHeaderCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If SubCheckerArray(2) = False Then FooterContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If SubCheckerArray(3) = False Then ExistsFooterCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If SubCheckerArray(4) = False Then SeqPageNumCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
    End Sub

    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            ' Returns True as soon as any of the five levels is not NoCheck. The orientation
            ' options play no part.
            If HeaderContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If ExistsHeaderCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If FooterContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If ExistsFooterCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If SeqPageNumCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            ' Builds five menu items in the fixed order used by DisabledSubChecker, each flagged
            ' by whether its check is currently on.
            Dim RetList As New System.Collections.Generic.List(Of TF_Checker.MenuItem)
            RetList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1461, IIf(HeaderContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False)))
            RetList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1462, IIf(ExistsHeaderCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False)))
            RetList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1463, IIf(FooterContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False)))
            RetList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1464, IIf(ExistsFooterCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False)))
            RetList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1465, IIf(SeqPageNumCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck, True, False)))

            Return RetList
        End Get
    End Property

    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            ' Returns one and the same resource string when any of the five checks is on, and an
            ' empty list otherwise. The method returns at the first enabled check, so the list
            ' never holds more than one entry.
            Dim RetList As New System.Collections.Generic.List(Of String)
            If HeaderContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                RetList.Add(My.Resources.AP_Message.String1466)
                Return RetList
            End If

            If ExistsHeaderCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                RetList.Add(My.Resources.AP_Message.String1466)
                Return RetList
            End If

            If FooterContentsCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                RetList.Add(My.Resources.AP_Message.String1466)
                Return RetList
            End If

            If ExistsFooterCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                If ExistsFooterCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    RetList.Add(My.Resources.AP_Message.String1466)
                    Return RetList
                End If
            End If
            If SeqPageNumCheck <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                RetList.Add(My.Resources.AP_Message.String1466)
                Return RetList
            End If
            Return RetList
        End Get

    End Property
End Class
