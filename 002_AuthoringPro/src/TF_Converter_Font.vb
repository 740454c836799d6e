' Each class here is a serializable record for one Word font setting. It holds an error level, a
' style name, an optional Word range and a value, and it turns these into display text. Each class
' overrides pDetail and pMessage, which pick a format string from My.Resources.AP_Message and pass
' StyleName as argument 0 and, where needed, the value as argument 1. The choice of format string
' depends on whether Range is Nothing and, in many classes, on the stored value. The
' TF_Converter_Font_* classes keep their own Value and ListValue fields, while the
' TF_Converter_ListFont_* classes inherit an existing font record and only replace its two text
' properties with their own resource strings.
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Outline setting as a boolean. pDetail chooses one of four texts, String685 to String688, by
''' Range presence and Value, while pMessage chooses one of two, String689 or String690, by Range
''' presence alone.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Outline
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Outline"
    ''' <summary>
    ''' Drives the True/False wording in pDetail. Every constructor except the parameterless one
    ''' sets it, and the parameterless one leaves it at False.
    ''' </summary>
    Public Value As Boolean
    ''' <summary>
    ''' Only the five-argument constructor fills this field; every other constructor leaves it
    ''' False, and neither pDetail nor pMessage reads it.
    ''' </summary>
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Range is tested before Value, so the same flag gives different wording depending on
            ' whether the record carries a document range. For example, with Range Nothing and
            ' Value True this returns String685 formatted with StyleName.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String685, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String686, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String687, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String688, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' Unlike pDetail, this text ignores Value and changes only with whether Range is set,
            ' so records that differ only in Value share one message.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String689, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String690, StyleName)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Forwards to the base default constructor, so Value and ListValue keep their type defaults
    ''' (False).
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The base receives the error level, range and style name first, and only then are both flags
    ''' stored on this instance.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    ''' <summary>
    ''' Same as the five-argument form but with no ListValue, which stays False.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    ''' <summary>
    ''' This is the only overload that calls the base constructor without a Range argument. Whether
    ''' Range then reads as Nothing, which selects the range-less texts, is up to that base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Emboss setting as a boolean, built exactly like the outline record. pDetail uses String691 to
''' String694 and pMessage uses String695 or String696.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Emboss
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Emboss"
    Public Value As Boolean
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Example: with Range set and Value False, the outer Else and then the inner Else are
            ' taken, so String694 is formatted with StyleName as argument 0.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String691, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String692, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String693, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String694, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' Only Range presence matters here: String695 when Range is Nothing, String696
            ' otherwise.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String695, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String696, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Stores both flags after the base has taken the error level, range and style name; the four-
    ''' and three-argument forms leave ListValue False.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    ''' <summary>
    ''' Gives the base no Range, unlike the two overloads above it.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Engrave setting as a boolean. pDetail picks from String697 to String700 by Range presence and
''' then Value, and pMessage picks String701 or String702 by Range presence.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Engrave
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Engrave"
    Public Value As Boolean
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Example: Range Nothing with Value False reaches String698, while a set Range with
            ' Value True reaches String699.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String697, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String698, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String699, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String700, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String701, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String702, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The only constructor that sets ListValue; the others leave it False.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Small-caps setting as a boolean. pDetail uses String703 to String706 and pMessage uses String707
''' or String708, with the same Range-then-Value order as the other boolean records.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_SmallCaps
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_SmallCaps"
    Public Value As Boolean
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' The two levels of tests give four outcomes: Nothing/True gives String703,
            ' Nothing/False gives String704, set/True gives String705, and set/False gives
            ' String706.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String703, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String704, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String705, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String706, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String707, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String708, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Value and ListValue are assigned after the base constructor returns, so the base cannot see
    ''' them while it initializes.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' All-caps setting as a boolean. pDetail uses String709 to String712 and pMessage uses String713
''' or String714.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_AllCaps
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_AllCaps"
    Public Value As Boolean
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' With Range Nothing, Value True yields String709 and Value False yields String710;
            ' with a Range, the pair is String711 and String712.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String709, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String710, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String711, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String712, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String713, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String714, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    ''' <summary>
    ''' Passes no Range to the base, and ListValue stays False.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Hidden-text setting as a boolean. pDetail uses String715 to String718 by Range presence and
''' Value, and pMessage uses String719 or String720.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Hidden
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Hidden"
    Public Value As Boolean
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Example: a record with a Range and Value True formats String717 with StyleName.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String715, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String716, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String717, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String718, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String719, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String720, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Fills both Value and ListValue; the shorter overloads fill only Value.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Scaling setting held as an Integer. The number is placed in the detail text as-is, with no
''' special case for any value.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Scaling
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Scaling"
    ''' <summary>
    ''' Formatted with ToString as argument 1 of the detail text, so 150 appears as "150". The
    ''' parameterless constructor leaves it at 0.
    ''' </summary>
    Public Value As Integer
    ''' <summary>
    ''' Set only by the five-argument constructor and otherwise 0; the texts in this class do not
    ''' read it.
    ''' </summary>
    Public ListValue As Integer

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Only Range presence selects the format: String721 without a Range and String722 with
            ' one. Both receive StyleName and the number text.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String721, StyleName, Value.ToString)
            Else
                Return String.Format(My.Resources.AP_Message.String722, StyleName, Value.ToString)
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' The message side likewise branches only on Range: String723 or String724.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String723, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String724, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Integer, ByVal ListValue As Integer)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Integer)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    ''' <summary>
    ''' The only overload that passes no Range to the base; ListValue stays 0.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Integer)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Character spacing held as a Single. Zero gets its own wording without a number, and any other
''' value is shown numerically.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Spacing
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Spacing"
    ''' <summary>
    ''' Compared to 0 exactly, so only a true zero (or negative zero, which compares equal) takes
    ''' the no-number branch. A tiny value such as 0.0001 is still shown as a number.
    ''' </summary>
    Public Value As Single
    Public ListValue As Single

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Example: with Range Nothing and Value 0, String725 gets only StyleName; with
                ' Value 1.5 it becomes String726 with StyleName and "1.5".
                If Value = 0 Then
                    Return String.Format(My.Resources.AP_Message.String725, StyleName)
                Else
                    ' Single.ToString uses the current culture, so under a culture with a comma
                    ' decimal separator 1.5 is rendered as "1,5".
                    Return String.Format(My.Resources.AP_Message.String726, StyleName, Value.ToString)
                End If
            Else
                ' When a Range is present, the same zero test chooses between String727 and
                ' String728.
                If Value = 0 Then
                    Return String.Format(My.Resources.AP_Message.String727, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String728, StyleName, Value.ToString)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' The message text does not depend on Value: String729 without a Range and
                ' String730 with one.
                Return String.Format(My.Resources.AP_Message.String729, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String730, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Both Singles are stored after the base sets the error level, range and style name.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Single, ByVal ListValue As Single)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Character position held as an Integer. As with spacing, zero uses a text without the number, and
''' any other value, including a negative one, is written in.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Position
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Position"
    Public Value As Integer
    Public ListValue As Integer

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Example: without a Range, Value 0 gives String731 with StyleName only, while
                ' Value -3 gives String732 with StyleName and "-3".
                If Value = 0 Then
                    Return String.Format(My.Resources.AP_Message.String731, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String732, StyleName, Value.ToString)
                End If
            Else
                ' With a Range, the pair becomes String733 (zero) and String734 (non-zero).
                If Value = 0 Then
                    Return String.Format(My.Resources.AP_Message.String733, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String734, StyleName, Value.ToString)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' The message ignores Value: String735 without a Range and String736 with one.
                Return String.Format(My.Resources.AP_Message.String735, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String736, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Integer, ByVal ListValue As Integer)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Integer)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    ''' <summary>
    ''' Passes no Range to the base; ListValue stays 0.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Integer)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Kerning held as a Single. Unlike spacing, there is no zero branch, so 0 is written into the text
''' as "0".
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_Kerning
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_Kerning"
    Public Value As Single
    Public ListValue As Single

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' The format is String737 without a Range and String738 with one, each receiving
            ' StyleName and Value.ToString in the current culture's number format.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String737, StyleName, Value.ToString)
            Else
                Return String.Format(My.Resources.AP_Message.String738, StyleName, Value.ToString)
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' String739 or String740, chosen by Range presence alone.
                Return String.Format(My.Resources.AP_Message.String739, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String740, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The only overload that also records ListValue; the others leave it 0.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Single, ByVal ListValue As Single)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Boolean setting for disabling the character space grid. pDetail uses String741 to String744 and
''' pMessage uses String745 or String746.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Font_DisableCharacterSpaceGrid
    Inherits TF_Converter_Font
    Private Shared _TypeName As String = "TF_Converter_Font_DisableCharacterSpaceGrid"
    Public Value As Boolean
    Public ListValue As Boolean

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Range presence is decided first and Value second; for example, a set Range with
            ' Value False yields String744.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String741, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String742, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String743, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String744, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String745, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String746, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Stores both flags after the base constructor; the four-argument form leaves ListValue False.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean, ByVal ListValue As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
        Me.ListValue = ListValue
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub
    ''' <summary>
    ''' Gives the base no Range argument.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Variant of the font-name record that keeps the inherited Value_JP and Value_ENG values and only
''' swaps in its own format strings (String747 to String750).
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_Name
    Inherits TF_Converter_Font_Name
    Private Shared _TypeName As String = "TF_Converter_ListFont_Name"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Joins the non-empty name parts into one string. For example, Value_JP "A" and
            ' Value_ENG "B" give String617 formatted with "A", then ", ", then String618 formatted
            ' with "B".
            Dim strTemp = ""
            ' In Visual Basic, comparing a String to "" with <> treats Nothing as empty, so an
            ' unset Japanese name adds nothing.
            If Value_JP <> "" Then
                strTemp += String.Format(My.Resources.AP_Message.String617, Value_JP)
            End If
            If Value_ENG <> "" Then
                ' The separator is added only when the Japanese part is already present, so an
                ' English-only name has no leading ", ".
                If strTemp <> "" Then
                    strTemp += ", "
                End If
                strTemp += String.Format(My.Resources.AP_Message.String618, Value_ENG)
            End If
            ' If both names are empty, strTemp stays "" and is still passed as argument 1 next to
            ' StyleName.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String747, StyleName, strTemp)
            Else
                Return String.Format(My.Resources.AP_Message.String748, StyleName, strTemp)
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' The message does not depend on the names: String749 without a Range and
                ' String750 with one.
                Return String.Format(My.Resources.AP_Message.String749, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String750, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Both name parts go straight to the inherited font-name constructor; this class stores
    ''' nothing of its own.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value_JP As String, ByVal Value_ENG As String)
        MyBase.New(ErrorLevel, Range, StyleName, Value_JP, Value_ENG)
    End Sub
    ''' <summary>
    ''' Passes no Range to the base constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value_JP As String, ByVal Value_ENG As String)
        MyBase.New(ErrorLevel, StyleName, Value_JP, Value_ENG)
    End Sub
End Class

''' <summary>
''' Italic record for lists. It inherits Value and the constructors' storage from
''' TF_Converter_Font_Italic and only replaces the texts with String751 to String756.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_Italic
    Inherits TF_Converter_Font_Italic
    Private Shared _TypeName As String = "TF_Converter_ListFont_Italic"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Same Range-then-Value order as the font records: Nothing/True gives String751,
            ' Nothing/False gives String752, set/True gives String753, and set/False gives
            ' String754.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String751, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String752, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String753, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String754, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String755, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String756, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Value is stored by the inherited italic constructor, not here.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>
''' Bold record for lists, inheriting from TF_Converter_Font_Bold. pDetail uses String757 to
''' String760 and pMessage uses String761 or String762.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_Bold
    Inherits TF_Converter_Font_Bold
    Private Shared _TypeName As String = "TF_Converter_ListFont_Bold"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Example: with Range Nothing and Value True, String757 is formatted with StyleName.
            If IsNothing(Range) Then
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String757, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String758, StyleName)
                End If
            Else
                If Value Then
                    Return String.Format(My.Resources.AP_Message.String759, StyleName)
                Else
                    Return String.Format(My.Resources.AP_Message.String760, StyleName)
                End If
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String761, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String762, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' All storage happens in the inherited bold constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>
''' Font size record for lists, built on TF_Converter_Font_FontSize. The constructors pass Value as
''' a Single.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_FontSize
    Inherits TF_Converter_Font_FontSize
    Private Shared _TypeName As String = "TF_Converter_ListFont_FontSize"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' No special case for any size: String763 or String764, chosen by Range presence,
            ' receives StyleName and Value.ToString, so 10.5 appears as "10.5" or in the current
            ' culture's decimal format.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String763, StyleName, Value.ToString)
            Else
                Return String.Format(My.Resources.AP_Message.String764, StyleName, Value.ToString)
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' String765 without a Range and String766 with one, regardless of the size.
                Return String.Format(My.Resources.AP_Message.String765, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String766, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The size is stored by the inherited font-size constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Single)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>
''' Font colour record for lists, built on TF_Converter_Font_FontColor. The colour is shown through
''' WD_Common.wdColorToString rather than as its numeric WdColor value.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_FontColor
    Inherits TF_Converter_Font_FontColor
    Private Shared _TypeName As String = "TF_Converter_ListFont_FontColor"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' Only Range presence selects String767 or String768, and the converted colour
                ' text is argument 1 in both.
                Return String.Format(My.Resources.AP_Message.String767, StyleName, WD_Common.wdColorToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String768, StyleName, WD_Common.wdColorToString(Value))
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' The message ignores the colour: String769 or String770.
                Return String.Format(My.Resources.AP_Message.String769, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String770, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Passes the WdColor unchanged to the inherited constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Word.WdColor)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Word.WdColor)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>
''' Underline record for lists, built on TF_Converter_Font_UnderLine. The WdUnderline value is shown
''' through WD_Common.wdUnderlineToString.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_UnderLine
    Inherits TF_Converter_Font_UnderLine
    Private Shared _TypeName As String = "TF_Converter_ListFont_UnderLine"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' String771 without a Range and String772 with one, each formatted with StyleName and
            ' the converted underline text.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String771, StyleName, WD_Common.wdUnderlineToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String772, StyleName, WD_Common.wdUnderlineToString(Value))
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' String773 or String774, chosen by Range presence only.
                Return String.Format(My.Resources.AP_Message.String773, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String774, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The WdUnderline value is stored by the inherited underline constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Word.WdUnderline)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Word.WdUnderline)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class

''' <summary>
''' Underline colour record for lists, built on TF_Converter_Font_UnderLineColor. It uses the same
''' colour-to-text conversion as the list font colour record but with String775 to String778.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ListFont_UnderLineColor
    Inherits TF_Converter_Font_UnderLineColor
    Private Shared _TypeName As String = "TF_Converter_ListFont_UnderLineColor"

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Range presence alone selects String775 or String776, and the colour text from
            ' WD_Common.wdColorToString is argument 1.
            If IsNothing(Range) Then
                Return String.Format(My.Resources.AP_Message.String775, StyleName, WD_Common.wdColorToString(Value))
            Else
                Return String.Format(My.Resources.AP_Message.String776, StyleName, WD_Common.wdColorToString(Value))
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                ' String777 without a Range and String778 with one, independent of the colour.
                Return String.Format(My.Resources.AP_Message.String777, StyleName)
            Else
                Return String.Format(My.Resources.AP_Message.String778, StyleName)
            End If
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Forwards all arguments to the inherited underline-colour constructor, which does the
    ''' storing.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal StyleName As String, ByVal Value As Word.WdColor)
        MyBase.New(ErrorLevel, Range, StyleName, Value)
    End Sub
    ''' <summary>
    ''' Passes no Range to the base constructor.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Word.WdColor)
        MyBase.New(ErrorLevel, StyleName, Value)
    End Sub
End Class
