Imports System.Globalization
Imports Microsoft.Office.Interop

''' <summary>
''' Shared helpers of every function: the Word application the add-in runs in (set by ThisAddIn at
''' startup), the attached template and its configuration folder, styles and captions, fields,
''' find settings, document variables that remember check and heading information, and the texts
''' Word values are shown with.
''' </summary>
Public Module WD_Common

    Public wdApp As Word.Application

#Region "Template"
    Public Function Get_AttachedTemplateFullName() As String
        Return CStr(wdApp.ActiveDocument.AttachedTemplate.FullName)
    End Function

    Public Function Get_AttachedTemplateName() As String
        Return CStr(wdApp.ActiveDocument.AttachedTemplate.Name)
    End Function

    Public Function Get_AttachedTemplatePath() As String
        Return CStr(wdApp.ActiveDocument.AttachedTemplate.Path)
    End Function

    ''' <summary>
    ''' The configuration folder sits beside the template under the template's base name, without a
    ''' trailing separator: C:\T\Report.dotx gives C:\T\Report.
    ''' </summary>
    Public Function Get_LoadTemplateFolderName() As String
        Dim FullName As String = Get_AttachedTemplateFullName()
        Return FullName.Substring(0, FullName.LastIndexOf("."))
    End Function

    ''' <summary>
    ''' Macro names as Module.Procedure, read from the VBA projects. TemplateOnly True lists the
    ''' attached template's macros only (the ones a template configuration may name); False adds the
    ''' active document's.
    ''' </summary>
    Public Function GetMacroNames(ByVal TemplateOnly As Boolean) As List(Of String)
        Dim Names As New List(Of String)
        Dim Projects As New List(Of Object)
        Projects.Add(wdApp.ActiveDocument.AttachedTemplate)
        If Not TemplateOnly Then Projects.Add(wdApp.ActiveDocument)
        For Each Container As Object In Projects
            Dim Project As Object
            Try
                Project = Container.VBProject
            Catch ex As Exception
                ' Access to the VBA project is refused or the container has none.
                Continue For
            End Try
            For Each Component As Object In Project.VBComponents
                Dim Code As Object = Component.CodeModule
                Dim Line As Integer = CInt(Code.CountOfDeclarationLines) + 1
                Do While Line <= CInt(Code.CountOfLines)
                    Dim Kind As Integer = 0
                    Dim ProcName As String = CStr(Code.ProcOfLine(Line, Kind))
                    If ProcName Is Nothing OrElse ProcName = "" Then
                        Line += 1
                    Else
                        Dim MacroName As String = Component.Name & "." & ProcName
                        If Not Names.Contains(MacroName) Then Names.Add(MacroName)
                        Line += CInt(Code.ProcCountLines(ProcName, Kind))
                    End If
                Loop
            Next
        Next
        Return Names
    End Function
#End Region

#Region "Style and caption"
    ''' <summary>
    ''' Applies a paragraph style to the selection. Silent is set by the task panes, which report
    ''' and handle errors themselves; otherwise the result is shown in the message bar.
    ''' </summary>
    Public Sub Set_Style(ByVal StyleName As String, ByVal Silent As Boolean)
        If Silent Then
            wdApp.Selection.Style = wdApp.ActiveDocument.Styles(StyleName)
            Exit Sub
        End If
        Try
            wdApp.Selection.Style = wdApp.ActiveDocument.Styles(StyleName)
            Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String18, StyleName), False, False, True, False)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String21, StyleName), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the selected paragraph a caption: the caption style, then FirstText, the number and
    ''' LastText at its start. A paragraph that already holds this label's number only gets the style.
    ''' </summary>
    Public Sub Set_ChartStyle(ByVal StyleName As String, ByVal ChartStyle As TF_ChartStyle.ChartStyleSetting, ByVal Silent As Boolean)
        Try
            Dim Para As Word.Paragraph = wdApp.Selection.Paragraphs(1)
            Para.Style = wdApp.ActiveDocument.Styles(StyleName)
            Dim Numbered As Boolean = False
            For Each fld As Word.Field In Para.Range.Fields
                If fld.Code.Text.IndexOf("SEQ """ & ChartStyle.FirstText.Trim & """") <> -1 Then Numbered = True
            Next
            If Not Numbered Then
                Dim Start As Integer = Para.Range.Start
                wdApp.Selection.SetRange(Start, Start)
                InsertCaptionLabel(ChartStyle)
            End If
            If Not Silent Then
                Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String19, StyleName), False, False, True, False)
            End If
        Catch ex As Exception
            If Silent Then Throw
            Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String22, StyleName), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a caption paragraph at the selection (label, number, LastText and Title) in the
    ''' caption style, and starts a new paragraph after it, where the figure or table goes.
    ''' </summary>
    Public Sub InsertTitle(ByVal ChartStyle As TF_ChartStyle, ByVal Title As String, ByVal Silent As Boolean)
        Try
            Dim Start As Integer = wdApp.Selection.Start
            InsertCaptionLabel(ChartStyle.sChartStyle)
            wdApp.Selection.TypeText(Title)
            wdApp.Selection.TypeParagraph()
            ' The style goes to the caption's half of the split paragraph only (in the selection's story).
            Dim Caption As Word.Range = wdApp.Selection.Range
            Caption.SetRange(Start, Start)
            Caption.Paragraphs(1).Style = wdApp.ActiveDocument.Styles(ChartStyle.StyleName)
        Catch ex As Exception
            If Silent Then Throw
            Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String22, ChartStyle.StyleName), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Types FirstText, the number fields of the numbering type and LastText at the selection. The
    ''' SEQ field is named after the trimmed FirstText (SEQ "Figure" \* ARABIC), the form
    ''' TF_HeadingSetting looks for; heading-based numbers restart at the heading level (\s).
    ''' </summary>
    Private Sub InsertCaptionLabel(ByVal ChartStyle As TF_ChartStyle.ChartStyleSetting)
        Dim Sel As Word.Selection = wdApp.Selection
        Dim Seq As String = "SEQ """ & ChartStyle.FirstText.Trim & """ \* ARABIC"
        Dim HeadingRef As String = ""
        Dim Level As Integer = 0
        Select Case ChartStyle.CreateChartHeadingNumberType
            Case TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_HeadingSequence
                Level = StyleOutlineLevel(ChartStyle.BaseHeadingStyle)
                HeadingRef = "STYLEREF """ & ChartStyle.BaseHeadingStyle & """ \s"
            Case TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_AdjacentHeadingSequence
                ' The nearest heading paragraph before the caption, whatever its level.
                Dim Heading As Word.Paragraph = Nothing
                For Each Para As Word.Paragraph In wdApp.ActiveDocument.Range(0, Sel.Start).Paragraphs
                    If Para.OutlineLevel <> Word.WdOutlineLevel.wdOutlineLevelBodyText Then Heading = Para
                Next
                If Not Heading Is Nothing Then
                    Level = CInt(Heading.OutlineLevel)
                    HeadingRef = "STYLEREF """ & CType(Heading.Style, Word.Style).NameLocal & """ \s"
                End If
            Case TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_OutlineLevelSequence
                Level = 1
                If ChartStyle.BaseHeadingStyle <> "" Then Level = StyleOutlineLevel(ChartStyle.BaseHeadingStyle)
                HeadingRef = "STYLEREF " & Level.ToString & " \s"
        End Select

        Sel.TypeText(ChartStyle.FirstText)
        If ChartStyle.CreateChartHeadingNumberType <> TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_None Then
            If HeadingRef <> "" Then
                Sel.Fields.Add(Sel.Range, Word.WdFieldType.wdFieldEmpty, HeadingRef, False)
                Sel.TypeText(ChartStyle.SeparateSymbol)
                Seq &= " \s " & Level.ToString
            End If
            Sel.Fields.Add(Sel.Range, Word.WdFieldType.wdFieldEmpty, Seq, False)
        End If
        Sel.TypeText(ChartStyle.LastText)
    End Sub

    Private Function StyleOutlineLevel(ByVal StyleName As String) As Integer
        Dim Level As Integer = CInt(CType(wdApp.ActiveDocument.Styles(StyleName), Word.Style).ParagraphFormat.OutlineLevel)
        If Level < 1 OrElse Level > 9 Then Level = 1
        Return Level
    End Function

    ''' <summary>
    ''' Sets the chapter heading prefix and start number on the numbering linked to the heading
    ''' styles: the old prefix (dVarHeadingHeadString, still unchanged here) is replaced by the new
    ''' one in the number format of every level of that list, and level 1 starts at StartNumber.
    ''' </summary>
    Public Sub HeadingSetting(ByVal HeadString As String, ByVal StartNumber As Integer)
        Dim OldHeadString As String = dVarHeadingHeadString
        Dim Styles As New List(Of Word.Style)
        If Not rbAuthoringPro.tConfig Is Nothing Then
            For Each Heading As TF_Style In rbAuthoringPro.tConfig.HeadingStyle
                If Heading.Ribbon.Visible AndAlso Heading.StyleName <> "" Then Styles.Add(wdApp.ActiveDocument.Styles(Heading.StyleName))
            Next
        End If
        If Styles.Count = 0 Then
            For Level As Integer = 0 To 8
                Styles.Add(wdApp.ActiveDocument.Styles(Word.WdBuiltinStyle.wdStyleHeading1 - Level))
            Next
        End If

        Dim Changed As Boolean = False
        Dim Templates As New List(Of Word.ListTemplate)
        For Each Style As Word.Style In Styles
            Dim Template As Word.ListTemplate = Style.ListTemplate
            If Template Is Nothing Then Continue For
            If Not Templates.Contains(Template) Then
                Templates.Add(Template)
                For LevelNumber As Integer = 1 To Template.ListLevels.Count
                    Dim ListLevel As Word.ListLevel = Template.ListLevels(LevelNumber)
                    Dim Format As String = ListLevel.NumberFormat
                    If OldHeadString <> "" AndAlso Format.StartsWith(OldHeadString) Then Format = Format.Substring(OldHeadString.Length)
                    ListLevel.NumberFormat = HeadString & Format
                    If LevelNumber = 1 Then ListLevel.StartAt = StartNumber
                Next
            End If
            Style.LinkToListTemplate(Template, Style.ListLevelNumber)
            Changed = True
        Next
        If Not Changed Then Throw New Exception(My.Resources.AP_ErrorMessage.String23)
    End Sub

    ''' <summary>
    ''' Gives the active document's TOC 1 to TOC 9 styles the indents they have in the given
    ''' document, so entries taken from external documents line up the same way.
    ''' </summary>
    Public Sub Change_TOCStyleIndent(ByVal FileName As String)
        Dim Source As Word.Document = wdApp.Documents.Add(FileName, , , False)
        Try
            For Level As Integer = 0 To 8
                Dim BuiltIn As Word.WdBuiltinStyle = CType(Word.WdBuiltinStyle.wdStyleTOC1 - Level, Word.WdBuiltinStyle)
                Dim SourceFormat As Word.ParagraphFormat = CType(Source.Styles(BuiltIn), Word.Style).ParagraphFormat
                With CType(wdApp.ActiveDocument.Styles(BuiltIn), Word.Style).ParagraphFormat
                    .LeftIndent = SourceFormat.LeftIndent
                    .FirstLineIndent = SourceFormat.FirstLineIndent
                    .RightIndent = SourceFormat.RightIndent
                End With
            Next
        Finally
            Source.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
        End Try
    End Sub

    Public Sub Update_AllTOC()
        For Each Toc As Object In wdApp.ActiveDocument.TablesOfContents
            Toc.Update()
        Next
        For Each Tof As Object In wdApp.ActiveDocument.TablesOfFigures
            Tof.Update()
        Next
    End Sub

    ''' <summary>
    ''' Word hands a style out as a Style object or as its name; "" when there is none.
    ''' </summary>
    Public Function StyleNameOf(ByVal Style As Object) As String
        If Style Is Nothing Then Return ""
        If TypeOf Style Is String Then Return CStr(Style)
        Return CType(Style, Word.Style).NameLocal
    End Function
#End Region

#Region "Document contents"
    ''' <summary>
    ''' Every field of the active document: body, headers and footers, footnotes, endnotes and text
    ''' boxes. Comment fields are left out.
    ''' </summary>
    Public Function Get_FieldOfDocument() As List(Of Word.Field)
        Dim Fields As New List(Of Word.Field)
        For Each Story As Word.Range In wdApp.ActiveDocument.StoryRanges
            Do While Not Story Is Nothing
                If Story.StoryType <> Word.WdStoryType.wdCommentsStory Then
                    For Each fld As Word.Field In Story.Fields
                        Fields.Add(fld)
                    Next
                End If
                Story = Story.NextStoryRange
            Loop
        Next
        Return Fields
    End Function

    ''' <summary>
    ''' The paragraphs of each text story that checks search: body, footnotes, endnotes and text
    ''' boxes (headers and footers have their own checker).
    ''' </summary>
    Public Function Get_ParagraphsOfDocument() As List(Of Word.Paragraphs)
        Dim ParagraphsList As New List(Of Word.Paragraphs)
        For Each Story As Word.Range In wdApp.ActiveDocument.StoryRanges
            Select Case Story.StoryType
                Case Word.WdStoryType.wdMainTextStory, Word.WdStoryType.wdFootnotesStory, _
                     Word.WdStoryType.wdEndnotesStory, Word.WdStoryType.wdTextFrameStory
                    Do While Not Story Is Nothing
                        If Story.Paragraphs.Count > 0 Then ParagraphsList.Add(Story.Paragraphs)
                        Story = Story.NextStoryRange
                    Loop
            End Select
        Next
        Return ParagraphsList
    End Function

    ''' <summary>
    ''' True when the file is open in Word or locked by another program, so it cannot be changed.
    ''' </summary>
    Public Function Check_OpenDocFile(ByVal FileName As String) As Boolean
        For Each Doc As Word.Document In wdApp.Documents
            If String.Compare(Doc.FullName, FileName, True) = 0 Then Return True
        Next
        Try
            Using fs As New IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            End Using
        Catch ex As IO.IOException
            Return True
        End Try
        Return False
    End Function

    Private ReadOnly ReferenceTypes As Word.WdReferenceType() = { _
        Word.WdReferenceType.wdRefTypeNumberedItem, Word.WdReferenceType.wdRefTypeHeading, _
        Word.WdReferenceType.wdRefTypeBookmark, Word.WdReferenceType.wdRefTypeFootnote, _
        Word.WdReferenceType.wdRefTypeEndnote, Word.WdReferenceType.wdRefTypeNumberedItem}

    ''' <summary>
    ''' The reference kinds in the order of ucInsertCrossReference's list: six fixed kinds, then the
    ''' caption labels.
    ''' </summary>
    Public Function GetReferenceTypeString() As List(Of String)
        Dim Names As New List(Of String)(New String() { _
            My.Resources.AP_Message.String1188, My.Resources.AP_Message.String1189, My.Resources.AP_Message.String1190, _
            My.Resources.AP_Message.String1191, My.Resources.AP_Message.String1192, My.Resources.AP_Message.String1193})
        For Each Label As Word.CaptionLabel In wdApp.CaptionLabels
            Names.Add(Label.Name)
        Next
        Return Names
    End Function

    ''' <summary>
    ''' Word's reference type of a GetReferenceTypeString index; -1 marks a caption label.
    ''' </summary>
    Public Function GetReferenceTypeValue(ByVal Index As Integer) As Word.WdReferenceType
        If Index >= 0 AndAlso Index < ReferenceTypes.Length Then Return ReferenceTypes(Index)
        Return CType(-1, Word.WdReferenceType)
    End Function

    ''' <summary>
    ''' Text width of a portrait (or landscape) page of the template: page width less the side
    ''' margins and a side gutter, each taken from the checker's own value where it overrides the
    ''' template.
    ''' </summary>
    Public Function GetPortraitInnerWidth(ByVal Value As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue) As Single
        Return GetInnerWidth(Value, Word.WdOrientation.wdOrientPortrait)
    End Function

    Public Function GetLandscapeInnerWidth(ByVal Value As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue) As Single
        Return GetInnerWidth(Value, Word.WdOrientation.wdOrientLandscape)
    End Function

    Private Function GetInnerWidth(ByVal Value As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue, ByVal Orientation As Word.WdOrientation) As Single
        Dim Setup As Word.PageSetup = ucChecker.wdTemplateDoc.Sections.First.PageSetup
        Dim OldOrientation As Word.WdOrientation = Setup.Orientation
        Try
            Setup.Orientation = Orientation
            Dim Width As Single = If(Value.bPageWidth, Value.PageWidth, Setup.PageWidth)
            Width -= If(Value.bLeftMargin, Value.LeftMargin, Setup.LeftMargin)
            Width -= If(Value.bRightMargin, Value.RightMargin, Setup.RightMargin)
            If Setup.GutterPos <> Word.WdGutterStyle.wdGutterPosTop Then Width -= Setup.Gutter
            Return Width
        Finally
            Setup.Orientation = OldOrientation
        End Try
    End Function
#End Region

#Region "Find"
    Public Sub Find_Initialize()
        With wdApp.Selection.Find
            .ClearFormatting()
            .Replacement.ClearFormatting()
            .Text = ""
            .Replacement.Text = ""
            .Forward = True
            .Wrap = Word.WdFindWrap.wdFindStop
            .Format = False
            .MatchCase = False
            .MatchWholeWord = False
            .MatchByte = False
            .MatchWildcards = False
            .MatchSoundsLike = False
            .MatchAllWordForms = False
            .MatchFuzzy = False
            .MatchPrefix = False
            .MatchSuffix = False
        End With
    End Sub

    ''' <summary>
    ''' Sets the selection's Find from a find pattern. Font conditions over the whole match with a
    ''' real font name go into Find itself; positions and the "not Japanese/English font" choices
    ''' are tested on each match by Check_RangeFontFormat.
    ''' </summary>
    Public Sub Set_FindSetting(ByVal Pattern As TF_Checker_FindReplace.FindReplace_Parameter.FindPattern_Parameter)
        Find_Initialize()
        With wdApp.Selection.Find
            .Text = If(Pattern.FindString, "")
            .MatchCase = Pattern.MatchCase
            .MatchByte = Pattern.MatchByte
            .MatchWholeWord = Pattern.MatchWholeWord
            .MatchPrefix = Pattern.MatchPrefix
            .MatchSuffix = Pattern.MatchSuffix
            .MatchWildcards = Pattern.MatchWildcards
            .MatchFuzzy = Pattern.MatchFuzzy
            .MatchSoundsLike = Pattern.MatchSoundsLike
            .MatchAllWordForms = Pattern.MatchAllWordForms
            If Pattern.StyleName <> "" Then
                .Style = wdApp.ActiveDocument.Styles(Pattern.StyleName)
                .Format = True
            End If
            For Each Font As TF_Checker_FindReplace.FindReplace_Parameter.Font_Parameter In Pattern.Font
                If Font.Position.StartPos <> 0 Then Continue For
                Dim FontName As String = GetFindAndReplaceFontName(Font.FontName)
                If FontName <> "" AndAlso FontName <> frmFindReplacePattern.FIND_NOT_JP_FONTNAME AndAlso FontName <> frmFindReplacePattern.FIND_NOT_ENG_FONTNAME Then
                    .Font.Name = FontName
                    .Format = True
                End If
                If Font.Italic <> TriState.UseDefault Then .Font.Italic = CInt(Font.Italic) : .Format = True
                If Font.Bold <> TriState.UseDefault Then .Font.Bold = CInt(Font.Bold) : .Format = True
                If Font.UnderLine <> TriState.UseDefault Then .Font.Underline = UnderlineOf(Font.UnderLine) : .Format = True
                If Font.Superscript <> TriState.UseDefault Then .Font.Superscript = CInt(Font.Superscript) : .Format = True
                If Font.Subscript <> TriState.UseDefault Then .Font.Subscript = CInt(Font.Subscript) : .Format = True
            Next
        End With
    End Sub

    ''' <summary>
    ''' True when every font condition of the pattern holds on the found range. A position counts
    ''' characters of the match from 1 ("2-4" is the 2nd to 4th); a position past its end fails.
    ''' </summary>
    Public Function Check_RangeFontFormat(ByVal Pattern As TF_Checker_FindReplace.FindReplace_Parameter.FindPattern_Parameter, ByVal FoundRange As Word.Range) As Boolean
        For Each Font As TF_Checker_FindReplace.FindReplace_Parameter.Font_Parameter In Pattern.Font
            Dim Target As Word.Range = PositionRange(FoundRange, Font.Position)
            If Target Is Nothing Then Return False
            Dim FontName As String = GetFindAndReplaceFontName(Font.FontName)
            If FontName = frmFindReplacePattern.FIND_NOT_JP_FONTNAME Then
                If Target.Font.NameFarEast = StyleFont(Target).NameFarEast Then Return False
            ElseIf FontName = frmFindReplacePattern.FIND_NOT_ENG_FONTNAME Then
                If Target.Font.NameAscii = StyleFont(Target).NameAscii Then Return False
            ElseIf FontName <> "" Then
                If Target.Font.NameAscii <> FontName AndAlso Target.Font.NameFarEast <> FontName Then Return False
            End If
            If Not SameState(Font.Italic, Target.Font.Italic) Then Return False
            If Not SameState(Font.Bold, Target.Font.Bold) Then Return False
            If Font.UnderLine <> TriState.UseDefault AndAlso Target.Font.Underline <> UnderlineOf(Font.UnderLine) Then Return False
            If Not SameState(Font.Superscript, Target.Font.Superscript) Then Return False
            If Not SameState(Font.Subscript, Target.Font.Subscript) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Applies a replace pattern's font settings to the replaced text. The Japanese/English font
    ''' choices put back the paragraph style's Japanese or English font, REPLACE_FONTNAME both.
    ''' </summary>
    Public Sub Set_FontFormat(ByVal Fonts As List(Of TF_Checker_FindReplace.FindReplace_Parameter.Font_Parameter), ByVal SetRange As Word.Range)
        For Each Font As TF_Checker_FindReplace.FindReplace_Parameter.Font_Parameter In Fonts
            Dim Target As Word.Range = PositionRange(SetRange, Font.Position)
            If Target Is Nothing Then Continue For
            Dim FontName As String = GetFindAndReplaceFontName(Font.FontName)
            If FontName = frmFindReplacePattern.REPLACE_JP_FONTNAME Then
                Target.Font.NameFarEast = StyleFont(Target).NameFarEast
            ElseIf FontName = frmFindReplacePattern.REPLACE_ENG_FONTNAME Then
                Target.Font.NameAscii = StyleFont(Target).NameAscii
            ElseIf FontName = frmFindReplacePattern.REPLACE_FONTNAME Then
                Target.Font.NameFarEast = StyleFont(Target).NameFarEast
                Target.Font.NameAscii = StyleFont(Target).NameAscii
            ElseIf FontName <> "" Then
                Target.Font.Name = FontName
            End If
            If Font.Italic <> TriState.UseDefault Then Target.Font.Italic = CInt(Font.Italic)
            If Font.Bold <> TriState.UseDefault Then Target.Font.Bold = CInt(Font.Bold)
            If Font.UnderLine <> TriState.UseDefault Then Target.Font.Underline = UnderlineOf(Font.UnderLine)
            If Font.Superscript <> TriState.UseDefault Then Target.Font.Superscript = CInt(Font.Superscript)
            If Font.Subscript <> TriState.UseDefault Then Target.Font.Subscript = CInt(Font.Subscript)
        Next
    End Sub

    ''' <summary>
    ''' The special font choices of the find/replace editor are texts of the UI language, so a
    ''' pattern saved in the other language is given the current language's text. Real font names
    ''' come back unchanged.
    ''' </summary>
    Public Function GetFindAndReplaceFontName(ByVal FontName As String) As String
        If FontName Is Nothing Then Return ""
        Dim Manager As Resources.ResourceManager = My.Resources.AP_Message.ResourceManager
        For Each Key As String In New String() {"String1235", "String1236", "String1237", "String1238", "String1239"}
            For Each Culture As CultureInfo In New CultureInfo() {CultureInfo.InvariantCulture, New CultureInfo("ja-JP"), New CultureInfo("en")}
                If FontName = Manager.GetString(Key, Culture) Then Return Manager.GetString(Key)
            Next
        Next
        Return FontName
    End Function

    Private Function PositionRange(ByVal Range As Word.Range, ByVal Position As TF_Symbol.SymbolSetting.SymbolFormatSetting.FormatPosition) As Word.Range
        If Position Is Nothing OrElse Position.StartPos = 0 Then Return Range
        If Position.StartPos < 1 OrElse Position.EndPos > Range.Characters.Count Then Return Nothing
        Return Range.Document.Range(Range.Characters(Position.StartPos).Start, Range.Characters(Position.EndPos).End)
    End Function

    Private Function StyleFont(ByVal Range As Word.Range) As Word.Font
        Return CType(Range.Paragraphs(1).Style, Word.Style).Font
    End Function

    ''' <summary>
    ''' A Word on/off font value against a TriState; a mixed range (wdUndefined) never matches.
    ''' </summary>
    Private Function SameState(ByVal Expected As TriState, ByVal Actual As Integer) As Boolean
        If Expected = TriState.UseDefault Then Return True
        If Actual = Word.WdConstants.wdUndefined Then Return False
        Return (Actual <> 0) = (Expected = TriState.True)
    End Function

    Private Function UnderlineOf(ByVal State As TriState) As Word.WdUnderline
        Return If(State = TriState.True, Word.WdUnderline.wdUnderlineSingle, Word.WdUnderline.wdUnderlineNone)
    End Function
#End Region

#Region "Document variables"
    Private Const VarCheckCount As String = "AP_CheckCount"
    Private Const VarLastCheckUser As String = "AP_LastCheckUser"
    Private Const VarLastCheckDate As String = "AP_LastCheckDate"
    Private Const VarFinalDate As String = "AP_FinalDate"
    Private Const VarWorkSave As String = "AP_WorkSave"
    Private Const VarCheckerLog As String = "AP_CheckerLog"
    Private Const VarHeadingHeadString As String = "AP_HeadingHeadString"
    Private Const VarHeadingStartNumber As String = "AP_HeadingStartNumber"

    ''' <summary>
    ''' A variable of the active document; "" when it does not exist.
    ''' </summary>
    Private Function GetDocumentVariable(ByVal Name As String) As String
        For Each Var As Word.Variable In wdApp.ActiveDocument.Variables
            If Var.Name = Name Then Return Var.Value
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Word keeps no empty variables, so "" deletes the variable.
    ''' </summary>
    Private Sub SetDocumentVariable(ByVal Name As String, ByVal Value As String)
        For Each Var As Word.Variable In wdApp.ActiveDocument.Variables
            If Var.Name = Name Then
                If Value = "" Then Var.Delete() Else Var.Value = Value
                Exit Sub
            End If
        Next
        If Value <> "" Then wdApp.ActiveDocument.Variables.Add(Name, Value)
    End Sub

    Private Function GetDateVariable(ByVal Name As String) As Date
        Dim Value As Date
        If Date.TryParse(GetDocumentVariable(Name), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, Value) Then Return Value
        Return Nothing
    End Function

    ''' <summary>
    ''' How many checks of this document were recorded (saved logs), see UpdateCheckInfo.
    ''' </summary>
    Public Property dVarCheckCount() As Integer
        Get
            Dim Count As Integer = 0
            Integer.TryParse(GetDocumentVariable(VarCheckCount), Count)
            Return Count
        End Get
        Set(ByVal value As Integer)
            SetDocumentVariable(VarCheckCount, If(value = 0, "", value.ToString))
        End Set
    End Property

    Public Property dVarLastCheckUser() As String
        Get
            Return GetDocumentVariable(VarLastCheckUser)
        End Get
        Set(ByVal value As String)
            SetDocumentVariable(VarLastCheckUser, value)
        End Set
    End Property

    Public Property dVarLastCheckDate() As Date
        Get
            Return GetDateVariable(VarLastCheckDate)
        End Get
        Set(ByVal value As Date)
            SetDocumentVariable(VarLastCheckDate, value.ToString("o", CultureInfo.InvariantCulture))
        End Set
    End Property

    ''' <summary>
    ''' When the document was finalized (the final mark).
    ''' </summary>
    Public Property dVarFinalDate() As Date
        Get
            Return GetDateVariable(VarFinalDate)
        End Get
        Set(ByVal value As Date)
            SetDocumentVariable(VarFinalDate, value.ToString("o", CultureInfo.InvariantCulture))
        End Set
    End Property

    ''' <summary>
    ''' Folder of the checker work saved for this document; "" when none is saved.
    ''' </summary>
    Public Property dVarWorkSave() As String
        Get
            Return GetDocumentVariable(VarWorkSave)
        End Get
        Set(ByVal value As String)
            SetDocumentVariable(VarWorkSave, value)
        End Set
    End Property

    Public Property dVarHeadingHeadString() As String
        Get
            Return GetDocumentVariable(VarHeadingHeadString)
        End Get
        Set(ByVal value As String)
            SetDocumentVariable(VarHeadingHeadString, value)
        End Set
    End Property

    ''' <summary>
    ''' Start number of the chapter headings; 1 until one is set.
    ''' </summary>
    Public Property dVarHeadingStartNumber() As Integer
        Get
            Dim Number As Integer
            If Integer.TryParse(GetDocumentVariable(VarHeadingStartNumber), Number) Then Return Number
            Return 1
        End Get
        Set(ByVal value As Integer)
            SetDocumentVariable(VarHeadingStartNumber, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Counts a check and records who made it and when.
    ''' </summary>
    Public Sub UpdateCheckInfo(ByVal UserName As String, ByVal CheckDate As Date)
        dVarCheckCount = dVarCheckCount + 1
        dVarLastCheckUser = UserName
        dVarLastCheckDate = CheckDate
    End Sub

    Public Sub RemoveCheckerCount()
        dVarCheckCount = 0
    End Sub

    ''' <summary>
    ''' The logs saved for this document, newest first. Each is kept as a title and a file name.
    ''' </summary>
    Public Function GetCheckerLog() As List(Of ucChecker.CheckerLog)
        Dim Logs As New List(Of ucChecker.CheckerLog)
        For Each Line As String In GetDocumentVariable(VarCheckerLog).Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim Parts As String() = Line.Split(ControlChars.Tab)
            Dim Log As New ucChecker.CheckerLog
            Log.LogTitle = Parts(0)
            If Parts.Length > 1 Then Log.LogFileName = Parts(1)
            Logs.Add(Log)
        Next
        Return Logs
    End Function

    Public Sub SetCheckerLog(ByVal Log As ucChecker.CheckerLog)
        Dim Logs As List(Of ucChecker.CheckerLog) = GetCheckerLog()
        Logs.Insert(0, Log)
        Dim Lines As New List(Of String)
        For Each Item As ucChecker.CheckerLog In Logs
            Lines.Add(Item.LogTitle & ControlChars.Tab & Item.LogFileName)
        Next
        SetDocumentVariable(VarCheckerLog, String.Join(ControlChars.Lf, Lines.ToArray))
    End Sub

    Public Sub RemoveCheckerLog()
        SetDocumentVariable(VarCheckerLog, "")
    End Sub
#End Region

#Region "Units"
    ''' <summary>
    ''' Points per unit of Word's measurement unit setting, and the unit's text.
    ''' </summary>
    Private Function DisplayUnit(ByRef UnitText As String) As Double
        Select Case wdApp.Options.MeasurementUnit
            Case Word.WdMeasurementUnits.wdInches : UnitText = "in" : Return 72
            Case Word.WdMeasurementUnits.wdCentimeters : UnitText = "cm" : Return 72 / 2.54
            Case Word.WdMeasurementUnits.wdPoints : UnitText = "pt" : Return 1
            Case Word.WdMeasurementUnits.wdPicas : UnitText = "pi" : Return 12
            Case Else : UnitText = "mm" : Return 72 / 25.4
        End Select
    End Function

    Public Function GetStringDisplayUnit() As String
        Dim UnitText As String = ""
        DisplayUnit(UnitText)
        Return UnitText
    End Function

    ''' <summary>
    ''' A length in points shown in Word's unit, e.g. 72 pt gives "25.4 mm".
    ''' </summary>
    Public Function PointToStringDisplayUnit(ByVal Point As Single) As String
        Dim UnitText As String = ""
        Dim Factor As Double = DisplayUnit(UnitText)
        Return (Point / Factor).ToString("0.##", CultureInfo.InvariantCulture) & " " & UnitText
    End Function

    Public Function DisplayUnitToPoint(ByVal Value As Double) As Single
        Dim UnitText As String = ""
        Return CSng(Value * DisplayUnit(UnitText))
    End Function

    ''' <summary>
    ''' An indent as Word's paragraph dialog shows it: in characters when a character unit is set,
    ''' else as a length.
    ''' </summary>
    Public Function GetDisplayStringFirstLineIndent(ByVal CharacterUnit As Single, ByVal Point As Single) As String
        If CharacterUnit <> 0 Then Return String.Format(My.Resources.AP_Message.String21, CharacterUnit)
        Return PointToStringDisplayUnit(Point)
    End Function

    Public Function GetDisplayStringRightIndent(ByVal CharacterUnit As Single, ByVal Point As Single) As String
        Return GetDisplayStringFirstLineIndent(CharacterUnit, Point)
    End Function

    ''' <summary>
    ''' Word's LeftIndent includes a hanging first line, which the dialog shows apart, so a negative
    ''' first-line indent is added back.
    ''' </summary>
    Public Function GetDisplayStringLeftIndent(ByVal CharacterUnit As Single, ByVal Point As Single, ByVal FirstLineIndent As Single) As String
        Return GetDisplayStringFirstLineIndent(CharacterUnit, Point + Math.Min(FirstLineIndent, 0))
    End Function
#End Region

#Region "Value texts"
    ''' <summary>
    ''' The text of a Word enum value: its name without the "wd" and type prefix, split into words
    ''' (wdLineStyleDashDot gives "Dash Dot"). A value with no name gives its number.
    ''' </summary>
    Private Function EnumToText(ByVal EnumType As Type, ByVal Value As Object) As String
        Dim Name As String = [Enum].GetName(EnumType, [Enum].ToObject(EnumType, Value))
        If Name Is Nothing Then Return CLng(Value).ToString
        Dim Head As String = "wd" & EnumType.Name.Substring(2)
        If Name.Length > Head.Length AndAlso Name.StartsWith(Head) Then
            Name = Name.Substring(Head.Length)
        ElseIf Name.StartsWith("wd") Then
            Name = Name.Substring(2)
        End If
        Return System.Text.RegularExpressions.Regex.Replace(Name, "(?<=[a-z])(?=[A-Z0-9])|(?<=[0-9])(?=[A-Z])", " ")
    End Function

    Private Function TextToEnum(ByVal EnumType As Type, ByVal Text As String) As Object
        For Each Value As Object In [Enum].GetValues(EnumType)
            If EnumToText(EnumType, Value) = Text Then Return Value
        Next
        Return [Enum].ToObject(EnumType, CLng(Text))
    End Function

    Public Function wdColorToString(ByVal Value As Object) As String
        Return EnumToText(GetType(Word.WdColor), Value)
    End Function

    Public Function StringTowdColor(ByVal Text As String) As Word.WdColor
        Return CType(TextToEnum(GetType(Word.WdColor), Text), Word.WdColor)
    End Function

    Public Function WdLineStyleToString(ByVal Value As Object) As String
        Return EnumToText(GetType(Word.WdLineStyle), Value)
    End Function

    Public Function StringToWdLineStyle(ByVal Text As String) As Word.WdLineStyle
        Return CType(TextToEnum(GetType(Word.WdLineStyle), Text), Word.WdLineStyle)
    End Function

    Public Function WdLineWidthToString(ByVal Value As Object) As String
        Return EnumToText(GetType(Word.WdLineWidth), Value)
    End Function

    Public Function StringToWdLineWidth(ByVal Text As String) As Word.WdLineWidth
        Return CType(TextToEnum(GetType(Word.WdLineWidth), Text), Word.WdLineWidth)
    End Function

    Public Function WdBorderTypeToString(ByVal Value As Word.WdBorderType) As String
        Return EnumToText(GetType(Word.WdBorderType), Value)
    End Function

    Public Function wdUnderlineToString(ByVal Value As Word.WdUnderline) As String
        Return EnumToText(GetType(Word.WdUnderline), Value)
    End Function

    Public Function wdEmphasisMarkToString(ByVal Value As Word.WdEmphasisMark) As String
        Return EnumToText(GetType(Word.WdEmphasisMark), Value)
    End Function

    Public Function wdParagraphAlignmentToString(ByVal Value As Word.WdParagraphAlignment) As String
        Return EnumToText(GetType(Word.WdParagraphAlignment), Value)
    End Function

    Public Function wdOutlineLevelToString(ByVal Value As Word.WdOutlineLevel) As String
        Return EnumToText(GetType(Word.WdOutlineLevel), Value)
    End Function

    Public Function wdBaseLineAlignmentToString(ByVal Value As Word.WdBaselineAlignment) As String
        Return EnumToText(GetType(Word.WdBaselineAlignment), Value)
    End Function

    Public Function wdTextboxTightWrapToString(ByVal Value As Word.WdTextboxTightWrap) As String
        Return EnumToText(GetType(Word.WdTextboxTightWrap), Value)
    End Function

    Public Function wdPaperTrayToString(ByVal Value As Word.WdPaperTray) As String
        Return EnumToText(GetType(Word.WdPaperTray), Value)
    End Function

    Public Function wdGutterStyleToString(ByVal Value As Word.WdGutterStyle) As String
        Return EnumToText(GetType(Word.WdGutterStyle), Value)
    End Function

    Public Function wdLayoutModeToString(ByVal Value As Word.WdLayoutMode) As String
        Return EnumToText(GetType(Word.WdLayoutMode), Value)
    End Function

    Public Function wdSectionStartToString(ByVal Value As Word.WdSectionStart) As String
        Return EnumToText(GetType(Word.WdSectionStart), Value)
    End Function

    Public Function wdVerticalAlignmentToString(ByVal Value As Word.WdVerticalAlignment) As String
        Return EnumToText(GetType(Word.WdVerticalAlignment), Value)
    End Function

    ''' <summary>
    ''' The "multiple pages" setting of Word's page setup, with the sheets per booklet for a book
    ''' fold.
    ''' </summary>
    Public Function wdPrintingToString(ByVal MirrorMargins As Boolean, ByVal TwoPagesOnOne As Boolean, ByVal BookFoldPrinting As Boolean, ByVal BookFoldRevPrinting As Boolean, ByVal BookFoldPrintingSheets As Integer) As String
        If BookFoldPrinting Then Return My.Resources.AP_Message.String28 & " " & String.Format(My.Resources.AP_Message.String30, BookFoldPrintingSheets)
        If BookFoldRevPrinting Then Return My.Resources.AP_Message.String29 & " " & String.Format(My.Resources.AP_Message.String30, BookFoldPrintingSheets)
        If TwoPagesOnOne Then Return My.Resources.AP_Message.String27
        If MirrorMargins Then Return My.Resources.AP_Message.String26
        Return My.Resources.AP_Message.String25
    End Function

    Public Function wdPrintingToString(ByVal Setup As Word.PageSetup) As String
        Return wdPrintingToString(Setup.MirrorMargins <> 0, Setup.TwoPagesOnOne, Setup.BookFoldPrinting, Setup.BookFoldRevPrinting, Setup.BookFoldPrintingSheets)
    End Function

    Public Function LineNumberingToString(ByVal Active As Boolean) As String
        Return If(Active, My.Resources.AP_Message.String23, My.Resources.AP_Message.String22)
    End Function

    ''' <summary>
    ''' Line numbering as set: off, or start, step and restart rule.
    ''' </summary>
    Public Function LineNumberingToString(ByVal LineNumbering As Word.LineNumbering) As String
        If LineNumbering.Active = 0 Then Return My.Resources.AP_Message.String22
        Return String.Format(My.Resources.AP_Message.String24, LineNumbering.StartingNumber, LineNumbering.CountBy) & _
            " (" & EnumToText(GetType(Word.WdNumberingRule), LineNumbering.RestartMode) & ")"
    End Function

    Private ReadOnly PageBorderEdges As Word.WdBorderType() = { _
        Word.WdBorderType.wdBorderTop, Word.WdBorderType.wdBorderLeft, _
        Word.WdBorderType.wdBorderBottom, Word.WdBorderType.wdBorderRight}

    ''' <summary>
    ''' True when any edge of the page border has a line.
    ''' </summary>
    Public Function BorderExists(ByVal Borders As Word.Borders) As Boolean
        For Each Edge As Word.WdBorderType In PageBorderEdges
            If Borders.Item(Edge).LineStyle <> Word.WdLineStyle.wdLineStyleNone Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' The page border's edges with their line style and width, or the "none" text.
    ''' </summary>
    Public Function BorderExistsToString(ByVal Borders As Word.Borders) As String
        Dim Edges As New List(Of String)
        For Each Edge As Word.WdBorderType In PageBorderEdges
            Dim Border As Word.Border = Borders.Item(Edge)
            If Border.LineStyle <> Word.WdLineStyle.wdLineStyleNone Then
                Edges.Add(WdBorderTypeToString(Edge) & " " & WdLineStyleToString(Border.LineStyle) & " " & WdLineWidthToString(Border.LineWidth))
            End If
        Next
        If Edges.Count = 0 Then Return My.Resources.AP_Message.String22
        Return String.Join(", ", Edges.ToArray)
    End Function
#End Region

#Region "Acceptable values"
    ' The style checker's acceptable values (frmSettingFont / frmSettingParagraph) must be values
    ' Word can hold. The first that is not is shown, and the dialog stays open.

    Private Function RejectValue(ByVal Value As Object) As Boolean
        MsgBox(String.Format(My.Resources.AP_Message.String20, Value), MsgBoxStyle.Exclamation)
        Return False
    End Function

    Private Function CheckFontNames(ByVal Names As List(Of String)) As Boolean
        If Names Is Nothing Then Return True
        Dim Installed As New List(Of String)
        For Each Name As String In wdApp.FontNames
            Installed.Add(Name)
        Next
        For Each Name As String In Names
            If Name Is Nothing OrElse Not Installed.Contains(Name) Then Return RejectValue(Name)
        Next
        Return True
    End Function

    Private Function CheckRange(ByVal Values As List(Of Single), ByVal Min As Single, ByVal Max As Single) As Boolean
        If Values Is Nothing Then Return True
        For Each Value As Single In Values
            If Value < Min OrElse Value > Max Then Return RejectValue(Value)
        Next
        Return True
    End Function

    Public Function CheckAcceptableVale_FontNameJP(ByVal Values As List(Of String)) As Boolean
        Return CheckFontNames(Values)
    End Function

    Public Function CheckAcceptableVale_FontNameJP_Basic(ByVal Values As List(Of String)) As Boolean
        Return CheckFontNames(Values)
    End Function

    Public Function CheckAcceptableVale_FontNameENG(ByVal Values As List(Of String)) As Boolean
        Return CheckFontNames(Values)
    End Function

    Public Function CheckAcceptableVale_FontNameENG_Basic(ByVal Values As List(Of String)) As Boolean
        Return CheckFontNames(Values)
    End Function

    ''' <summary>
    ''' Word's font sizes run from 1 to 1638 pt in half points.
    ''' </summary>
    Public Function CheckAcceptableVale_FontSize(ByVal Values As List(Of Single)) As Boolean
        If Values Is Nothing Then Return True
        For Each Value As Single In Values
            If Value * 2 <> Math.Floor(Value * 2) Then Return RejectValue(Value)
        Next
        Return CheckRange(Values, 1, 1638)
    End Function

    ''' <summary>
    ''' A named Word color or an RGB value.
    ''' </summary>
    Public Function CheckAcceptableVale_FontColor(ByVal Values As List(Of Word.WdColor)) As Boolean
        If Values Is Nothing Then Return True
        For Each Value As Word.WdColor In Values
            If Not [Enum].IsDefined(GetType(Word.WdColor), Value) AndAlso (Value < 0 OrElse Value > &HFFFFFF) Then Return RejectValue(wdColorToString(Value))
        Next
        Return True
    End Function

    Public Function CheckAcceptableVale_Alignment(ByVal Values As List(Of Word.WdParagraphAlignment)) As Boolean
        If Values Is Nothing Then Return True
        For Each Value As Word.WdParagraphAlignment In Values
            If Not [Enum].IsDefined(GetType(Word.WdParagraphAlignment), Value) Then Return RejectValue(Value)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Indents in points and in characters lie within Word's ±1584 pt (22 in).
    ''' </summary>
    Public Function CheckAcceptableVale_LeftIndent(ByVal Values As List(Of Single), ByVal CharacterValues As List(Of Single)) As Boolean
        Return CheckRange(Values, -1584, 1584) AndAlso CheckRange(CharacterValues, -1584, 1584)
    End Function

    Public Function CheckAcceptableVale_FirstLineIndent(ByVal Values As List(Of Single), ByVal CharacterValues As List(Of Single)) As Boolean
        Return CheckRange(Values, -1584, 1584) AndAlso CheckRange(CharacterValues, -1584, 1584)
    End Function

    Public Function CheckAcceptableVale_SpaceBefore(ByVal Values As List(Of Single)) As Boolean
        Return CheckRange(Values, 0, 1584)
    End Function

    Public Function CheckAcceptableVale_SpaceAfter(ByVal Values As List(Of Single)) As Boolean
        Return CheckRange(Values, 0, 1584)
    End Function
#End Region

#Region "Display_Management"
    ''' <summary>
    ''' What the user sees: messages, errors and progress in 005's message bar beside the active
    ''' window (its close link raises Cancel on every Display_Management in use), the screen
    ''' while a function works (Save/Wait ... Play/Restore), the document views, and the
    ''' add-in's task panes.
    ''' </summary>
    Public Class Display_Management

        ''' <summary>
        ''' The add-in's task panes; ThisAddIn sets this at startup.
        ''' </summary>
        Public Shared CustomTaskPanes As Microsoft.Office.Tools.CustomTaskPaneCollection

        Private Shared WithEvents MessageBar As AP_MessageBar.MessageBar
        Private Shared ProgressMessage As String = ""
        Private Shared ReadOnly Listeners As New List(Of WeakReference)

        ''' <summary>
        ''' Raised when the user closes the message bar of a running function.
        ''' </summary>
        Public Event Cancel()

        Private SavedDocument As Word.Document
        Private SavedViewType As Word.WdViewType
        Private SavedShowAll As Boolean
        Private SavedStart, SavedEnd As Integer
        Private SavedMainStory As Boolean

        Public Sub New()
            SyncLock Listeners
                Listeners.RemoveAll(Function(r As WeakReference) Not r.IsAlive)
                Listeners.Add(New WeakReference(Me))
            End SyncLock
        End Sub

        Private Shared Sub MessageBar_Cancel() Handles MessageBar.Cancel
            Dim Alive As New List(Of Display_Management)
            SyncLock Listeners
                For Each r As WeakReference In Listeners
                    Dim d As Display_Management = TryCast(r.Target, Display_Management)
                    If Not d Is Nothing Then Alive.Add(d)
                Next
            End SyncLock
            For Each d As Display_Management In Alive
                d.OnCancel()
            Next
        End Sub

        Private Sub OnCancel()
            RaiseEvent Cancel()
        End Sub

#Region "Messages"
        ''' <summary>
        ''' The bar is placed at the active Word window. False when there is no window to show it at.
        ''' </summary>
        Private Shared Function PrepareBar() As Boolean
            If MessageBar Is Nothing Then MessageBar = New AP_MessageBar.MessageBar
            Try
                MessageBar.DisplayWindow = wdApp.ActiveWindow
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Indelible keeps the message until it is closed or replaced, instead of fading out.
        ''' Progress marks the text of the work that follows: it stays and heads the progress
        ''' shown by ShowProgress. VisibleClose shows the close link, which also cancels the work.
        ''' Beep sounds when a long run has finished.
        ''' </summary>
        Public Shared Sub ShowMessage(ByVal Message As String, ByVal Indelible As Boolean, ByVal Progress As Boolean, ByVal VisibleClose As Boolean, ByVal Beep As Boolean)
            If Not PrepareBar() Then Exit Sub
            If Progress Then ProgressMessage = Message
            If Indelible OrElse Progress Then
                MessageBar.Show_Indelible(Message, VisibleClose)
            Else
                MessageBar.Show(Message, VisibleClose)
            End If
            If Beep Then Microsoft.VisualBasic.Beep()
        End Sub

        ''' <summary>
        ''' Shows the error until it is closed, and writes it with its detail to the log.
        ''' </summary>
        Public Shared Sub ShowErrorMessage(ByVal Message As String, ByVal ex As Exception)
            If PrepareBar() Then MessageBar.Show_Indelible(Message & " : " & ex.Message, True)
            Try
                AP_Common.Log.Wirte(Message, ex)
            Catch LogError As Exception
                ' Without the installation folder there is no log file; the error was shown.
            End Try
        End Sub

        ''' <summary>
        ''' Percent done (0 to 100) of the work named by the last progress message.
        ''' </summary>
        Public Shared Sub ShowProgress(ByVal Percent As Double)
            If Not PrepareBar() Then Exit Sub
            MessageBar.Show_Progress(CInt(Math.Max(0, Math.Min(100, Percent))), ProgressMessage)
        End Sub

        ''' <summary>
        ''' Lets the bar repaint while the caller keeps the UI thread busy.
        ''' </summary>
        Public Shared Sub RefreshProgress()
            If Not MessageBar Is Nothing Then MessageBar.Refresh_Progress()
        End Sub

        Public Shared Sub ClearMessage()
            If Not MessageBar Is Nothing Then MessageBar.Close()
        End Sub
#End Region

#Region "Screen and views"
        ''' <summary>
        ''' Remembers the active document's view and selection for Restore.
        ''' </summary>
        Public Sub Save()
            SavedDocument = wdApp.ActiveDocument
            With wdApp.ActiveWindow
                SavedViewType = .View.Type
                SavedShowAll = .ActivePane.View.ShowAll
            End With
            SavedStart = wdApp.Selection.Start
            SavedEnd = wdApp.Selection.End
            SavedMainStory = (wdApp.Selection.StoryType = Word.WdStoryType.wdMainTextStory)
        End Sub

        ''' <summary>
        ''' Puts back what Save remembered, if that document is still open; the selection only when
        ''' it was in the body and is still inside it.
        ''' </summary>
        Public Sub Restore()
            If SavedDocument Is Nothing Then Exit Sub
            Try
                With SavedDocument.ActiveWindow
                    .View.Type = SavedViewType
                    .ActivePane.View.ShowAll = SavedShowAll
                End With
                If SavedMainStory AndAlso SavedEnd <= SavedDocument.Content.End Then SavedDocument.Range(SavedStart, SavedEnd).Select()
            Catch ex As Exception
                ' The document was closed in the meantime.
            End Try
        End Sub

        ''' <summary>
        ''' Stops screen updating while a function changes the document.
        ''' </summary>
        Public Sub Wait()
            wdApp.ScreenUpdating = False
            Cursor.Current = Cursors.WaitCursor
        End Sub

        Public Sub Play()
            wdApp.ScreenUpdating = True
            wdApp.ScreenRefresh()
            Cursor.Current = Cursors.Default
        End Sub

        Public Shared Sub Show_NormalView(ByVal Doc As Word.Document)
            With Doc.ActiveWindow
                .ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
                .View.Type = Word.WdViewType.wdNormalView
            End With
        End Sub

        Public Shared Sub Show_PrintView(ByVal Doc As Word.Document)
            Doc.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
        End Sub

        ''' <summary>
        ''' Throws when something may not be inserted at the selection (a table of contents, a
        ''' break, a rotated page): inside a table, outside the body (headers, footers, notes, text
        ''' boxes, comments), a selected span, several paragraphs, or inside a content control,
        ''' each unless allowed.
        ''' </summary>
        Public Shared Sub Check_Selection(ByVal Sel As Word.Selection, ByVal AllowTable As Boolean, ByVal AllowOtherStory As Boolean, ByVal AllowRange As Boolean, ByVal AllowMultiParagraph As Boolean, ByVal AllowContentControl As Boolean)
            If Not AllowTable AndAlso CBool(Sel.Information(Word.WdInformation.wdWithInTable)) Then
                Throw New Exception(My.Resources.AP_ErrorMessage.String16)
            End If
            If Not AllowOtherStory AndAlso Sel.StoryType <> Word.WdStoryType.wdMainTextStory Then
                Throw New Exception(My.Resources.AP_ErrorMessage.String17)
            End If
            If Not AllowRange AndAlso Sel.Start <> Sel.End Then
                Throw New Exception(My.Resources.AP_ErrorMessage.String18)
            End If
            If Not AllowMultiParagraph AndAlso Sel.Paragraphs.Count > 1 Then
                Throw New Exception(My.Resources.AP_ErrorMessage.String19)
            End If
            If Not AllowContentControl Then
                For Each Control As Word.ContentControl In wdApp.ActiveDocument.ContentControls
                    If Control.Range.Start <= Sel.Start AndAlso Sel.End <= Control.Range.End Then Throw New Exception(My.Resources.AP_ErrorMessage.String20)
                Next
            End If
        End Sub
#End Region

#Region "Task panes"
        ''' <summary>
        ''' The pane of that title beside the window, or Nothing.
        ''' </summary>
        Private Shared Function FindPanel(ByVal Window As Object, ByVal Title As String) As Microsoft.Office.Tools.CustomTaskPane
            For Each Pane As Microsoft.Office.Tools.CustomTaskPane In CustomTaskPanes
                If Pane.Title = Title AndAlso Object.Equals(Pane.Window, Window) Then Return Pane
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Shows the control in a new pane of the active window.
        ''' </summary>
        Public Sub Set_CustomPanel(ByVal Control As UserControl, ByVal Title As String)
            Dim Pane As Microsoft.Office.Tools.CustomTaskPane = CustomTaskPanes.Add(Control, Title, wdApp.ActiveWindow)
            Pane.Visible = True
        End Sub

        ''' <summary>
        ''' Shows the active window's pane of that title again; False when it has none.
        ''' </summary>
        Public Function Visible_CustomPanel(ByVal Title As String) As Boolean
            Return Visible_CustomPanel(wdApp.ActiveDocument, Title, True)
        End Function

        ''' <summary>
        ''' Shows or hides the document's pane of that title; False when it has none.
        ''' </summary>
        Public Function Visible_CustomPanel(ByVal Doc As Word.Document, ByVal Title As String, ByVal Visible As Boolean) As Boolean
            Dim Pane As Microsoft.Office.Tools.CustomTaskPane = FindPanel(Doc.ActiveWindow, Title)
            If Pane Is Nothing Then Return False
            Pane.Visible = Visible
            Return True
        End Function

        ''' <summary>
        ''' Closes the panes of that title in all windows of the document.
        ''' </summary>
        Public Sub Remove_CustomPanel(ByVal Doc As Word.Document, ByVal Title As String)
            For Each Window As Word.Window In Doc.Windows
                Dim Pane As Microsoft.Office.Tools.CustomTaskPane = FindPanel(Window, Title)
                If Not Pane Is Nothing Then CustomTaskPanes.Remove(Pane)
            Next
        End Sub

        ''' <summary>
        ''' Closes the active window's pane of that title.
        ''' </summary>
        Public Sub Del_CustomPanel(ByVal Title As String)
            Dim Pane As Microsoft.Office.Tools.CustomTaskPane = FindPanel(wdApp.ActiveWindow, Title)
            If Not Pane Is Nothing Then CustomTaskPanes.Remove(Pane)
        End Sub
#End Region
    End Class
#End Region

#Region "Revision_Management"
    ''' <summary>
    ''' Switches revision tracking and the revision display of the active document for a while
    ''' and puts back what was there before.
    ''' </summary>
    Public Class Revision_Management
        Private TrackDocument As Word.Document
        Private SavedTrackRevisions As Boolean
        Private TrackSaved As Boolean

        Private MarkupView As Word.View
        Private SavedMarkupMode As Word.WdRevisionsMode
        Private MarkupSaved As Boolean

        Private RevisionView As Word.View
        Private SavedShowRevisions As Boolean
        Private SavedRevisionsView As Word.WdRevisionsView
        Private RevisionSaved As Boolean

        Private Sub SaveTracking()
            If TrackSaved Then Exit Sub
            TrackDocument = wdApp.ActiveDocument
            SavedTrackRevisions = TrackDocument.TrackRevisions
            TrackSaved = True
        End Sub

        ''' <summary>
        ''' Changes are no longer tracked until RevRestore.
        ''' </summary>
        Public Sub RevOff()
            SaveTracking()
            TrackDocument.TrackRevisions = False
        End Sub

        ''' <summary>
        ''' Changes are tracked until RevRestore.
        ''' </summary>
        Public Sub RevOn()
            SaveTracking()
            TrackDocument.TrackRevisions = True
        End Sub

        Public Sub RevRestore()
            If Not TrackSaved Then Exit Sub
            TrackDocument.TrackRevisions = SavedTrackRevisions
            TrackSaved = False
        End Sub

        Public Sub RevMarkupModeSave()
            MarkupView = wdApp.ActiveWindow.View
            SavedMarkupMode = MarkupView.MarkupMode
            MarkupSaved = True
        End Sub

        ''' <summary>
        ''' Balloons or inline revisions in the active window.
        ''' </summary>
        Public Sub SetRevMarkupMode(ByVal Mode As Word.WdRevisionsMode)
            wdApp.ActiveWindow.View.MarkupMode = Mode
        End Sub

        Public Sub RevMarkupModeRestore()
            If Not MarkupSaved Then Exit Sub
            MarkupView.MarkupMode = SavedMarkupMode
        End Sub

        Public Sub RevShowRevisionSave()
            RevisionView = wdApp.ActiveWindow.View
            SavedShowRevisions = RevisionView.ShowRevisionsAndComments
            SavedRevisionsView = RevisionView.RevisionsView
            RevisionSaved = True
        End Sub

        ''' <summary>
        ''' Shows or hides revisions, as the final or the original document.
        ''' </summary>
        Public Sub SetRevShowRevision(ByVal Show As Boolean, ByVal View As Word.WdRevisionsView)
            With wdApp.ActiveWindow.View
                .ShowRevisionsAndComments = Show
                .RevisionsView = View
            End With
        End Sub

        Public Sub RevShowRevisionRestore()
            If Not RevisionSaved Then Exit Sub
            RevisionView.ShowRevisionsAndComments = SavedShowRevisions
            RevisionView.RevisionsView = SavedRevisionsView
        End Sub
    End Class
#End Region

End Module
