''' <summary>
''' Holds a tab-stop finding together with the template's list of TabLeader_Setting entries. It
''' applies to a paragraph range or, when there is no range, to the named style in the active
''' document. FunctionExecuter clears every custom tab stop on the chosen target and re-adds the
''' template's stops in list order. Range presence picks the check type, the texts and the find
''' flag, while pInvalidConvert is always True.
''' </summary>
<Serializable()> _
Public Class TF_Converter_TabLeader
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String
    ''' <summary>
    ''' Template tab stops, in the order FunctionExecuter adds them; each gives a position,
    ''' alignment and leader.
    ''' </summary>
    Public Value As System.Collections.Generic.List(Of TF_Checker_Style.Style_Setting.TabLeader_Setting)

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            ' With no range the finding is about the style, so it is reported as a style-format
            ' check.
            If IsNothing(Range) Then
                pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_StyleFormat
            Else
                pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_TabLearder
            End If
        End Get
    End Property

    Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                pDetail = String.Format(My.Resources.AP_Message.String1012, StyleName)
            Else
                pDetail = String.Format(My.Resources.AP_Message.String1013, StyleName)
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

    ''' <summary>
    ''' True whether or not a range is present.
    ''' </summary>
    Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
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
                pMessage = String.Format(My.Resources.AP_Message.String1014, StyleName)
            Else
                pMessage = String.Format(My.Resources.AP_Message.String1015, StyleName)
            End If
        End Get
    End Property
#End Region

#Region "Public Function"
    ''' <summary>
    ''' Replaces the custom tab stops of the range, or of the style when there is no range, with
    ''' the template's.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        Dim TabStops As Microsoft.Office.Interop.Word.TabStops
        ' With no range, the tab stops edited belong to the named style's paragraph format in the
        ' active document. With a range, they belong to the range's paragraph format.
        If Range Is Nothing Then
            TabStops = WD_Common.wdApp.ActiveDocument.Styles(StyleName).ParagraphFormat.TabStops
        Else
            TabStops = Range.ParagraphFormat.TabStops
        End If
        ' Clearing first means the result holds exactly the template's stops; with an empty Value
        ' list, the target ends up with no custom tab stops.
        TabStops.ClearAll()
        For Each Tab As TF_Checker_Style.Style_Setting.TabLeader_Setting In Value
            ' Stops are added one by one, in list order, with each entry's position, alignment and
            ' leader.
            TabStops.Add(Tab.Position, Tab.Alignment, Tab.Leader)
        Next
    End Sub
#End Region

#Region "Private Sub"
#End Region

#Region "Private Function"
#End Region

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Range form: Converter_Core gets the range, and the style name and tab list are kept here.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal StyleName As String, ByVal Value As System.Collections.Generic.List(Of TF_Checker_Style.Style_Setting.TabLeader_Setting))
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Style-only form: no range is passed, so with Range left Nothing the properties and
    ''' FunctionExecuter work on the style definition.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As System.Collections.Generic.List(Of TF_Checker_Style.Style_Setting.TabLeader_Setting))
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
        Me.Value = Value
    End Sub
End Class
