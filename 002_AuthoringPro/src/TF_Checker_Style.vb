' Holds the settings for a style checker over a Word document and runs it. Style_Parameter and
' SpecialFont_Parameter hold, per style and per special font feature, an error level for each
' property and lists of accepted values; CheckerStyle, ExceptionStyle and SpecialFont hold this
' configuration. FunctionExecuter takes the active document, clears the per-run style cache, and
' then runs StyleFormat_Check and Style_Check in that order, joining their results.
' SetTemplateStyle reads a Word style into a Style_Setting snapshot and caches it by local name.
' The CloneCopy chain copies the configuration so that no list is shared, and the status
' properties report which of the two check groups (style, special font) have any check turned on.
Imports Microsoft.Office.Interop


<Serializable()> _
Partial Public Class TF_Checker_Style
    Inherits Checker_Core
    Implements ICloneable
    '**************************************************************************
    Public ExceptionStyle As TF_Checker_ErrorLevel                          '檢查例外的樣式
    ''' <summary>
    ''' One entry per style to check. Together with ExceptionStyle it makes up the style check
    ''' group: DisabledSubChecker clears this list, and any entry with Invalid set makes the Invalid
    ''' property return True. CloneCopy rebuilds this list item by item, so a clone never shares an
    ''' entry with the original.
    ''' </summary>
    Public CheckerStyle As New Generic.List(Of Style_Parameter)                   '正常需要檢查的樣式
    ''' <summary>
    ''' Rule set for one style: the three nested parameter objects plus four error levels that apply
    ''' to the style as a whole. CloneCopy gives a copy that shares no mutable object with this one.
    ''' </summary>
    <Serializable()> _
    Public Class Style_Parameter
        Implements ICloneable

        ''' <summary>
        ''' When True, Invalid, SubCheckerNames and InvalidCheckerNames treat the style group as
        ''' active, even if ExceptionStyle is ErrorLevel_NoCheck.
        ''' </summary>
        Public Invalid As Boolean
        Public StyleName As String                                          '樣式名稱
        ''' <summary>
        ''' These three are created together with the instance, so they are not Nothing unless
        ''' reassigned. Style_Parameter.CloneCopy replaces all three with their own copies.
        ''' </summary>
        Public Format As New StyleFormat_Parameter
        Public Font As New Font_Parameter
        Public Paragraph As New Paragraph_Parameter

        ''' <summary>
        ''' Error levels for tab leaders, shading and list. They are enum values, so MemberwiseClone
        ''' copies them fully.
        ''' </summary>
        Public TabLeader As TF_Checker_ErrorLevel
        Public Shading As TF_Checker_ErrorLevel
        Public List As TF_Checker_ErrorLevel
        Public BlankLine As TF_Checker_ErrorLevel  '因為有Overlap需要，version 2拿掉
        '***************************************************************************
        <Serializable()> _
        Public Class StyleFormat_Parameter
            Implements ICloneable

            ''' <summary>
            ''' This class holds only enum fields, so a shallow MemberwiseClone is already a
            ''' complete copy. That is why CloneCopy here needs no step beyond the cast.
            ''' </summary>
            Public BaseStyle As TF_Checker_ErrorLevel
            Public NextParagraphStyle As TF_Checker_ErrorLevel
            '--------------------------------------------------------------------------        
            Public Function CloneCopy() As StyleFormat_Parameter
                Return DirectCast(Me.Clone, StyleFormat_Parameter)
            End Function
            Public Function Clone() As Object Implements ICloneable.Clone
                Return Me.MemberwiseClone
            End Function
        End Class
        ''' <summary>
        ''' Holds two kinds of data: one error level per font property, copied by value, and
        ''' AcceptableValue, the only reference field. CloneCopy must replace AcceptableValue so
        ''' that a copy cannot change the original's lists.
        ''' </summary>
        <Serializable()> _
        Public Class Font_Parameter
            Implements ICloneable
            '实际比较的值
            Public FontNameJP As TF_Checker_ErrorLevel
            Public FontNameJP_Basic As TF_Checker_ErrorLevel
            Public FontNameENG As TF_Checker_ErrorLevel
            Public FontNameENG_Basic As TF_Checker_ErrorLevel
            Public Italic As TF_Checker_ErrorLevel
            Public Bold As TF_Checker_ErrorLevel
            Public FontSize As TF_Checker_ErrorLevel
            Public FontColor As TF_Checker_ErrorLevel
            Public UnderLine As TF_Checker_ErrorLevel
            Public UnderLineColor As TF_Checker_ErrorLevel
            Public EmphasisMark As TF_Checker_ErrorLevel
            Public StrikeThrough As TF_Checker_ErrorLevel
            Public DoubleStrikeThrough As TF_Checker_ErrorLevel
            Public Superscript As TF_Checker_ErrorLevel
            Public Subscript As TF_Checker_ErrorLevel
            Public Shadow As TF_Checker_ErrorLevel
            Public Outline As TF_Checker_ErrorLevel
            Public Emboss As TF_Checker_ErrorLevel
            Public Engrave As TF_Checker_ErrorLevel
            Public SmallCaps As TF_Checker_ErrorLevel
            Public AllCaps As TF_Checker_ErrorLevel
            Public Hidden As TF_Checker_ErrorLevel
            Public Scaling As TF_Checker_ErrorLevel
            Public Spacing As TF_Checker_ErrorLevel
            Public Position As TF_Checker_ErrorLevel
            Public Kerning As TF_Checker_ErrorLevel
            Public DisableCharacterSpaceGrid As TF_Checker_ErrorLevel
            '与是否有overlap有关的值
            Public AcceptableValue As New Font_AcceptableValue
            '*****************************************************************
            <Serializable()> _
            Public Class Font_AcceptableValue
                Implements ICloneable

                ''' <summary>
                ''' Lists of accepted values for the font name, size and color checks. Each list is
                ''' replaced by a fresh list in CloneCopy.
                ''' </summary>
                Public FontNameJP As New Generic.List(Of String)
                Public FontNameJP_Basic As New Generic.List(Of String)
                Public FontNameENG As New Generic.List(Of String)
                Public FontNameENG_Basic As New Generic.List(Of String)
                Public FontSize As New Generic.List(Of Single)
                Public FontColor As New Generic.List(Of Word.WdColor)
                '***************************************************
                Public Function CloneCopy() As Font_AcceptableValue
                    ' Clone gives a shallow copy whose six list fields still point at this
                    ' instance's lists. The loops below fill new lists with the same items, and
                    ' those new lists are then assigned to the copy. Example: if FontSize holds
                    ' {10.5, 12} and 14 is added to the copy's FontSize, the original still holds
                    ' two items.
                    Dim Src As Font_AcceptableValue = Me.Clone
                    '**********************************************
                    Dim FontNameJP As New Generic.List(Of String)
                    Dim FontNameJP_Basic As New Generic.List(Of String)
                    Dim FontNameENG As New Generic.List(Of String)
                    Dim FontNameENG_Basic As New Generic.List(Of String)
                    Dim FontSize As New Generic.List(Of Single)
                    Dim FontColor As New Generic.List(Of Word.WdColor)
                    '----------------------------------------------------
                    For Each tmp As String In Src.FontNameJP
                        FontNameJP.Add(tmp)
                    Next
                    For Each tmp As String In Src.FontNameJP_Basic
                        FontNameJP_Basic.Add(tmp)
                    Next
                    For Each tmp As String In Src.FontNameENG
                        FontNameENG.Add(tmp)
                    Next
                    For Each tmp As String In Src.FontNameENG_Basic
                        FontNameENG_Basic.Add(tmp)
                    Next
                    For Each tmp As Single In Src.FontSize
                        FontSize.Add(tmp)
                    Next
                    ' WdColor is an enum and Single is a value type, so adding them copies the
                    ' values themselves.
                    For Each tmp As Word.WdColor In Src.FontColor
                        FontColor.Add(tmp)
                    Next
                    '同名称的对象指向不同的target***********************
                    Src.FontNameJP = FontNameJP
                    ' Repointing the copy's fields is what makes the copy independent. Without it,
                    ' the copy and the original would share every list.
                    Src.FontNameJP_Basic = FontNameJP_Basic
                    Src.FontNameENG = FontNameENG
                    Src.FontNameENG_Basic = FontNameENG_Basic
                    Src.FontSize = FontSize
                    Src.FontColor = FontColor
                    '*****************************************
                    Return Src
                End Function
                Public Function Clone() As Object Implements ICloneable.Clone
                    Return Me.MemberwiseClone
                End Function
            End Class
            '------------------------------------------------------------------------------
            Public Function CloneCopy() As Font_Parameter
                ' MemberwiseClone copies all the error level enums by value. Only AcceptableValue
                ' is then replaced, by its own deep copy.
                Dim Src As Font_Parameter = Me.Clone
                '*************************************************
                Dim AcceptableValue As Font_AcceptableValue = Src.AcceptableValue.CloneCopy
                Src.AcceptableValue = AcceptableValue
                '*************************************************
                Return Src
            End Function
            Public Function Clone() As Object Implements ICloneable.Clone
                Return Me.MemberwiseClone
            End Function
        End Class
        ''' <summary>
        ''' Same layout as Font_Parameter: one error level per paragraph property, plus
        ''' AcceptableValue, the only reference field.
        ''' </summary>
        <Serializable()> _
        Public Class Paragraph_Parameter
            Implements ICloneable
            '实际比较的值
            Public Alignment As TF_Checker_ErrorLevel
            Public OutlineLevel As TF_Checker_ErrorLevel
            Public LeftIndent As TF_Checker_ErrorLevel
            Public FirstLineIndent As TF_Checker_ErrorLevel
            Public RightIndent As TF_Checker_ErrorLevel
            Public MirrorIndents As TF_Checker_ErrorLevel
            Public AutoAdjustRightIndent As TF_Checker_ErrorLevel
            Public SpaceBefore As TF_Checker_ErrorLevel
            Public SpaceAfter As TF_Checker_ErrorLevel
            Public LineSpacing As TF_Checker_ErrorLevel
            Public NoSpaceBetweenParagraphsOfSameStyle As TF_Checker_ErrorLevel
            Public DisableLineHeightGrid As TF_Checker_ErrorLevel
            Public WidowControl As TF_Checker_ErrorLevel
            Public KeepWithNext As TF_Checker_ErrorLevel
            Public KeepTogether As TF_Checker_ErrorLevel
            Public PageBreakBefore As TF_Checker_ErrorLevel
            Public NoLineNumber As TF_Checker_ErrorLevel
            Public Hyphenation As TF_Checker_ErrorLevel
            Public TextboxTightWrap As TF_Checker_ErrorLevel
            Public FarEastLineBreakControl As TF_Checker_ErrorLevel
            Public WordWrap As TF_Checker_ErrorLevel
            Public HangingPunctuation As TF_Checker_ErrorLevel
            Public HalfWidthPunctuationOnTopOfLine As TF_Checker_ErrorLevel
            Public AddSpaceBetweenFarEastAndAlpha As TF_Checker_ErrorLevel
            Public AddSpaceBetweenFarEastAndDigit As TF_Checker_ErrorLevel
            Public BaseLineAlignment As TF_Checker_ErrorLevel
            '与是否有overlap有关的值
            Public AcceptableValue As New Paragraph_AcceptableValue
            '************************************************************
            <Serializable()> _
            Public Class Paragraph_AcceptableValue
                Implements ICloneable
                ''' <summary>
                ''' Separate lists hold point values and character-unit values for the left indent
                ''' and the first-line indent. No accepted-value list is kept for the right indent
                ''' or the line spacing.
                ''' </summary>
                Public Alignment As New Generic.List(Of Word.WdParagraphAlignment)
                Public LeftIndent As New Generic.List(Of Single)
                Public CharacterUnitLeftIndent As New Generic.List(Of Single)
                Public FirstLineIndent As New Generic.List(Of Single)
                Public CharacterUnitFirstLineIndent As New Generic.List(Of Single)
                Public SpaceBefore As New Generic.List(Of Single)
                Public SpaceAfter As New Generic.List(Of Single)
                '**************************************************
                Public Function CloneCopy() As Paragraph_AcceptableValue
                    ' Same pattern as Font_AcceptableValue.CloneCopy. A shallow clone is made,
                    ' then each of its seven lists is rebuilt in order and assigned to the clone.
                    Dim Src As Paragraph_AcceptableValue = Me.Clone
                    '**********************************************
                    Dim Alignment As New Generic.List(Of Word.WdParagraphAlignment)
                    Dim LeftIndent As New Generic.List(Of Single)
                    Dim CharacterUnitLeftIndent As New Generic.List(Of Single)
                    Dim FirstLineIndeng As New Generic.List(Of Single)
                    Dim CharacterUnitFirstLineIndent As New Generic.List(Of Single)
                    Dim SpaceBefore As New Generic.List(Of Single)
                    Dim SpaceAfter As New Generic.List(Of Single)
                    '-----------------------------------------------------
                    For Each tmp As Word.WdParagraphAlignment In Src.Alignment
                        Alignment.Add(tmp)
                    Next
                    For Each tmp As Single In Src.LeftIndent
                        LeftIndent.Add(tmp)
                    Next
                    For Each tmp As Single In Src.CharacterUnitLeftIndent
                        CharacterUnitLeftIndent.Add(tmp)
                    Next
                    For Each tmp As Single In Src.FirstLineIndent
                        FirstLineIndeng.Add(tmp)
                    Next
                    For Each tmp As Single In Src.CharacterUnitFirstLineIndent
                        CharacterUnitFirstLineIndent.Add(tmp)
                    Next
                    For Each tmp As Single In Src.SpaceBefore
                        SpaceBefore.Add(tmp)
                    Next
                    For Each tmp As Single In Src.SpaceAfter
                        SpaceAfter.Add(tmp)
                    Next
                    '同名称的对象指向不同的target*******************
                    Src.Alignment = Alignment
                    Src.LeftIndent = LeftIndent
                    Src.CharacterUnitLeftIndent = CharacterUnitLeftIndent
                    ' The rebuilt first-line indent list is assigned here. Leaving out any of
                    ' these assignments would leave that list shared with the original.
                    Src.FirstLineIndent = FirstLineIndeng
                    Src.CharacterUnitFirstLineIndent = CharacterUnitFirstLineIndent
                    Src.SpaceBefore = SpaceBefore
                    Src.SpaceAfter = SpaceAfter
                    '*************************************************
                    Return Src
                End Function
                Public Function Clone() As Object Implements ICloneable.Clone
                    Return Me.MemberwiseClone
                End Function
            End Class
            '-------------------------------------------------------------------------------
            Public Function CloneCopy() As Paragraph_Parameter
                ' Error levels are copied by value by the shallow clone. AcceptableValue is then
                ' swapped for its own deep copy.
                Dim Src As Paragraph_Parameter = Me.Clone
                '*************************************************
                Dim AcceptableValue As Paragraph_AcceptableValue = Src.AcceptableValue.CloneCopy
                Src.AcceptableValue = AcceptableValue
                '*************************************************
                Return Src
            End Function
            Public Function Clone() As Object Implements ICloneable.Clone
                Return Me.MemberwiseClone
            End Function
        End Class
        '--------------------------------------------------------------------------------
        Public Function CloneCopy() As Style_Parameter
            ' The shallow clone copies Invalid, the four error levels and the StyleName reference;
            ' strings are immutable, so sharing StyleName is harmless. Format, Font and Paragraph
            ' each get their own CloneCopy, so editing any list on the result leaves this instance
            ' unchanged.
            Dim Src As Style_Parameter = Me.Clone
            '*****************************************************
            Dim Format As StyleFormat_Parameter = Src.Format.CloneCopy
            Dim Font As Font_Parameter = Src.Font.CloneCopy
            Dim Paragraph As Paragraph_Parameter = Src.Paragraph.CloneCopy
            '*****************************************************
            '同名称的对象指向不同的target***********************
            Src.Format = Format
            Src.Font = Font
            Src.Paragraph = Paragraph
            '*****************************************
            Return Src
        End Function
        Public Function Clone() As Object Implements ICloneable.Clone
            Return Me.MemberwiseClone
        End Function
    End Class
    '-----------------------------------------------------------------------------------
    <Serializable()> _
    Public Class SpecialFont_Parameter
        Implements ICloneable
        '-------------------------------------------------------------------------------
        Public HighlightColor As TF_Checker_ErrorLevel
        ''' <summary>
        ''' Six error levels for special font features, all enums. A MemberwiseClone is therefore a
        ''' full copy, and CloneCopy just returns it.
        ''' </summary>
        Public Shading As TF_Checker_ErrorLevel
        Public PhoneticGuide As TF_Checker_ErrorLevel
        Public Border As TF_Checker_ErrorLevel
        Public ModifyEnclosure As TF_Checker_ErrorLevel
        Public Animation As TF_Checker_ErrorLevel
        '-------------------------------------------------------------------------------
        Public Function CloneCopy() As SpecialFont_Parameter
            Return Me.Clone
        End Function
        Public Function Clone() As Object Implements ICloneable.Clone
            Return Me.MemberwiseClone
        End Function
    End Class
    ''' <summary>
    ''' Read by Invalid, SubCheckerNames and InvalidCheckerNames, and set to ErrorLevel_NoCheck by
    ''' DisabledSubChecker when the special font group is turned off.
    ''' </summary>
    Public SpecialFont As New SpecialFont_Parameter
    '*************************************************************************
    <Serializable()> _
    Public Class Style_Setting
        ''' <summary>
        ''' Snapshot of a Word style's actual settings, filled by SetTemplateStyle. StyleName holds
        ''' the style's NameLocal and is the key for the per-run cache.
        ''' </summary>
        Public StyleName As String
        ''' <summary>
        ''' These hold the NameLocal of the base style and of the next-paragraph style, not the Word
        ''' style objects.
        ''' </summary>
        Public BaseStyle As String
        Public NextParagraphStyle As String
        '------------------------------------------------------------
        Public Font As New Font_Setting
        ''' <summary>
        ''' Declared as Nothing, but SetTemplateStyle always assigns a new Font_Setting. Snapshots
        ''' built there therefore never have Nothing here; when the style has no list template, the
        ''' fields keep their type defaults.
        ''' </summary>
        Public ListFont As Font_Setting = Nothing
        Public Paragraph As New Paragraph_Setting
        ''' <summary>
        ''' Holds only the style's custom tab stops, in the order Word lists them.
        ''' </summary>
        Public TabLeader As New Generic.List(Of TabLeader_Setting)
        '-----------------------------------------------------------
        Public Shading As New Shading_Setting
        ''' <summary>
        ''' When the style has no list template, NumberFormat is set to an empty string and
        ''' NumberStyle keeps its default value.
        ''' </summary>
        Public List As New List_Setting
        '************************************************************
        <Serializable()> _
        Public Class Font_Setting
            ''' <summary>
            ''' One field per Word Font property read in SetTemplateStyle. Word's values are
            ''' converted to these declared types on assignment.
            ''' </summary>
            Public NameFarEast As String
            Public NameAscii As String
            Public NameOther As String
            Public Italic As Boolean
            Public Bold As Boolean
            Public Size As Single
            Public Color As Word.WdColor
            Public UnderLine As Word.WdUnderline
            Public UnderLineColor As Word.WdColor
            Public EmphasisMark As Word.WdEmphasisMark
            Public StrikeThrough As Boolean
            Public DoubleStrikeThrough As Boolean
            Public Superscript As Boolean
            Public Subscript As Boolean
            Public Shadow As Boolean
            Public Outline As Boolean
            Public Emboss As Boolean
            Public Engrave As Boolean
            Public SmallCaps As Boolean
            Public AllCaps As Boolean
            Public Hidden As Boolean
            Public Scaling As Integer
            Public Spacing As Single
            Public Position As Integer
            Public Kerning As Single
            Public DisableCharacterSpaceGrid As Boolean
        End Class
        <Serializable()> _
        Public Class Paragraph_Setting
            ''' <summary>
            ''' Indents keep both the point and the character-unit form. Space before and after keep
            ''' the point, line-unit and auto forms. All come from the style's ParagraphFormat
            ''' except NoSpaceBetweenParagraphsOfSameStyle, which is read from the Style itself.
            ''' </summary>
            Public Alignment As Word.WdParagraphAlignment
            Public OutlineLevel As Word.WdOutlineLevel
            Public LeftIndent As Single
            Public CharacterUnitLeftIndent As Single
            Public FirstLineIndent As Single
            Public CharacterUnitFirstLineIndent As Single
            Public RightIndent As Single
            Public CharacterUnitRightIndent As Single
            Public MirrorIndents As Boolean
            Public AutoAdjustRightIndent As Boolean
            Public SpaceBefore As Single
            Public LineUnitBefore As Single
            Public SpaceBeforeAuto As Boolean
            Public SpaceAfter As Single
            Public LineUnitAfter As Single
            Public SpaceAfterAuto As Boolean
            Public LineSpacing As Single
            Public NoSpaceBetweenParagraphsOfSameStyle As Boolean
            Public DisableLineHeightGrid As Boolean
            Public WidowControl As Boolean
            Public KeepWithNext As Boolean
            Public KeepTogether As Boolean
            Public PageBreakBefore As Boolean
            Public NoLineNumber As Boolean
            Public Hyphenation As Boolean
            Public TextboxTightWrap As Word.WdTextboxTightWrap
            Public FarEastLineBreakControl As Boolean
            Public WordWrap As Boolean
            Public HangingPunctuation As Boolean
            Public HalfWidthPunctuationOnTopOfLine As Boolean
            Public AddSpaceBetweenFarEastAndAlpha As Boolean
            Public AddSpaceBetweenFarEastAndDigit As Boolean
            Public BaseLineAlignment As Word.WdBaselineAlignment
        End Class
        <Serializable()> _
        Public Class TabLeader_Setting
            ''' <summary>
            ''' One custom tab stop: alignment, leader and position, copied from a Word TabStop.
            ''' </summary>
            Public Alignment As Word.WdTabAlignment
            Public Leader As Word.WdTabLeader
            Public Position As Single
            '***********
        End Class
        <Serializable()> _
        Public Class Shading_Setting
            ''' <summary>
            ''' Paragraph shading of the style: texture and the two pattern colors.
            ''' </summary>
            Public Texture As Word.WdTextureIndex
            Public ForegroundPatternColor As Word.WdColor
            Public BackgroundPatternColor As Word.WdColor
        End Class
        <Serializable()> _
        Public Class List_Setting
            ''' <summary>
            ''' Number format and number style of the style's list level, when it has one.
            ''' </summary>
            Public NumberFormat As String
            Public NumberStyle As Word.WdCaptionNumberStyle
            '*************************************************
        End Class
    End Class
    '****************************************************************************************************
    <NonSerialized()> Public Shared CheckedStyleFormat As List(Of String)
    '----------------------------------------------------------------------------------------------------------------

    '****************************************************************************************************
    <NonSerialized()> Protected wdDoc As Word.Document
    '-----------------------------------------------------------------------------------
    Private Cancel As Boolean = False
    '**************************************************************************
    Protected TemplateStyleSetting As Generic.List(Of Style_Setting)
    '**************************************************************************
    Public Overrides Function FunctionExecuter() As List(Of iConverter)
        ' Results are collected in call order: everything from StyleFormat_Check comes before
        ' everything from Style_Check.
        Dim Converter As New System.Collections.Generic.List(Of iConverter)
        ' wdDoc and a fresh, empty TemplateStyleSetting are set before either check runs.
        ' Snapshots from an earlier run or another document are therefore never reused, and
        ' SetTemplateStyle finds a non-Nothing list to search.
        wdDoc = WD_Common.wdApp.ActiveDocument
        TemplateStyleSetting = New Generic.List(Of Style_Setting)
        '*************************************************************************************************
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String604, False, True, True, False)                '檢查样式名称
        ' First pass. A progress message is shown before it and the progress is refreshed after
        ' it.
        Converter.AddRange(StyleFormat_Check())
        WD_Common.Display_Management.RefreshProgress()
        '**********************************************************************************************
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String605, False, True, True, False)                '檢查样式内容         
        ' Second pass over every paragraph of the active document, again between a message and a
        ' progress refresh.
        Converter.AddRange(Style_Check(wdDoc.Paragraphs, False, False)) '第二个參数 Skip_Check_PHT?，第三个參数 BlidngPHTStyle现在始则设定为False (Skip：跳過、閃避)
        WD_Common.Display_Management.RefreshProgress()
        '**********************************************************************************************
        Return Converter
    End Function
    ''' <summary>
    ''' Returns the cached snapshot for a Word style, reading it from Word only on the first request
    ''' in a run. Later calls for the same NameLocal return the same object without re-reading Word,
    ''' so changes to the style made during a run are not seen. TemplateStyleSetting must have been
    ''' created first, as FunctionExecuter does; looping over Nothing would throw.
    ''' </summary>
    Protected Function SetTemplateStyle(ByVal OrgStyle As Word.Style) As Style_Setting
        Dim StrName As String = OrgStyle.NameLocal
        '-----------------------------------------------------------------------------------------------
        For Each SetStyle As Style_Setting In TemplateStyleSetting
            ' String.Equals is ordinal and case-sensitive. For example, "Heading 1" and "heading
            ' 1" would produce two separate cache entries.
            If SetStyle.StyleName.Equals(StrName) Then
                Return SetStyle
            End If
        Next
        '****************************************************************************************************
        Dim tmpStyle As New Style_Setting
        With tmpStyle
            .StyleName = StrName
            ' The base style and the next-paragraph style are stored by their NameLocal only.
            .BaseStyle = OrgStyle.BaseStyle.NameLocal
            .NextParagraphStyle = OrgStyle.NextParagraphStyle.NameLocal
            With .Font
                .NameFarEast = OrgStyle.Font.NameFarEast
                .NameAscii = OrgStyle.Font.NameAscii
                .NameOther = OrgStyle.Font.NameOther
                .Italic = OrgStyle.Font.Italic
                .Bold = OrgStyle.Font.Bold
                .Size = OrgStyle.Font.Size
                .Color = OrgStyle.Font.Color
                .UnderLine = OrgStyle.Font.Underline
                .UnderLineColor = OrgStyle.Font.UnderlineColor
                .EmphasisMark = OrgStyle.Font.EmphasisMark
                .StrikeThrough = OrgStyle.Font.StrikeThrough
                .DoubleStrikeThrough = OrgStyle.Font.DoubleStrikeThrough
                .Superscript = OrgStyle.Font.Superscript
                .Subscript = OrgStyle.Font.Subscript
                .Shadow = OrgStyle.Font.Shadow
                .Outline = OrgStyle.Font.Outline
                .Emboss = OrgStyle.Font.Emboss
                .Engrave = OrgStyle.Font.Engrave
                .SmallCaps = OrgStyle.Font.SmallCaps
                .AllCaps = OrgStyle.Font.AllCaps
                .Hidden = OrgStyle.Font.Hidden
                .Scaling = OrgStyle.Font.Scaling
                .Spacing = OrgStyle.Font.Spacing
                .Position = OrgStyle.Font.Position
                .Kerning = OrgStyle.Font.Kerning
                .DisableCharacterSpaceGrid = OrgStyle.Font.DisableCharacterSpaceGrid
            End With
            '--------------------------------------------------------------------------------------------------------
            .ListFont = New Style_Setting.Font_Setting
            ' When the style is linked to a list template, the font of the list level at
            ' ListLevelNumber is used. Each property falls back to the style's own font when the
            ' level's value is an empty string (names) or equals 9999999 (all other properties).
            ' Example: level Size 9999999 and style Size 10.5 give 10.5; level Size 12 gives 12.
            If Not OrgStyle.ListTemplate Is Nothing Then
                With .ListFont
                    ' IIf evaluates both of its value arguments and returns Object. The chosen
                    ' value is converted to the field's type when assigned.
                    .NameFarEast = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.NameFarEast = "", OrgStyle.Font.NameFarEast, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.NameFarEast)
                    .NameAscii = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.NameAscii = "", OrgStyle.Font.NameAscii, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.NameAscii)
                    .NameOther = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.NameOther = "", OrgStyle.Font.NameOther, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.NameOther)
                    .Italic = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Italic = 9999999, OrgStyle.Font.Italic, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Italic)
                    .Bold = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Bold = 9999999, OrgStyle.Font.Bold, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Bold)
                    .Size = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Size = 9999999, OrgStyle.Font.Size, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Size)
                    .Color = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Color = 9999999, OrgStyle.Font.Color, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Color)
                    .UnderLine = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Underline = 9999999, OrgStyle.Font.Underline, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Underline)
                    .UnderLineColor = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.UnderlineColor = 9999999, OrgStyle.Font.UnderlineColor, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.UnderlineColor)
                    .EmphasisMark = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.EmphasisMark = 9999999, OrgStyle.Font.EmphasisMark, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.EmphasisMark)
                    .StrikeThrough = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.StrikeThrough = 9999999, OrgStyle.Font.StrikeThrough, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.StrikeThrough)
                    .DoubleStrikeThrough = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.DoubleStrikeThrough = 9999999, OrgStyle.Font.DoubleStrikeThrough, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.DoubleStrikeThrough)
                    .Superscript = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Superscript = 9999999, OrgStyle.Font.Superscript, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Superscript)
                    .Subscript = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Subscript = 9999999, OrgStyle.Font.Subscript, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Subscript)
                    .Shadow = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Shadow = 9999999, OrgStyle.Font.Shadow, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Shadow)
                    .Outline = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Outline = 9999999, OrgStyle.Font.Outline, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Outline)
                    .Emboss = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Emboss = 9999999, OrgStyle.Font.Emboss, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Emboss)
                    .Engrave = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Engrave = 9999999, OrgStyle.Font.Engrave, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Engrave)
                    .SmallCaps = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.SmallCaps = 9999999, OrgStyle.Font.SmallCaps, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.SmallCaps)
                    .AllCaps = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.AllCaps = 9999999, OrgStyle.Font.AllCaps, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.AllCaps)
                    .Hidden = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Hidden = 9999999, OrgStyle.Font.Hidden, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Hidden)
                    .Scaling = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Scaling = 9999999, OrgStyle.Font.Scaling, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Scaling)
                    .Spacing = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Spacing = 9999999, OrgStyle.Font.Spacing, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Spacing)
                    .Position = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Position = 9999999, OrgStyle.Font.Position, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Position)
                    .Kerning = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Kerning = 9999999, OrgStyle.Font.Kerning, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.Kerning)
                    .DisableCharacterSpaceGrid = IIf(OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.DisableCharacterSpaceGrid = 9999999, OrgStyle.Font.DisableCharacterSpaceGrid, OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).Font.DisableCharacterSpaceGrid)
                End With
            End If
            '------------------------------------------------------------------------------------------------------------
            With .Paragraph
                ' Each paragraph property is copied straight from the style's ParagraphFormat.
                .Alignment = OrgStyle.ParagraphFormat.Alignment
                .OutlineLevel = OrgStyle.ParagraphFormat.OutlineLevel
                .LeftIndent = OrgStyle.ParagraphFormat.LeftIndent
                .CharacterUnitLeftIndent = OrgStyle.ParagraphFormat.CharacterUnitLeftIndent
                .FirstLineIndent = OrgStyle.ParagraphFormat.FirstLineIndent
                .CharacterUnitFirstLineIndent = OrgStyle.ParagraphFormat.CharacterUnitFirstLineIndent
                .RightIndent = OrgStyle.ParagraphFormat.RightIndent
                .CharacterUnitRightIndent = OrgStyle.ParagraphFormat.CharacterUnitRightIndent
                .MirrorIndents = OrgStyle.ParagraphFormat.MirrorIndents
                .AutoAdjustRightIndent = OrgStyle.ParagraphFormat.AutoAdjustRightIndent
                .SpaceBefore = OrgStyle.ParagraphFormat.SpaceBefore
                .LineUnitBefore = OrgStyle.ParagraphFormat.LineUnitBefore
                .SpaceBeforeAuto = OrgStyle.ParagraphFormat.SpaceBeforeAuto
                .SpaceAfter = OrgStyle.ParagraphFormat.SpaceAfter
                .LineUnitAfter = OrgStyle.ParagraphFormat.LineUnitAfter
                .SpaceAfterAuto = OrgStyle.ParagraphFormat.SpaceAfterAuto
                .LineSpacing = OrgStyle.ParagraphFormat.LineSpacing
                ' This property is read from the Style object, not from ParagraphFormat.
                .NoSpaceBetweenParagraphsOfSameStyle = OrgStyle.NoSpaceBetweenParagraphsOfSameStyle
                .DisableLineHeightGrid = OrgStyle.ParagraphFormat.DisableLineHeightGrid
                .WidowControl = OrgStyle.ParagraphFormat.WidowControl
                .KeepWithNext = OrgStyle.ParagraphFormat.KeepWithNext
                .KeepTogether = OrgStyle.ParagraphFormat.KeepTogether
                .PageBreakBefore = OrgStyle.ParagraphFormat.PageBreakBefore
                .NoLineNumber = OrgStyle.ParagraphFormat.NoLineNumber
                .Hyphenation = OrgStyle.ParagraphFormat.Hyphenation
                .TextboxTightWrap = OrgStyle.ParagraphFormat.TextboxTightWrap
                .FarEastLineBreakControl = OrgStyle.ParagraphFormat.FarEastLineBreakControl
                .WordWrap = OrgStyle.ParagraphFormat.WordWrap
                .HangingPunctuation = OrgStyle.ParagraphFormat.HangingPunctuation
                .HalfWidthPunctuationOnTopOfLine = OrgStyle.ParagraphFormat.HalfWidthPunctuationOnTopOfLine
                .AddSpaceBetweenFarEastAndAlpha = OrgStyle.ParagraphFormat.AddSpaceBetweenFarEastAndAlpha
                .AddSpaceBetweenFarEastAndDigit = OrgStyle.ParagraphFormat.AddSpaceBetweenFarEastAndDigit
                .BaseLineAlignment = OrgStyle.ParagraphFormat.BaseLineAlignment
            End With
            '---------------------------------------------------------------------------------------------
            For Each tab As Word.TabStop In OrgStyle.ParagraphFormat.TabStops
                ' Tab stops that are not custom are skipped, so TabLeader may be empty even when
                ' the style's ParagraphFormat lists tab stops.
                If tab.CustomTab Then
                    Dim tmptab As New Style_Setting.TabLeader_Setting
                    With tmptab
                        .Alignment = tab.Alignment
                        .Leader = tab.Leader
                        .Position = tab.Position
                    End With
                    tmpStyle.TabLeader.Add(tmptab)
                End If
            Next
            '---------------------------------------------------------------------------------------------
            With .Shading
                ' Shading is read from the paragraph format of the style.
                .Texture = OrgStyle.ParagraphFormat.Shading.Texture
                .ForegroundPatternColor = OrgStyle.ParagraphFormat.Shading.ForegroundPatternColor
                .BackgroundPatternColor = OrgStyle.ParagraphFormat.Shading.BackgroundPatternColor
            End With
            '-------------------------------------------------------------------------------------------
            With .List
                ' Same ListTemplate and ListLevelNumber as used for ListFont above, so the list
                ' font and the number format come from one level.
                If Not IsNothing(OrgStyle.ListTemplate) Then
                    .NumberFormat = OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).NumberFormat
                    .NumberStyle = OrgStyle.ListTemplate.ListLevels(OrgStyle.ListLevelNumber).NumberStyle
                Else
                    .NumberFormat = ""
                End If
            End With
            '-----------------------------------------------------------------------------------------------------------------------
        End With
        ' The new snapshot is appended, and Last returns that same object. Any later request for
        ' this name in the run finds it in the loop above.
        TemplateStyleSetting.Add(tmpStyle)
        Return TemplateStyleSetting.Last
    End Function
    ''' <summary>
    ''' 检查Range是否在Cell外
    ''' </summary>
    ''' <param name="Range"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Check_OutSideCell(ByVal Range As Word.Range) As Boolean
        ' Returns True only if the range touches a table but reading its first cell throws. It
        ' returns False when no table is touched or the cell can be read.
        Try
            ' Exit Try jumps past the Catch to the final Return False, so a range with no table
            ' counts as not outside a cell.
            If Range.Tables.Count < 1 Then Exit Try
            ' The row and column indexes are not used afterwards; reading them only makes Word
            ' resolve Cells(1), and any exception from that leads to the Catch and True.
            Dim cRow As Integer = Range.Cells(1).RowIndex
            Dim cColumn As Integer = Range.Cells(1).ColumnIndex
        Catch ex As Exception
            Return True
        End Try
        '***********************************
        Return False
    End Function
    ''' <summary>
    ''' Tells whether a paragraph range should be treated as removed by tracked changes. A range
    ''' with no revisions is never treated this way.
    ''' </summary>
    Protected Function Check_RevsionRange(ByVal Range As Word.Range) As Boolean
        If Range.Revisions.Count <= 0 Then Return False
        '***********************************************************
        If (Range.Start - Range.End) <> 0 Then
            If Range.Text Is Nothing Then
                Return True
            End If
        Else '空白段
            '檢查空白段落是否為刪除
            If Range.Tables.Count > 0 Then
                For Each Revision1 As Word.Revision In Range.Revisions
                    ' An exception while inspecting one revision is swallowed and the loop moves
                    ' on to the next, so one unreadable revision cannot stop the check.
                    Try
                        If Revision1.Type = Word.WdRevisionType.wdRevisionDelete _
                            AndAlso Revision1.Range.Start = Range.Tables(1).Range.Start _
                            And Revision1.Range.End = Range.Tables(1).Range.End Then
                            '此為刪除的Row
                            Return True
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
        End If
        Return False
    End Function

#Region " IChecker 成员 "
    ''' <summary>
    ''' Write-only; the value is stored in the private Cancel field.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' Deep copy of the configuration. The shallow Clone copies every field, then CheckerStyle and
    ''' SpecialFont are replaced by independent copies. Other reference fields, such as wdDoc and
    ''' TemplateStyleSetting, still point at the same objects as the original.
    ''' </summary>
    Public Overrides Function CloneCopy() As iChecker
        Dim Src As TF_Checker_Style = Me.Clone
        '**********************************************
        Dim CheckerStyle As Generic.List(Of Style_Parameter) = New Generic.List(Of Style_Parameter)
        For Each tmp As Style_Parameter In Src.CheckerStyle
            CheckerStyle.Add(tmp.CloneCopy)
        Next
        Src.CheckerStyle = CheckerStyle
        ' SpecialFont holds only enums, so its CloneCopy is complete.
        Dim SpecialFont As SpecialFont_Parameter = Src.SpecialFont.CloneCopy
        Src.SpecialFont = SpecialFont
        '*********************************************
        Return Src
    End Function

    ''' <summary>
    ''' MemberwiseClone creates an object of the runtime type, so a derived checker is cloned as
    ''' that derived type.
    ''' </summary>
    Public Overridable Function Clone() As Object Implements ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

    ''' <summary>
    ''' Display name of the checker, taken from the message resources.
    ''' </summary>
    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String606
        End Get
    End Property
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As Generic.List(Of Boolean))
        ' The list is indexed by the enum values StylePara and SpecialFont. A False entry turns
        ' off that whole group. A True entry changes nothing, so this method never turns a check
        ' back on.
        If Not SubCheckerArray(SubChecker_CheckItem.SubCheckerItemEnum.StylePara) Then
            ExceptionStyle = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            ' Clearing the list removes every style rule, so no Style_Parameter.Invalid flag can
            ' keep the style group active.
            CheckerStyle.Clear()
        End If

        If Not SubCheckerArray(SubChecker_CheckItem.SubCheckerItemEnum.SpecialFont) Then
            ' All six special font levels are set to ErrorLevel_NoCheck together, so the special
            ' font group reads as inactive in every status property.
            SpecialFont.HighlightColor = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            SpecialFont.Shading = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            SpecialFont.PhoneticGuide = TF_Checker_ErrorLevel.ErrorLevel_NoCheck '注音 ＝ PhoneicGuide
            SpecialFont.Border = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            SpecialFont.ModifyEnclosure = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            SpecialFont.Animation = TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        End If
    End Sub
    ''' <summary>
    ''' True as soon as any check is active: ExceptionStyle, then each CheckerStyle entry's Invalid
    ''' flag, then each special font level. Returns at the first hit. False only when every one of
    ''' these is ErrorLevel_NoCheck or unset.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            If Not ExceptionStyle = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            For Each tmp As Style_Parameter In CheckerStyle
                If tmp.Invalid Then Return True
            Next
            If Not SpecialFont.HighlightColor = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True '亮显文字Highlight
            If Not SpecialFont.Shading = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True '底纹Shading
            If Not SpecialFont.PhoneticGuide = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True '注音PhoneticGuide
            If Not SpecialFont.Border = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True '外框Border
            If Not SpecialFont.ModifyEnclosure = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True '囲み文字 ModifyEnclosure
            If Not SpecialFont.Animation = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True '動畫
            '************************************************************************

            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            ' Always returns exactly two items: the style group first, then the special font
            ' group. Each carries a flag that is True when any check in its group is active.
            Dim tmplist As New Generic.List(Of MenuItem)
            Dim Invlid As Boolean = False
            ' When ExceptionStyle is active, the loop over CheckerStyle is skipped because the
            ' flag is already True. With an empty CheckerStyle, only ExceptionStyle decides the
            ' flag.
            If Not ExceptionStyle = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                Invlid = True
            Else
                For Each tmp As Style_Parameter In CheckerStyle
                    If tmp.Invalid Then
                        Invlid = True
                        Exit For
                    End If
                Next
            End If
            tmplist.Add(New MenuItem(My.Resources.AP_Message.String607, Invlid))
            '********************************************************************
            Invlid = False
            If Not SpecialFont.HighlightColor = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Invlid = True '亮显文字Highlight
            If Not SpecialFont.Shading = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Invlid = True '底纹Shading
            If Not SpecialFont.PhoneticGuide = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Invlid = True '注音PhoneticGuide
            If Not SpecialFont.Border = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Invlid = True '外框Border
            If Not SpecialFont.ModifyEnclosure = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Invlid = True '囲み文字 ModifyEnclosure
            If Not SpecialFont.Animation = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Invlid = True '動畫
            tmplist.Add(New MenuItem(My.Resources.AP_Message.String608, Invlid))
            '**************************************************************************************

            Return tmplist
        End Get
    End Property
    ''' <summary>
    ''' Returns zero, one or two names: String609 when the style group is active and String610 when
    ''' the special font group is active. Each name appears at most once.
    ''' </summary>
    Public Overrides ReadOnly Property InvalidCheckerNames() As List(Of String)
        Get
            Dim tmplist As New Generic.List(Of String)
            ' String609 is added once, either from ExceptionStyle or from the first entry with
            ' Invalid set; Exit For stops after that first match.
            If Not ExceptionStyle = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                tmplist.Add(My.Resources.AP_Message.String609)
            Else
                For Each tmp As Style_Parameter In CheckerStyle
                    If tmp.Invalid Then
                        tmplist.Add(My.Resources.AP_Message.String609)
                        Exit For
                    End If
                Next
            End If
            '*****************************************************
            If Not SpecialFont.HighlightColor = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                ' Returning right after adding String610 means the remaining special font levels
                ' are not checked, so the name appears once even when several levels are active.
                tmplist.Add(My.Resources.AP_Message.String610)
                Return tmplist
            End If
            If Not SpecialFont.Shading = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                tmplist.Add(My.Resources.AP_Message.String610)
                Return tmplist
            End If
            If Not SpecialFont.PhoneticGuide = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                tmplist.Add(My.Resources.AP_Message.String610)
                Return tmplist
            End If
            If Not SpecialFont.Border = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                tmplist.Add(My.Resources.AP_Message.String610)
                Return tmplist
            End If
            If Not SpecialFont.ModifyEnclosure = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                tmplist.Add(My.Resources.AP_Message.String610)
                Return tmplist
            End If
            If Not SpecialFont.Animation = TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                tmplist.Add(My.Resources.AP_Message.String610)
                Return tmplist
            End If
            '*******************************************************************
            Return tmplist
        End Get
    End Property


#End Region

End Class
