' Brings a section's page borders in line with the first section of the template document held by
' ucChecker, and supplies the detail and message text for the item through pDetail and pMessage.
' PageSetup_FunctionExecuter handles each of the four edges in turn, copying line style, width and
' colour. It then copies the section-wide border options, and writes each property only when it
' differs from the reference. Value is set by the full constructor and feeds only the detail text.
' It plays no part in what gets applied.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_Border
    Inherits TF_Converter_PageSetup

    Public Value As String  'XMLシリアライズに非対応のため代入不可

    Overrides Sub PageSetup_FunctionExecuter()
        ' The reference is always section 1 of the template, whichever section of the target is
        ' being converted, so every converted section receives the same borders.
        Dim ReferenceBorders As Word.Borders = ucChecker.wdTemplateDoc.Sections(1).Borders
        ' Each edge has its own Try with an empty Catch. If Word refuses a property, the rest of
        ' that edge is skipped silently, but the remaining edges are still processed.
        With Section.Borders.Item(Word.WdBorderType.wdBorderLeft)
            Try
                ' LineStyle is copied before LineWidth and Color, so the width and colour are
                ' written onto a border that already has the reference style.
                If .LineStyle <> ReferenceBorders.Item(Word.WdBorderType.wdBorderLeft).LineStyle Then .LineStyle = ReferenceBorders.Item(Word.WdBorderType.wdBorderLeft).LineStyle
                If .LineWidth <> ReferenceBorders.Item(Word.WdBorderType.wdBorderLeft).LineWidth Then .LineWidth = ReferenceBorders.Item(Word.WdBorderType.wdBorderLeft).LineWidth
                If .Color <> ReferenceBorders.Item(Word.WdBorderType.wdBorderLeft).Color Then .Color = ReferenceBorders.Item(Word.WdBorderType.wdBorderLeft).Color
            Catch ex As Exception
            End Try
        End With
        With Section.Borders.Item(Word.WdBorderType.wdBorderRight)
            Try
                If .LineStyle <> ReferenceBorders.Item(Word.WdBorderType.wdBorderRight).LineStyle Then .LineStyle = ReferenceBorders.Item(Word.WdBorderType.wdBorderRight).LineStyle
                If .LineWidth <> ReferenceBorders.Item(Word.WdBorderType.wdBorderRight).LineWidth Then .LineWidth = ReferenceBorders.Item(Word.WdBorderType.wdBorderRight).LineWidth
                If .Color <> ReferenceBorders.Item(Word.WdBorderType.wdBorderRight).Color Then .Color = ReferenceBorders.Item(Word.WdBorderType.wdBorderRight).Color
            Catch ex As Exception
            End Try
        End With
        With Section.Borders.Item(Word.WdBorderType.wdBorderTop)
            Try
                If .LineStyle <> ReferenceBorders.Item(Word.WdBorderType.wdBorderTop).LineStyle Then .LineStyle = ReferenceBorders.Item(Word.WdBorderType.wdBorderTop).LineStyle
                If .LineWidth <> ReferenceBorders.Item(Word.WdBorderType.wdBorderTop).LineWidth Then .LineWidth = ReferenceBorders.Item(Word.WdBorderType.wdBorderTop).LineWidth
                If .Color <> ReferenceBorders.Item(Word.WdBorderType.wdBorderTop).Color Then .Color = ReferenceBorders.Item(Word.WdBorderType.wdBorderTop).Color
            Catch ex As Exception
            End Try
        End With
        With Section.Borders.Item(Word.WdBorderType.wdBorderBottom)
            Try
                If .LineStyle <> ReferenceBorders.Item(Word.WdBorderType.wdBorderBottom).LineStyle Then .LineStyle = ReferenceBorders.Item(Word.WdBorderType.wdBorderBottom).LineStyle
                If .LineWidth <> ReferenceBorders.Item(Word.WdBorderType.wdBorderBottom).LineWidth Then .LineWidth = ReferenceBorders.Item(Word.WdBorderType.wdBorderBottom).LineWidth
                If .Color <> ReferenceBorders.Item(Word.WdBorderType.wdBorderBottom).Color Then .Color = ReferenceBorders.Item(Word.WdBorderType.wdBorderBottom).Color
            Catch ex As Exception
            End Try
        End With
        ' These section-wide options sit outside any Try. An exception here is not swallowed and
        ' reaches the caller, unlike failures on the edges above.
        With Section.Borders
            ' DistanceFrom is set before the four distances, so they are stored against the same
            ' measuring base (text or page edge) as the reference.
            If .DistanceFrom <> ReferenceBorders.DistanceFrom Then .DistanceFrom = ReferenceBorders.DistanceFrom
            If .AlwaysInFront <> ReferenceBorders.AlwaysInFront Then .AlwaysInFront = ReferenceBorders.AlwaysInFront
            If .SurroundHeader <> ReferenceBorders.SurroundHeader Then .SurroundHeader = ReferenceBorders.SurroundHeader
            If .SurroundFooter <> ReferenceBorders.SurroundFooter Then .SurroundFooter = ReferenceBorders.SurroundFooter
            If .JoinBorders <> ReferenceBorders.JoinBorders Then .JoinBorders = ReferenceBorders.JoinBorders
            If .DistanceFromTop <> ReferenceBorders.DistanceFromTop Then .DistanceFromTop = ReferenceBorders.DistanceFromTop
            If .DistanceFromLeft <> ReferenceBorders.DistanceFromLeft Then .DistanceFromLeft = ReferenceBorders.DistanceFromLeft
            If .DistanceFromBottom <> ReferenceBorders.DistanceFromBottom Then .DistanceFromBottom = ReferenceBorders.DistanceFromBottom
            If .DistanceFromRight <> ReferenceBorders.DistanceFromRight Then .DistanceFromRight = ReferenceBorders.DistanceFromRight
            If .Shadow <> ReferenceBorders.Shadow Then .Shadow = ReferenceBorders.Shadow
            If .EnableFirstPageInSection <> ReferenceBorders.EnableFirstPageInSection Then .EnableFirstPageInSection = ReferenceBorders.EnableFirstPageInSection
            If .EnableOtherPagesInSection <> ReferenceBorders.EnableOtherPagesInSection Then .EnableOtherPagesInSection = ReferenceBorders.EnableOtherPagesInSection
        End With
    End Sub
    ''' <summary>
    ''' Value is not read back from the section, so the text shows whatever the constructor was
    ''' given.
    ''' </summary>
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String602, Value)        '囲み枠	「" & Value & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String603        '囲み枠は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    ''' <summary>
    ''' Passes no error level or section to the base, so the item is tied to a section only through
    ''' the full constructor.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Hands ErrorLevel and Section to the base and keeps Value for pDetail only.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As String)     'String→Collection型に暗黙変換が可能なため
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
