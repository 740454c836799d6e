' Builds the finding objects that describe formatting differences for list fonts and paragraphs,
' and applies the fix for paragraphs. Each list-font class extends the font converter for the same
' property and replaces only the two user-facing texts, pDetail and pMessage. Each text comes from
' a resource format string. The string is chosen by whether a Word range is attached and, for
' on/off settings, by Value, and it is filled with the style name and sometimes the value.
' TF_Converter_Paragraph holds the error level and style name that paragraph findings share,
' derives the check type from the range, and applies a fix by late binding. The derived class name
' picks the ParagraphFormat property to write, and the class's Value supplies the setting.
Option Explicit On

Imports Microsoft.Office.Interop.Word

''' <summary>  
''' リストフォントの強調マーク
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_EmphasisMark
    Inherits TF_Converter_Font_EmphasisMark

    ''' <summary>
    ''' The detail text has two arguments: the style name as {0} and the mark as {1}, which
    ''' WD_Common.wdEmphasisMarkToString turns into text. The two branches differ only in which
    ''' resource string is used.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' A Nothing range picks the first string. Both strings take the same two arguments, so
            ' either can be reworded without changing the call.
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String779, Me.StyleName, WD_Common.wdEmphasisMarkToString(Me.Value))

            Else
                Return String.Format(My.Resources.AP_Message.String780, Me.StyleName, WD_Common.wdEmphasisMarkToString(Me.Value))
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message ignores Value. It depends only on whether a range is set and passes just the
    ''' style name as {0}.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String781, Me.StyleName)

            Else
                Return String.Format(My.Resources.AP_Message.String782, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an instance with no error level, range, style name or mark set. Any caller that uses
    ''' it must fill these in before pDetail or pMessage read them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' In the range-bound form, all four arguments go unchanged to the emphasis-mark font base. The
    ''' overrides above read them back through Range, StyleName and Value.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Microsoft.Office.Interop.Word.WdEmphasisMark)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This form hands no range to the base constructor. Only the error level, style name and mark
    ''' are passed on.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Microsoft.Office.Interop.Word.WdEmphasisMark)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub

End Class

''' <summary>  
''' リストフォントの打ち消し線
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_StrikeThrough
    Inherits TF_Converter_Font_StrikeThrough


    ''' <summary>
    ''' There are four texts, chosen first by whether a range is attached and then by Value. For
    ''' example, a range-bound finding with Value False returns String786 formatted with the style
    ''' name. Neither branch inserts the flag itself, so the wording of each string must carry the
    ''' on/off meaning.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String783, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String784, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String785, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String786, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the range test matters here. True and False findings share one message per branch, and
    ''' the style name fills {0}.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String787, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String788, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its default. The typed constructors below are the ones that pass data
    ''' to the strike-through base.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the Boolean setting to the base along with the range. pDetail later branches on that
    ''' same Value.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This variant gives the base no range. It keeps the same argument order as the range-bound
    ''' one, minus Range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class


''' <summary>  
''' リストフォントの二重取り消し線
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_DoubleStrikeThrough
    Inherits TF_Converter_Font_DoubleStrikeThrough

    ''' <summary>
    ''' Same two-level choice as the other on/off classes: range present or not, then Value True or
    ''' False. With no range and Value True, String789 is used.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String789, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String790, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String791, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String792, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Value is not consulted. Two strings cover the range and no-range cases, each taking only the
    ''' style name.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String793, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String794, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an instance with nothing set, for callers that fill the fields later.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards the range, style and Boolean setting unchanged to the double-strike-through font
    ''' base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Passes no range to the base; otherwise identical to the constructor above.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの上付き
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Superscript
    Inherits TF_Converter_Font_Superscript

    ''' <summary>
    ''' For superscript, the four resource strings map to the combinations of range present or
    ''' absent and Value True or False. Every branch passes only the style name, never the flag.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String795, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String796, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String797, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String798, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Value does not affect the message. It depends on whether a range is attached, with the style
    ''' name as {0}.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String799, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String800, Me.StyleName)
            End If
        End Get
    End Property
    ''' <summary>
    ''' The default constructor sets no style name or value.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' All four arguments go straight to the superscript font base; this class adds no fields of
    ''' its own.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This variant omits the range and forwards the rest unchanged.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの下付き
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Subscript
    Inherits TF_Converter_Font_Subscript

    ''' <summary>
    ''' Subscript follows the same pattern. For example, with a range attached and Value False, the
    ''' result is String804 with the style name in {0}.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String801, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String802, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String803, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String804, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Two strings, chosen only by the presence of a range.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String805, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String806, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction with no fields assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The range-bound form forwards everything to the subscript font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' The form without a range forwards the remaining three arguments.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの影
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Shadow
    Inherits TF_Converter_Font_Shadow


    ''' <summary>
    ''' The shadow detail picks one of four strings from the range test and the Boolean Value.
    ''' Because the flag is not an argument, swapping the True and False strings would invert what
    ''' the user reads.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String807, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String808, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String809, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String810, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message is independent of Value. Each branch supplies only the style name.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String811, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String812, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an empty instance; nothing is forwarded to the shadow base beyond its own default
    ''' construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the range, style name and on/off setting to the shadow font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This variant omits the range argument.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub

End Class

''' <summary>  
''' リストフォントの中抜き
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Outline
    Inherits TF_Converter_Font_Outline


    ''' <summary>
    ''' For outline, the choice is again range first, then Value, giving four distinct resource
    ''' strings that all take just the style name.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String813, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String814, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String815, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String816, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the range decides the message string.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String817, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String818, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' The default constructor leaves the style name and value unset.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards all arguments unchanged to the outline font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Forwards the arguments with no range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの浮き出し
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Emboss
    Inherits TF_Converter_Font_Emboss

    ''' <summary>
    ''' For emboss, the four strings cover range presence crossed with True or False. For example,
    ''' no range with Value False yields String820.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String819, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String820, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String821, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String822, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message ignores Value and formats only the style name.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String823, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String824, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction with no data set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Hands the range, style name and flag to the emboss font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but no range is passed to the base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの刻み込み
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Engrave
    Inherits TF_Converter_Font_Engrave


    ''' <summary>
    ''' For engrave, the same four-way selection applies. Value affects only which string is chosen,
    ''' not the arguments.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String825, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String826, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String827, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String828, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Two message strings, split only by whether a range is set.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String829, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String830, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an empty instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes everything to the engrave font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Omits the range and forwards the rest.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub

End Class

''' <summary>  
''' リストフォントのスモールキャップス
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_SmallCaps
    Inherits TF_Converter_Font_SmallCaps


    ''' <summary>
    ''' For small caps, a range-bound finding with Value True returns String833. Every string
    ''' receives only the style name as {0}.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String831, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String832, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String833, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String834, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Value plays no part in the message; only the range presence does.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String835, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String836, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction; no fields are assigned here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards the range, style name and setting to the small-caps font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This variant passes no range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントのオールキャップス
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_AllCaps
    Inherits TF_Converter_Font_AllCaps


    ''' <summary>
    ''' The all-caps detail uses the four-string pattern: range test first, then Value.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String837, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String838, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String839, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String840, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message has two strings, chosen by the range alone.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String841, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String842, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an empty instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the range, style name and flag to the all-caps font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This form omits the range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの非表示
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Hidden
    Inherits TF_Converter_Font_Hidden


    ''' <summary>
    ''' For hidden text, the strings are chosen by range presence and Value. As in the other on/off
    ''' classes, only the style name is inserted.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String843, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String844, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String845, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String846, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message depends on the range only.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String847, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String848, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default constructor with no fields set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' Forwards all four arguments to the hidden-font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Forwards the arguments without a range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントのスケーリング
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Scaling
    Inherits TF_Converter_Font_Scaling


    ''' <summary>
    ''' Scaling is an Integer and is always inserted as {1} via ToString, so Value 90 appears as
    ''' "90". No value gets a separate wording, unlike spacing and position.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String849, _
                                     Me.StyleName, _
                                     Me.Value.ToString())
            Else
                Return String.Format(My.Resources.AP_Message.String850, _
                                     Me.StyleName, _
                                     Me.Value.ToString())
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message depends only on whether a range exists, with the style name as {0}.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String851, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String852, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an instance with no scaling value set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Value here is an Integer, matching the scaling font base this forwards to.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Integer)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Integer variant without a range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Integer)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの間隔
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Spacing
    Inherits TF_Converter_Font_Spacing


    ''' <summary>
    ''' A spacing of exactly 0 gets its own string with no number. Any other Single, including
    ''' negatives, is inserted as {1} using Single.ToString, which follows the current culture. For
    ''' example, 1.5 may appear as "1.5" or "1,5" depending on the culture.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                ' This equality test on a Single is exact, so a value such as 0.0001 takes the
                ' numbered string.
                If (Me.Value = 0) Then
                    Return String.Format(My.Resources.AP_Message.String853, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String854, _
                                         Me.StyleName, _
                                         Me.Value.ToString())
                End If
            Else
                If (Me.Value = 0) Then
                    Return String.Format(My.Resources.AP_Message.String855, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String856, _
                                         Me.StyleName, _
                                         Me.Value.ToString())
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Spacing messages ignore Value and depend only on the range.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String857, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String858, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction with spacing left unset.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Value is a Single here, matching the spacing font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Single)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Single variant without a range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Single)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub

End Class

''' <summary>  
''' リストフォントの位置
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Position
    Inherits TF_Converter_Font_Position

    ''' <summary>
    ''' Position 0 has a dedicated string without a number. Any other Integer, such as -3, is passed
    ''' as {1} in text form.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value = 0) Then
                    Return String.Format(My.Resources.AP_Message.String859, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String860, _
                                         Me.StyleName, _
                                         Me.Value.ToString())
                End If
            Else
                If (Me.Value = 0) Then
                    Return String.Format(My.Resources.AP_Message.String861, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String862, _
                                         Me.StyleName, Me.Value.ToString())
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Two message strings, chosen by the range alone.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String863, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String864, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an instance with no position value.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Value is an Integer here, matching the position font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Integer)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Integer variant that omits the range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Integer)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントのカーニング
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_Kerning
    Inherits TF_Converter_Font_Kerning

    ''' <summary>
    ''' Kerning always inserts the Single value as {1}, including 0, so there is no zero-specific
    ''' wording here. The number is formatted with the current culture.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String865, _
                                     Me.StyleName, _
                                     Me.Value.ToString())
            Else
                Return String.Format(My.Resources.AP_Message.String866, _
                                     Me.StyleName, _
                                     Me.Value.ToString())
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message uses only the style name and the range test.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String867, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String868, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction with kerning left unset.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Value is a Single here, matching the kerning font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Single)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' Single variant without a range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Single)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>  
''' リストフォントの希望文字列間隔で設定の解除
''' </summary>  
<Serializable()> _
Public Class TF_Converter_ListFont_DisableCharacterSpaceGrid
    Inherits TF_Converter_Font_DisableCharacterSpaceGrid

    ''' <summary>
    ''' The character-grid flag follows the on/off pattern: range presence, then Value, selects one
    ''' of four strings that take only the style name.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String869, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String870, Me.StyleName)
                End If
            Else
                If (Me.Value) Then
                    Return String.Format(My.Resources.AP_Message.String871, Me.StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String872, Me.StyleName)
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message is chosen by range presence alone.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String873, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String874, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Creates an instance with no flag set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the range, style name and flag to the matching font base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub

    ''' <summary>
    ''' This variant omits the range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class


''' <summary>  
''' 段落用コンバーターのコアクラス
''' </summary>  
<Serializable()> _
Public MustInherit Class TF_Converter_Paragraph
    Inherits Converter_Core

    ''' <summary>
    ''' Backing store for pErrorLevel, assigned by both data-carrying constructors.
    ''' </summary>
    Protected ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Names the style the finding concerns. It appears in every message and, when there is no
    ''' range, is used to look the style up in the active document.
    ''' </summary>
    Public StyleName As String

    ''' <summary>
    ''' A finding without a range is classed as a style-format check; one with a range is classed as
    ''' a paragraph check.
    ''' </summary>
    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            If Me.Range Is Nothing Then
                Return TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
            Else
                Return TF_Checker.TF_Checker_CheckType.CheckType_Paragraph
            End If
        End Get
    End Property

    ''' <summary>
    ''' A plain read/write wrapper over the ErrorLevel field, so the level can be changed after
    ''' construction.
    ''' </summary>
    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.ErrorLevel
        End Get
        Set(ByVal Value As TF_Checker.TF_Checker_ErrorLevel)
            Me.ErrorLevel = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True regardless of range, style or value.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' True only when a range is attached, so a style-only finding returns False.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return Not Me.Range Is Nothing
        End Get
    End Property

    ''' <summary>
    ''' Applies Value, the template's setting, to the paragraph format the finding was made for.
    ''' The property is the last part of the class name (TF_Converter_Paragraph_KeepTogether sets
    ''' KeepTogether). The classes that hold several values override this.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' Trace: for TF_Converter_Paragraph_OutlineLevel, Substring of the 23-character prefix
        ' length yields "OutlineLevel", so TargetFormat().OutlineLevel is set to Value. Renaming a
        ' derived class changes which property is written. A suffix that is not a ParagraphFormat
        ' property, or a class without a Value member, fails only at run time because both calls
        ' are late-bound.
        CallByName(TargetFormat(), Me.GetType.Name.Substring("TF_Converter_Paragraph_".Length), CallType.Let, CallByName(Me, "Value", CallType.Get))
    End Sub

    ''' <summary>
    ''' The range's paragraph format, or the style's in the active document when there is no range.
    ''' </summary>
    Protected Function TargetFormat() As ParagraphFormat
        ' The style is looked up by name on each call, so StyleName must match a style in the
        ' document active at that moment, not merely when the finding was made.
        If Me.Range Is Nothing Then Return WD_Common.wdApp.ActiveDocument.Styles(Me.StyleName).ParagraphFormat
        ' With a range, the change goes to that range's own paragraph formatting and leaves the
        ' style untouched.
        Return Me.Range.ParagraphFormat
    End Function

    ''' <summary>
    ''' Creates an instance with no error level or style name; derived default constructors chain
    ''' here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The range goes to Converter_Core, while the error level and style name are kept in this
    ''' class.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
    End Sub

    ''' <summary>
    ''' No range is given to the base here; the implicit parameterless base constructor runs before
    ''' the two assignments.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
    End Sub

End Class


''' <summary>  
''' 段落の配置
''' </summary>  
<Serializable()> _
Public Class TF_Converter_Paragraph_Alignment
    Inherits TF_Converter_Paragraph

    ''' <summary>
    ''' The alignment to apply. The inherited FunctionExecuter writes it to
    ''' ParagraphFormat.Alignment, which is selected by this class's name suffix, so the field must
    ''' stay named Value.
    ''' </summary>
    Public Value As WdParagraphAlignment

    ''' <summary>
    ''' Formats the style name as {0} and the alignment, converted to text by
    ''' WD_Common.wdParagraphAlignmentToString, as {1}. The resource string depends on whether a
    ''' range is attached.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String875, Me.StyleName, WD_Common.wdParagraphAlignmentToString(Me.Value))
            Else
                Return String.Format(My.Resources.AP_Message.String876, Me.StyleName, WD_Common.wdParagraphAlignmentToString(Me.Value))
            End If
        End Get
    End Property

    ''' <summary>
    ''' The message omits the alignment and depends only on range presence.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String877, Me.StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String878, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction leaves Value at the enum's default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base stores the error level, range and style; only Value is assigned here.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As WdParagraphAlignment)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' The range-less form, which makes FunctionExecuter write to the style's paragraph format.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As WdParagraphAlignment)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>  
''' アウトラインレベル
''' </summary>  
<Serializable()> _
Public Class TF_Converter_Paragraph_OutlineLevel
    Inherits TF_Converter_Paragraph

    ''' <summary>
    ''' The outline level to apply. The inherited FunctionExecuter writes it to
    ''' ParagraphFormat.OutlineLevel, selected by the class name suffix.
    ''' </summary>
    Public Value As WdOutlineLevel

    ''' <summary>
    ''' The style name fills {0} and WD_Common.wdOutlineLevelToString's text fills {1}. The range
    ''' test picks between two resource strings.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String879, Me.StyleName, WD_Common.wdOutlineLevelToString(Me.Value))

            Else
                Return String.Format(My.Resources.AP_Message.String880, Me.StyleName, WD_Common.wdOutlineLevelToString(Me.Value))
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only range presence decides the message; the level is not shown.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Me.Range) Then
                Return String.Format(My.Resources.AP_Message.String881, Me.StyleName)

            Else
                Return String.Format(My.Resources.AP_Message.String882, Me.StyleName)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default construction leaves Value at the enum's default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Range-bound form; the level is stored after the base sets the error level, range and style.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal Range As Microsoft.Office.Interop.Word.Range, _
                   ByVal StyleName As String, _
                   ByVal Value As WdOutlineLevel)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' The range-less form, so the level is applied to the named style rather than to a range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
                   ByVal StyleName As String, _
                   ByVal Value As WdOutlineLevel)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub

End Class
