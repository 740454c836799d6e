''' <summary>
''' Reports a Boolean paragraph setting, held in Value, either for a style or for a document range.
''' TF_Converter_Paragraph carries the error level, style name, range and other members; only the
''' two texts are overridden here. pDetail chooses among four formats by range presence and then by
''' Value, and pMessage by range presence alone.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Paragraph_AddSpaceBetweenFarEastAndDigit
    Inherits TF_Converter_Paragraph

    ''' <summary>
    ''' Setting to report; it only selects between the on and off detail texts.
    ''' </summary>
    Public Value As Boolean

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pDetail() As String
        Get
            ' Example: with no range and Value True the detail is String1002; with a range and
            ' Value False it is String1005.
            If IsNothing(Range) Then
                If Value = True Then
                    pDetail = String.Format(My.Resources.AP_Message.String1002, StyleName)
                Else
                    pDetail = String.Format(My.Resources.AP_Message.String1003, StyleName)
                End If
            Else
                If Value = True Then
                    pDetail = String.Format(My.Resources.AP_Message.String1004, StyleName)
                Else
                    pDetail = String.Format(My.Resources.AP_Message.String1005, StyleName)
                End If
            End If
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            ' Independent of Value: String1006 is used without a range and String1007 with one.
            If IsNothing(Range) Then
                pMessage = String.Format(My.Resources.AP_Message.String1006, StyleName)
            Else
                pMessage = String.Format(My.Resources.AP_Message.String1007, StyleName)
            End If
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
    ''' The base gets the error level, range and style name; Value is kept here.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Style-only form, with no range handed to the base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class
