Imports AP = Microsoft.Office.Interop.Word

''' <summary>
''' Rule for a style's expected left indent, kept three ways: points, character units and the
''' first-line indent.
''' </summary>
<Serializable()> Public Class TF_Converter_Paragraph_LeftIndent
	Inherits TF_Converter_Paragraph

	'Property
	Public LeftIndentValue As Single

	Public CharacterLeftIndentValue As Single

	Public FirstLineIndentValue As Single

	''' <summary>
	''' Word lets a left indent in character units win over the one in points, so the points are
	''' written only when the template's character value is zero.
	''' </summary>
	Public Overrides Sub FunctionExecuter()
		With TargetFormat()
			.CharacterUnitLeftIndent = CharacterLeftIndentValue
			If CharacterLeftIndentValue = 0 Then .LeftIndent = LeftIndentValue
		End With
	End Sub

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			If IsNothing(Range) Then
				' The display helper takes the character value first, then points, then first
				' line. This is not the constructor's order.
				Return String.Format(My.Resources.AP_Message.String883, _
				StyleName, WD_Common.GetDisplayStringLeftIndent(CharacterLeftIndentValue, LeftIndentValue, FirstLineIndentValue))
			Else
				Return String.Format(My.Resources.AP_Message.String884, _
				StyleName, WD_Common.GetDisplayStringLeftIndent(CharacterLeftIndentValue, LeftIndentValue, FirstLineIndentValue))
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String885, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String886, _
				StyleName)
			End If
		End Get
	End Property

	'Constructor
	Public Sub New()
	End Sub

	''' <summary>
	''' Indent arguments come as points, character units, first line. All three are Single, so a
	''' swapped call still compiles but reports the wrong numbers.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal Range As AP.Range, _
				   ByVal StyleName As String, _
				   ByVal LeftIndentValue As Single, _
				   ByVal CharacterLeftIndentValue As Single, _
				   ByVal FirstLineIndentValue As Single)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.LeftIndentValue = LeftIndentValue
		Me.CharacterLeftIndentValue = CharacterLeftIndentValue
		Me.FirstLineIndentValue = FirstLineIndentValue
	End Sub

	''' <summary>
	''' Has no Range argument. When Range is Nothing, both messages use their whole-document
	''' strings.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal LeftIndentValue As Single, _
				   ByVal CharacterLeftIndentValue As Single, _
				   ByVal FirstLineIndentValue As Single)
		MyBase.New(ErrorLevel, StyleName)
		Me.LeftIndentValue = LeftIndentValue
		Me.CharacterLeftIndentValue = CharacterLeftIndentValue
		Me.FirstLineIndentValue = FirstLineIndentValue
	End Sub
End Class
