' Holds a true/false paragraph setting for a style, optionally bound to a Word range, and returns
' the texts shown for it. The base TF_Converter_Paragraph owns the error level, range and style
' name, while this class adds Value. Every string is a resource format with StyleName as its only
' argument.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_PageBreakBefore
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Boolean

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' A Nothing Range leads to the first two detail resources and a set Range to the other
			' two. Value decides between each pair, for four cases in all.
			If IsNothing(Range) Then
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String950, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String951, _
					StyleName)
				End If
			Else
				If Value = True Then
					Return String.Format(My.Resources.AP_Message.String952, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String953, _
					StyleName)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			' Value does not matter here, and only Range selects the text.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String954, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String955, _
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
