' Two converter types whose only own behavior is returning fixed detail and message resource
' strings. Everything else, including construction from an error level and a Word Range, passes
' straight through to TF_Converter_HeaderFooter, so they differ from each other only in the texts
' they report.
Imports Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_HeaderFooter_ExistsFooter
    Inherits TF_Converter_HeaderFooter

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String1477
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1476
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Arguments pass unchanged to the base constructor, which stores the error level and range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Range)
        MyBase.New(ErrorLevel, Range)
    End Sub

End Class

<Serializable()> Public Class TF_Converter_HeaderFooter_SeqPageNum
    Inherits TF_Converter_HeaderFooter

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String1479
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1478
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Range)
        MyBase.New(ErrorLevel, Range)
    End Sub

End Class
