' Represents a true/false paragraph setting for a style, optionally attached to a Word range, and
' builds the texts shown for it. Error level, range and style name come from the base
' TF_Converter_Paragraph, and Value is the only state added. Each result formats a resource string
' with StyleName alone.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_KeepWithNext
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' The branch on Range picks a pair of detail resources and the branch on Value picks
			' one of the pair, so four texts are possible.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String938, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String939, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String940, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String941, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' The presence of Range alone selects this text, and Value has no effect.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String942, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String943, _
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
