' Holds a line-spacing value in points for a style, optionally tied to a Word range, and builds
' the texts shown for it. pDetail converts the points to lines through the running Word
' application and shows both numbers after the style name. pMessage names only the style, and both
' properties branch on whether Range is Nothing.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_LineSpacing
	Inherits TF_Converter_Paragraph

	'Property
	Public Value As Single

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			' PointsToLines counts 12 points per line, so a Value of 18 shows as 1.5 in the second
			' placeholder and as 18 in the third.
			Dim ValueInLines As Single = WD_Common.wdApp.PointsToLines(Value)
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String919, _
				StyleName, ValueInLines.ToString, Value.ToString)
			Else
				Return String.Format(My.Resources.AP_Message.String920, _
				StyleName, ValueInLines.ToString, Value.ToString)
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String921, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String922, _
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
				   ByVal Value As Single)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.Value = Value
	End Sub

	''' <summary>
	''' This overload passes no Range to the base constructor.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal Value As Single)
		MyBase.New(ErrorLevel, StyleName)
		Me.Value = Value
	End Sub
End Class
