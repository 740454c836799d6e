''' <summary>
''' Defines converter records for table findings. TF_Converter_Table is the abstract base that
''' stores the error level passed by the checker, reports the table check type, and returns True
''' from pInvalidFind. TF_Converter_Table_Width is the record Check_TableWidth creates for an
''' over-wide table. Its FunctionExecuter does nothing and pInvalidConvert returns False.
''' TF_Converter_AndSoOnList pairs a border type with a detected setting and a replacement setting,
''' both held as untyped objects.
''' </summary>
<Serializable()> _
Public MustInherit Class TF_Converter_Table
    Inherits Converter_Core

    ''' <summary>
    ''' Set only by the two-argument constructor or the pErrorLevel setter. The parameterless
    ''' constructor leaves it at the enum's default value.
    ''' </summary>
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_Table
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
    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        ' The range is passed to Converter_Core, which this class then uses to locate the finding.
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class
<Serializable()> _
Public Class TF_Converter_Table_Width
    Inherits TF_Converter_Table

    '表格寬度
    Public Value As Single

    Public Overrides Sub FunctionExecuter()
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String1437
        End Get
    End Property
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1438
        End Get
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        MyBase.New(ErrorLevel, Range)
    End Sub

End Class

<Serializable()> _
Public Class TF_Converter_AndSoOnList
    Public DetectedBorderType As Microsoft.Office.Interop.Word.WdBorderType
    Public DetectedBorderSetting As Object
    Public FixBorderSetting As Object

    Public Sub New(ByVal DetectedBorderType As Microsoft.Office.Interop.Word.WdBorderType, _
                   ByVal DetectedBorderSetting As Object, _
                   ByVal FixBorderSetting As Object)
        Me.DetectedBorderType = DetectedBorderType
        Me.DetectedBorderSetting = DetectedBorderSetting
        Me.FixBorderSetting = FixBorderSetting
    End Sub
End Class
