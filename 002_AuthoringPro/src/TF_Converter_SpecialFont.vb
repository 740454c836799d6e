''' <summary>
''' Abstract base for special-font findings on a document range. It fixes the check type to special
''' font, sets pInvalidFind to True, and keeps the error level. The subclasses shown add a Value
''' field and supply FunctionExecuter, pDetail, pInvalidConvert and pMessage.
''' </summary>
<Serializable()> _
Public MustInherit Class TF_Converter_SpecialFont
    Inherits Converter_Core

    ''' <summary>
    ''' Set by the value-taking constructor and exposed through pErrorLevel.
    ''' </summary>
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            ' Every special-font subclass reports under this single check type.
            pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_SpecialFont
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

    Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            ' True for all special-font findings, whatever the subclass.
            Return True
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
    ''' Passes the range to Converter_Core; subclasses call this and then store their own Value.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub
End Class
