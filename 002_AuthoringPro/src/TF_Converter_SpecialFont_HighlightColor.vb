''' <summary>
''' Special-font finding that sets the range's highlight colour to Value when executed. The detail
''' and message are fixed resource strings, and pInvalidConvert is True.
''' </summary>
<Serializable()> _
Public Class TF_Converter_SpecialFont_HighlightColor
    Inherits TF_Converter_SpecialFont

    ''' <summary>
    ''' Colour index assigned by FunctionExecuter.
    ''' </summary>
    Public Value As Microsoft.Office.Interop.Word.WdColorIndex

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Public Overrides Sub FunctionExecuter()
        ' Set on the Range itself, not through Range.Font, covering the whole range.
        Range.HighlightColorIndex = Value
    End Sub

    Overrides ReadOnly Property pDetail() As String
        Get
            pDetail = My.Resources.AP_Message.String1026
        End Get
    End Property

    Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            pInvalidConvert = True
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            pMessage = My.Resources.AP_Message.String1027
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
    ''' The error level and range go to TF_Converter_SpecialFont; the colour index is kept here.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal Value As Microsoft.Office.Interop.Word.WdColorIndex)
        MyBase.New(ErrorLevel, Range)
        Me.Value = Value
    End Sub
End Class
