''' <summary>
''' Holds a shading finding together with the template's Shading_Setting. It applies either to one
''' paragraph or, when there is no range, to the named style of the active document.
''' FunctionExecuter copies texture, foreground and background colour onto whichever Shading object
''' that choice yields. The Paragraph reference is not serialized, so Import rebuilds it from the
''' restored range before FunctionExecuter can use it. Range presence also drives the check type,
''' the texts and the find flag.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Shading
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String
    <NonSerialized()>
    Private Paragraph As Microsoft.Office.Interop.Word.Paragraph
    ''' <summary>
    ''' Template shading; FunctionExecuter reads its Texture, ForegroundPatternColor and
    ''' BackgroundPatternColor.
    ''' </summary>
    Public Value As TF_Checker_Style.Style_Setting.Shading_Setting

#Region "Serializable"
    Public Overrides Sub Import()
        ' The base import runs first so that Range is in place before it is used to find the
        ' paragraph.
        MyBase.Import()
        ' A style-only instance has no range, so Paragraph stays Nothing and FunctionExecuter
        ' takes the style branch instead.
        If Not Range Is Nothing Then
            ' Takes the first paragraph of the restored range; the constructor built that range
            ' from a single paragraph.
            Paragraph = Range.Paragraphs.First
        End If
    End Sub
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            ' With no range the finding is about the style definition, so it is classed as a
            ' style-format check.
            If IsNothing(Range) Then
                pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
            Else
                pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_Shading
            End If
        End Get
    End Property

    Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                pDetail = String.Format(My.Resources.AP_Message.String1016, StyleName)
            Else
                pDetail = String.Format(My.Resources.AP_Message.String1017, StyleName)
            End If
        End Get
    End Property

    Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            pErrorLevel = ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property

    Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            ' True for every instance, with or without a range.
            pInvalidConvert = True
        End Get
    End Property

    Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            ' True only when a range exists; for example, a style-only instance reports False.
            pInvalidFind = IsNothing(Range) = False
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                pMessage = String.Format(My.Resources.AP_Message.String1018, StyleName)
            Else
                pMessage = String.Format(My.Resources.AP_Message.String1019, StyleName)
            End If
        End Get
    End Property
#End Region

#Region "Public Function"
    ''' <summary>
    ''' Gives the paragraph, or the style when there is no range, the template's shading.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        Dim Shading As Microsoft.Office.Interop.Word.Shading
        ' With no range, the shading edited is the named style's paragraph shading in the active
        ' document. With a range, it is the stored paragraph's own shading.
        If Range Is Nothing Then
            Shading = WD_Common.wdApp.ActiveDocument.Styles(StyleName).ParagraphFormat.Shading
        Else
            Shading = Paragraph.Shading
        End If
        ' All three settings are copied onto the same Shading object, in the order texture,
        ' foreground colour, background colour.
        Shading.Texture = Value.Texture
        Shading.ForegroundPatternColor = Value.ForegroundPatternColor
        Shading.BackgroundPatternColor = Value.BackgroundPatternColor
    End Sub
#End Region

#Region "Private Sub"
#End Region

#Region "Private Function"
#End Region

    Public Sub New()

    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Paragraph As Microsoft.Office.Interop.Word.Paragraph, ByVal StyleName As String, ByVal Value As TF_Checker_Style.Style_Setting.Shading_Setting)
        ' The base gets the paragraph's range, and the paragraph itself is kept so it can be
        ' edited directly.
        MyBase.New(Paragraph.Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Paragraph = Paragraph
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Style-only form: no range or paragraph, so every property and FunctionExecuter take their
    ''' style branches.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As TF_Checker_Style.Style_Setting.Shading_Setting)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub

End Class
