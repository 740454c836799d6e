''' <summary>
''' Reports a blank-line finding at a document range, tied to a named style. Nothing is ever
''' converted: FunctionExecuter does nothing and pInvalidConvert is False, while pInvalidFind is
''' True. The detail and message are resource format strings filled with StyleName. The constructor
''' sets ErrorLevel, which pErrorLevel then reads or replaces.
''' </summary>
<Serializable()> _
Public Class TF_Converter_BlankLine
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public StyleName As String

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    ''' <summary>
    ''' Left empty, so executing this finding leaves the document unchanged.
    ''' </summary>
    Overrides Sub FunctionExecuter()
    End Sub

    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_BlankLine
        End Get
    End Property

    Overrides ReadOnly Property pDetail() As String
        Get
            ' String.Format puts StyleName into the first placeholder; a Nothing StyleName formats
            ' as an empty string.
            pDetail = String.Format(My.Resources.AP_Message.String1038, StyleName)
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
            pInvalidFind = True
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            pMessage = String.Format(My.Resources.AP_Message.String1039, StyleName)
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
    ''' The range goes to Converter_Core, and the error level and style name are kept here for the
    ''' texts.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal StyleName As String)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
        Me.StyleName = StyleName
    End Sub
End Class
