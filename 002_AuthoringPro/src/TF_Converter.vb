' Defines four serializable Converter_Core subclasses, one each for grammatical errors, spelling
' errors, double-byte characters and a table-of-contents update. Each class stores the error level
' it is given, returns a fixed check type, and reads its detail and message text from the
' AP_Message resources. The three error classes hand a Word range to the base constructor and have
' an empty FunctionExecuter. TF_Converter_TocUpdate is the only class whose FunctionExecuter does
' work: it calls Update_AllTOC, and it is built without a range. The two flag properties are set
' the opposite way in the two groups: the error classes return pInvalidConvert False and
' pInvalidFind True, and the TOC class returns True and False.
Imports WD = Microsoft.Office.Interop.Word
Imports Authoring_Pro.TF_Checker
Imports Authoring_Pro.WD_Common

''' <summary>
''' Result for a grammar check; pCheckType always reports CheckType_GrammaticalError.
''' </summary>
<Serializable()> _
Public Class TF_Converter_GrammaticalError
    Inherits Converter_Core

    ''' <summary>
    ''' Backing store for pErrorLevel, filled by the two-argument constructor or the setter; the
    ''' parameterless constructor leaves it at the enum's zero value.
    ''' </summary>
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    ''' <summary>
    ''' Empty body, so executing this converter leaves the document unchanged.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker_CheckType.CheckType_GrammaticalError
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String470
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.ErrorLevel
        End Get
        Set(ByVal Value As TF_Checker.TF_Checker_ErrorLevel)
            Me.ErrorLevel = Value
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

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String464
        End Get
    End Property

    ''' <summary>
    ''' Calls the base constructor without a range and leaves ErrorLevel at its default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The range goes to the base class, and only the error level is kept in this class.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As WD.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class

''' <summary>
''' Spelling-check counterpart of the grammar class, with the same members and flag values; only the
''' check type and resource strings differ.
''' </summary>
<Serializable()> _
Public Class TF_Converter_SpellingError
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    ''' <summary>
    ''' Empty body, so executing this converter leaves the document unchanged.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker_CheckType.CheckType_SpellCheck
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String471
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.ErrorLevel
        End Get
        Set(ByVal Value As TF_Checker.TF_Checker_ErrorLevel)
            Me.ErrorLevel = Value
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

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String472
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As WD.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class

''' <summary>
''' Double-byte check result, built in the same way as the spelling and grammar classes but with its
''' own check type and message strings.
''' </summary>
<Serializable()> _
Public Class TF_Converter_DoubleByteError
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    ''' <summary>
    ''' Empty body, so executing this converter leaves the document unchanged.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker_CheckType.CheckType_DoubleByte
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String473
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.ErrorLevel
        End Get
        Set(ByVal Value As TF_Checker.TF_Checker_ErrorLevel)
            Me.ErrorLevel = Value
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

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String474
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As WD.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub
End Class

''' <summary>
''' Table-of-contents update; unlike the error classes, this one works on the document as a whole
''' rather than on a stored range.
''' </summary>
<Serializable()> _
Public Class TF_Converter_TocUpdate
    Inherits Converter_Core

    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    ''' <summary>
    ''' This is the only FunctionExecuter in these classes with a body.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

        ' The call takes no argument, so the work does not depend on any range or on ErrorLevel.
        Update_AllTOC()
    End Sub

    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker_CheckType.CheckType_TocUpdate
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String475
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.ErrorLevel
        End Get
        Set(ByVal Value As TF_Checker.TF_Checker_ErrorLevel)
            Me.ErrorLevel = Value
        End Set
    End Property

    ''' <summary>
    ''' True here and False in the three error classes.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' False here and True in the three error classes.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String476
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Unlike the error classes, takes no Range and calls the parameterless base constructor, so
    ''' the base is given no range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel)
        MyBase.New()
        Me.ErrorLevel = ErrorLevel
    End Sub
End Class
