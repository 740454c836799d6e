' Stores a true/false paragraph setting for a style, with or without a Word range, and returns the
' texts shown for it. Error level, range and style name are held by the base
' TF_Converter_Paragraph, and the class adds only Value. Each string is a resource format whose
' only argument is StyleName.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_Hyphenation
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' Range decides which pair of detail resources applies and Value decides which member
			' of that pair, covering all four cases.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String962, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String963, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String964, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String965, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' Only whether Range is set matters for this text, and Value is not read.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String966, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String967, _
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
