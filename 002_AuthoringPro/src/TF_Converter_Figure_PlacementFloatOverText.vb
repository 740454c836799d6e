' Supplies three fixes for figures found by a check, each derived from TF_Converter_Figure and
' applied through FunctionExecuter. Every class has a parameterless constructor, one for an inline
' shape that passes the shape's Range to the base, and one for a floating shape that passes its
' Anchor. The matching shape field is kept so the fix knows which kind it holds. One class makes a
' figure float, one applies a stored style, and one resets indents and sets paragraph alignment,
' with pDetail and pMessage giving the texts shown.
Imports System
Imports Microsoft.Office.Interop

''' <summary>
''' Converts inline figures to floating shapes and sets the wrap type of shapes that already float
''' to none.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Figure_PlacementFloatOverText
    Inherits TF_Converter_Figure

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal InlineShape As Word.InlineShape)
        MyBase.New(ErrorLevel, InlineShape.Range)
        Me.InlineShape = InlineShape
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Shape As Word.Shape)
        MyBase.New(ErrorLevel, Shape.Anchor)
        Me.Shape = Shape
    End Sub

    Public Overrides Sub FunctionExecuter()
        ' Revision handling is turned off for the change and restored in Finally, even when the
        ' change throws.
        Dim Rev As New WD_Common.Revision_Management
        ' The inline case is checked first; if neither field is set, nothing happens.
        If Not InlineShape Is Nothing Then
            Try
                Rev.RevOff()
                InlineShape.ConvertToShape()
            Catch ex As Exception
                ' The original exception is replaced by one resource message, so callers see the
                ' same error text for either case.
                Throw New Exception(My.Resources.AP_ErrorMessage.String96)
            Finally
                Rev.RevRestore()
            End Try
        ElseIf Not Shape Is Nothing Then
            Try
                Rev.RevOff()
                ' The shape already floats, so only its wrap type is changed.
                Shape.WrapFormat.Type = Word.WdWrapType.wdWrapNone
            Catch ex As Exception
                Throw New Exception(My.Resources.AP_ErrorMessage.String96)
            Finally
                Rev.RevRestore()
            End Try
        End If
    End Sub
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String502
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String501
        End Get
    End Property
    ''' <summary>
    ''' Always reports False; the setter discards any value written to it.
    ''' </summary>
    Public Overrides Property InvalidRestore() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            '’l‚ðƒZƒbƒg‚Å‚«‚é‚à‚Ì‚Å‚Í‚È‚¢‚Ì‚ÅA‰½‚à‚µ‚È‚¢
        End Set
    End Property
End Class
''' <summary>
''' Reports a figure whose style differs. Value is the template's style, shown in the detail
''' message and given to the figure's paragraph on conversion.
''' </summary>
<Serializable()> _
 Public Class TF_Converter_Figure_Style
    Inherits TF_Converter_Figure


    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal InlineShape As Word.InlineShape, _
                       ByVal Value As String)
        MyBase.New(ErrorLevel, InlineShape.Range)
        Me.InlineShape = InlineShape
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Shape As Word.Shape, _
                       ByVal Value As String)
        MyBase.New(ErrorLevel, Shape.Anchor)
        Me.Shape = Shape
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Style name the figure should have; it fills the detail text and is written to the range.
    ''' </summary>
    Public Value As String

    Public Overrides Sub FunctionExecuter()
        ' Range belongs to the base class, which received the inline shape's range or the shape's
        ' anchor at construction.
        Range.Style = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String503, Value)
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String504
        End Get
    End Property

End Class
''' <summary>
''' Sets a figure's paragraph to the left, center or right alignment held in Value.
''' </summary>
<Serializable()> _
 Public Class TF_Converter_Figure_Alignment
    Inherits TF_Converter_Figure

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal InlineShape As Word.InlineShape, _
                       ByVal Value As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment)
        MyBase.New(ErrorLevel, InlineShape.Range)
        Me.InlineShape = InlineShape
        Me.Value = Value
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Shape As Word.Shape, _
                       ByVal Value As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment)
        MyBase.New(ErrorLevel, Shape.Anchor)
        Me.Shape = Shape
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Alignment to apply; any value other than left, center or right makes FunctionExecuter do
    ''' nothing and pDetail return an empty string.
    ''' </summary>
    Public Value As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment

    Public Overrides Sub FunctionExecuter()
        Dim p As Word.ParagraphFormat
        p = Range.ParagraphFormat
        ' Left and center clear both the character-unit and point forms of the left and first-line
        ' indents so no indent shifts the figure from its alignment; right clears only the right
        ' indent.
        If Value = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left Then
            With p
                .CharacterUnitLeftIndent = 0
                .LeftIndent = 0
                .CharacterUnitFirstLineIndent = 0
                .FirstLineIndent = 0
                .Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
            End With
        ElseIf Value = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center Then
            With p
                .CharacterUnitLeftIndent = 0
                .LeftIndent = 0
                .CharacterUnitFirstLineIndent = 0
                .FirstLineIndent = 0
                .Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            End With
        ElseIf Value = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right Then
            With p
                .CharacterUnitRightIndent = 0
                .RightIndent = 0
                .Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
            End With
        End If
        ' Drops the reference to the paragraph format once the change is made.
        p = Nothing
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            If Value = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left Then
                Return My.Resources.AP_Message.String505
            ElseIf Value = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center Then
                Return My.Resources.AP_Message.String506
            ElseIf Value = TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right Then
                Return My.Resources.AP_Message.String507
            End If
            ' Empty detail for any alignment value the three branches above do not cover.
            Return ""
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String508
        End Get
    End Property
End Class
