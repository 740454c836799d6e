Imports Microsoft.Office.Interop

<Serializable()> _
Partial Public Class TF_Checker_FindReplace : Inherits Checker_Core
    Implements ICloneable

    'パラメーター
    Public DoubleCheck As Boolean
    ''' <summary>
    ''' DoubleCheck and this list are serialized. Check_ParagraphFind runs the rules in list order,
    ''' so when DoubleCheck is on, a match kept by an earlier rule blocks later rules from reporting
    ''' any match that lies entirely inside it.
    ''' </summary>
    Public CheckerFindReplace As New List(Of FindReplace_Parameter)

    'エラーが起きた場所を指すRangeオブジェクト
    <NonSerialized()> Protected wdDoc As Word.Document

    ''' <summary>
    ''' Scans each paragraph group from Get_ParagraphsOfDocument with every active rule and
    ''' concatenates the converters found. The result is empty when there are no groups or no
    ''' accepted matches.
    ''' </summary>
    Public Overrides Function FunctionExecuter() As List(Of iConverter)

        Dim ConvertList As New List(Of iConverter)
        wdDoc = wdApp.ActiveDocument

        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String452, False, True, True, False)

        '段落のリストを取得
        Dim LoopParagraphsList As List(Of Word.Paragraphs)
        Try
            LoopParagraphsList = Get_ParagraphsOfDocument()
            ' An empty group list returns the empty converter list before any status message or
            ' search runs.
            If LoopParagraphsList.Count = 0 Then Return ConvertList
        Catch ex As Exception
            ' Any failure while collecting paragraphs is replaced by a generic resource message.
            ' The original exception is not attached, so its details are lost to callers.
            Throw New Exception(My.Resources.AP_ErrorMessage.String92)
        End Try

        'チェックの前処理を行う
        Application.DoEvents()
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String533, False, True, True, False)
        ' Each group gets a fresh Check_ParagraphFind call. Because the double-check position list
        ' lives inside that call, overlap suppression only works within one group and never across
        ' groups.
        For Each Paragraphs As Word.Paragraphs In LoopParagraphsList
            ConvertList.AddRange(Check_ParagraphFind(Paragraphs))
        Next

        WD_Common.Display_Management.RefreshProgress()

        Return ConvertList
    End Function

    ''' <summary>
    ''' For each rule, moves the selection to the start of the group and calls Find.Execute
    ''' repeatedly. Each hit passes through revision, field, double-check, duplicate,
    ''' exclude-string, style, object-type and paragraph-position filters, then a font-format test.
    ''' A hit that survives all of them becomes a TF_Converter_FindReplace. The loop stops when
    ''' nothing is found, when the same start repeats, or when the search passes the group's last
    ''' paragraph.
    ''' </summary>
    Private Function Check_ParagraphFind(ByVal Paragraphs As Word.Paragraphs) As List(Of iConverter)
        Dim OutputList As New List(Of iConverter)
        Dim LoopCount As Integer
        Dim DoubleCheckList As New List(Of DoubleCheckPosition)

        '段落の終了位置を計算
        Dim ParagraphEndPos As Integer = Paragraphs.Last.Range.End
        LoopCount = 0
        Dim FindParameterCount = CheckerFindReplace.Count

        For Each FindParameter As FindReplace_Parameter In CheckerFindReplace
            LoopCount += 1
            ' Progress is the rule index over the rule count, for example rule 3 of 12 gives 25.
            ' NoCheck rules are counted before they are skipped, so the bar still reaches 100.
            WD_Common.Display_Management.ShowProgress(CSng(LoopCount / FindParameterCount) * 100)

            ' Disabled rules skip font conversion and searching entirely. Their font names are
            ' therefore left untouched.
            If FindParameter.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Continue For

            'フォント名を言語に応じて変換
            FindParameter.ChangeFontNameForLanguage()

            '検索設定を登録
            Set_FindSetting(FindParameter.FindPattern)

            '検索スタート位置を先頭に設定
            Paragraphs.First.Range.Select()

            ' Collapsing the selected first paragraph to its start makes the first Execute begin
            ' at the top of the group rather than searching only inside the selection.
            With wdApp.Selection
                'スタート位置を選択範囲の先頭に設定
                .Collapse()

                With wdApp.Selection.Find
                    ' The start of -1 cannot equal a real Word offset, so the first hit never
                    ' trips the repeated-start exit. LastRangeStart actually stores the previous
                    ' wildcard hit's end, not its start.
                    Dim CurrentRangeStart As Integer = -1
                    Dim LastRangeStart As Integer = 0

                    ' The exits are: not found; the same start found twice in a row, which
                    ' prevents an endless loop when Find does not advance; a hit ending past
                    ' ParagraphEndPos; the selection reaching ParagraphEndPos; or a cancel, which
                    ' throws.
                    While (True)
                        Try
                            '検索実行
                            .Execute()
                        Catch ex As Exception
                            ' An Execute failure surfaces as an exception whose message includes
                            ' the rule's find string. The inner exception is not kept.
                            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String102, FindParameter.FindPattern.FindString))
                        End Try

                        '一致しなかった場合ループ終了
                        If .Found = False Then Exit While

                        '一致した場合は選択範囲を解析して登録するか判定
                        Dim FoundRange As Word.Range = wdApp.Selection.Range

                        '段落の始まりと終わりが同じなら次の段落に移動してContinue
                        If CurrentRangeStart.Equals(FoundRange.Start) Then Exit While

                        '現在の開始位置を登録
                        CurrentRangeStart = FoundRange.Start

                        '見つかった文字列の終了位置が段落の終了位置を超えた場合は次の段落に移動してContinue
                        If FoundRange.End > ParagraphEndPos Then Exit While

                        '検出された値が変更履歴ならスキップしてContinue
                        If Check_RevsionRange(FoundRange) Then GoTo NextFind

                        'Rangeがフィールド内ならスキップしてContinue
                        If Check_FiledRange(FoundRange) Then GoTo NextFind

                        '二重チェックに引っかかった場合コンバータリストにいれない
                        '引っかかった場合もContinue
                        If DoubleCheck AndAlso Check_Position(DoubleCheckList, FoundRange) Then GoTo NextFind

                        'ワイルドカードの場合重複をチェック
                        If FindParameter.FindPattern.MatchWildcards = True AndAlso FoundRange.End = LastRangeStart Then GoTo NextFind

                        'ワイルドカードの場合検出対象から除外
                        If FindParameter.FindPattern.MatchWildcards = True AndAlso FindParameter.FindPattern.ExcludeString.Count <> 0 Then
                            '選択範囲を段落末尾まで広げる
                            Dim TempRange As Word.Range = FoundRange
                            ' TempRange is the same Range object as FoundRange, so SetRange widens
                            ' both, from the hit start to the end of its last paragraph. An
                            ' exclude string counts only if its first occurrence in that text
                            ' starts inside the hit. For example, hit "abc" in "abcdef": exclude
                            ' "cde" is at index 2, which is within length 3, so the hit is
                            ' skipped; "def" is at 3 and is kept.
                            Dim RangeLength As Integer = FoundRange.Characters.Count
                            TempRange.SetRange(TempRange.Start, TempRange.Paragraphs.Last.Range.End)
                            Dim TargetString As String = TempRange.Text

                            For Each ExcludeString As String In FindParameter.FindPattern.ExcludeString
                                Dim ExcludeStartPos As Integer = TargetString.IndexOf(ExcludeString)
                                If ExcludeStartPos >= 0 AndAlso ExcludeStartPos <= RangeLength - 1 Then
                                    GoTo NextFind
                                End If
                            Next

                            ' Restores FoundRange from the current selection, because the widening
                            ' above also stretched FoundRange to the paragraph end.
                            FoundRange = wdApp.Selection.Range
                        End If

                        'スタイルを除外する指定がされている場合、そのスタイルなら除外
                        If FindParameter.FindPattern.ExcludeStyle AndAlso FindParameter.FindPattern.ExcludeStyleList.Count <> 0 Then
                            Try
                                ' Each paragraph the hit touches is checked by its localized style
                                ' name (NameLocal). One listed style is enough to skip the hit.
                                ' Any exception while reading styles is swallowed, and the hit
                                ' continues on to the later filters.
                                For Each paragraph As Word.Paragraph In FoundRange.Paragraphs
                                    Dim CheckingStyleName As String = paragraph.Range.Style.NameLocal
                                    If FindParameter.FindPattern.ExcludeStyleList.Contains(CheckingStyleName) = True Then
                                        GoTo NextFind
                                    End If
                                Next
                            Catch ex As Exception

                            End Try
                        End If

                        'チェック対象範囲からコンバータへの登録を除外するオブジェクトかを判定
                        If Check_ExcludeObject(FindParameter.FindPattern, FoundRange) Then GoTo NextFind

                        '段落先頭の場合は検出するがONの場合、先頭出ない場合はSkip
                        If FindParameter.FindPattern.MatchParagraphFirst AndAlso Check_ParagraphFirst(FoundRange) = False Then GoTo NextFind

                        '段落末尾の場合は検出するがONの場合、末尾出ない場合はSkip
                        If FindParameter.FindPattern.MatchParagraphLast AndAlso Check_ParagraphLast(FoundRange) = False Then GoTo NextFind

                        '複数行の場合は検出するがONの場合、複数行でない場合はSkip
                        If FindParameter.FindPattern.MatchMultiLine AndAlso Check_MultiLine(FoundRange) = False Then GoTo NextFind

                        '書式チェックに一致する文章ならコンバータリストに入れる
                        If Check_RangeFontFormat(FindParameter.FindPattern, FoundRange) Then
                            ' The converter receives the live Range and the rule object itself.
                            ' Later edits to either are visible to the converter.
                            OutputList.Add(New TF_Converter_FindReplace(FoundRange, FindParameter))

                            '二重チェックがONの場合にチェック済みRangeへ登録
                            If DoubleCheck Then
                                ' Only hits that produced a converter are recorded. Hits rejected
                                ' by the filters never block other rules.
                                DoubleCheckList.Add(New DoubleCheckPosition(FoundRange.Start, FoundRange.End))
                            End If
                        End If

' Every skip path jumps here, so the selection is always moved forward even for rejected hits.
' Without this, Execute would return the same hit again and the repeated-start exit would end the
' rule early.
NextFind:
                        '次の検索開始位置を設定
                        If Not FindParameter.FindPattern.MatchWildcards Then
                            ' For plain searches the next Execute starts at the end of the hit, so
                            ' matches never overlap. When the start matches the recorded one, the
                            ' hit is reselected and collapsed so the selection sits exactly at its
                            ' end.
                            wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                            If CurrentRangeStart.Equals(FoundRange.Start) Then
                                FoundRange.Select()
                                wdApp.Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                            End If
                        Else
                            ' Wildcard searches restart one character after the hit's start, which
                            ' allows overlapping hits. For example, after 10–15 the search resumes
                            ' at 11. A later hit ending at 15 again is rejected by the
                            ' LastRangeStart test above.
                            LastRangeStart = FoundRange.End
                            wdApp.Selection.SetRange(FoundRange.Start + 1, FoundRange.Start + 1)
                        End If

                        '段落の終了位置に達した場合ループ終了
                        If wdApp.Selection.Range.End >= ParagraphEndPos Then Exit While

                        ' DoEvents lets the UI process input, which can set Cancel through
                        ' pCancel. The check then aborts the whole run with an exception rather
                        ' than returning partial results.
                        Application.DoEvents()
                        If Cancel Then
                            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
                        End If
                    End While
                End With
            End With
        Next

        ' Holds hits from all rules for this group, in rule order and then document order.
        Return OutputList
    End Function

    ''' <summary>
    ''' Shared so other code can use it. It returns True only when a deletion revision covers the
    ''' whole range; insertions, format changes and partial overlaps return False. Revisions whose
    ''' properties throw are ignored.
    ''' </summary>
    Public Shared Function Check_RevsionRange(ByVal Range As Word.Range) As Boolean
        If Range.Revisions.Count > 0 Then
            Dim rngStart As Integer = Range.Start
            Dim rngEnd As Integer = Range.End
            For Each r As Word.Revision In Range.Revisions
                Try
                    If r.Type = Word.WdRevisionType.wdRevisionDelete Then
                        If r.Range.Start <= rngStart AndAlso r.Range.End >= rngEnd Then Return True
                    End If
                Catch ex As Exception

                End Try
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns True when the range's start or end lies within the result span of any field in the
    ''' paragraphs it touches. Because And binds tighter than OrElse, each side is a start-inside or
    ''' end-inside test. Fields whose Result cannot be read are skipped.
    ''' </summary>
    Private Function Check_FiledRange(ByVal Range As Word.Range) As Boolean
        'フィールドがある場合はフィールド内かチェックし、フィールド内ならSKip
        For Each paragraph As Word.Paragraph In Range.Paragraphs
            If paragraph.Range.Fields.Count <> 0 Then
                For Each Field As Word.Field In paragraph.Range.Fields
                    Try
                        If Range.Start >= Field.Result.Start And Range.Start <= Field.Result.End OrElse Range.End >= Field.Result.Start And Range.End <= Field.Result.End Then Return True
                    Catch ex As Exception

                    End Try
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Checks the object-type exclusions in order and returns True at the first one that applies.
    ''' The "body" case means the range is not in a table, header or footer, or note pane, and the
    ''' current selection has no shapes. The shape tests read wdApp.Selection, not the Range
    ''' argument.
    ''' </summary>
    Private Function Check_ExcludeObject(ByVal FindParameter As FindReplace_Parameter.FindPattern_Parameter, ByVal Range As Word.Range) As Boolean
        '本文を除外する場合
        If FindParameter.ExcludeBody AndAlso Range.Information(Word.WdInformation.wdWithInTable) = False AndAlso wdApp.Selection.ShapeRange.Count = 0 AndAlso Range.Information(Word.WdInformation.wdInHeaderFooter) = False AndAlso Range.Information(Word.WdInformation.wdInFootnoteEndnotePane) = False Then
            Return True
        End If

        '表内を除外する場合
        If FindParameter.ExcludeTable AndAlso Range.Information(Word.WdInformation.wdWithInTable) = True Then Return True

        '図形を除外する場合
        If FindParameter.ExcludeShape AndAlso wdApp.Selection.ShapeRange.Count <> 0 Then Return True

        '見出しを除外する場合
        If FindParameter.ExcludeHeader AndAlso Range.Information(Word.WdInformation.wdInHeaderFooter) = True Then
            ' The header/footer type reported for the range is matched against the groupings in
            ' the inline comments. Header flags use 0, 1 and 4; the footer block below uses 2, 3
            ' and 5.
            Dim HeaderLocate As Integer = Range.Information(Word.WdInformation.wdHeaderFooterType)
            Select Case HeaderLocate
                Case 0, 1, 4
                    '偶数ページ・奇数ページ・先頭ページのヘッダー
                    Return True
            End Select
        End If

        'フッターを除外する場合
        If FindParameter.ExcludeFooter AndAlso Range.Information(Word.WdInformation.wdInHeaderFooter) = True Then
            Dim HeaderLocate As Integer = Range.Information(Word.WdInformation.wdHeaderFooterType)
            Select Case HeaderLocate
                Case 2, 3, 5
                    '偶数ページ・奇数ページ・先頭ページのフッター
                    Return True
            End Select
        End If

        '脚注を除外する場合
        If FindParameter.ExcludeFootNote AndAlso Range.Information(Word.WdInformation.wdInFootnote) = True Then Return True

        '文末脚注を除外する場合
        If FindParameter.ExcludeEndNote AndAlso Range.Information(Word.WdInformation.wdInEndnote) = True Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Accepts only a hit that begins exactly at the start of its first paragraph. For example, a
    ''' paragraph starting at 100 and a hit at 100 returns True, while a hit at 101 returns False.
    ''' </summary>
    Private Function Check_ParagraphFirst(ByVal Range As Word.Range) As Boolean
        If Range.Start = Range.Paragraphs.First.Range.Start Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The paragraph's End includes its paragraph mark, so End − 1 is the position just before the
    ''' mark. For a paragraph spanning 100–120, a hit ending at 119 counts as last. A
    ''' multi-paragraph hit is compared with its first paragraph.
    ''' </summary>
    Private Function Check_ParagraphLast(ByVal Range As Word.Range) As Boolean
        If Range.End = Range.Paragraphs.First.Range.End - 1 Then Return True
        Return False
    End Function

    Private Function Check_MultiLine(ByVal Range As Word.Range) As Boolean
        If Range.Characters.First.Information(Word.WdInformation.wdFirstCharacterLineNumber) < Range.Characters.Last.Information(Word.WdInformation.wdFirstCharacterLineNumber) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Reports containment, not mere overlap. A recorded span of 5–12 blocks a hit at 6–9 or 5–12,
    ''' but not one at 4–9 or 10–14.
    ''' </summary>
    Private Function Check_Position(ByVal DoubleCheckPos As List(Of DoubleCheckPosition), ByVal Range As Word.Range) As Boolean
        Dim StartPos As Integer = Range.Start
        Dim EndPos As Integer = Range.End

        For Each Position As DoubleCheckPosition In DoubleCheckPos
            If Position.StartPosition <= StartPos AndAlso Position.EndPosition >= EndPos Then Return True
        Next

        Return False
    End Function

    'キャンセルに使う変数
    Dim Cancel As Boolean = False
    ''' <summary>
    ''' Write-only. Setting it to True makes the running search loop throw at its next cancel check.
    ''' Nothing in the shown code resets it to False.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal Value As Boolean)
            Cancel = Value
        End Set
    End Property

    Public Sub New()
        'コンストラクタ
        MyBase.New()
    End Sub

    ''' <summary>
    ''' MemberwiseClone copies field references, so the rule list is rebuilt with per-rule CloneCopy
    ''' results. Edits to the clone's rules then leave the original's rules untouched. The wdDoc
    ''' reference is still shared.
    ''' </summary>
    Public Overrides Function CloneCopy() As iChecker
        Dim Checker As TF_Checker_FindReplace = Clone()

        Dim NewFindParameterList As New List(Of FindReplace_Parameter)
        For Each CheckerParameter As FindReplace_Parameter In Checker.CheckerFindReplace
            NewFindParameterList.Add(CheckerParameter.CloneCopy)

        Next
        'クローンにもリストオブジェクトを紐づけ
        Checker.CheckerFindReplace = NewFindParameterList

        Return Checker
    End Function

    ''' <summary>
    ''' Shallow copy only. The clone shares CheckerFindReplace and wdDoc with the source, so use
    ''' CloneCopy when independent rules are needed.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone

        '浅いコピー
        Clone = MemberwiseClone()

    End Function

    ''' <summary>
    ''' Takes the display name from resources, so it follows the UI language. InvalidCheckerNames
    ''' returns the same resource string.
    ''' </summary>
    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String534
        End Get
    End Property

    ''' <summary>
    ''' Only index 0 is read, which matches the single entry SubCheckerNames produces. A False value
    ''' removes every rule from this instance.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As List(Of Boolean))
        If SubCheckerArray.Item(0) = False Then
            CheckerFindReplace.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as any rule's level is something other than NoCheck. It returns False
    ''' for an empty list or when every rule is NoCheck.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                If FRParameter.ErrorLevel <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Always returns exactly one item. That item is enabled when at least one rule is active,
    ''' using the same test as Invalid.
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As List(Of TF_Checker.MenuItem)
        Get
            Dim ListBoxItems As New List(Of TF_Checker.MenuItem)

            Dim Enable As Boolean = False
            For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                If FRParameter.ErrorLevel <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    Enable = True
                    Exit For
                End If
            Next
            ListBoxItems.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String535, Enable))

            Return ListBoxItems
        End Get
    End Property

    ''' <summary>
    ''' Returns a list with the checker name once if any rule is active, and an empty list
    ''' otherwise.
    ''' </summary>
    Public Overrides ReadOnly Property InvalidCheckerNames() As List(Of String)
        Get
            Dim ListBoxText As New List(Of String)
            For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                If FRParameter.ErrorLevel <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ListBoxText.Add(My.Resources.AP_Message.String534)
                    Return ListBoxText
                End If
            Next
            Return ListBoxText
        End Get
    End Property

    '********************************************************
    'すべてのパラメータをエクスポート
    '********************************************************
    Public Sub Export(ByVal FileName As String)
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String536, False, True, True, False)

        ' Dispatch is by extension. Only the exact spellings ".csv", ".CSV", ".dat" and ".DAT" are
        ' accepted, so a mixed-case extension such as ".Csv" throws.
        Dim FileExtension As String = IO.Path.GetExtension(FileName)

        Select Case FileExtension
            Case ".csv", ".CSV"
                ExportToCsv(FileName)
            Case ".dat", ".DAT"
                ExportToBinary(FileName)
            Case Else
                Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String103, FileExtension))
        End Select

    End Sub

    ''' <summary>
    ''' Writes a short four-column CSV: level text, find string, all replace strings in one field,
    ''' and the detail message. ImportToCsv reads back this same column order.
    ''' </summary>
    Private Sub ExportToCsv(ByVal FileName As String)
        Dim sw As IO.StreamWriter = Nothing
        Dim LoopCount As Integer
        Try
            'StreamWriterを作成（UTF-8）
            sw = New IO.StreamWriter(FileName, False, System.Text.Encoding.UTF8)
            'ヘッダー行を書き込み
            sw.WriteLine(My.Resources.AP_Message.String537)

            LoopCount = 0
            Dim FindParameterCount = CheckerFindReplace.Count
            For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                LoopCount += 1
                WD_Common.Display_Management.ShowProgress(CSng(LoopCount / FindParameterCount) * 100)

                With FRParameter
                    Dim ResultString As String = ""
                    '重要度
                    Dim ErrorLevelString As String = ""
                    Select Case .ErrorLevel
                        Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
                            ErrorLevelString = My.Resources.AP_Message.String294
                        Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Coution
                            ErrorLevelString = My.Resources.AP_Message.String295
                        Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Information
                            ErrorLevelString = My.Resources.AP_Message.String296
                        Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                            ErrorLevelString = My.Resources.AP_Message.String297
                    End Select
                    ResultString &= ErrorLevelString & ","

                    '検索文字
                    If .FindPattern.FindString IsNot Nothing Then
                        ' CSV quoting doubles embedded quotes and wraps the field in quotes. A
                        ' missing find string is written as an empty quoted field.
                        ResultString &= """" & .FindPattern.FindString.Replace("""", """""") & ""","
                    Else
                        ResultString &= ""","
                    End If

                    '置換文字列の書き込み
                    Dim ReplaceString As String = ""
                    If .ReplacePattern IsNot Nothing Then
                        For Each ReplacePattern As FindReplace_Parameter.ReplacePattern_Parameter In .ReplacePattern
                            If ReplacePattern.ReplaceString IsNot Nothing Then
                                ' Commas inside each replace string become "[comma]" so all
                                ' strings can share one comma-joined field. For example, "a,b" and
                                ' "c" produce a[comma]b,c, and the importer later splits on the
                                ' bare commas.
                                ReplaceString &= ReplacePattern.ReplaceString.Replace(",", "[comma]").Replace("""", """""") & ","
                            Else
                                ReplaceString &= ","
                            End If
                        Next
                    End If
                    ' TrimEnd removes the trailing separator, and with it the commas left by
                    ' Nothing entries at the end. For example, "x", Nothing, Nothing gives "x,,,"
                    ' which becomes "x".
                    ResultString &= """" & ReplaceString.TrimEnd(","c) & ""","

                    '詳細メッセージ
                    If .DetailMessage IsNot Nothing Then
                        ResultString &= """" & .DetailMessage.Replace("""", """""") & """"
                    Else
                        ResultString &= """"""
                    End If

                    'ファイルへ書き込み
                    sw.WriteLine(ResultString)
                End With
            Next

        Catch ex As Exception
            Throw
        Finally
            '閉じる
            Try
                ' Close is wrapped so that a failure here cannot replace an exception already
                ' being rethrown. That includes the case where the writer was never created.
                sw.Close()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    '********************************************************
    'すべてのパラメータをエクスポート
    '********************************************************
    Friend Sub ExportToCsvFull(ByVal FileName As String)
        Dim sw As IO.StreamWriter = Nothing
        Dim LoopCount As Integer
        Try
            'StreamWriterを作成（UTF-8）
            sw = New IO.StreamWriter(FileName, False, System.Text.Encoding.UTF8)
            'ヘッダー行を書き込み
            Dim HeaderString As String = ""
            ' Header for the 35-column full format. ImportToCsvFull skips this row and reads data
            ' fields by index 0–34, so columns must stay in this order.
            HeaderString &= "ID, エラーレベル, 検索文字, 大文字と小文字を区別する, 半角と全角を区別する, 完全に一致する単語だけを検索する, 接頭辞に一致する, "
            HeaderString &= "接尾辞に一致する, ワイルドカードを使用する, 除外文字列, あいまい検索(日), あいまい検索(英), 英単語の異なる活用形も検索する, "
            HeaderString &= "段落の先頭の場合検出する, 段落の最後の場合検出する, 複数行の場合検出する, 除外するスタイルを指定する, 除外スタイルリスト, "
            HeaderString &= "スタイル名, 検索を除外するオブジェクト(本文), 検索を除外するオブジェクト(表内), 検索を除外するオブジェクト(図形), "
            HeaderString &= "検索を除外するオブジェクト(ヘッダー), 検索を除外するオブジェクト(フッター), 検索を除外するオブジェクト(脚注), 検索を除外するオブジェクト(文末脚注), "
            HeaderString &= "置換文字, 小文字にする, 大文字にする, 半角にする, 全角にする, 置換表示内容, 置換を行わない, 表示内容, 詳細メッセージ"
            sw.WriteLine(HeaderString)

            LoopCount = 0
            Dim FindParameterCount As Integer = CheckerFindReplace.Count
            ' The 1-based position of the rule in the list. It becomes the ID column shared by all
            ' rows of one rule, and ImportToCsvFull groups rows back together by it.
            Dim ParameterCount As Integer = 1
            For Each FRParameterItem As FindReplace_Parameter In CheckerFindReplace
                LoopCount += 1
                WD_Common.Display_Management.ShowProgress(CSng(LoopCount / FindParameterCount) * 100)

                With FRParameterItem
                    ' One row is written per replace pattern. A rule with three replacements
                    ' yields three rows that repeat the same ID and find settings. A rule with no
                    ' replace patterns writes no row.
                    For Each ReplacePattern As FindReplace_Parameter.ReplacePattern_Parameter In .ReplacePattern
                        Dim ResultString As String = ParameterCount.ToString & ","

                        '重要度
                        Dim ErrorLevelString As String = ""
                        Select Case .ErrorLevel
                            Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
                                ErrorLevelString = My.Resources.AP_Message.String294
                            Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Coution
                                ErrorLevelString = My.Resources.AP_Message.String295
                            Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Information
                                ErrorLevelString = My.Resources.AP_Message.String296
                            Case TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                                ErrorLevelString = My.Resources.AP_Message.String297
                        End Select
                        ResultString &= ErrorLevelString & ","

                        '検索文字
                        If .FindPattern.FindString IsNot Nothing Then
                            ResultString &= """" & .FindPattern.FindString.Replace("""", """""") & ""","
                        Else
                            ResultString &= ""","
                        End If

                        '検索文字設定
                        ResultString &= .FindPattern.MatchCase.ToString & ","
                        ResultString &= .FindPattern.MatchByte.ToString & ","
                        ResultString &= .FindPattern.MatchWholeWord.ToString & ","
                        ResultString &= .FindPattern.MatchPrefix.ToString & ","
                        ResultString &= .FindPattern.MatchSuffix.ToString & ","
                        ResultString &= .FindPattern.MatchWildcards.ToString & ","

                        '除外文字列
                        Dim ExcludeString As String = ""
                        If .FindPattern.ExcludeString IsNot Nothing Then
                            For Each TargetString As String In .FindPattern.ExcludeString
                                ' Exclude strings get the same "[comma]" encoding and are joined
                                ' into one quoted field. Unlike replace strings, they are not
                                ' quote-doubled.
                                ExcludeString &= TargetString.Replace(",", "[comma]") & ","
                            Next
                        End If
                        ResultString &= """" & ExcludeString.TrimEnd(","c) & ""","

                        '検索文字あいまい指定
                        ResultString &= .FindPattern.MatchFuzzy.ToString & ","
                        ResultString &= .FindPattern.MatchSoundsLike.ToString & ","
                        ResultString &= .FindPattern.MatchAllWordForms.ToString & ","

                        '段落の先頭・末尾・複数行オプション
                        ResultString &= .FindPattern.MatchParagraphFirst.ToString & ","
                        ResultString &= .FindPattern.MatchParagraphLast.ToString & ","
                        ResultString &= .FindPattern.MatchMultiLine.ToString & ","

                        '除外するスタイルを指定する
                        ResultString &= .FindPattern.ExcludeStyle.ToString & ","

                        '除外するスタイルリスト
                        Dim style As String = ""
                        If .FindPattern.ExcludeStyleList IsNot Nothing Then
                            For Each styleItem As String In .FindPattern.ExcludeStyleList
                                style &= styleItem.Replace(",", "[comma]") & ","
                            Next
                        End If
                        ResultString &= """" & style.TrimEnd(","c) & ""","

                        'スタイル名
                        ResultString &= .FindPattern.StyleName & ","

                        'Range
                        ResultString &= .FindPattern.ExcludeBody.ToString & ","
                        ResultString &= .FindPattern.ExcludeTable.ToString & ","
                        ResultString &= .FindPattern.ExcludeShape.ToString & ","
                        ResultString &= .FindPattern.ExcludeHeader.ToString & ","
                        ResultString &= .FindPattern.ExcludeFooter.ToString & ","
                        ResultString &= .FindPattern.ExcludeFootNote.ToString & ","
                        ResultString &= .FindPattern.ExcludeEndNote.ToString & ","

                        '置換文字列の書き込み
                        Dim ReplaceString As String = ""
                        If ReplacePattern.ReplaceString IsNot Nothing Then
                            ReplaceString &= ReplacePattern.ReplaceString.Replace(",", "[comma]").Replace("""", """""") & ","
                        Else
                            ReplaceString &= ","
                        End If
                        ' Holds a single replace string, since this row represents one pattern.
                        ' The "[comma]" encoding is kept so both importers decode it the same way.
                        ResultString &= """" & ReplaceString.TrimEnd(","c) & ""","

                        ResultString &= ReplacePattern.LowerCase.ToString & ","
                        ResultString &= ReplacePattern.UpperCase.ToString & ","
                        ResultString &= ReplacePattern.WidthHalfWidth.ToString & ","
                        ResultString &= ReplacePattern.WidthFullWidth.ToString & ","
                        ResultString &= """" & ReplacePattern.Message & """" & ","

                        ' Boolean.ToString gives "True" or "False". The importer compares
                        ' case-insensitively with "true", so any other text reads as False.
                        ResultString &= .UnReplace.ToString & ","
                        ResultString &= """" & .Message & """" & ","

                        '詳細メッセージ
                        If .DetailMessage IsNot Nothing Then
                            ResultString &= """" & .DetailMessage.Replace("""", """""") & """"
                        Else
                            ResultString &= """"""
                        End If

                        'ファイルへ書き込み
                        sw.WriteLine(ResultString)
                    Next
                End With

                ' Increments once per rule, not per row, so every row from one rule carries the
                ' same ID.
                ParameterCount += 1
            Next

        Catch ex As Exception
            Throw
        Finally
            '閉じる
            Try
                sw.Close()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    Private Sub ExportToBinary(ByVal FileName As String)
        ' Serializes the whole checker with BinaryFormatter and overwrites any existing file.
        ' NonSerialized fields such as wdDoc, id and Imported are not written.
        Using istream As New IO.FileStream(FileName, IO.FileMode.Create)
            Dim binaryWriter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            binaryWriter.Serialize(istream, Me)
        End Using
    End Sub

    '********************************************************
    'すべてのパラメータをインポート
    '********************************************************
    Public Sub Import(ByVal FileName As String)
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String538, False, True, True, False)

        Dim FileExtension As String = IO.Path.GetExtension(FileName)

        ' Uses the same exact-spelling extension dispatch as Export, so mixed-case extensions
        ' throw.
        Select Case FileExtension
            Case ".csv", ".CSV"
                ImportToCsv(FileName)
            Case ".dat", ".DAT"
                ImportToBinary(FileName)
            Case Else
                Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String104, FileExtension))
        End Select

    End Sub

    Private Sub ImportToCsv(ByVal FileName As String)
        ' Merges the four-column CSV into the existing rules, matching rows by find string. A row
        ' whose find string is unknown adds a new rule. A known one gets its level and message
        ' overwritten and any missing replace strings appended. Imported marks each rule that
        ' gained or changed something.
        Using sr As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName, System.Text.Encoding.UTF8)
            'フィールドは,で区切られているとする
            sr.TextFieldType = FileIO.FieldType.Delimited
            sr.SetDelimiters(",")
            'フィールドの前後からスペースを削除しない
            sr.TrimWhiteSpace = False

            Dim currentRow As String()
            Dim ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
            Dim FindString As String
            Dim ReplaceString As String
            Dim Message As String

            'ヘッダ行を取得
            currentRow = sr.ReadFields

            Dim LoopCount As Integer = 1
            ' LoopCount starts at 1 to count the header line. For example, with 11 lines the fifth
            ' data row shows 6/11, about 54.5.
            Dim RowCount As Integer = GetLinesOfTextFile(FileName)
            Do While Not sr.EndOfData
                LoopCount += 1
                WD_Common.Display_Management.ShowProgress(CSng(LoopCount / RowCount) * 100)

                '1行読込
                currentRow = sr.ReadFields()

                Try
                    'エラーレベル
                    Select Case currentRow(0)
                        Case My.Resources.AP_Message.String294
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
                        Case My.Resources.AP_Message.String295
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Coution
                        Case My.Resources.AP_Message.String296
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Information
                        Case My.Resources.AP_Message.String297
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                        Case Else
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
                    End Select
                    '検索文字
                    FindString = currentRow(1).Replace("[comma]", ",")
                    '置換文字
                    ReplaceString = currentRow(2)
                    'メッセージ
                    Message = currentRow(3)
                Catch ex As Exception
                    ' A row with fewer than four fields throws IndexOutOfRange here and is
                    ' silently skipped.
                    Continue Do
                End Try

                'コレクションの中から一致する検索文字を探す
                Dim CheckerFR As FindReplace_Parameter = Nothing
                For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                    With FRParameter
                        ' Only the first rule with an equal find string is updated. Later
                        ' duplicates with the same string are never touched by import.
                        If FindString = .FindPattern.FindString Then
                            CheckerFR = FRParameter
                            Exit For
                        End If
                    End With
                Next

                '一致する値がない場合は新しい要素を作成
                If CheckerFR Is Nothing Then
                    CheckerFR = New FindReplace_Parameter
                    With CheckerFR
                        .ErrorLevel = ErrorLevel
                        .FindPattern.FindString = FindString
                        ' A new parameter already holds one replace pattern from its constructor,
                        ' so the first split item fills it and the rest are appended. For example,
                        ' "a[comma]b,c" yields "a,b" and "c". An empty field still gives one empty
                        ' string.
                        Dim tempReplaceString() As String = ReplaceString.Split(","c)
                        .ReplacePattern.First.ReplaceString = tempReplaceString(0).Replace("[comma]", ",")
                        If tempReplaceString.Count > 1 Then
                            For i As Integer = 1 To tempReplaceString.Count - 1
                                .ReplacePattern.Add(New FindReplace_Parameter.ReplacePattern_Parameter)
                                .ReplacePattern.Last.ReplaceString = tempReplaceString(i).Replace("[comma]", ",")
                            Next
                        End If
                        .DetailMessage = Message
                        .Imported = True
                    End With

                    CheckerFindReplace.Add(CheckerFR)
                    Continue Do
                End If

                '一致する値がある場合は省略されていない値を追加してインポート情報を更新
                With CheckerFR
                    'エラーレベル
                    If .ErrorLevel <> ErrorLevel Then
                        .ErrorLevel = ErrorLevel
                        .Imported = True
                    End If
                    '置換文字
                    Dim ExistFlag As Boolean
                    ' An empty replace field adds nothing to an existing rule. Otherwise each
                    ' decoded item is appended only if no current pattern has the identical
                    ' string.
                    If ReplaceString <> "" Then
                        For Each ReplaceItemString As String In ReplaceString.Split(","c)
                            ExistFlag = False

                            For Each ReplacePattern As FindReplace_Parameter.ReplacePattern_Parameter In .ReplacePattern
                                If ReplacePattern.ReplaceString = ReplaceItemString.Replace("[comma]", ",") Then
                                    ExistFlag = True
                                    Exit For
                                End If
                            Next

                            '同じものがなければ置換文字列を追加
                            If Not ExistFlag Then
                                .ReplacePattern.Add(New FindReplace_Parameter.ReplacePattern_Parameter)
                                .ReplacePattern.Last.ReplaceString = ReplaceItemString.Replace("[comma]", ",")
                                .Imported = True
                            End If
                        Next
                    End If
                    'メッセージ
                    If .DetailMessage <> Message Then
                        ' Detail message text always replaces the existing one, including with an
                        ' empty field.
                        .DetailMessage = Message
                        .Imported = True
                    End If
                End With
            Loop
        End Using
    End Sub

    '********************************************************
    'すべてのパラメータをインポート(フルインポート)
    '********************************************************
    Friend Sub ImportToCsvFull(ByVal FileName As String)
        ' Rebuilds rules from the 35-column format, matching rows by the id field. The first row
        ' of an unknown ID creates a full rule. Each following row with that ID only appends
        ' another replace pattern with its options; the find settings of an existing rule are not
        ' updated.
        Using sr As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName, System.Text.Encoding.UTF8)
            'フィールドは,で区切られているとする
            sr.TextFieldType = FileIO.FieldType.Delimited
            sr.SetDelimiters(",")
            'フィールドの前後からスペースを削除しない
            sr.TrimWhiteSpace = False

            Dim currentRow As String()
            Dim ID As Integer
            Dim ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
            Dim FindString As String
            Dim MatchCase, MatchByte, MatchWholeWord, MatchPrefix, MatchSuffix, MatchWildCards As Boolean
            Dim ExcludeList As String()
            Dim MatchFuzzy, MatchSoundsLike, MatchAllWordForms, MatchParagraphFirst, MatchParagraphLast, MatchMultiLine As Boolean
            Dim ExcludeStyle As Boolean
            Dim StyleList As String()
            Dim StyleName As String
            Dim ExcludeBody, ExcludeTable, ExcludeShape, ExcludeHeader, ExcludeFooter, ExcludeFootNote, ExcludeEndNote As Boolean
            Dim ReplaceString As String
            Dim SmallLetter, LargeLetter, HalfWidth, FullWidth As Boolean
            Dim Message, DetailMessage As String
            Dim TalkingReplaceFont As Boolean
            Dim DefNotic As String

            'ヘッダ行を取得
            currentRow = sr.ReadFields

            Dim LoopCount As Integer = 1
            Dim RowCount As Integer = GetLinesOfTextFile(FileName)
            Do While Not sr.EndOfData
                LoopCount += 1
                WD_Common.Display_Management.ShowProgress(CSng(LoopCount / RowCount) * 100)

                '1行読込
                currentRow = sr.ReadFields()

                Try
                    ' A non-numeric ID or a row with fewer than 35 fields throws inside this Try,
                    ' and the whole row is skipped.
                    ID = Integer.Parse(currentRow(0))

                    'エラーレベル
                    Select Case currentRow(1)
                        Case My.Resources.AP_Message.String294
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
                        Case My.Resources.AP_Message.String295
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Coution
                        Case My.Resources.AP_Message.String296
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Information
                        Case My.Resources.AP_Message.String297
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                        Case Else
                            ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error
                    End Select
                    FindString = currentRow(2).Replace("[comma]", ",")
                    '検索文字の種類
                    MatchCase = currentRow(3).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchByte = currentRow(4).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchWholeWord = currentRow(5).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchPrefix = currentRow(6).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchSuffix = currentRow(7).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchWildCards = currentRow(8).Equals("true", StringComparison.OrdinalIgnoreCase)
                    '除外文字列
                    ExcludeList = Array.ConvertAll(Of String, String)(currentRow(9).Split(","c), Function(s) s.Replace("[comma]", ","))
                    '検索文字のあいまい指定
                    MatchFuzzy = currentRow(10).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchSoundsLike = currentRow(11).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchAllWordForms = currentRow(12).Equals("true", StringComparison.OrdinalIgnoreCase)
                    '段落の先頭・末尾・複数行オプション
                    MatchParagraphFirst = currentRow(13).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchParagraphLast = currentRow(14).Equals("true", StringComparison.OrdinalIgnoreCase)
                    MatchMultiLine = currentRow(15).Equals("true", StringComparison.OrdinalIgnoreCase)
                    'オブジェクトタイプ
                    ExcludeStyle = currentRow(16).Equals("true", StringComparison.OrdinalIgnoreCase)
                    StyleList = Array.ConvertAll(Of String, String)(currentRow(17).Split(","c), Function(s) s.Replace("[comma]", ","))
                    StyleName = currentRow(18)
                    ExcludeBody = currentRow(19).Equals("true", StringComparison.OrdinalIgnoreCase)
                    ExcludeTable = currentRow(20).Equals("true", StringComparison.OrdinalIgnoreCase)
                    ExcludeShape = currentRow(21).Equals("true", StringComparison.OrdinalIgnoreCase)
                    ExcludeHeader = currentRow(22).Equals("true", StringComparison.OrdinalIgnoreCase)
                    ExcludeFooter = currentRow(23).Equals("true", StringComparison.OrdinalIgnoreCase)
                    ExcludeFootNote = currentRow(24).Equals("true", StringComparison.OrdinalIgnoreCase)
                    ExcludeEndNote = currentRow(25).Equals("true", StringComparison.OrdinalIgnoreCase)
                    '置換文字列
                    ReplaceString = currentRow(26)
                    '置換オプション
                    SmallLetter = currentRow(27).Equals("true", StringComparison.OrdinalIgnoreCase)
                    LargeLetter = currentRow(28).Equals("true", StringComparison.OrdinalIgnoreCase)
                    HalfWidth = currentRow(29).Equals("true", StringComparison.OrdinalIgnoreCase)
                    FullWidth = currentRow(30).Equals("true", StringComparison.OrdinalIgnoreCase)
                    Message = currentRow(31)
                    ' Column 32, the no-replace flag, is stored in UnReplace, while column 33
                    ' becomes the rule's Message. The local variable names do not reflect this.
                    TalkingReplaceFont = currentRow(32).Equals("true", StringComparison.OrdinalIgnoreCase)
                    'チェック項目
                    DefNotic = currentRow(33)
                    'メッセージ
                    DetailMessage = currentRow(34)
                Catch ex As Exception
                    Continue Do
                End Try

                'コレクションの中から一致する検索文字を探す
                Dim CheckerFR As FindReplace_Parameter = Nothing
                For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                    With FRParameter
                        ' The id field is NonSerialized and is set only by this importer in the
                        ' shown code. Rules that were loaded another way keep whatever id they
                        ' hold, which by default is 0.
                        If ID = .id Then
                            CheckerFR = FRParameter
                            Exit For
                        End If
                    End With
                Next

                '一致する値がない場合は新しい要素を作成
                If CheckerFR Is Nothing Then
                    CheckerFR = New FindReplace_Parameter
                    With CheckerFR
                        .id = ID
                        .ErrorLevel = ErrorLevel
                        '検索文字
                        .FindPattern.FindString = FindString
                        '検索文字の種類
                        .FindPattern.MatchCase = MatchCase
                        .FindPattern.MatchByte = MatchByte
                        .FindPattern.MatchWholeWord = MatchWholeWord
                        .FindPattern.MatchPrefix = MatchPrefix
                        .FindPattern.MatchSuffix = MatchSuffix
                        .FindPattern.MatchWildcards = MatchWildCards
                        '除外文字列
                        If ExcludeList.Count <> 1 OrElse ExcludeList.First <> "" Then .FindPattern.ExcludeString = ExcludeList.ToList
                        '検索文字のあいまい指定
                        .FindPattern.MatchFuzzy = MatchFuzzy
                        .FindPattern.MatchSoundsLike = MatchSoundsLike
                        .FindPattern.MatchAllWordForms = MatchAllWordForms
                        '段落の先頭・末尾・複数行オプション
                        .FindPattern.MatchParagraphFirst = MatchParagraphFirst
                        .FindPattern.MatchParagraphLast = MatchParagraphLast
                        .FindPattern.MatchMultiLine = MatchMultiLine
                        'オブジェクトタイプ
                        .FindPattern.ExcludeStyle = ExcludeStyle
                        ' The same empty-field guard as for exclude strings: a single empty item
                        ' means no style list, and otherwise the decoded list replaces the
                        ' default.
                        If StyleList.Count <> 1 OrElse StyleList.First <> "" Then .FindPattern.ExcludeStyleList = StyleList.ToList
                        .FindPattern.StyleName = StyleName
                        .FindPattern.ExcludeBody = ExcludeBody
                        .FindPattern.ExcludeTable = ExcludeTable
                        .FindPattern.ExcludeShape = ExcludeShape
                        .FindPattern.ExcludeHeader = ExcludeHeader
                        .FindPattern.ExcludeFooter = ExcludeFooter
                        .FindPattern.ExcludeFootNote = ExcludeFootNote
                        .FindPattern.ExcludeEndNote = ExcludeEndNote
                        '置換文字列
                        .ReplacePattern.First.ReplaceString = ReplaceString.Replace("[comma]", ",")
                        '置換オプション
                        .ReplacePattern.First.LowerCase = SmallLetter
                        .ReplacePattern.First.UpperCase = LargeLetter
                        .ReplacePattern.First.WidthHalfWidth = HalfWidth
                        .ReplacePattern.First.WidthFullWidth = FullWidth
                        .ReplacePattern.First.Message = Message
                        ' The constructor's default replace font (REPLACE_FONTNAME) is swapped for
                        ' one font entry with an empty name. Rules imported this way therefore
                        ' differ from rules created through the constructor alone.
                        .ReplacePattern.First.Font.Clear()
                        Dim replaceFont = New FindReplace_Parameter.Font_Parameter
                        replaceFont.FontName = ""
                        .ReplacePattern.First.Font.Add(replaceFont)
                        .UnReplace = TalkingReplaceFont
                        .Message = DefNotic
                        'メッセージ
                        .DetailMessage = DetailMessage
                        .Imported = True
                    End With

                    CheckerFindReplace.Add(CheckerFR)
                    Continue Do
                End If

                '一致する値がある場合は省略されていない値を追加してインポート情報を更新
                With CheckerFR
                    '置換文字列・オプション
                    .Imported = True

                    ' Rows after the first for an ID each add one replace pattern. The same font
                    ' reset is applied so every imported pattern has a single empty-named font.
                    .ReplacePattern.Add(New FindReplace_Parameter.ReplacePattern_Parameter)
                    .ReplacePattern.Last.ReplaceString = ReplaceString.Replace("[comma]", ",")
                    .ReplacePattern.Last.LowerCase = SmallLetter
                    .ReplacePattern.Last.UpperCase = LargeLetter
                    .ReplacePattern.Last.WidthHalfWidth = HalfWidth
                    .ReplacePattern.Last.WidthFullWidth = FullWidth
                    .ReplacePattern.Last.Message = Message
                    .ReplacePattern.Last.Font.Clear()
                    Dim replaceFont = New FindReplace_Parameter.Font_Parameter
                    replaceFont.FontName = ""
                    .ReplacePattern.Last.Font.Add(replaceFont)
                End With
            Loop
        End Using
    End Sub

    Private Sub ImportToBinary(ByVal FileName As String)
        Using istream As New IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim binaryReader As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' AddInTypeBinder is attached so that type resolution during deserialization goes
            ' through it.
            binaryReader.Binder = New AddInTypeBinder
            Dim ImportParameter As TF_Checker_FindReplace = binaryReader.Deserialize(istream)
            DoubleCheck = ImportParameter.DoubleCheck
            ' Only DoubleCheck and the rule list are taken from the loaded object. The existing
            ' list is replaced outright rather than merged as the CSV import does.
            CheckerFindReplace = ImportParameter.CheckerFindReplace

            For Each FRParameter As FindReplace_Parameter In CheckerFindReplace
                ' Imported is NonSerialized and so reads False after loading. Every loaded rule is
                ' flagged here.
                FRParameter.Imported = True
            Next
        End Using
    End Sub

    ''' <summary>
    ''' One search rule: a level, a find pattern, one or more replace patterns, and messages. The
    ''' constructor guarantees at least one replace pattern, which the importers rely on when using
    ''' ReplacePattern.First.
    ''' </summary>
    <Serializable()> _
    Public Class FindReplace_Parameter
        Implements ICloneable

        ''' <summary>
        ''' NonSerialized, so the binary format does not carry it. Only the full CSV importer
        ''' assigns it.
        ''' </summary>
        <NonSerialized()> _
        Public id As Integer

        '************************************************************************
        'PUBLICフィールド
        '************************************************************************
        'エラーレベル
        Public ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

        '検索文字パラメータ
        Public FindPattern As FindPattern_Parameter

        '置換文字パラメータ
        Public ReplacePattern As List(Of ReplacePattern_Parameter)

        '置換しない時の表示内容
        Public UnReplace As Boolean

        'メッセージ
        Public Message As String

        '詳細説明メッセージ
        Public DetailMessage As String

        'インポート情報
        <NonSerialized()> _
        Public Imported As Boolean

        ''' <summary>
        ''' Every new parameter starts with exactly one default replace pattern and an empty find
        ''' pattern. Both importers write into that first pattern directly.
        ''' </summary>
        Public Sub New()
            'コンストラクタ
            'フォントリストの要素数を初期化
            ReplacePattern = New List(Of ReplacePattern_Parameter)
            ReplacePattern.Add(New ReplacePattern_Parameter)
            FindPattern = New FindPattern_Parameter
        End Sub

        ''' <summary>
        ''' Starts with a shallow copy, then replaces FindPattern and each replace pattern with
        ''' their own CloneCopy results. The copy shares no mutable lists with the source.
        ''' </summary>
        Public Function CloneCopy() As FindReplace_Parameter
            Dim NewParameter As FindReplace_Parameter = Clone()

            Dim NewFindPattern As FindPattern_Parameter = NewParameter.FindPattern.CloneCopy

            Dim NewReplacePatternList As New List(Of ReplacePattern_Parameter)
            For Each ReplaceItem As ReplacePattern_Parameter In NewParameter.ReplacePattern
                NewReplacePatternList.Add(ReplaceItem.CloneCopy)
            Next

            NewParameter.FindPattern = NewFindPattern
            NewParameter.ReplacePattern = NewReplacePatternList

            Return NewParameter
        End Function

        Public Function Clone() As Object Implements System.ICloneable.Clone

            '浅いコピー
            Clone = MemberwiseClone()
        End Function

        ''' <summary>
        ''' Rewrites only the first font entry of the find pattern and of each replace pattern, in
        ''' place, through WD_Common.GetFindAndReplaceFontName. Check_ParagraphFind calls it on
        ''' every run for each active rule.
        ''' </summary>
        Public Sub ChangeFontNameForLanguage()
            If FindPattern.Font.Count > 0 Then
                FindPattern.Font.First.FontName = WD_Common.GetFindAndReplaceFontName(FindPattern.Font.First.FontName)
            End If

            For Each ReplaceItem As ReplacePattern_Parameter In ReplacePattern
                If ReplaceItem.Font.Count > 0 Then
                    ReplaceItem.Font.First.FontName = WD_Common.GetFindAndReplaceFontName(ReplaceItem.Font.First.FontName)
                End If
            Next
        End Sub

        '************************************************************************
        'PUBLICフィールド
        '************************************************************************
        <Serializable()> _
        Public Class FindPattern_Parameter
            Implements ICloneable

            '検索文字
            Public FindString As String

            '検索オプション
            Public MatchCase As Boolean
            Public MatchByte As Boolean
            Public MatchWholeWord As Boolean
            Public MatchPrefix As Boolean
            Public MatchSuffix As Boolean
            Public MatchWildcards As Boolean

            '検索文字のあいまい指定
            Public MatchFuzzy As Boolean
            Public MatchSoundsLike As Boolean
            Public MatchAllWordForms As Boolean

            '段落の先頭の場合検出する
            Public MatchParagraphFirst As Boolean

            '段落の最後の場合検出する
            Public MatchParagraphLast As Boolean

            '複数行の場合検出する
            Public MatchMultiLine As Boolean

            'オブジェクトタイプ
            Public ExcludeStyle As Boolean
            ''' <summary>
            ''' XmlIgnore excludes this list from XML serialization; the _Font property below
            ''' exposes its contents instead. BinaryFormatter still includes it.
            ''' </summary>
            <System.Xml.Serialization.XmlIgnore()> _
            Public Font As List(Of Font_Parameter)
            Public StyleName As String
            Public ExcludeBody As Boolean
            Public ExcludeTable As Boolean
            Public ExcludeShape As Boolean
            Public ExcludeHeader As Boolean
            Public ExcludeFooter As Boolean
            Public ExcludeFootNote As Boolean
            Public ExcludeEndNote As Boolean

            '除外文字列
            Public ExcludeString As List(Of String)

            Public ExcludeStyleList As List(Of String)

            ''' <summary>
            ''' All three lists start empty and never Nothing, so the search code can take their
            ''' Count without a null check.
            ''' </summary>
            Public Sub New()
                'コンストラクタ
                'フォントリストの要素数を初期化
                Font = New List(Of Font_Parameter)
                ExcludeString = New List(Of String)
                ExcludeStyleList = New List(Of String)
            End Sub

            ''' <summary>
            ''' Font entries are deep-copied with their CloneCopy. The string lists are copied into
            ''' new lists, so adding to or removing from the clone's lists leaves the source
            ''' unchanged.
            ''' </summary>
            Public Function CloneCopy() As FindPattern_Parameter
                Dim NewPattern As FindPattern_Parameter = Clone()

                Dim NewFontParameterList As New List(Of Font_Parameter)
                For Each FontParameter As Font_Parameter In NewPattern.Font
                    NewFontParameterList.Add(FontParameter.CloneCopy)
                Next

                Dim NewExcludeStringList As New List(Of String)
                For Each ExcludeString As String In NewPattern.ExcludeString
                    NewExcludeStringList.Add(ExcludeString)
                Next

                Dim NewStyleList As New List(Of String)
                For Each Style As String In NewPattern.ExcludeStyleList
                    NewStyleList.Add(Style)
                Next

                NewPattern.Font = NewFontParameterList
                NewPattern.ExcludeString = NewExcludeStringList
                NewPattern.ExcludeStyleList = NewStyleList

                Return NewPattern
            End Function

            Public Function Clone() As Object Implements System.ICloneable.Clone

                '浅いコピー
                Clone = MemberwiseClone()
            End Function

            ''' <summary>
            ''' The getter builds a new list of FindReplace_FontParameter on every call, so changes
            ''' to the returned list do not reach Font.
            ''' </summary>
            Public Property _Font() As List(Of FindReplace_FontParameter)
                Get
                    Dim NewList As New List(Of FindReplace_FontParameter)
                    For Each item As Font_Parameter In Font
                        NewList.Add(item.CopyToFindReplace_FontParameter)
                    Next
                    Return NewList
                End Get
                Set(ByVal value As List(Of FindReplace_FontParameter))

                End Set
            End Property
        End Class

        '************************************************************************
        'PUBLICフィールド
        '************************************************************************
        <Serializable()> _
        Public Class ReplacePattern_Parameter
            Implements ICloneable

            Public ReplaceString As String

            '置換オプション
            Public LowerCase As Boolean
            Public UpperCase As Boolean
            Public WidthHalfWidth As Boolean
            Public WidthFullWidth As Boolean

            '置換文字列のフォント設定
            <System.Xml.Serialization.XmlIgnore()> _
            Public Font As List(Of Font_Parameter)

            Public Message As String

            ''' <summary>
            ''' Each replace pattern starts with one font entry named by
            ''' frmFindReplacePattern.REPLACE_FONTNAME. ChangeFontNameForLanguage later converts
            ''' that name.
            ''' </summary>
            Public Sub New()
                'コンストラクタ
                'フォントリストの要素を追加
                Font = New List(Of Font_Parameter)
                Font.Add(New Font_Parameter)

                Font.First.FontName = frmFindReplacePattern.REPLACE_FONTNAME
            End Sub

            ''' <summary>
            ''' Same pattern as the other CloneCopy methods: a shallow copy followed by a rebuilt
            ''' font list of per-item copies.
            ''' </summary>
            Public Function CloneCopy() As ReplacePattern_Parameter
                Dim NewReplacePattern As ReplacePattern_Parameter = Clone()

                Dim NewFontList As New List(Of Font_Parameter)
                For Each FontItem As Font_Parameter In NewReplacePattern.Font
                    NewFontList.Add(FontItem.CloneCopy)
                Next

                NewReplacePattern.Font = NewFontList

                Return NewReplacePattern
            End Function

            Public Function Clone() As Object Implements System.ICloneable.Clone

                '浅いコピー
                Clone = MemberwiseClone()
            End Function

            ''' <summary>
            ''' As with the find pattern, the getter returns a fresh converted list each call, so
            ''' modifying it does not change this pattern's Font list.
            ''' </summary>
            Public Property _Font() As List(Of FindReplace_FontParameter)
                Get
                    Dim NewList As New List(Of FindReplace_FontParameter)
                    For Each item As Font_Parameter In Font
                        NewList.Add(item.CopyToFindReplace_FontParameter)
                    Next
                    Return NewList
                End Get
                Set(ByVal value As List(Of FindReplace_FontParameter))

                End Set
            End Property
        End Class

        '************************************************************************
        'フォントパラメータ
        '************************************************************************
        <Serializable()> _
        Public Class Font_Parameter
            Implements ICloneable

            'シンボルそのものの位置
            Public Position As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition

            'フォント名
            Public FontName As String

            'テキストの書式設定
            Public Italic As TriState
            Public Bold As TriState
            Public UnderLine As TriState
            Public Superscript As TriState
            Public Subscript As TriState

            ''' <summary>
            ''' Every format flag starts at TriState.UseDefault, and Position is created new, so a
            ''' fresh font entry never holds Nothing for Position.
            ''' </summary>
            Public Sub New()
                'コンストラクタ
                Position = New TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition

                Italic = TriState.UseDefault
                Bold = TriState.UseDefault
                UnderLine = TriState.UseDefault
                Superscript = TriState.UseDefault
                Subscript = TriState.UseDefault
            End Sub

            ''' <summary>
            ''' Position is replaced by its own CloneCopy, so changes to the copy's position leave
            ''' the original untouched.
            ''' </summary>
            Public Function CloneCopy() As Font_Parameter
                Dim NewFontParameter As Font_Parameter = Clone()

                Dim NewPisition As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition = NewFontParameter.Position.CloneCopy
                NewFontParameter.Position = NewPisition

                Return NewFontParameter
            End Function

            Public Function Clone() As Object Implements System.ICloneable.Clone

                '浅いコピー
                Clone = MemberwiseClone()

            End Function

            ''' <summary>
            ''' Copies each field onto a new plain FindReplace_FontParameter. Position is assigned
            ''' as is rather than through CloneCopy.
            ''' </summary>
            Public Function CopyToFindReplace_FontParameter() As FindReplace_FontParameter
                Dim NewFR_Font As New FindReplace_FontParameter
                With NewFR_Font
                    .Position = Position
                    .FontName = FontName
                    .Italic = Italic
                    .Bold = Bold
                    .UnderLine = UnderLine
                    .Superscript = Superscript
                    .Subscript = Subscript
                End With

                Return NewFR_Font
            End Function

        End Class

        ''' <summary>
        ''' A plain mirror of Font_Parameter's fields without the Serializable attribute. It is
        ''' produced only by the _Font getters.
        ''' </summary>
        Public Class FindReplace_FontParameter
            'シンボルそのものの位置
            Public Position As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition

            'フォント名
            Public FontName As String

            'テキストの書式設定
            Public Italic As TriState
            Public Bold As TriState
            Public UnderLine As TriState
            Public Superscript As TriState
            Public Subscript As TriState
        End Class
    End Class

    ''' <summary>
    ''' Start and end offsets of a match already turned into a converter. Check_Position tests new
    ''' hits for containment within these spans.
    ''' </summary>
    Private Class DoubleCheckPosition
        Public Sub New(ByVal StartPos As Integer, ByVal EndPos As Integer)
            StartPosition = StartPos
            EndPosition = EndPos
        End Sub

        Public StartPosition As Integer
        Public EndPosition As Integer
    End Class

End Class
