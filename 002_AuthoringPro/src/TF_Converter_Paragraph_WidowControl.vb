' Keeps a true/false paragraph setting for a style, optionally tied to a Word range, and produces
' its display texts. Error level, range and style name belong to the base TF_Converter_Paragraph,
' and this class stores only Value. Each returned string formats a resource with StyleName as its
' single argument.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_WidowControl
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' Range selects one of two pairs of detail resources and Value selects within the
			' pair, so all four combinations map to different texts.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String932, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String933, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String934, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String935, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' The text here varies with Range only, and Value is not used.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String936, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String937, _
				StyleName)
			End If
		End Get
	End Property

	'Constructor
	Public Sub New()
	End Sub

	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal Range As AP.Range, _
				   ByVal StyleName As String, _
				   ByVal Value As Boolean)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.Value = Value
	End Sub

	''' <summary>
	''' This overload passes no Range to the base constructor.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal Value As Boolean)
		MyBase.New(ErrorLevel, StyleName)
		Me.Value = Value
	End Sub
End Class
