' Holds one heading-level finding from TF_Checker_Etc. It keeps the heading paragraph's range,
' which goes to the base class, and the error level from the checker's HeadingLevel setting. Its
' check type, detail and message are fixed, and the message is the resource the checker lists for
' this check. FunctionExecuter does nothing.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools.Word

<Serializable()>
Public Class TF_Converter_HeadingLevel
    Inherits Converter_Core


#Region "Common Property/Method"
    Private ErrorLevel As TF_Checker_ErrorLevel

    Public Overrides Sub FunctionExecuter()

    End Sub
#End Region


    Public Overrides ReadOnly Property pCheckType() As TF_Checker_CheckType
        Get
            Return TF_Checker_CheckType.CheckType_HeadingLevel
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String468
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal Value As TF_Checker_ErrorLevel)
            ErrorLevel = Value
        End Set
    End Property

    ''' <summary>
    ''' Both flags are fixed for every heading finding: pInvalidConvert is False and pInvalidFind is
    ''' True.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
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
            Return My.Resources.AP_Message.String462
        End Get
    End Property
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Called by HeadingLevel_Check for a heading that has no earlier heading or that skips a
    ''' level.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker_ErrorLevel, ByVal Range As Word.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class
