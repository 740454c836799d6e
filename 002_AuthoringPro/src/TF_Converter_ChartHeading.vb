''' <summary>
''' Base for chart-heading results: it fixes the check type to the chart-heading type and stores an
''' error level next to the Word range passed to Converter_Core. pInvalidConvert is always False and
''' pInvalidFind is always True for every subclass. FunctionExecuter does nothing here.
''' </summary>
<Serializable()> _
Public MustInherit Class TF_Converter_ChartHeading
    Inherits Converter_Core
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    Public Overrides Sub FunctionExecuter()

    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_ChartHeading
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property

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

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The range goes to the base constructor, and the error level is kept in this class's private
    ''' field behind pErrorLevel.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class
