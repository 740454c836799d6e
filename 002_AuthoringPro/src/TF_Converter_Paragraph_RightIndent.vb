Imports AP = Microsoft.Office.Interop.Word

''' <summary>
''' Rule for a style's expected right indent, kept in points and in character units.
''' </summary>
<Serializable()> Public Class TF_Converter_Paragraph_RightIndent
	Inherits TF_Converter_Paragraph

	'Property
	Public RightIndentValue As Single

	Public CharacterRightIndentValue As Single

	''' <summary>
	''' Word lets a right indent in character units win over the one in points, so the points are
	''' written only when the template's character value is zero.
	''' </summary>
	Public Overrides Sub FunctionExecuter()
		With TargetFormat()
			.CharacterUnitRightIndent = CharacterRightIndentValue
			If CharacterRightIndentValue = 0 Then .RightIndent = RightIndentValue
		End With
	End Sub

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			If IsNothing(Range) Then
				' The helper gets the character value first and points second, the opposite of
				' the constructor's order.
				Return String.Format(My.Resources.AP_Message.String891, _
				StyleName, WD_Common.GetDisplayStringRightIndent(CharacterRightIndentValue, RightIndentValue))
			Else
				Return String.Format(My.Resources.AP_Message.String892, _
				StyleName, WD_Common.GetDisplayStringRightIndent(CharacterRightIndentValue, RightIndentValue))
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String893, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String894, _
				StyleName)
			End If
		End Get
	End Property

	'Constructor
	Public Sub New()
	End Sub

	''' <summary>
	''' Points come before character units. Both are Single, so a swapped call is not caught at
	''' compile time.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal Range As AP.Range, _
				   ByVal StyleName As String, _
				   ByVal RightIndentValue As Single, _
				   ByVal CharacterRightIndentValue As Single)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.RightIndentValue = RightIndentValue
		Me.CharacterRightIndentValue = CharacterRightIndentValue
	End Sub

	''' <summary>
	''' Has no Range argument, for a finding that is not tied to a text range.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal RightIndentValue As Single, _
				   ByVal CharacterRightIndentValue As Single)
		MyBase.New(ErrorLevel, StyleName)
		Me.RightIndentValue = RightIndentValue
		Me.CharacterRightIndentValue = CharacterRightIndentValue
	End Sub
End Class
