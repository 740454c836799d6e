''' <summary>
''' Holds a list-format finding together with the template's List_Setting to apply. The finding
''' concerns either a style definition, when there is no range, or a paragraph range. Whether Range
''' is Nothing decides the check type, the detail and message texts, and both flags.
''' FunctionExecuter either strips the range's numbering or rewrites the number format and style of
''' its list level. The two value-taking constructors differ only in whether a range is given.
''' </summary>
<Serializable()> _
Public Class TF_Converter_List
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String
    ''' <summary>
    ''' Template list settings; FunctionExecuter writes its NumberFormat and NumberStyle into the
    ''' range's list level.
    ''' </summary>
    Public Value As TF_Checker_Style.Style_Setting.List_Setting

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            ' With no range the finding is about the style definition itself, so it is reported
            ' under the style-format check type.
            If IsNothing(Range) Then
                pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
            Else
                pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_List
            End If
        End Get
    End Property

    Overrides ReadOnly Property pDetail() As String
        Get
            ' Four resource texts in all: String1022 and String1024 for a style-only finding,
            ' String1023 and String1025 for a range.
            If IsNothing(Range) Then
                pDetail = String.Format(My.Resources.AP_Message.String1022, StyleName)
            Else
                pDetail = String.Format(My.Resources.AP_Message.String1023, StyleName)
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
            ' False for a style-only instance and True once a range is present.
            If IsNothing(Range) Then
                pInvalidConvert = False
            Else
                pInvalidConvert = True
            End If
        End Get
    End Property

    Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            ' True exactly when a range exists; a style-only instance gives False.
            pInvalidFind = IsNothing(Range) = False
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            If IsNothing(Range) Then
                pMessage = String.Format(My.Resources.AP_Message.String1024, StyleName)
            Else
                pMessage = String.Format(My.Resources.AP_Message.String1025, StyleName)
            End If
        End Get
    End Property
#End Region

#Region "Public Function"
    ''' <summary>
    ''' Gives the paragraph's list level the template's number format and style. An empty
    ''' NumberFormat means the template style has no list, so the numbers are removed.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' VB's = treats a Nothing NumberFormat the same as "", so a missing format also removes
        ' the numbering.
        If Value.NumberFormat = "" Then
            Range.ListFormat.RemoveNumbers()
        Else
            ' The level edited is the one the range sits on. A paragraph at list level 2 changes
            ' ListLevels(2) of its list template, and the write goes to the template's level
            ' object.
            With Range.ListFormat.ListTemplate.ListLevels(Range.ListFormat.ListLevelNumber)
                .NumberFormat = Value.NumberFormat
                .NumberStyle = Value.NumberStyle
            End With
        End If
    End Sub
#End Region

#Region "Private Sub"
#End Region

#Region "Private Function"
#End Region

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Range form: Converter_Core receives the range, and the remaining arguments are stored for
    ''' the texts and FunctionExecuter.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal StyleName As String, ByVal Value As TF_Checker_Style.Style_Setting.List_Setting)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Style-only form: no range is passed, so with Range left Nothing every property takes its
    ''' style branch.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As TF_Checker_Style.Style_Setting.List_Setting)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub
End Class
