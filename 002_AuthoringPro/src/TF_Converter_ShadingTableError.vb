''' <summary>
''' Reports a shading problem at a paragraph that this code never converts. FunctionExecuter is
''' empty and pInvalidConvert is False, while pInvalidFind is True. The detail and message are fixed
''' resource strings with no placeholders. The check type is always shading.
''' </summary>
<Serializable()> _
Public Class TF_Converter_ShadingTableError
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    ''' <summary>
    ''' Empty, so executing this finding changes nothing.
    ''' </summary>
    Overrides Sub FunctionExecuter()
    End Sub

    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_Shading
        End Get
    End Property

    Overrides ReadOnly Property pDetail() As String
        Get
            ' A plain resource string; unlike the other shading texts, nothing is formatted into
            ' it.
            pDetail = My.Resources.AP_Message.String1020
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
            pInvalidConvert = False
        End Get
    End Property

    Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            ' True for every instance.
            Return True
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            pMessage = My.Resources.AP_Message.String1021
        End Get
    End Property
#End Region

#Region "Public Function"
#End Region

#Region "Private Sub"
#End Region

#Region "Private Function"
#End Region

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Only the paragraph's range is kept, through the base; the paragraph object itself is not
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Paragraph As Microsoft.Office.Interop.Word.Paragraph)
        MyBase.New(Paragraph.Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class
