''' <summary>
''' Applies to the style only: there is no Range constructor, and neither message checks Range.
''' </summary>
<Serializable()> Public Class TF_Converter_Paragraph_NoSpaceBetweenParagraphsOfSameStyle
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	''' <summary>
	''' This is a setting of the style itself, not of its paragraph format.
	''' </summary>
	Public Overrides Sub FunctionExecuter()
		WD_Common.wdApp.ActiveDocument.Styles(StyleName).NoSpaceBetweenParagraphsOfSameStyle = Value
	End Sub

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' The expected True or False picks the detail string.
			If Value = True Then
				Return String.Format(My.Resources.AP_Message.String923, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String924, _
				StyleName)
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			Return String.Format(My.Resources.AP_Message.String925, _
			StyleName)
		End Get
	End Property

	'Constructor
	Public Sub New()
	End Sub

	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal Value As Boolean)
		MyBase.New(ErrorLevel, StyleName)
		Me.Value = Value
	End Sub
End Class
