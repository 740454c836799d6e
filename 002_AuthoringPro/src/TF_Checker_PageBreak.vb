' Scans the active Word document for hard page and section breaks, column breaks and runs of
' consecutive line or paragraph breaks, and returns one converter per spot it flags.
' FunctionExecuter runs up to three Find-driven scans in a fixed order and concatenates their
' results. Each scan moves the Word Selection from the document start and stops when nothing is
' found, when a match repeats its start, or when it reaches the end of the last paragraph. Each
' converter stores the found Range and its text. At conversion time it checks that the Selection
' still holds that text, deletes the break and sets PageBreakBefore on the paragraph at the
' Selection. The scans share the wdDoc field and the Cancel flag, which is polled after each
' match.
Imports Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Checker_PageBreak
    Inherits Checker_Core
    Implements ICloneable

    ''' <summary>
    ''' Each error-level field switches one kind of finding on, or off when set to
    ''' ErrorLevel_NoCheck; the value is also passed to every converter created for that kind.
    ''' </summary>
    Public PageBreak As TF_Checker.TF_Checker_ErrorLevel
    Public ColumnBreak As TF_Checker.TF_Checker_ErrorLevel
    Public SectionBreak As TF_Checker.TF_Checker_ErrorLevel

    Public SequenceLineBreak As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' The search pattern is built from SequenceLineBreakCount + 1 break characters and the first
    ''' is dropped afterwards, so a flagged range holds SequenceLineBreakCount breaks that follow
    ''' one further break.
    ''' </summary>
    Public SequenceLineBreakCount As Integer = 2

    ''' <summary>
    ''' Set only in FunctionExecuter, so the private Check methods must not run before it; it is
    ''' excluded from serialization.
    ''' </summary>
    <NonSerialized()> Private wdDoc As Document

    ''' <summary>
    ''' Written through pCancel and read after each match in every scan loop.
    ''' </summary>
    Private Cancel As Boolean = False


    ''' <summary>
    ''' The Check methods each reset Find and move the Selection, so the Selection is left at the
    ''' last scan's final position. A Cancel-triggered exception from any scan propagates out, and
    ''' no list is returned.
    ''' </summary>
    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim arrConverter As New List(Of iConverter)

        wdDoc = WD_Common.wdApp.ActiveDocument
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String542, False, True, True, False)

        ' Character 12 matches both manual page breaks and section breaks, so one scan serves both
        ' settings and sorts each match by section afterwards.
        If (PageBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck) Or _
                (SectionBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck) Then
            WD_Common.Display_Management.ShowProgress(33)
            arrConverter.AddRange(Me.PageBreak_Check)
        End If

        If ColumnBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            WD_Common.Display_Management.ShowProgress(66)
            arrConverter.AddRange(Me.ColumnBreak_Check)
        End If

        If SequenceLineBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            WD_Common.Display_Management.ShowProgress(100)
            arrConverter.AddRange(Me.SequenceLineBreak_Check)
        End If

        WD_Common.Display_Management.RefreshProgress()
        Return arrConverter
    End Function

    ''' <summary>
    ''' Walks every ^12 match and classifies it: the same section before and after means a hard page
    ''' break, while different sections mean a section break. A section break is flagged only when
    ''' the two sections could be merged without changing layout.
    ''' </summary>
    Private Function PageBreak_Check() As List(Of iConverter)
        Dim arrConverter As New List(Of iConverter)
        Dim MaxLoop As Integer
        Dim LastLoop As Integer
        Dim objRange As Range
        Dim CurrentStartSectionIndex As Integer
        Dim NextStartSectionIndex As Integer


        ' Resets Find settings before this scan sets its own text. The collapse below places an
        ' insertion point at the document start so Execute searches forward from there.
        WD_Common.Find_Initialize()

        'ドキュメントの先頭のRangeを選択
        wdDoc.Paragraphs.First.Range.Select()

        'カーソルがドキュメントの先頭になっているか確認のため実行
        With WD_Common.wdApp.Selection
            .Collapse()
        End With

        'ドキュメントの末尾の位置を保持
        MaxLoop = wdDoc.Paragraphs.Last.Range.End

        'Findオブジェクト作成
        With WD_Common.wdApp.Selection.Find
            .Text = "^12"
            .MatchWildcards = True
        End With

        'ループ処理回数カウント用変数を初期化
        LastLoop = -1

        Do
            'Findオブジェクト作成
            With WD_Common.wdApp.Selection.Find
                .Execute()

                '検索対象が存在しない場合
                If .Found = False Then
                    Exit Do
                End If
            End With

            ' A match starting where the previous one started ends the loop and prevents Find from
            ' cycling on one spot.
            objRange = WD_Common.wdApp.Selection.Range

            'ループ判定
            If LastLoop.Equals(objRange.Start) = True Then
                'ループ状態になっていれば終了
                Exit Do
            Else
                'ループ状態にない場合、ループ判定用変数へ保存
                LastLoop = objRange.Start
            End If

            '置換対象がドキュメントの末尾に到達した場合、終了
            If objRange.End > MaxLoop Then
                Exit Do
            End If

            '注釈チェック
            If TF_Checker_FindReplace.Check_RevsionRange(objRange) = True Then
                ' Ranges that Check_RevsionRange reports as true are skipped without a converter.
                GoTo L_SkipPageBreakCheck
            End If

            ' 前のページ区切りの所属セクション番号を格納
            CurrentStartSectionIndex = objRange.Sections.First.Index

            ' 次の段落のセクション番号を格納
            If objRange.Paragraphs.First.Next Is Nothing Then
                ' The last paragraph has no Next, so it is treated as the same section and the
                ' break is classified as a hard page break.
                NextStartSectionIndex = CurrentStartSectionIndex
            Else
                ' Example: a break character ending section 2 is followed by a paragraph in
                ' section 3, so 2 ≠ 3 and it is treated as a section break; if both indices were
                ' 2, it would be a hard page break.
                NextStartSectionIndex = _
                        objRange.Paragraphs.First.Next.Range.Sections.First.Index
            End If

            If CurrentStartSectionIndex = NextStartSectionIndex Then
                '改ページ
                ' ページ区切りの次段落と同じセクションであれば、改ページ

                If PageBreak = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    GoTo L_SkipPageBreakCheck
                End If

                '配列に格納
                arrConverter.Add(New TF_Converter_PageBreak_HardBreak(PageBreak, objRange))

            Else
                '==== セクション区切りチェック ====

                'セクションチェック禁止設定の場合、分割不可能なため以降の処理は省略
                If SectionBreak = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' The remaining tests each skip the section break if any of these differ:
                    ' orientation, the next section's header or footer links to the previous one,
                    ' section start type, or the odd/even and first-page header/footer flags.
                    GoTo L_SkipPageBreakCheck
                End If

                'セクションの印刷の向きが違っている場合、分割不可能なため以降の処理は省略
                If wdDoc.Sections.Item(CurrentStartSectionIndex).PageSetup.Orientation <> _
                        wdDoc.Sections.Item(NextStartSectionIndex).PageSetup.Orientation Then
                    GoTo L_SkipPageBreakCheck
                End If

                '後ろのセクションのヘッダーがリンクしていない場合、分割不可能なため以降の処理は省略
                If wdDoc.Sections.Item(NextStartSectionIndex).Headers.Item(WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                    ' Primary, first-page and even-page headers of the later section must all be
                    ' linked, or merging would change what it shows.
                    GoTo L_SkipPageBreakCheck
                End If
                If wdDoc.Sections.Item(NextStartSectionIndex).Headers.Item(WdHeaderFooterIndex.wdHeaderFooterFirstPage).LinkToPrevious = False Then
                    GoTo L_SkipPageBreakCheck
                End If
                If wdDoc.Sections.Item(NextStartSectionIndex).Headers.Item(WdHeaderFooterIndex.wdHeaderFooterEvenPages).LinkToPrevious = False Then
                    GoTo L_SkipPageBreakCheck
                End If
                '後ろのセクションのフッターがリンクしていない場合、分割不可能なため以降の処理は省略
                If wdDoc.Sections.Item(NextStartSectionIndex).Footers.Item(WdHeaderFooterIndex.wdHeaderFooterPrimary).LinkToPrevious = False Then
                    ' The same three link checks apply to the footers.
                    GoTo L_SkipPageBreakCheck
                End If
                If wdDoc.Sections.Item(NextStartSectionIndex).Footers.Item(WdHeaderFooterIndex.wdHeaderFooterFirstPage).LinkToPrevious = False Then
                    GoTo L_SkipPageBreakCheck
                End If
                If wdDoc.Sections.Item(NextStartSectionIndex).Footers.Item(WdHeaderFooterIndex.wdHeaderFooterEvenPages).LinkToPrevious = False Then
                    GoTo L_SkipPageBreakCheck
                End If
                'セクションの開始位置の設定が異なっている場合、分割不可能なため以降の処理は省略
                If wdDoc.Sections.Item(CurrentStartSectionIndex).PageSetup.SectionStart <> wdDoc.Sections.Item(NextStartSectionIndex).PageSetup.SectionStart Then
                    GoTo L_SkipPageBreakCheck
                End If
                '奇数ページと偶数ページで異なるヘッダー/フッターの設定が異なっている場合、分割不可能なため以降の処理は省略
                If wdDoc.Sections.Item(CurrentStartSectionIndex).PageSetup.OddAndEvenPagesHeaderFooter <> wdDoc.Sections.Item(NextStartSectionIndex).PageSetup.OddAndEvenPagesHeaderFooter Then
                    GoTo L_SkipPageBreakCheck
                End If
                '先頭ページのみ別指定のヘッダー/フッターの設定が異なっている場合、分割不可能なため以降の処理は省略
                If wdDoc.Sections.Item(CurrentStartSectionIndex).PageSetup.DifferentFirstPageHeaderFooter <> wdDoc.Sections.Item(NextStartSectionIndex).PageSetup.DifferentFirstPageHeaderFooter Then
                    ' A section break converter is created only when every check above passes.
                    GoTo L_SkipPageBreakCheck
                End If

                '配列に格納
                arrConverter.Add(New TF_Converter_PageBreak_SectionBreak(SectionBreak, objRange))

            End If
            '==== セクション区切りチェック ====

L_SkipPageBreakCheck:

            '==================================================
            '次の検索開始位置を設定
            With WD_Common.wdApp.Selection

                ' Collapsing to the end moves the next Execute past the current match.
                .Collapse(WdCollapseDirection.wdCollapseEnd)

                ' LastLoop was just set to objRange.Start, so this branch runs on each pass that
                ' gets here. It reselects the found range and collapses past it, even if the
                ' Selection moved during the checks.
                If LastLoop.Equals(objRange.Start) = True Then
                    objRange.Select()
                    .Collapse(WdCollapseDirection.wdCollapseEnd)
                End If

            End With

            ' Stops once the insertion point reaches the end of the last paragraph.
            If (WD_Common.wdApp.Selection.Range.End >= MaxLoop) Then
                Exit Do
            End If

            ' DoEvents lets the UI deliver a pCancel request. A set flag aborts the whole run with
            ' an ApplicationException.
            System.Windows.Forms.Application.DoEvents()
            If Cancel = True Then
                Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            End If

        Loop


        Return arrConverter
    End Function

    ''' <summary>
    ''' Uses the same scan skeleton as PageBreak_Check with ^14. A column break is flagged only when
    ''' the text after it ends on a different page, meaning the break is acting as a page break.
    ''' </summary>
    Private Function ColumnBreak_Check() As List(Of iConverter)
        Dim arrConverter As New List(Of iConverter)
        Dim MaxLoop As Integer
        Dim LastLoop As Integer
        Dim objRange As Range
        Dim CurrentStartColumnIndex As Integer
        Dim NextStartColumnIndex As Integer


        WD_Common.Find_Initialize()

        'ドキュメントの先頭のRangeを選択
        wdDoc.Paragraphs.First.Range.Select()

        'カーソルがドキュメントの先頭になっているか確認のため実行
        With WD_Common.wdApp.Selection
            .Collapse()
        End With

        'ドキュメントの末尾の位置を保持
        MaxLoop = wdDoc.Paragraphs.Last.Range.End

        'Findオブジェクト作成
        With WD_Common.wdApp.Selection.Find
            .Text = "^14"
            .MatchWildcards = True
        End With

        'ループ処理回数カウント用変数を初期化
        LastLoop = -1

        Do
            'Findオブジェクト作成
            With WD_Common.wdApp.Selection.Find
                .Execute()

                '検索対象が存在しない場合
                If .Found = False Then
                    Exit Do
                End If
            End With

            objRange = WD_Common.wdApp.Selection.Range

            'ループ判定
            If LastLoop.Equals(objRange.Start) = True Then
                'ループ状態になっていれば終了
                Exit Do
            Else
                'ループ状態にない場合、ループ判定用変数へ保存
                LastLoop = objRange.Start
            End If

            '置換対象がドキュメントの末尾に到達した場合、終了
            If objRange.End > MaxLoop Then
                Exit Do
            End If

            '注釈チェック
            If TF_Checker_FindReplace.Check_RevsionRange(objRange) = True Then
                GoTo L_SkipPageBreakCheck
            End If

            ' 段区切りの所属ページ番号を格納
            CurrentStartColumnIndex = CInt(objRange.Information( _
                    WdInformation.wdActiveEndPageNumber))

            ' 次の段落の所属ページ番号を格納
            Try
                ' Example: the break ends on page 4 and the next paragraph ends on page 5, so it
                ' is flagged; if both are on page 4, the break only moves text to the next column.
                ' With no next paragraph, the exception path compares against the break's own
                ' paragraph.
                NextStartColumnIndex = CInt(objRange.Paragraphs.First.Next.Range.Information( _
                        WdInformation.wdActiveEndPageNumber))
            Catch ex As Exception
                NextStartColumnIndex = CInt(objRange.Paragraphs.First.Range.Information( _
                        WdInformation.wdActiveEndPageNumber))
            End Try

            ' Column breaks that stay on one page produce no converter.
            If CurrentStartColumnIndex <> NextStartColumnIndex Then
                '段区切り

                '配列保存
                arrConverter.Add(New TF_Converter_PageBreak_ColumnBreak(ColumnBreak, objRange))
            End If

L_SkipPageBreakCheck:

            '==================================================
            '次の検索開始位置を設定
            With WD_Common.wdApp.Selection

                .Collapse(WdCollapseDirection.wdCollapseEnd)

                If LastLoop.Equals(objRange.Start) = True Then
                    objRange.Select()
                    .Collapse(WdCollapseDirection.wdCollapseEnd)
                End If

            End With

            If (WD_Common.wdApp.Selection.Range.End >= MaxLoop) Then
                Exit Do
            End If

            System.Windows.Forms.Application.DoEvents()
            If Cancel = True Then
                Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            End If

        Loop


        Return arrConverter

    End Function

    ''' <summary>
    ''' Finds runs of line breaks or paragraph marks and flags a run when the paragraph after it
    ''' falls on a different page from the run's first paragraph. Runs in tables or containing
    ''' shapes are skipped.
    ''' </summary>
    Private Function SequenceLineBreak_Check() As List(Of iConverter)
        Dim arrConverter As New List(Of iConverter)
        Dim MaxLoop As Integer
        Dim SearchPreText As String
        Dim LastLoop As Integer
        Dim objRange As Range
        Dim CurrentStartSectionIndex As Integer
        Dim NextStartSectionIndex As Integer

        WD_Common.Find_Initialize()

        'ドキュメントの先頭のRangeを選択
        wdDoc.Paragraphs.First.Range.Select()

        'カーソルがドキュメントの先頭になっているか確認のため実行
        With WD_Common.wdApp.Selection
            .Collapse()
        End With

        'ドキュメントの末尾の位置を保持
        MaxLoop = wdDoc.Paragraphs.Last.Range.End

        'Findオブジェクト作成
        With WD_Common.wdApp.Selection.Find
            SearchPreText = ""
            ' With the default count of 2, the loop runs three times and gives
            ' "[^11^13][^11^13][^11^13]", which matches three consecutive breaks in any mix of
            ' line breaks and paragraph marks.
            For index As Integer = 1 To Me.SequenceLineBreakCount + 1
                SearchPreText = SearchPreText & "[^11^13]"
            Next

            .Text = SearchPreText
            .MatchWildcards = True
        End With

        'ループ処理回数カウント用変数を初期化
        LastLoop = -1

        Do
            'Findオブジェクト作成
            With WD_Common.wdApp.Selection.Find
                .Execute()

                '検索対象が存在しない場合
                If .Found = False Then
                    Exit Do
                End If
            End With

            objRange = WD_Common.wdApp.Selection.Range

            'ループ判定
            If LastLoop.Equals(objRange.Start) = True Then
                'ループ状態になっていれば終了
                Exit Do
            Else
                'ループ状態にない場合、ループ判定用変数へ保存
                LastLoop = objRange.Start
            End If

            '置換対象がドキュメントの末尾に到達した場合、終了
            If objRange.End > MaxLoop Then
                Exit Do
            End If

            ' 一つ目の検索文字列部分を解除
            objRange.SetRange(objRange.Start + 1, objRange.End)
            ' Dropping the first matched character leaves it ending the preceding text line. The
            ' trimmed range is selected because the converter later compares the Selection text
            ' with it and deletes at the Selection.
            objRange.Select()

            '注釈チェック
            If TF_Checker_FindReplace.Check_RevsionRange(objRange) = True Then
                GoTo L_SkipPageBreakCheck
            End If


            ' 表の中であれば対象外
            If objRange.Information(WdInformation.wdWithInTable) = True Then
                ' Ranges inside tables are not flagged.
                GoTo L_SkipPageBreakCheck
            End If
            ' 図形を含んでいれば対象外
            If objRange.ShapeRange.Count Then
                ' A non-zero shape count converts to True, so any range holding shapes is skipped.
                GoTo L_SkipPageBreakCheck
            End If

            '現在の段落が所属するページ番号を格納
            CurrentStartSectionIndex = CInt(objRange.Paragraphs.First.Range.Information( _
                    WdInformation.wdActiveEndPageNumber))

            '次の段落が所属するページ番号を格納
            Try
                ' Example: the run's first paragraph ends on page 3 and the paragraph after the
                ' run ends on page 4, so the run pushed text onto a new page and is flagged. If
                ' there is no next paragraph, the run's last paragraph is used instead.
                NextStartSectionIndex = CInt(objRange.Paragraphs.Last.Next.Range.Information( _
                        WdInformation.wdActiveEndPageNumber))
            Catch ex As Exception
                NextStartSectionIndex = CInt(objRange.Paragraphs.Last.Range.Information( _
                        WdInformation.wdActiveEndPageNumber))
            End Try


            If CurrentStartSectionIndex <> NextStartSectionIndex Then
                ' 連続改行で次のページへ送られていれば、改ページ

                '配列に格納
                arrConverter.Add(New TF_Converter_PageBreak_SequenceLineBreak(Me.SequenceLineBreak, objRange))
            End If

L_SkipPageBreakCheck:

            '==================================================
            '次の検索開始位置を設定
            With WD_Common.wdApp.Selection

                ' This scan collapses to the start of the trimmed range, one character past the
                ' match start. The next search can therefore find overlapping runs, so a long run
                ' of breaks may be flagged at several successive offsets.
                .Collapse(WdCollapseDirection.wdCollapseStart)

            End With

            ' The end check uses the collapsed start here, so the scan continues until an
            ' insertion point reaches the end.
            If (WD_Common.wdApp.Selection.Range.End >= MaxLoop) Then
                Exit Do
            End If

            System.Windows.Forms.Application.DoEvents()
            If Cancel = True Then
                Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            End If

        Loop


        Return arrConverter
    End Function

    ''' <summary>
    ''' Sets the flag that the scan loops poll after DoEvents.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Me.Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' MemberwiseClone copies all fields shallowly: the error levels, the count, Cancel and the
    ''' wdDoc reference.
    ''' </summary>
    Public Overloads Overrides Function CloneCopy() As iChecker
        Return CType(Clone(), TF_Checker_PageBreak)
    End Function
    Public Overloads Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String314
        End Get
    End Property

    ''' <summary>
    ''' Only index 0 is read. False sets all four checks to NoCheck, and True leaves the settings
    ''' unchanged. An empty list makes Item(0) throw.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        ' 「すべてのページ区切り」にチェックが入っていない場合、すべてOFF
        If SubCheckerArray.Item(0) = False Then
            Me.PageBreak = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            Me.ColumnBreak = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            Me.SectionBreak = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            Me.SequenceLineBreak = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as any of the four checks is enabled, and False only when all are
    ''' NoCheck.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            If Me.PageBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If Me.ColumnBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If Me.SectionBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If Me.SequenceLineBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True

            Return False
        End Get
    End Property

    ''' <summary>
    ''' A single sub-checker entry, matching the one index that DisabledSubChecker reads.
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            Dim arrSubChecker As New List(Of TF_Checker.MenuItem)

            arrSubChecker.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String543, True))

            Return arrSubChecker
        End Get
    End Property

    ''' <summary>
    ''' The ElseIf chain adds at most one entry, the same message for any enabled check; the list
    ''' stays empty when all are NoCheck.
    ''' </summary>
    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            Dim arrCheckerString As New List(Of String)

            If Me.PageBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrCheckerString.Add(My.Resources.AP_Message.String266)
            ElseIf Me.ColumnBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrCheckerString.Add(My.Resources.AP_Message.String266)
            ElseIf Me.SectionBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrCheckerString.Add(My.Resources.AP_Message.String266)
            ElseIf Me.SequenceLineBreak <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrCheckerString.Add(My.Resources.AP_Message.String266)
            End If

            Return arrCheckerString
        End Get
    End Property
End Class


''' <summary>
''' Base for every break converter: it captures the range text at detection and delegates the actual
''' edit to PageBreak_Executer.
''' </summary>
<Serializable()> Public MustInherit Class TF_Converter_PageBreak
    Inherits Converter_Core

    Public FindText As String

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    Public MustOverride Sub PageBreak_Executer()

    ''' <summary>
    ''' The Selection must hold exactly the text captured at detection, or the conversion is refused
    ''' with an exception. The edit runs between RevOff and RevRestore.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        Dim wdRevisionManage As WD_Common.Revision_Management

        If FindText <> WD_Common.wdApp.Selection.Range.Text Then
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String109)
        End If

        wdRevisionManage = New WD_Common.Revision_Management
        wdRevisionManage.RevOff()
        PageBreak_Executer()
        wdRevisionManage.RevRestore()
    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_PageBreak
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
        Get
            Return ErrorLevel
        End Get
    End Property

    'チェッカーが正常に動作する場合、trueを返す
    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property
    'コンバーターが正常に動作する場合、trueを返す
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Always reports False, and any assigned value is ignored.
    ''' </summary>
    Public Overrides Property InvalidRestore() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Range.Text is read here, so FindText reflects the document as it was when the checker found
    ''' the break.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range)
        MyBase.new(Range)

        FindText = Range.Text
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class


''' <summary>
''' Performs the edit for all four break kinds. The subclasses below only change the detail and
''' message texts.
''' </summary>
<Serializable()> Public Class TF_Converter_PageBreak_HardBreak
    Inherits TF_Converter_PageBreak

    ''' <summary>
    ''' Deletes the stored range, removes the paragraph mark or vertical tab if that is all the
    ''' paragraph still holds, then sets PageBreakBefore on the paragraph at the Selection, so the
    ''' layout break becomes a paragraph property.
    ''' </summary>
    Public Overrides Sub PageBreak_Executer()
        ' The first paragraph is taken before the delete so that what remains of it can be checked
        ' afterwards.
        Dim wdFirstPara As Paragraph

        ' 選択範囲に含まれる最初の段落を取得
        wdFirstPara = Range.Paragraphs.First

        ' 選択範囲を削除
        Range.Delete()

        ' 段落記号のみ、または垂直タブのみが残った場合、その文字を削除する
        If ((wdFirstPara.Range.ShapeRange.Count = 0) AndAlso (wdFirstPara.Range.Text = vbCr)) OrElse _
                (wdFirstPara.Range.Text = vbVerticalTab) Then

            ' 選択状態を解除した後
            WD_Common.wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseStart)
            ' 選択位置の文字を削除
            WD_Common.wdApp.Selection.Delete()
        End If

        ' 次段落を改ページ設定する
        WD_Common.wdApp.Selection.ParagraphFormat.PageBreakBefore = True

        ' Scrolling is only cosmetic; its failure is ignored because the edit is already done.
        Try
            WD_Common.wdApp.ActiveWindow.ScrollIntoView(WD_Common.wdApp.Selection.Range)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The detail and message strings are what distinguish this hard-break finding from the
    ''' subclasses; the message is the same text that InvalidCheckerNames uses.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String544
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String266
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Range)
        MyBase.New(ErrorLevel, Range)
    End Sub
End Class

''' <summary>
''' Section-break findings reuse the hard-break edit: the stored range is deleted and
''' PageBreakBefore is set on the following paragraph.
''' </summary>
<Serializable()> Public Class TF_Converter_PageBreak_SectionBreak
    Inherits TF_Converter_PageBreak_HardBreak

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Range)
        MyBase.New(ErrorLevel, Range)
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String545
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String546
        End Get
    End Property
End Class

''' <summary>
''' Column-break findings reuse the same edit, so the column break becomes PageBreakBefore on the
''' paragraph at the Selection.
''' </summary>
<Serializable()> Public Class TF_Converter_PageBreak_ColumnBreak
    Inherits TF_Converter_PageBreak_HardBreak

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Range)
        MyBase.New(ErrorLevel, Range)
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String547
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String548
        End Get
    End Property
End Class

''' <summary>
''' Here Range.Delete removes the whole trimmed run, for example two of three matched breaks at the
''' default count, before PageBreakBefore is set.
''' </summary>
<Serializable()> Public Class TF_Converter_PageBreak_SequenceLineBreak
    Inherits TF_Converter_PageBreak_HardBreak

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Range)
        MyBase.New(ErrorLevel, Range)
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String549
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String550
        End Get
    End Property
End Class
