' Holds one true/false paragraph setting for a style, optionally tied to a Word range, and
' supplies its display texts. The error level, range and style name belong to the base
' TF_Converter_Paragraph, and this class stores only Value. Each text is a resource string
' formatted with StyleName as its single argument.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_DisableLineHeightGrid
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' Range being Nothing or not picks one pair of detail strings, and Value picks one
			' string of that pair, giving four possible texts.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String926, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String927, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String928, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String929, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' This text depends only on whether Range is set, never on Value.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String930, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String931, _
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
