Imports Microsoft.Office.Interop

''' <summary>
''' The checks of TF_Checker_Style: the style definitions (StyleFormat_Check) and the paragraphs
''' that use them (Style_Check), both against the template's styles in ucChecker.wdTemplateDoc.
''' Each finding holds the template's value, which its conversion writes back.
''' </summary>
Partial Public Class TF_Checker_Style

    ''' <summary>
    ''' Index of each group in the list DisabledSubChecker gets; the same order as
    ''' SubCheckerNames.
    ''' </summary>
    Public Class SubChecker_CheckItem
        Public Enum SubCheckerItemEnum
            StylePara = 0
            SpecialFont = 1
        End Enum
    End Class

    ''' <summary>
    ''' Font attributes checked one to one: check level field of Font_Parameter, Word.Font
    ''' property, Style_Setting.Font_Setting field and converter name (TF_Converter_Font_X or
    ''' TF_Converter_ListFont_X).
    ''' </summary>
    Private Shared ReadOnly FontItems As String(,) = { _
        {"Italic", "Italic", "Italic", "Italic"}, _
        {"Bold", "Bold", "Bold", "Bold"}, _
        {"FontSize", "Size", "Size", "FontSize"}, _
        {"FontColor", "Color", "Color", "FontColor"}, _
        {"UnderLine", "Underline", "UnderLine", "UnderLine"}, _
        {"UnderLineColor", "UnderlineColor", "UnderLineColor", "UnderLineColor"}, _
        {"EmphasisMark", "EmphasisMark", "EmphasisMark", "EmphasisMark"}, _
        {"StrikeThrough", "StrikeThrough", "StrikeThrough", "StrikeThrough"}, _
        {"DoubleStrikeThrough", "DoubleStrikeThrough", "DoubleStrikeThrough", "DoubleStrikeThrough"}, _
        {"Superscript", "Superscript", "Superscript", "Superscript"}, _
        {"Subscript", "Subscript", "Subscript", "Subscript"}, _
        {"Shadow", "Shadow", "Shadow", "Shadow"}, _
        {"Outline", "Outline", "Outline", "Outline"}, _
        {"Emboss", "Emboss", "Emboss", "Emboss"}, _
        {"Engrave", "Engrave", "Engrave", "Engrave"}, _
        {"SmallCaps", "SmallCaps", "SmallCaps", "SmallCaps"}, _
        {"AllCaps", "AllCaps", "AllCaps", "AllCaps"}, _
        {"Hidden", "Hidden", "Hidden", "Hidden"}, _
        {"Scaling", "Scaling", "Scaling", "Scaling"}, _
        {"Spacing", "Spacing", "Spacing", "Spacing"}, _
        {"Position", "Position", "Position", "Position"}, _
        {"Kerning", "Kerning", "Kerning", "Kerning"}, _
        {"DisableCharacterSpaceGrid", "DisableCharacterSpaceGrid", "DisableCharacterSpaceGrid", "DisableCharacterSpaceGrid"}}

    ''' <summary>
    ''' Paragraph attributes whose level field, ParagraphFormat property, Paragraph_Setting field
    ''' and TF_Converter_Paragraph_X name are the same word.
    ''' </summary>
    Private Shared ReadOnly ParagraphItems As String() = { _
        "Alignment", "OutlineLevel", "MirrorIndents", "AutoAdjustRightIndent", "LineSpacing", _
        "DisableLineHeightGrid", "WidowControl", "KeepWithNext", "KeepTogether", "PageBreakBefore", _
        "NoLineNumber", "Hyphenation", "TextboxTightWrap", "FarEastLineBreakControl", "WordWrap", _
        "HangingPunctuation", "HalfWidthPunctuationOnTopOfLine", "AddSpaceBetweenFarEastAndAlpha", _
        "AddSpaceBetweenFarEastAndDigit", "BaseLineAlignment"}

    ''' <summary>
    ''' Checks the definition of every style in CheckerStyle that is switched on (Invalid) against
    ''' the template's style of the same name: base and next style, font, list font, paragraph,
    ''' tab stops, shading and list numbering. A style is checked once per run even when several
    ''' checkers list it (CheckedStyleFormat, emptied when a check starts); a style missing in the
    ''' document or in the template is left out.
    ''' </summary>
    Protected Function StyleFormat_Check() As List(Of iConverter)
        Dim Converter As New List(Of iConverter)
        If CheckedStyleFormat Is Nothing Then CheckedStyleFormat = New List(Of String)

        Dim Count As Integer = 0
        For Each Parameter As Style_Parameter In CheckerStyle
            Count += 1
            WD_Common.Display_Management.ShowProgress(CSng(Count / CheckerStyle.Count) * 100)
            If Not Parameter.Invalid OrElse String.IsNullOrEmpty(Parameter.StyleName) Then Continue For
            If CheckedStyleFormat.Contains(Parameter.StyleName) Then Continue For
            CheckedStyleFormat.Add(Parameter.StyleName)

            Dim DocStyle As Word.Style = GetStyle(wdDoc, Parameter.StyleName)
            Dim TemplateStyle As Word.Style = GetStyle(ucChecker.wdTemplateDoc, Parameter.StyleName)
            If DocStyle Is Nothing OrElse TemplateStyle Is Nothing Then Continue For
            Dim Template As Style_Setting = SetTemplateStyle(TemplateStyle)
            Dim Name As String = Parameter.StyleName

            With Parameter.Format
                If .BaseStyle <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso StyleNameOf(DocStyle.BaseStyle) <> Template.BaseStyle Then
                    Converter.Add(New TF_Converter_StyleFormat_BaseStyle(.BaseStyle, Name, Template.BaseStyle))
                End If
                If .NextParagraphStyle <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso StyleNameOf(DocStyle.NextParagraphStyle) <> Template.NextParagraphStyle Then
                    Converter.Add(New TF_Converter_StyleFormat_NextParagraphStyle(.NextParagraphStyle, Name, Template.NextParagraphStyle))
                End If
            End With

            Check_Font(Converter, Parameter, Template.Font, Function(Prop As String) CallByName(DocStyle.Font, Prop, CallType.Get), Nothing, Name, True, False)
            ' The list number's font: where the list level leaves a value unset, the style's own
            ' font stands, as in SetTemplateStyle.
            If Not DocStyle.ListTemplate Is Nothing AndAlso Template.List.NumberFormat <> "" Then
                Dim ListFont As Word.Font = DocStyle.ListTemplate.ListLevels(DocStyle.ListLevelNumber).Font
                Check_Font(Converter, Parameter, Template.ListFont, _
                           Function(Prop As String) ListFontValue(CallByName(ListFont, Prop, CallType.Get), CallByName(DocStyle.Font, Prop, CallType.Get)), _
                           Nothing, Name, True, True)
            End If

            Check_Paragraph(Converter, Parameter, Template, DocStyle.ParagraphFormat, Nothing, Name)
            If Parameter.Paragraph.NoSpaceBetweenParagraphsOfSameStyle <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
               Not SameValue(DocStyle.NoSpaceBetweenParagraphsOfSameStyle, Template.Paragraph.NoSpaceBetweenParagraphsOfSameStyle) Then
                Converter.Add(New TF_Converter_Paragraph_NoSpaceBetweenParagraphsOfSameStyle(Parameter.Paragraph.NoSpaceBetweenParagraphsOfSameStyle, Name, Template.Paragraph.NoSpaceBetweenParagraphsOfSameStyle))
            End If

            If Parameter.TabLeader <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Not SameTabs(DocStyle.ParagraphFormat.TabStops, Template.TabLeader) Then
                Converter.Add(New TF_Converter_TabLeader(Parameter.TabLeader, Name, Template.TabLeader))
            End If
            If Parameter.Shading <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Not SameShading(DocStyle.ParagraphFormat.Shading, Template.Shading) Then
                Converter.Add(New TF_Converter_Shading(Parameter.Shading, Name, Template.Shading))
            End If
            If Parameter.List <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                Dim NumberFormat As String = ""
                Dim NumberStyle As Word.WdCaptionNumberStyle = Template.List.NumberStyle
                If Not DocStyle.ListTemplate Is Nothing Then
                    NumberFormat = DocStyle.ListTemplate.ListLevels(DocStyle.ListLevelNumber).NumberFormat
                    NumberStyle = DocStyle.ListTemplate.ListLevels(DocStyle.ListLevelNumber).NumberStyle
                End If
                If NumberFormat <> Template.List.NumberFormat OrElse NumberStyle <> Template.List.NumberStyle Then
                    Converter.Add(New TF_Converter_List(Parameter.List, Name, Template.List))
                End If
            End If

            System.Windows.Forms.Application.DoEvents()
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        Return Converter
    End Function

    ''' <summary>
    ''' Checks each paragraph: a style that is not in CheckerStyle is reported as an exception
    ''' style (ExceptionStyle), a listed style that is switched on has its font, paragraph, tab
    ''' stops and shading compared with the template's style, and the special font effects
    ''' (highlight, character shading and border, animation, phonetic guide and enclosed
    ''' characters) are looked for. Paragraphs of tracked deletions are skipped.
    ''' InTable: the paragraphs are those of a table (TF_Checker_Table); otherwise paragraphs in
    ''' tables are left to the table checker. TableStyle: shading in a table cell belongs to the
    ''' table, so a differing one is reported as TF_Converter_ShadingTableError.
    ''' </summary>
    Protected Function Style_Check(ByVal Paragraphs As Word.Paragraphs, ByVal InTable As Boolean, ByVal TableStyle As Boolean) As List(Of iConverter)
        Dim Converter As New List(Of iConverter)
        Dim Count As Integer = 0
        Dim CountMax As Integer = Paragraphs.Count

        For Each Paragraph1 As Word.Paragraph In Paragraphs
            Count += 1
            If Not InTable Then WD_Common.Display_Management.ShowProgress(CSng(Count / CountMax) * 100)

            Dim Range As Word.Range = Paragraph1.Range
            If Check_RevsionRange(Range) Then Continue For
            Dim WithinTable As Boolean = Range.Tables.Count > 0
            If InTable Then
                ' The end-of-row marks belong to the table, not to a cell.
                If Check_OutSideCell(Range) Then Continue For
            ElseIf WithinTable Then
                Continue For
            End If

            Dim Name As String = StyleNameOf(Paragraph1.Style)
            Dim Parameter As Style_Parameter = Nothing
            For Each tmp As Style_Parameter In CheckerStyle
                If tmp.StyleName = Name Then
                    Parameter = tmp
                    Exit For
                End If
            Next

            If Parameter Is Nothing Then
                If ExceptionStyle <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    Converter.Add(New TF_Converter_ExceptionStyle(ExceptionStyle, Range, Name))
                End If
            ElseIf Parameter.Invalid Then
                Dim TemplateStyle As Word.Style = GetStyle(ucChecker.wdTemplateDoc, Name)
                If Not TemplateStyle Is Nothing Then
                    Dim Template As Style_Setting = SetTemplateStyle(TemplateStyle)
                    Dim Font As Word.Font = Range.Font
                    Check_Font(Converter, Parameter, Template.Font, Function(Prop As String) CallByName(Font, Prop, CallType.Get), Range, Name, False, False)
                    Check_Paragraph(Converter, Parameter, Template, Range.ParagraphFormat, Range, Name)

                    If Parameter.TabLeader <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Not SameTabs(Range.ParagraphFormat.TabStops, Template.TabLeader) Then
                        Converter.Add(New TF_Converter_TabLeader(Parameter.TabLeader, Range, Name, Template.TabLeader))
                    End If
                    If Parameter.Shading <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Not SameShading(Range.ParagraphFormat.Shading, Template.Shading) Then
                        If TableStyle AndAlso WithinTable Then
                            Converter.Add(New TF_Converter_ShadingTableError(Parameter.Shading, Paragraph1))
                        Else
                            Converter.Add(New TF_Converter_Shading(Parameter.Shading, Paragraph1, Name, Template.Shading))
                        End If
                    End If
                End If
            End If

            Check_SpecialFont(Converter, Range)

            System.Windows.Forms.Application.DoEvents()
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        Return Converter
    End Function

    ''' <summary>
    ''' Reports the special font effects of one paragraph. The value each finding holds is the
    ''' plain one its conversion sets (no highlight, no texture, no border, no animation).
    ''' </summary>
    Private Sub Check_SpecialFont(ByVal Converter As List(Of iConverter), ByVal Range As Word.Range)
        With SpecialFont
            If .HighlightColor <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Range.HighlightColorIndex <> Word.WdColorIndex.wdNoHighlight Then
                Converter.Add(New TF_Converter_SpecialFont_HighlightColor(.HighlightColor, Range, Word.WdColorIndex.wdNoHighlight))
            End If
            If .Shading <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Range.Font.Shading.Texture <> Word.WdTextureIndex.wdTextureNone Then
                Converter.Add(New TF_Converter_SpecialFont_Shading(.Shading, Range, Word.WdTextureIndex.wdTextureNone))
            End If
            If .Border <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Range.Font.Borders(1).LineStyle <> Word.WdLineStyle.wdLineStyleNone Then
                Converter.Add(New TF_Converter_SpecialFont_Border(.Border, Range, Word.WdLineStyle.wdLineStyleNone))
            End If
            If .Animation <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Range.Font.Animation <> Word.WdAnimation.wdAnimationNone Then
                Converter.Add(New TF_Converter_SpecialFont_Animation(.Animation, Range, Word.WdAnimation.wdAnimationNone))
            End If
            If .PhoneticGuide <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck OrElse .ModifyEnclosure <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                ' Both are EQ fields: a phonetic guide carries the \* jc switch, an enclosed
                ' character only the \o overstrike.
                For Each Field1 As Word.Field In Range.Fields
                    Dim Code As String = Field1.Code.Text.Trim.ToUpperInvariant
                    If Not Code.StartsWith("EQ") Then Continue For
                    If Code.Contains("\* JC") Then
                        If .PhoneticGuide <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converter.Add(New TF_Converter_SpecialFont_PhoneticGuide(.PhoneticGuide, Field1))
                    ElseIf Code.Contains("\O") Then
                        If .ModifyEnclosure <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Converter.Add(New TF_Converter_SpecialFont_ModifyEnclosure(.ModifyEnclosure, Field1))
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Compares a font (read through Actual by Word.Font property name) with the template's.
    ''' Range Nothing makes style-definition findings. StyleLevel picks the font name levels and
    ''' accepted names of the style definition (FontNameJP_Basic, FontNameENG_Basic); ListFont
    ''' makes TF_Converter_ListFont_X findings for the list number's font.
    ''' </summary>
    Private Sub Check_Font(ByVal Converter As List(Of iConverter), ByVal Parameter As Style_Parameter, ByVal Template As Style_Setting.Font_Setting, _
                           ByVal Actual As Func(Of String, Object), ByVal Range As Word.Range, ByVal Name As String, _
                           ByVal StyleLevel As Boolean, ByVal ListFont As Boolean)
        If Template Is Nothing Then Exit Sub
        Dim Levels As Style_Parameter.Font_Parameter = Parameter.Font
        Dim Prefix As String = If(ListFont, "TF_Converter_ListFont_", "TF_Converter_Font_")

        Dim LevelJP As TF_Checker_ErrorLevel = If(StyleLevel, Levels.FontNameJP_Basic, Levels.FontNameJP)
        Dim LevelENG As TF_Checker_ErrorLevel = If(StyleLevel, Levels.FontNameENG_Basic, Levels.FontNameENG)
        Dim AcceptJP As List(Of String) = If(StyleLevel, Levels.AcceptableValue.FontNameJP_Basic, Levels.AcceptableValue.FontNameJP)
        Dim AcceptENG As List(Of String) = If(StyleLevel, Levels.AcceptableValue.FontNameENG_Basic, Levels.AcceptableValue.FontNameENG)
        If LevelJP <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Differs(Actual("NameFarEast"), Template.NameFarEast, AcceptJP) Then
            Converter.Add(MakeConverter(Prefix & "Name", LevelJP, Range, Name, Template.NameFarEast, ""))
        End If
        If LevelENG <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso Differs(Actual("NameAscii"), Template.NameAscii, AcceptENG) Then
            Converter.Add(MakeConverter(Prefix & "Name", LevelENG, Range, Name, "", Template.NameAscii))
        End If

        For i As Integer = 0 To FontItems.GetUpperBound(0)
            Dim Level As TF_Checker_ErrorLevel = CType(CallByName(Levels, FontItems(i, 0), CallType.Get), TF_Checker_ErrorLevel)
            If Level = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Continue For
            Dim Expected As Object = CallByName(Template, FontItems(i, 2), CallType.Get)
            Dim Accepted As IEnumerable = Nothing
            Select Case FontItems(i, 0)
                Case "FontSize"
                    Accepted = Levels.AcceptableValue.FontSize
                Case "FontColor"
                    Accepted = Levels.AcceptableValue.FontColor
            End Select
            If Differs(Actual(FontItems(i, 1)), Expected, Accepted) Then
                Converter.Add(MakeConverter(Prefix & FontItems(i, 3), Level, Range, Name, Expected))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Compares a paragraph format (of a style, or of a paragraph when Range is set) with the
    ''' template's, honouring the accepted values of alignment, indents and spacing.
    ''' </summary>
    Private Sub Check_Paragraph(ByVal Converter As List(Of iConverter), ByVal Parameter As Style_Parameter, ByVal Template As Style_Setting, _
                                ByVal Format As Word.ParagraphFormat, ByVal Range As Word.Range, ByVal Name As String)
        Dim Levels As Style_Parameter.Paragraph_Parameter = Parameter.Paragraph
        Dim Accept As Style_Parameter.Paragraph_Parameter.Paragraph_AcceptableValue = Levels.AcceptableValue
        Dim T As Style_Setting.Paragraph_Setting = Template.Paragraph

        For Each Item As String In ParagraphItems
            Dim Level As TF_Checker_ErrorLevel = CType(CallByName(Levels, Item, CallType.Get), TF_Checker_ErrorLevel)
            If Level = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Continue For
            Dim Expected As Object = CallByName(T, Item, CallType.Get)
            If Differs(CallByName(Format, Item, CallType.Get), Expected, If(Item = "Alignment", Accept.Alignment, Nothing)) Then
                Converter.Add(MakeConverter("TF_Converter_Paragraph_" & Item, Level, Range, Name, Expected))
            End If
        Next

        If Levels.LeftIndent <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
           (Differs(Format.LeftIndent, T.LeftIndent, Accept.LeftIndent) OrElse Differs(Format.CharacterUnitLeftIndent, T.CharacterUnitLeftIndent, Accept.CharacterUnitLeftIndent)) Then
            Converter.Add(MakeConverter("TF_Converter_Paragraph_LeftIndent", Levels.LeftIndent, Range, Name, T.LeftIndent, T.CharacterUnitLeftIndent, T.FirstLineIndent))
        End If
        If Levels.FirstLineIndent <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
           (Differs(Format.FirstLineIndent, T.FirstLineIndent, Accept.FirstLineIndent) OrElse Differs(Format.CharacterUnitFirstLineIndent, T.CharacterUnitFirstLineIndent, Accept.CharacterUnitFirstLineIndent)) Then
            Converter.Add(MakeConverter("TF_Converter_Paragraph_FirstLineIndent", Levels.FirstLineIndent, Range, Name, T.FirstLineIndent, T.CharacterUnitFirstLineIndent))
        End If
        If Levels.RightIndent <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
           (Differs(Format.RightIndent, T.RightIndent, Nothing) OrElse Differs(Format.CharacterUnitRightIndent, T.CharacterUnitRightIndent, Nothing)) Then
            Converter.Add(MakeConverter("TF_Converter_Paragraph_RightIndent", Levels.RightIndent, Range, Name, T.RightIndent, T.CharacterUnitRightIndent))
        End If
        If Levels.SpaceBefore <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
           (Differs(Format.SpaceBeforeAuto, T.SpaceBeforeAuto, Nothing) OrElse Differs(Format.SpaceBefore, T.SpaceBefore, Accept.SpaceBefore) OrElse Differs(Format.LineUnitBefore, T.LineUnitBefore, Nothing)) Then
            Converter.Add(MakeConverter("TF_Converter_Paragraph_SpaceBefore", Levels.SpaceBefore, Range, Name, T.SpaceBeforeAuto, T.SpaceBefore, T.LineUnitBefore))
        End If
        If Levels.SpaceAfter <> TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso _
           (Differs(Format.SpaceAfterAuto, T.SpaceAfterAuto, Nothing) OrElse Differs(Format.SpaceAfter, T.SpaceAfter, Accept.SpaceAfter) OrElse Differs(Format.LineUnitAfter, T.LineUnitAfter, Nothing)) Then
            Converter.Add(MakeConverter("TF_Converter_Paragraph_SpaceAfter", Levels.SpaceAfter, Range, Name, T.SpaceAfterAuto, T.SpaceAfter, T.LineUnitAfter))
        End If
    End Sub

    ''' <summary>
    ''' Builds the finding TypeName(Level, [Range,] StyleName, Values...): the form without a
    ''' Range is the style-definition finding.
    ''' </summary>
    Private Shared Function MakeConverter(ByVal TypeName As String, ByVal Level As TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal Name As String, ByVal ParamArray Values() As Object) As iConverter
        Dim Args As New List(Of Object)
        Args.Add(Level)
        If Not Range Is Nothing Then Args.Add(Range)
        Args.Add(Name)
        Args.AddRange(Values)
        Dim ConverterType As Type = GetType(TF_Checker_Style).Assembly.GetType(GetType(TF_Checker_Style).Namespace & "." & TypeName, True)
        Return CType(Activator.CreateInstance(ConverterType, Args.ToArray), iConverter)
    End Function

    ''' <summary>
    ''' True when Actual is neither the template's value nor one of the accepted values.
    ''' </summary>
    Private Shared Function Differs(ByVal Actual As Object, ByVal Expected As Object, ByVal Accepted As IEnumerable) As Boolean
        If SameValue(Actual, Expected) Then Return False
        If Not Accepted Is Nothing Then
            For Each Value As Object In Accepted
                If SameValue(Actual, Value) Then Return False
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Word gives True as -1 and enums as numbers, so values are compared as VB compares them.
    ''' </summary>
    Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
        If a Is Nothing OrElse b Is Nothing Then Return (If(a, "").ToString = If(b, "").ToString)
        If TypeOf a Is String OrElse TypeOf b Is String Then Return a.ToString = b.ToString
        Return CDbl(a) = CDbl(b)
    End Function

    ''' <summary>
    ''' A list level leaves a font value unset as "" (names) or 9999999; the style's value
    ''' stands then.
    ''' </summary>
    Private Shared Function ListFontValue(ByVal ListValue As Object, ByVal StyleValue As Object) As Object
        If ListValue Is Nothing Then Return StyleValue
        If TypeOf ListValue Is String Then Return If(CStr(ListValue) = "", StyleValue, ListValue)
        If CDbl(ListValue) = 9999999 Then Return StyleValue
        Return ListValue
    End Function

    ''' <summary>
    ''' The custom tab stops, in order, against the template's.
    ''' </summary>
    Private Shared Function SameTabs(ByVal TabStops As Word.TabStops, ByVal Template As List(Of Style_Setting.TabLeader_Setting)) As Boolean
        Dim Tabs As New List(Of Word.TabStop)
        For Each tab As Word.TabStop In TabStops
            If tab.CustomTab Then Tabs.Add(tab)
        Next
        If Tabs.Count <> Template.Count Then Return False
        For i As Integer = 0 To Tabs.Count - 1
            If Tabs(i).Alignment <> Template(i).Alignment OrElse Tabs(i).Leader <> Template(i).Leader OrElse Tabs(i).Position <> Template(i).Position Then Return False
        Next
        Return True
    End Function

    Private Shared Function SameShading(ByVal Shading As Word.Shading, ByVal Template As Style_Setting.Shading_Setting) As Boolean
        Return Shading.Texture = Template.Texture AndAlso _
               Shading.ForegroundPatternColor = Template.ForegroundPatternColor AndAlso _
               Shading.BackgroundPatternColor = Template.BackgroundPatternColor
    End Function

    ''' <summary>
    ''' A document's style by name, or Nothing when it has none.
    ''' </summary>
    Private Shared Function GetStyle(ByVal Document As Word.Document, ByVal Name As String) As Word.Style
        If Document Is Nothing Then Return Nothing
        Try
            Return Document.Styles(Name)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
