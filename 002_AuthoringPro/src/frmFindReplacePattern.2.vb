' Moves the find-and-replace pattern dialog's settings between its controls and
' FindReplace_Parameter objects. The FindPattern getter reads every find option and builds font
' entries through GetFindFontParameter; its setter pushes a stored pattern back into the same
' controls. GetReplacePatternParameter reads the replacement side the same way through
' GetReplaceFontParameter. The ReplacePattern setter fills the replacement-string combo from a
' list held in pReplacePattern. Font entries carry one position each, parsed by
' AP_Common.Check_FormatPosition, so position text that fails validation makes the getters throw
' instead of returning a partial pattern.
Imports TF_Common
Imports TF_Symbol
Imports TF_Character
Imports TF_Format
Imports TF_Checker_FindReplace

Partial Public Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

#Region " プロパティ "

    '****************************************
    'pFindPattern プロパティ [ TF_Checker_FindReplace.FindReplace_Parameter.FindPattern_Parameter ]
    '  説明 | プロパティの説明をします。
    '----------------------------------------
    Public Property FindPattern() _
             As TF_Checker_FindReplace.FindReplace_Parameter.FindPattern_Parameter
        Get

            ' A new parameter object is built on every read, so changing the returned object does
            ' not change the controls; assign it back to the property to apply those changes.
            Dim FindPatternParameter As _
                    New TF_Checker_FindReplace.FindReplace_Parameter.FindPattern_Parameter

            With FindPatternParameter
                'Find関連パラメータの取得
                .FindString = txtFindString.Text
                ' Each IIf reports False when its checkbox is disabled, even if it is still
                ' ticked, so options greyed out by other settings never reach the search. The
                ' paragraph, multiline and style-exclusion flags below are read from Checked
                ' alone, whether or not they are enabled.
                .MatchCase = IIf(chkMatchCase.Enabled, _
                                chkMatchCase.Checked, False)
                .MatchByte = IIf(chkMatchByte.Enabled, _
                                chkMatchByte.Checked, False)
                .MatchPrefix = IIf(chkMatchPrefix.Enabled, _
                                chkMatchPrefix.Checked, False)
                .MatchSuffix = IIf(chkMatchSuffix.Enabled, _
                                chkMatchSuffix.Checked, False)
                .MatchWholeWord = IIf(chkMatchWholeWord.Enabled, _
                                chkMatchWholeWord.Checked, False)

                ' The exclusion strings come from the pExcludeString field, not from a control;
                ' the setter assigns that field and shows only its count in llblExcludeString.
                .ExcludeString = pExcludeString
                .MatchWildcards = IIf(chkMatchWildcards.Enabled, _
                                    chkMatchWildcards.Checked, False)
                .MatchFuzzy = IIf(chkMatchFuzzy.Enabled, _
                                    chkMatchFuzzy.Checked, False)
                .MatchSoundsLike = IIf(chkMatchSoundsLike.Enabled, _
                                    chkMatchSoundsLike.Checked, False)
                .MatchAllWordForms = IIf(chkMatchAllWordForms.Enabled, _
                                    chkMatchAllWordForms.Checked, False)

                .MatchParagraphFirst = chkMatchParagraphFirst.Checked
                .MatchParagraphLast = chkMatchParagraphLast.Checked
                .MatchMultiLine = chkMatchMultiLine.Checked
                .ExcludeStyle = chkExcludeStyle.Checked
                .ExcludeStyleList = pExcludeStyleList

                'Fontパラメータの取得
                .StyleName = cmbFindStyleName.SelectedItem.ToString

                '2013/07/17 フォントパラメータは、Dictionaryから参照できるものすべてを保存する
                .Font = New List(Of FindReplace_Parameter.Font_Parameter)

                ' An indeterminate checkbox leaves the attribute out of the search and adds no
                ' entry. A checked or unchecked box adds one entry per position in txtFindItalic,
                ' or one entry with no position when the text is empty, with Italic set to match.
                ' For example, ticked italic with two positions plus unticked bold with empty text
                ' gives three entries in .Font: two italic and one non-bold.
                If (chkFindItalic.CheckState <> CheckState.Indeterminate) Then
                    Dim FindFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                    ' GetFindFontParameter throws when the position text fails validation, which
                    ' ends this whole getter, so code that reads FindPattern must be ready for an
                    ' exception.
                    FindFontParameters = GetFindFontParameter(txtFindItalic.Text, chkFindItalic.Text)

                    For Each FindFontParameter As FindReplace_Parameter.Font_Parameter In FindFontParameters
                        FindFontParameter.Italic = IIf(chkFindItalic.CheckState = CheckState.Checked, True, False)
                    Next
                    .Font.AddRange(FindFontParameters)
                End If

                If (chkFindBold.CheckState <> CheckState.Indeterminate) Then
                    Dim FindFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                    FindFontParameters = GetFindFontParameter(txtFindBold.Text, chkFindBold.Text)

                    For Each FindFontParameter As FindReplace_Parameter.Font_Parameter In FindFontParameters
                        FindFontParameter.Bold = IIf(chkFindBold.CheckState = CheckState.Checked, True, False)
                    Next
                    .Font.AddRange(FindFontParameters)
                End If

                If (chkFindUnderLine.CheckState <> CheckState.Indeterminate) Then
                    Dim FindFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                    FindFontParameters = GetFindFontParameter(txtFindUnderLine.Text, chkFindUnderLine.Text)

                    For Each FindFontParameter As FindReplace_Parameter.Font_Parameter In FindFontParameters
                        FindFontParameter.UnderLine = IIf(chkFindUnderLine.CheckState = CheckState.Checked, True, False)
                    Next
                    .Font.AddRange(FindFontParameters)
                End If


                ' Superscript and subscript follow the same pattern, and both can contribute
                ' entries, because nothing here stops the two checkboxes from being ticked
                ' together.
                If (chkFindSuperscript.CheckState <> CheckState.Indeterminate) Then
                    Dim FindFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                    FindFontParameters = GetFindFontParameter(txtFindSuperscript.Text, chkFindSuperscript.Text)

                    For Each FindFontParameter As FindReplace_Parameter.Font_Parameter In FindFontParameters
                        FindFontParameter.Superscript = IIf(chkFindSuperscript.CheckState = CheckState.Checked, True, False)
                    Next
                    .Font.AddRange(FindFontParameters)
                End If

                If (chkFindSubscript.CheckState <> CheckState.Indeterminate) Then
                    Dim FindFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                    FindFontParameters = GetFindFontParameter(txtFindSubscript.Text, chkFindSubscript.Text)

                    For Each FindFontParameter As FindReplace_Parameter.Font_Parameter In FindFontParameters
                        FindFontParameter.Subscript = IIf(chkFindSubscript.CheckState = CheckState.Checked, True, False)
                    Next
                    .Font.AddRange(FindFontParameters)
                End If

                ' This branch runs only when every attribute checkbox is indeterminate. It then
                ' adds a single entry that holds just the font name, and only if a font name is
                ' selected; otherwise .Font stays empty and the pattern has no font condition.
                If .Font.Count = 0 Then
                    If cmbFindFontName.SelectedItem.ToString <> "" Then
                        Dim FindFontParameter As New FindReplace_Parameter.Font_Parameter
                        FindFontParameter.FontName = cmbFindFontName.SelectedItem.ToString

                        .Font.Add(FindFontParameter)
                    End If
                End If
                '2013/07/17 ここまで

                .ExcludeBody = chkExcludeBody.Checked
                .ExcludeTable = chkExcludeTable.Checked
                .ExcludeHeader = chkExcludeHeader.Checked
                .ExcludeFooter = chkExcludeFooter.Checked
                .ExcludeFootNote = chkExcludeFootnote.Checked
                .ExcludeEndNote = chkExcludeEndnote.Checked
                .ExcludeShape = chkExcludeShape.Checked
            End With

            Return FindPatternParameter

        End Get
        Set(ByVal FindPatternParameter As _
                    TF_Checker_FindReplace.FindReplace_Parameter.FindPattern_Parameter)

            ' A Nothing FindString or StyleName leaves the current control value as it is instead
            ' of clearing it; the other values overwrite their controls unconditionally.
            With FindPatternParameter
                'Find関連パラメータの設定
                If (.FindString IsNot Nothing) Then
                    txtFindString.Text = .FindString
                End If
                chkMatchCase.Checked = .MatchCase
                chkMatchByte.Checked = .MatchByte
                chkMatchPrefix.Checked = .MatchPrefix
                chkMatchSuffix.Checked = .MatchSuffix
                chkMatchWholeWord.Checked = .MatchWholeWord
                chkMatchWildcards.Checked = .MatchWildcards

                ' The exclusion list is kept by reference in pExcludeString, and its item count is
                ' formatted into the link label through resource String1240, so ExcludeString must
                ' not be Nothing when this setter runs.
                pExcludeString = .ExcludeString
                llblExcludeString.Text = String.Format(My.Resources.AP_Message.String1240, _
                                                       pExcludeString.Count.ToString)

                chkMatchFuzzy.Checked = .MatchFuzzy
                chkMatchSoundsLike.Checked = .MatchSoundsLike
                chkMatchAllWordForms.Checked = .MatchAllWordForms
                chkMatchParagraphFirst.Checked = .MatchParagraphFirst
                chkMatchParagraphLast.Checked = .MatchParagraphLast
                chkMatchMultiLine.Checked = .MatchMultiLine
                chkExcludeStyle.Checked = .ExcludeStyle

                ' Same handling as the exclusion strings: the style list is held by reference and
                ' only its count is shown, formatted through resource String1241.
                pExcludeStyleList = .ExcludeStyleList
                llblExcludeStyleList.Text = String.Format(My.Resources.AP_Message.String1241, _
                                                           pExcludeStyleList.Count.ToString)

                'Fontパラメータの設定
                If (.StyleName IsNot Nothing) Then
                    cmbFindStyleName.SelectedItem = .StyleName
                End If

                ' Only the first font entry supplies the font name, mapped through
                ' WD_Common.GetFindAndReplaceFontName. The getter stamps the same combo value on
                ' every entry it creates, so the first entry stands for all of them.
                If (.Font.Count <> 0) Then
                    cmbFindFontName.SelectedItem = WD_Common.GetFindAndReplaceFontName(.Font(0).FontName)
                End If


                ' Each attribute gets its own list of positions, later written to the matching
                ' text box.
                Dim lstFindPositionItalic As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)
                Dim lstFindPositionBold As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)
                Dim lstFindPositionUnderLine As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)
                Dim lstFindPositionSuperscrip As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)
                Dim lstFindPositionSubscrip As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)

                ' For each attribute, the checkbox takes the state of the last entry that sets it,
                ' skipping UseDefault entries, so entries that disagree end up with whichever
                ' comes last. A position is collected only when StartPos and EndPos are both
                ' non-zero, so entries without a real range add nothing to the text box.
                For Each FontParameter As FindReplace_Parameter.Font_Parameter In .Font
                    If FontParameter.Italic <> TriState.UseDefault Then
                        chkFindItalic.CheckState = IIf(FontParameter.Italic = TriState.True, _
                                                        CheckState.Checked, _
                                                        CheckState.Unchecked)
                        If FontParameter.Position.StartPos <> 0 AndAlso FontParameter.Position.EndPos <> 0 Then lstFindPositionItalic.Add(FontParameter.Position)
                    End If

                    If FontParameter.Bold <> TriState.UseDefault Then
                        chkFindBold.CheckState = IIf(FontParameter.Bold = TriState.True, _
                                                        CheckState.Checked, _
                                                        CheckState.Unchecked)
                        If FontParameter.Position.StartPos <> 0 AndAlso FontParameter.Position.EndPos <> 0 Then lstFindPositionBold.Add(FontParameter.Position)
                    End If

                    If FontParameter.UnderLine <> TriState.UseDefault Then
                        chkFindUnderLine.CheckState = IIf(FontParameter.UnderLine = TriState.True, _
                                                        CheckState.Checked, _
                                                        CheckState.Unchecked)
                        If FontParameter.Position.StartPos <> 0 AndAlso FontParameter.Position.EndPos <> 0 Then lstFindPositionUnderLine.Add(FontParameter.Position)
                    End If

                    If FontParameter.Superscript <> TriState.UseDefault Then
                        chkFindSuperscript.CheckState = IIf(FontParameter.Superscript = TriState.True, _
                                                        CheckState.Checked, _
                                                        CheckState.Unchecked)
                        If FontParameter.Position.StartPos <> 0 AndAlso FontParameter.Position.EndPos <> 0 Then lstFindPositionSuperscrip.Add(FontParameter.Position)
                    End If

                    If FontParameter.Subscript <> TriState.UseDefault Then
                        chkFindSubscript.CheckState = IIf(FontParameter.Subscript = TriState.True, _
                                                        CheckState.Checked, _
                                                        CheckState.Unchecked)
                        If FontParameter.Position.StartPos <> 0 AndAlso FontParameter.Position.EndPos <> 0 Then lstFindPositionSubscrip.Add(FontParameter.Position)
                    End If

                Next
                ' A text box is written only when at least one position was collected, so a
                ' pattern with no positions leaves any existing text in place.
                If lstFindPositionItalic.Count <> 0 Then
                    txtFindItalic.Text = AP_Common.Get_strFormatPosition(lstFindPositionItalic)
                End If
                If lstFindPositionBold.Count <> 0 Then
                    txtFindBold.Text = AP_Common.Get_strFormatPosition(lstFindPositionBold)
                End If
                If lstFindPositionUnderLine.Count <> 0 Then
                    txtFindUnderLine.Text = AP_Common.Get_strFormatPosition(lstFindPositionUnderLine)
                End If
                If lstFindPositionSuperscrip.Count <> 0 Then
                    txtFindSuperscript.Text = AP_Common.Get_strFormatPosition(lstFindPositionSuperscrip)
                End If
                If lstFindPositionSubscrip.Count <> 0 Then
                    txtFindSubscript.Text = AP_Common.Get_strFormatPosition(lstFindPositionSubscrip)
                End If

                ' Each document-part exclusion maps one-to-one to a checkbox, matching the reads
                ' in the getter.
                chkExcludeBody.Checked = .ExcludeBody
                chkExcludeTable.Checked = .ExcludeTable
                chkExcludeHeader.Checked = .ExcludeHeader
                chkExcludeFooter.Checked = .ExcludeFooter
                chkExcludeFootnote.Checked = .ExcludeFootNote
                chkExcludeEndnote.Checked = .ExcludeEndNote
                chkExcludeShape.Checked = .ExcludeShape
            End With

        End Set
    End Property

    '****************************************
    'pReplacePattern プロパティ 
    '[ List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter) ]
    '  説明 | プロパティの説明をします。
    '----------------------------------------
    Public Property ReplacePattern() _
                        As List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter)

        Get

            ' Returns the list as last assigned. It is not rebuilt from the replace controls;
            ' GetReplacePatternParameter reads those.
            Return pReplacePattern
        End Get
        Set(ByVal value As List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter))

            ' The list is stored by reference, so later changes the caller makes to it show
            ' through this property.
            pReplacePattern = value


            '置換文字列の表示
            For Each ReplacePatternParameter As TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter _
                                In pReplacePattern
                ' A Nothing replacement string is added as an empty item, which keeps each combo
                ' index equal to the position of its pattern in the list.
                If ReplacePatternParameter.ReplaceString IsNot Nothing Then
                    cmbReplaceString.Items.Add(ReplacePatternParameter.ReplaceString)
                Else
                    cmbReplaceString.Items.Add("")
                End If
            Next

            ' Selecting index 0 requires the list to hold at least one pattern. With exactly one
            ' item, the delete link is disabled.
            cmbReplaceString.SelectedIndex = 0

            If cmbReplaceString.Items.Count = 1 Then
                llblDelReplaceString.Enabled = False
            End If

        End Set
    End Property

    '****************************************
    'pMeassage プロパティ[ String ]
    '  説明 |  エラーメッセージを取得・設定する
    '----------------------------------------
    Public Property Meassage() As String

        Get

            ' Returns whatever the text box holds now, including any edits the user made after it
            ' was set.
            Return txtMessage.Text
        End Get
        Set(ByVal value As String)

            ' A Nothing value is ignored and the current text stays, while an empty string does
            ' clear it.
            If (value IsNot Nothing) Then
                txtMessage.Text = value
            End If
        End Set
    End Property

    '****************************************
    'pDetailMeassage プロパティ[ String ]
    '  説明 |  エラー詳細メッセージを取得・設定する
    '----------------------------------------
    Public Property DetailMeassage() As String

        Get

            Return txtDetailMessage.Text
        End Get
        Set(ByVal value As String)

            ' Same Nothing handling as Meassage, applied to the detail text box.
            If (value IsNot Nothing) Then
                txtDetailMessage.Text = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes chkUnReplace directly; no separate copy of the value is stored.
    ''' </summary>
    Public Property UnReplace() As Boolean

        Get

            Return chkUnReplace.Checked
        End Get
        Set(ByVal value As Boolean)

            chkUnReplace.Checked = value
        End Set
    End Property


    'Fontパラメータの作成
    Private Function GetFindFontParameter(ByVal FormatPositionText As String, _
                                          ByVal ParameterLabelText As String) As List(Of FindReplace_Parameter.Font_Parameter)

        ' Returns one Font_Parameter per position described by FormatPositionText, each stamped
        ' with the selected find font name; the caller then sets the attribute flag on every
        ' entry. ParameterLabelText is passed to Check_FormatPosition together with the position
        ' text.
        Dim lstFindFontParameter As New List(Of FindReplace_Parameter.Font_Parameter)

        ' Empty text means the attribute applies with no range, so a single entry is returned and
        ' its Position is left unset.
        If FormatPositionText = "" Then
            Dim FindFontParameter As New FindReplace_Parameter.Font_Parameter
            FindFontParameter.FontName = cmbFindFontName.SelectedItem.ToString
            lstFindFontParameter.Add(FindFontParameter)
        Else

            Dim tmplstFormatPosition As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)

            ' Check_FormatPosition fills tmplstFormatPosition through its argument and returns
            ' False for text it rejects. The Exception thrown here carries no message of its own.
            If AP_Common.Check_FormatPosition(FormatPositionText, ParameterLabelText, tmplstFormatPosition) = False Then
                Throw New Exception
            Else
                For Each formatposition As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition In tmplstFormatPosition
                    Dim FindFontParameter As New FindReplace_Parameter.Font_Parameter
                    FindFontParameter.Position = formatposition
                    FindFontParameter.FontName = cmbFindFontName.SelectedItem.ToString
                    lstFindFontParameter.Add(FindFontParameter)
                Next
            End If
        End If
        Return lstFindFontParameter
    End Function

    ''' <summary>
    ''' Does the same as GetFindFontParameter but takes the font name from cmbReplaceFontName; a
    ''' change to one of these two functions usually needs the same change in the other.
    ''' </summary>
    Private Function GetReplaceFontParameter(ByVal FormatPositionText As String, _
                                             ByVal ParameterLabelText As String) As List(Of FindReplace_Parameter.Font_Parameter)

        Dim lstReplaceFontParameter As New List(Of FindReplace_Parameter.Font_Parameter)

        If FormatPositionText = "" Then
            Dim ReplaceFontParameter As New FindReplace_Parameter.Font_Parameter
            ReplaceFontParameter.FontName = cmbReplaceFontName.SelectedItem.ToString
            lstReplaceFontParameter.Add(ReplaceFontParameter)
        Else

            Dim tmplstFormatPosition As New List(Of TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition)

            If AP_Common.Check_FormatPosition(FormatPositionText, ParameterLabelText, tmplstFormatPosition) = False Then
                Throw New Exception
            Else
                For Each formatposition As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition In tmplstFormatPosition
                    Dim ReplaceFontParameter As New FindReplace_Parameter.Font_Parameter
                    ReplaceFontParameter.Position = formatposition
                    ReplaceFontParameter.FontName = cmbReplaceFontName.SelectedItem.ToString
                    lstReplaceFontParameter.Add(ReplaceFontParameter)
                Next
            End If
        End If
        Return lstReplaceFontParameter
    End Function

    '****************************************
    'GetReplacePatternParameter プロパティ[ TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter ]
    '  説明 | プロパティの説明をします。
    '----------------------------------------
    Private Function GetReplacePatternParameter() _
                        As TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter

        ' Builds one replacement pattern from the current replace controls on each call, without
        ' reading or changing pReplacePattern.
        Dim ReplacePatternParameter As New FindReplace_Parameter.ReplacePattern_Parameter


        With ReplacePatternParameter
            ' Reading Text instead of SelectedItem means a string typed into the combo is used
            ' even when it is not one of its items.
            .ReplaceString = cmbReplaceString.Text
            ' The case and width flags are copied as they stand; nothing here makes LowerCase and
            ' UpperCase, or the two width flags, exclusive of each other.
            .LowerCase = chkLowerCase.Checked
            .UpperCase = chkUpperCase.Checked
            .WidthHalfWidth = chkWidthHalfWidth.Checked
            .WidthFullWidth = chkWidthFullWidth.Checked

            '2013/07/02 
            .Font = New List(Of FindReplace_Parameter.Font_Parameter)

            ' Same rule as the find side, where an indeterminate box means the attribute is
            ' ignored. Here, though, the validation label is resource String1242 placed before the
            ' checkbox text, while FindPattern passes the checkbox text alone.
            If (chkReplaceItalic.CheckState <> CheckState.Indeterminate) Then
                Dim ReplaceFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                ReplaceFontParameters = GetReplaceFontParameter(txtReplaceItalic.Text, My.Resources.AP_Message.String1242 & chkReplaceItalic.Text)

                For Each ReplaceFontParameter As FindReplace_Parameter.Font_Parameter In ReplaceFontParameters
                    ReplaceFontParameter.Italic = IIf(chkReplaceItalic.CheckState = CheckState.Checked, True, False)
                Next
                .Font.AddRange(ReplaceFontParameters)
            End If

            If (chkReplaceBold.CheckState <> CheckState.Indeterminate) Then
                Dim ReplaceFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                ReplaceFontParameters = GetReplaceFontParameter(txtReplaceBold.Text, My.Resources.AP_Message.String1242 & chkReplaceBold.Text)

                For Each ReplaceFontParameter As FindReplace_Parameter.Font_Parameter In ReplaceFontParameters
                    ReplaceFontParameter.Bold = IIf(chkReplaceBold.CheckState = CheckState.Checked, True, False)
                Next
                .Font.AddRange(ReplaceFontParameters)
            End If

            If (chkReplaceUnderLine.CheckState <> CheckState.Indeterminate) Then
                Dim ReplaceFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                ReplaceFontParameters = GetReplaceFontParameter(txtReplaceUnderLine.Text, My.Resources.AP_Message.String1242 & chkReplaceUnderLine.Text)

                For Each ReplaceFontParameter As FindReplace_Parameter.Font_Parameter In ReplaceFontParameters
                    ReplaceFontParameter.UnderLine = IIf(chkReplaceUnderLine.CheckState = CheckState.Checked, True, False)
                Next
                .Font.AddRange(ReplaceFontParameters)
            End If


            If (chkReplaceSuperscript.CheckState <> CheckState.Indeterminate) Then
                Dim ReplaceFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                ReplaceFontParameters = GetReplaceFontParameter(txtReplaceSuperscript.Text, My.Resources.AP_Message.String1242 & chkReplaceSuperscript.Text)

                For Each ReplaceFontParameter As FindReplace_Parameter.Font_Parameter In ReplaceFontParameters
                    ReplaceFontParameter.Superscript = IIf(chkReplaceSuperscript.CheckState = CheckState.Checked, True, False)
                Next
                .Font.AddRange(ReplaceFontParameters)
            End If

            If (chkReplaceSubscript.CheckState <> CheckState.Indeterminate) Then
                Dim ReplaceFontParameters As List(Of FindReplace_Parameter.Font_Parameter)
                ReplaceFontParameters = GetReplaceFontParameter(txtReplaceSubscript.Text, My.Resources.AP_Message.String1242 & chkReplaceSubscript.Text)

                For Each ReplaceFontParameter As FindReplace_Parameter.Font_Parameter In ReplaceFontParameters
                    ReplaceFontParameter.Subscript = IIf(chkReplaceSubscript.CheckState = CheckState.Checked, True, False)
                Next
                .Font.AddRange(ReplaceFontParameters)
            End If
            '2013/07/02ここまで - 

            If .Font.Count = 0 Then
                ' As on the find side, a name-only entry is added only when no attribute produced
                ' an entry and the selected replace font name is not empty.
                If cmbReplaceFontName.SelectedItem.ToString <> "" Then
                    Dim ReplaceFontParameter As New FindReplace_Parameter.Font_Parameter
                    ReplaceFontParameter.FontName = cmbReplaceFontName.SelectedItem.ToString

                    .Font.Add(ReplaceFontParameter)
                End If
            End If

            ' The replacement's message comes from txtReplaceMessage, which is separate from
            ' txtMessage behind the Meassage property.
            .Message = txtReplaceMessage.Text

        End With

        ' An exception from GetReplaceFontParameter leaves this function before the return, so a
        ' caller gets either a complete pattern or none.
        Return ReplacePatternParameter
    End Function

#End Region

End Class
