' Holds one true/false paragraph setting for a style, optionally tied to a Word range, and builds
' its display texts. The base TF_Converter_Paragraph keeps the error level, range and style name,
' and this class keeps Value. Each returned string is a resource format filled with StyleName as
' its only argument.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_MirrorIndents
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' With no Range the first pair of detail resources applies, and with a Range the
			' second. Value selects within the pair, giving four distinct texts.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String895, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String896, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String897, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String898, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' Only Range affects this text, and Value is not read.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String899, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String900, _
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
