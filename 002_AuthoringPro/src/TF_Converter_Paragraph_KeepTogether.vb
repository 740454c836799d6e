' Keeps a true/false paragraph setting for a style, optionally linked to a Word range, and yields
' its display texts. The base TF_Converter_Paragraph owns the error level, range and style name,
' and Value is the only field added here. Every returned string formats a resource with StyleName
' as its single argument.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_KeepTogether
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' A missing Range selects the first two detail resources and a set Range the last two.
			' Value picks between them, so there are four outcomes.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String944, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String945, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String946, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String947, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' Value is not consulted here, and the text varies only with Range.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String948, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String949, _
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
