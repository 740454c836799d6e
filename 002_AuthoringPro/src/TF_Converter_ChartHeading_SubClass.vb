''' <summary>
''' Four concrete chart-heading results. Each one supplies a fixed resource message through pMessage
''' and a detail text through pDetail. The first-text, separator-symbol and last-text results keep a
''' Value string and put it into their detail resource with String.Format. The number-type result
''' has no value, and its detail is a fixed resource string. All of them pass the error level and
''' range to the shared base constructor.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ChartHeading_FirstText
    Inherits TF_Converter_ChartHeading
    Public Value As String

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' String.Format writes a Nothing Value as an empty string, so a result built with the
            ' parameterless constructor still gives a detail text.
            Return System.String.Format(My.Resources.AP_Message.String440, Value)
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String441
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal Value As String)
        MyBase.New(ErrorLevel, Range)
        Me.Value = Value
    End Sub
End Class

<Serializable()> _
Public Class TF_Converter_ChartHeading_CreateChartHeadingNumberType
    Inherits TF_Converter_ChartHeading

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' No value is stored, so the detail is the same for every instance.
            Return My.Resources.AP_Message.String442
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String443
        End Get
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        MyBase.New(ErrorLevel, Range)
    End Sub
End Class

<Serializable()> _
Public Class TF_Converter_ChartHeading_SeparateSymbol
    Inherits TF_Converter_ChartHeading
    ''' <summary>
    ''' Empty after the parameterless constructor until it is assigned.
    ''' </summary>
    Public Value As String

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Formatted each time the property is read, so a later change to Value shows up in the
            ' detail.
            Return System.String.Format(My.Resources.AP_Message.String444, Value)
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String445
        End Get
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal Value As String)
        MyBase.New(ErrorLevel, Range)
        Me.Value = Value
    End Sub
End Class

<Serializable()> _
Public Class TF_Converter_ChartHeading_LastText
    Inherits TF_Converter_ChartHeading
    ''' <summary>
    ''' Filled in by the three-argument constructor and placed into the detail text.
    ''' </summary>
    Public Value As String

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Formats the same way as the first-text result, but with its own resource string.
            Return System.String.Format(My.Resources.AP_Message.String446, Value)
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String447
        End Get
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal Value As String)
        MyBase.New(ErrorLevel, Range)
        Me.Value = Value
    End Sub
End Class
