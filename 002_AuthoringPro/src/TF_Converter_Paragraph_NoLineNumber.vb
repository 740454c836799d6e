' Carries a true/false paragraph setting for a style, with or without a Word range, and supplies
' the texts that describe it. Error level, range and style name are stored in the base
' TF_Converter_Paragraph, and Value is the single added field. All returned strings format a
' resource with StyleName alone.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_NoLineNumber
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' The Range test chooses a pair of detail resources and the Value test chooses one of
			' them, so each of the four combinations has its own text.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String956, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String957, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String958, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String959, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' This text changes only with Range, and Value is ignored.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String960, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String961, _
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
