' Describes findings from a template check on a Word document and, for most of them, writes the
' template's setting back into Word. Every class derives from Converter_Core and overrides the
' same members: pMessage and pDetail build text from AP_Message resource strings, pCheckType and
' pErrorLevel classify the finding, the two pInvalid flags are fixed per class or derived from
' Range, and FunctionExecuter makes the change. A font finding targets either text (it holds a
' Range) or a style of the active document (it holds only a StyleName), and each Range Is Nothing
' test picks between those two cases. The font subclasses share one FunctionExecuter in
' TF_Converter_Font that takes the Word property from the class name, so a subclass's name suffix
' and its Value member must fit a writable Word Font property; TF_Converter_Font_Name writes its
' own properties instead.
Imports Microsoft.Office.Interop.Word

''' <summary>
''' Finding of check type CheckType_ExceptionStyle for a style name and a range; running it changes
''' nothing in the document.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ExceptionStyle
    Inherits Converter_Core

    ''' <summary>
    ''' A class-level Dim is private, so code outside this class reads and changes the level only
    ''' through pErrorLevel.
    ''' </summary>
    Dim ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String

    ''' <summary>
    ''' Leaves every field at its default: StyleName is Nothing and ErrorLevel holds the enum's zero
    ''' value.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The range is handed to the base constructor; ErrorLevel and StyleName are kept here for the
    ''' level and text properties.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
    End Sub

    ''' <summary>
    ''' The body is empty, so executing this finding leaves Word untouched, in line with
    ''' pInvalidConvert returning False below.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' StyleName fills placeholder {0} of String611; a StyleName of Nothing formats as an
            ' empty string rather than failing.
            Return String.Format(My.Resources.AP_Message.String611, StyleName)
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property

    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            ' Fixed for the class, not computed from the range or the style.
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' Uses the same single StyleName argument as pDetail, so the two texts differ only in
            ' their resource string.
            Return String.Format(My.Resources.AP_Message.String612, StyleName)
        End Get
    End Property

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_ExceptionStyle
        End Get
    End Property
End Class

''' <summary>
''' Finding for one style of the active document whose fix sets that style's BaseStyle to the style
''' name held in Value; it is built without a range and reports CheckType_StyleFormat.
''' </summary>
<Serializable()> _
Public Class TF_Converter_StyleFormat_BaseStyle
    Inherits Converter_Core

    ''' <summary>
    ''' Private, as in the other classes with a Dim field; pErrorLevel is the only way in from
    ''' outside.
    ''' </summary>
    Dim ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String
    ''' <summary>
    ''' A style name, passed as a string to Word's BaseStyle when the finding is executed.
    ''' </summary>
    Public Value As String

    ''' <summary>
    ''' Parameterless form leaves StyleName and Value as Nothing, so FunctionExecuter must not run
    ''' on such an instance until both are set.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' No range is passed to the base: the finding concerns the style definition, which
    ''' FunctionExecuter looks up by StyleName at the moment it runs.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As String)
        MyBase.New()
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Sets the style's base style in the active document to Value, the template's one.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' The style is taken from whichever document is active when this runs, not from one stored
        ' on the object, so the checked document must still be active; a StyleName that document
        ' lacks makes the Styles lookup raise an error from Word.
        WD_Common.wdApp.ActiveDocument.Styles(StyleName).BaseStyle = Value
    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' {0} is the style and {1} the template's base style name, in that order in String613.
            Return String.Format(My.Resources.AP_Message.String613, StyleName, Value)
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property

    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            ' Fixed for the class: this finding always has a FunctionExecuter that writes to Word.
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' Only the style name goes into the message; the target value appears in pDetail
            ' alone.
            Return String.Format(My.Resources.AP_Message.String614, StyleName)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the base style finding, but the fix writes the style that Word applies to the
''' paragraph after one in StyleName.
''' </summary>
<Serializable()> _
Public Class TF_Converter_StyleFormat_NextParagraphStyle
    Inherits Converter_Core

    Dim ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String
    ''' <summary>
    ''' A style name, assigned as a string to Word's NextParagraphStyle when executed.
    ''' </summary>
    Public Value As String

    Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Built without a range, like the base style finding; StyleName alone locates the target when
    ''' FunctionExecuter runs.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As String)
        MyBase.New()
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Sets the style's next paragraph style in the active document to Value, the template's one.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' Same lookup rule as the base style fix: the active document at call time, found by
        ' StyleName.
        WD_Common.wdApp.ActiveDocument.Styles(StyleName).NextParagraphStyle = Value
    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' {0} is the style and {1} the template's next paragraph style, formatted into
            ' String615.
            Return String.Format(My.Resources.AP_Message.String615, StyleName, Value)
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property

    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' As with the base style finding, the message names only the style.
            Return String.Format(My.Resources.AP_Message.String616, StyleName)
        End Get
    End Property
End Class


''' <summary>
''' Shared base of the font findings. Each subclass adds a public Value typed for its Word property,
''' and its constructors choose between a range-level finding and a style-level one.
''' </summary>
<Serializable()> _
Public MustInherit Class TF_Converter_Font 'Font Format
    Inherits Converter_Core

    ''' <summary>
    ''' Protected, unlike the private Dim fields above, so that the constructors here and any
    ''' subclass code can set it.
    ''' </summary>
    Protected ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String

    ''' <summary>
    ''' The same class reports two check types: a style-level font finding groups with the style
    ''' format findings, a range-level one with CheckType_Font.
    ''' </summary>
    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            If Range Is Nothing Then
                Return TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
            Else
                Return TF_Checker.TF_Checker_CheckType.CheckType_Font
            End If
        End Get
    End Property

    ''' <summary>
    ''' Read and write access to the level that one of the constructors below set.
    ''' </summary>
    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property


    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            ' Fixed for all font findings: each has a FunctionExecuter that writes to Word.
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            ' True only when a range was given; a finding built with the (ErrorLevel, StyleName)
            ' constructor returns False.
            Return Not Range Is Nothing
        End Get
    End Property

    ''' <summary>
    ''' Applies Value, the template's setting, to the font the finding was made for. The Word font
    ''' property is the last part of the class name (TF_Converter_Font_Bold sets Bold), FontColor
    ''' and FontSize standing for Color and Size. TF_Converter_Font_Name overrides this.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' Takes the text after the last underscore of the runtime type name: for
        ' TF_Converter_Font_FontSize, LastIndexOf("_") points just before "FontSize", so the
        ' substring is "FontSize".
        Dim PropertyName As String = Me.GetType.Name.Substring(Me.GetType.Name.LastIndexOf("_") + 1)
        ' The replacements act on the suffix only: "FontSize" becomes "Size" and "FontColor"
        ' becomes "Color", while suffixes such as Bold, Italic, UnderLine, EmphasisMark or Shadow
        ' are passed on unchanged as the Word property name.
        PropertyName = PropertyName.Replace("FontColor", "Color").Replace("FontSize", "Size")
        ' Late-bound assignment on the target font. Value is read by name because this base
        ' declares none and each subclass declares its own Value with a different type (Boolean,
        ' Single, WdColor, WdUnderline or WdEmphasisMark). A subclass with no Value member, or
        ' whose suffix names no writable Font property, therefore fails at run time, not at
        ' compile time. Only the member named Value is read here.
        CallByName(TargetFont(), PropertyName, CallType.Let, CallByName(Me, "Value", CallType.Get))
    End Sub

    ''' <summary>
    ''' The range's font, or the style's font in the active document when there is no range. The
    ''' TF_Converter_ListFont classes get the font of the list level's number instead.
    ''' </summary>
    Protected Function TargetFont() As Microsoft.Office.Interop.Word.Font
        ' A prefix test on the runtime type name; no class in this file starts with that prefix,
        ' so all of them take the plain Font branches.
        Dim ListFont As Boolean = Me.GetType.Name.StartsWith("TF_Converter_ListFont_")
        ' The range wins: when a range is present the style named in StyleName is not touched,
        ' even if it is set.
        If Range Is Nothing Then
            ' Resolved in the document that is active at the time of the call, by name.
            Dim TargetStyle As Style = WD_Common.wdApp.ActiveDocument.Styles(StyleName)
            ' The list level is the one the style itself is linked to, read from its
            ' ListLevelNumber.
            If ListFont Then Return TargetStyle.ListTemplate.ListLevels(TargetStyle.ListLevelNumber).Font
            Return TargetStyle.Font
        End If
        ' For a range, the list template and level come from the range's own ListFormat, so the
        ' font changed belongs to that list level rather than to the range's text.
        If ListFont Then Return Range.ListFormat.ListTemplate.ListLevels(Range.ListFormat.ListLevelNumber).Font
        Return Range.Font
    End Function

    ''' <summary>
    ''' Range-level constructor: the range goes to the base and decides the branch that pCheckType,
    ''' pInvalidFind and TargetFont take.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
    End Sub

    ''' <summary>
    ''' Leaves StyleName Nothing and passes no range, so a finding built this way has no target
    ''' until its fields are set.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Style-level constructor: no range reaches the base, so the members that test Range Is
    ''' Nothing take their style branch.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String)
        MyBase.New()
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
    End Sub
End Class

''' <summary>
''' Font name finding with separate names for Far East and Latin text rather than a single Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_Name
    Inherits TF_Converter_Font
    ''' <summary>
    ''' Written to NameFarEast when not empty.
    ''' </summary>
    Public Value_JP As String
    ''' <summary>
    ''' Written to NameAscii when not empty.
    ''' </summary>
    Public Value_ENG As String
    ''' <summary>
    ''' Only the first constructor sets the three list names; every other constructor leaves them
    ''' Nothing.
    ''' </summary>
    Public ListValue_JP As String
    Public ListValue_Ascii As String
    Public ListValue_Other As String

    ''' <summary>
    ''' Full form with list names; the range goes to the range-level base constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                   ByVal Value_JP As String, ByVal Value_ENG As String, _
                   ByVal ListValue_JP As String, ByVal ListValue_Ascii As String, ByVal ListValue_Other As String)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value_JP = Value_JP
        Me.Value_ENG = Value_ENG
        Me.ListValue_JP = ListValue_JP
        Me.ListValue_Ascii = ListValue_Ascii
        Me.ListValue_Other = ListValue_Other
    End Sub

    ''' <summary>
    ''' Same as the full form but the list names stay Nothing.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                 ByVal Value_JP As String, ByVal Value_ENG As String)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value_JP = Value_JP
        Me.Value_ENG = Value_ENG
    End Sub

    ''' <summary>
    ''' Leaves both names Nothing, so FunctionExecuter writes nothing until they are set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Style-level form: no range, so TargetFont resolves the style named here in the active
    ''' document.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, _
                   ByVal Value_JP As String, ByVal Value_ENG As String)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value_JP = Value_JP
        Me.Value_ENG = Value_ENG
    End Sub

    ''' <summary>
    ''' Writes each template name that is not empty: Value_JP as the Far East font, Value_ENG as the
    ''' Latin font.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' Replaces the base version, which would derive the property "Name" and read a member
        ' named Value that this class does not declare. TargetFont still gives the same
        ' range-or-style target.
        With TargetFont()
            ' In VB, a string compares equal to "" when it is Nothing as well as when it is empty,
            ' so an unset name is skipped too and that font name is left as it is.
            If Value_JP <> "" Then .NameFarEast = Value_JP
            If Value_ENG <> "" Then .NameAscii = Value_ENG
        End With
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Dim Output As String
            ' Starts empty so that each part is added only when its name is set.
            Output = ""
            ' Example: Value_JP "A" and Value_ENG "B" give String617 with "A", then ", ", then
            ' String618 with "B"; with only Value_ENG set, the comma is not added and Output is
            ' the String618 part alone.
            If Value_JP <> "" Then Output += String.Format(My.Resources.AP_Message.String617, Value_JP)
            If Value_ENG <> "" Then
                If Output <> "" Then Output += ", "
                Output += String.Format(My.Resources.AP_Message.String618, Value_ENG)
            End If
            ' Output is wrapped in String619 for a style-level finding or String620 for a
            ' range-level one; when both names are empty it goes in as an empty string.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String619, StyleName, Output)
            Else
                Return String.Format(My.Resources.AP_Message.String620, StyleName, Output)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' The message picks its resource by the same range test as the detail.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String621, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String622, StyleName)
            End If
        End Get
    End Property

End Class


''' <summary>
''' Italic finding; the base FunctionExecuter takes "Italic" from the class name and writes this
''' Boolean Value to the target font.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_Italic 'Italic
    Inherits TF_Converter_Font
    ''' <summary>
    ''' Target setting for the font; the only member the base FunctionExecuter reads.
    ''' </summary>
    Public Value As Boolean
    ''' <summary>
    ''' Set only by the five-argument constructor; otherwise False.
    ''' </summary>
    Public ListValue As Boolean

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                  ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Style-level form; the range is left unset by the base constructor that takes no range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Four resource strings cover the cases: style or range, crossed with Value True
                ' or False; StyleName fills {0} in each.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String623, StyleName) Else Return String.Format(My.Resources.AP_Message.String624, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String625, StyleName) Else Return String.Format(My.Resources.AP_Message.String626, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' Message text depends only on the range test, not on Value.
                Return String.Format(My.Resources.AP_Message.String627, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String628, StyleName)
            End If
        End Get
    End Property
End Class




''' <summary>
''' Bold finding; the name suffix "Bold" is the Word property the base FunctionExecuter writes with
''' this Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_Bold 'bold
    Inherits TF_Converter_Font
    Public Value As Boolean
    Public ListValue As Boolean

    ''' <summary>
    ''' Range-level form with a list value; the range picks the CheckType_Font branch.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                 ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Same four-way choice as the italic detail, with resources 629 to 632.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String629, StyleName) Else Return String.Format(My.Resources.AP_Message.String630, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String631, StyleName) Else Return String.Format(My.Resources.AP_Message.String632, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String633, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String634, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Size finding; the suffix "FontSize" is mapped to Word's Size property, which takes the Single
''' Value as the font size in points.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_FontSize 'Size
    Inherits TF_Converter_Font
    ''' <summary>
    ''' Single so it can hold fractional sizes such as 10.5.
    ''' </summary>
    Public Value As Single
    Public ListValue As Single


    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                  ByVal Value As Single, ByVal ListValue As Single)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Single)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Style-level form; FunctionExecuter then sets the size of the named style's font.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Value.ToString uses the current culture, so 10.5 may read as "10,5" where a
                ' comma is the decimal sign.
                Return String.Format(My.Resources.AP_Message.String635, StyleName, Value.ToString)
            Else
                Return String.Format(My.Resources.AP_Message.String636, StyleName, Value.ToString)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' As in the other font findings, the message names only the style.
                Return String.Format(My.Resources.AP_Message.String637, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String638, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Colour finding; the suffix "FontColor" is mapped to Word's Color property, which receives the
''' WdColor Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_FontColor 'Color
    Inherits TF_Converter_Font
    ''' <summary>
    ''' A WdColor enum value; WD_Common.wdColorToString turns it into text for pDetail.
    ''' </summary>
    Public Value As WdColor
    Public ListValue As WdColor

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdColor, ByVal ListValue As WdColor)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdColor)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Style-level form; the colour is then written to the named style's font.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As WdColor)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' {0} is the style and {1} the colour as text from WD_Common.wdColorToString.
                Return String.Format(My.Resources.AP_Message.String639, StyleName, WD_Common.wdColorToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String640, StyleName, WD_Common.wdColorToString(Value))
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' Message resource is chosen by the range test alone, as for the other font
                ' findings.
                Return String.Format(My.Resources.AP_Message.String641, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String642, StyleName)
            End If
        End Get
    End Property
End Class


''' <summary>
''' Underline finding; "UnderLine", the suffix of the class name, is the property name the base
''' FunctionExecuter passes to CallByName with this WdUnderline Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_UnderLine 'Underline
    Inherits TF_Converter_Font
    ''' <summary>
    ''' A WdUnderline enum value, formatted for pDetail by WD_Common.wdUnderlineToString.
    ''' </summary>
    Public Value As WdUnderline
    Public ListValue As WdUnderline

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdUnderline, ByVal ListValue As WdUnderline)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdUnderline)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Style-level form; the underline is then set on the named style's font.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As WdUnderline)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' {1} is the underline as text from WD_Common.wdUnderlineToString.
                Return String.Format(My.Resources.AP_Message.String643, StyleName, WD_Common.wdUnderlineToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String644, StyleName, WD_Common.wdUnderlineToString(Value))
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String645, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String646, StyleName)
            End If
        End Get
    End Property
End Class


''' <summary>
''' Underline colour finding; its suffix "UnderLineColor" contains no "FontColor", so it passes the
''' replacements unchanged and is used as the property name.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_UnderLineColor 'UnderlineColor
    Inherits TF_Converter_Font
    ''' <summary>
    ''' A WdColor written as the underline colour, separate from the text colour of the colour
    ''' finding.
    ''' </summary>
    Public Value As WdColor
    Public ListValue As WdColor

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdColor, ByVal ListValue As WdColor)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdColor)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As WdColor)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Same colour formatting helper as the colour finding, with its own resources 647
                ' and 648.
                Return String.Format(My.Resources.AP_Message.String647, StyleName, WD_Common.wdColorToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String648, StyleName, WD_Common.wdColorToString(Value))
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String649, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String650, StyleName)
            End If
        End Get
    End Property
End Class


''' <summary>
''' Emphasis mark finding; the suffix "EmphasisMark" is the property the base FunctionExecuter
''' writes with this WdEmphasisMark Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_EmphasisMark 'EmphasisMark
    Inherits TF_Converter_Font
    ''' <summary>
    ''' A WdEmphasisMark enum value, formatted for pDetail by WD_Common.wdEmphasisMarkToString.
    ''' </summary>
    Public Value As WdEmphasisMark
    Public ListValue As WdEmphasisMark

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdEmphasisMark, ByVal ListValue As WdEmphasisMark)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As WdEmphasisMark)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As WdEmphasisMark)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' {1} is the mark as text from WD_Common.wdEmphasisMarkToString.
                Return String.Format(My.Resources.AP_Message.String651, StyleName, WD_Common.wdEmphasisMarkToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String652, StyleName, WD_Common.wdEmphasisMarkToString(Value))
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String653, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String654, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Strikethrough finding; the suffix "StrikeThrough" names the Boolean font property written by the
''' base FunctionExecuter.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_StrikeThrough 'strikethrough
    Inherits TF_Converter_Font
    Public Value As Boolean
    Public ListValue As Boolean

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Four-way choice on style or range and on Value, with resources 655 to 658.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String655, StyleName) Else Return String.Format(My.Resources.AP_Message.String656, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String657, StyleName) Else Return String.Format(My.Resources.AP_Message.String658, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String659, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String660, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Double strikethrough finding; its suffix "DoubleStrikeThrough" names the property written with
''' this Boolean Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_DoubleStrikeThrough 'DoubleStrikeThrough
    Inherits TF_Converter_Font
    Public Value As Boolean
    Public ListValue As Boolean

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Same four-way choice, with resources 661 to 664.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String661, StyleName) Else Return String.Format(My.Resources.AP_Message.String662, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String663, StyleName) Else Return String.Format(My.Resources.AP_Message.String664, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String665, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String666, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Superscript finding; the suffix "Superscript" names the Boolean font property the base
''' FunctionExecuter writes.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_Superscript 'Superscript
    Inherits TF_Converter_Font
    Public Value As Boolean
    Public ListValue As Boolean

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
               ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Four-way choice on style or range and on Value, with resources 667 to 670.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String667, StyleName) Else Return String.Format(My.Resources.AP_Message.String668, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String669, StyleName) Else Return String.Format(My.Resources.AP_Message.String670, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String671, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String672, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Subscript finding; the suffix "Subscript" names the Boolean font property written with this
''' Value.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_Subscript 'Subscript
    Inherits TF_Converter_Font
    Public Value As Boolean
    Public ListValue As Boolean

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
             ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Four-way choice, with resources 673 to 676.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String673, StyleName) Else Return String.Format(My.Resources.AP_Message.String674, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String675, StyleName) Else Return String.Format(My.Resources.AP_Message.String676, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String677, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String678, StyleName)
            End If
        End Get
    End Property
End Class

''' <summary>
''' Shadow finding; the suffix "Shadow" names the Boolean font property the base FunctionExecuter
''' writes.
''' </summary>
<Serializable()> Public Class TF_Converter_Font_Shadow 'Shadow
    Inherits TF_Converter_Font
    Public Value As Boolean
    Public ListValue As Boolean

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                    ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Range, ByVal StyleName As String, _
                ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Four-way choice on style or range and on Value, with resources 679 to 682.
                If Value = True Then Return String.Format(My.Resources.AP_Message.String679, StyleName) Else Return String.Format(My.Resources.AP_Message.String680, StyleName)
            Else
                If Value = True Then Return String.Format(My.Resources.AP_Message.String681, StyleName) Else Return String.Format(My.Resources.AP_Message.String682, StyleName)
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' Message resource chosen by the range test alone, 683 for a style and 684 for a
                ' range.
                Return String.Format(My.Resources.AP_Message.String683, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String684, StyleName)
            End If
        End Get
    End Property
End Class
