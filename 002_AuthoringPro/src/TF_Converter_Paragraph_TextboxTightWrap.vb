' Holds a Word textbox tight-wrap choice for a style, optionally tied to a range, and builds the
' texts shown for it. pDetail turns the enum value into display text through
' WD_Common.wdTextboxTightWrapToString and places it after StyleName. pMessage names only the
' style, and both properties pick their resource string by whether Range is Nothing.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_TextboxTightWrap
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As AP.WdTextboxTightWrap

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' The converted enum text fills the second placeholder in both branches, and only the
			' resource differs.
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String968, _
				StyleName, WD_Common.wdTextboxTightWrapToString(Value))
			Else
				Return String.Format(My.Resources.AP_Message.String969, _
				StyleName, WD_Common.wdTextboxTightWrapToString(Value))
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String970, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String971, _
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
				   ByVal Value As AP.WdTextboxTightWrap)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.Value = Value
	End Sub

	''' <summary>
	''' This overload passes no Range to the base constructor.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal Value As AP.WdTextboxTightWrap)
		MyBase.New(ErrorLevel, StyleName)
		Me.Value = Value
	End Sub
End Class
