' Holds one true/false paragraph setting for a style, optionally tied to a Word range, and builds
' the texts shown for it. Error level, range and style name are kept by the base
' TF_Converter_Paragraph, and this class adds only Value. Every resource string returned gets
' StyleName as its only argument.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_AutoAdjustRightIndent
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' With no Range the first pair of detail resources is used, and with a Range the
			' second pair. Value then chooses within the pair, so four texts cover every
			' combination.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String901, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String902, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String903, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String904, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' pMessage ignores Value and branches only on whether a Range is set.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String905, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String906, _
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
