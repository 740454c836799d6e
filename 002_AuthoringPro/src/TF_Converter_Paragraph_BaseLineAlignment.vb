''' <summary>
''' Reports a baseline-alignment paragraph setting for a style or a document range, on top of
''' TF_Converter_Paragraph. Only the detail and message texts are overridden. The detail names the
''' alignment by passing Value through WD_Common.wdBaseLineAlignmentToString, and range presence
''' picks between the style and document wording.
''' </summary>
<Serializable()> _
Public Class TF_Converter_Paragraph_BaseLineAlignment
    Inherits TF_Converter_Paragraph

    ''' <summary>
    ''' Alignment to report; it appears in the detail only as the text returned by
    ''' wdBaseLineAlignmentToString.
    ''' </summary>
    Public Value As Microsoft.Office.Interop.Word.WdBaselineAlignment

#Region "Serializable"
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pDetail() As String
        Get
            If IsNothing(Range) Then
                ' StyleName fills the first placeholder and the alignment text the second;
                ' String1009 is used instead when a range exists.
                pDetail = String.Format(My.Resources.AP_Message.String1008, StyleName, WD_Common.wdBaseLineAlignmentToString(Value))
            Else
                pDetail = String.Format(My.Resources.AP_Message.String1009, StyleName, WD_Common.wdBaseLineAlignmentToString(Value))
            End If
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            ' Depends only on range presence: String1010 without a range, String1011 with one.
            If IsNothing(Range) Then
                pMessage = String.Format(My.Resources.AP_Message.String1010, StyleName)
            Else
                pMessage = String.Format(My.Resources.AP_Message.String1011, StyleName)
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
    ''' The base keeps the error level, range and style name; the alignment is stored here.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal StyleName As String, ByVal Value As Microsoft.Office.Interop.Word.WdBaselineAlignment)
        MyBase.New(ErrorLevel, Range, StyleName)
        Me.Value = Value
    End Sub

    ''' <summary>
    ''' Style-only form; no range reaches the base.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal StyleName As String, ByVal Value As Microsoft.Office.Interop.Word.WdBaselineAlignment)
        MyBase.New(ErrorLevel, StyleName)
        Me.Value = Value
    End Sub
End Class
