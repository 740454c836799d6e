Imports AP = Microsoft.Office.Interop.Word

''' <summary>
''' Rule for a style's expected first-line indent, kept in points and in character units.
''' </summary>
<Serializable()> Public Class TF_Converter_Paragraph_FirstLineIndent
	Inherits TF_Converter_Paragraph

	'Property
	Public FirstLineIndentValue As Single

	Public CharacterFirstLineIndentValue As Single

	''' <summary>
	''' Word lets a first-line indent in character units win over the one in points, so the points are
	''' written only when the template's character value is zero.
	''' </summary>
	Public Overrides Sub FunctionExecuter()
		With TargetFormat()
			.CharacterUnitFirstLineIndent = CharacterFirstLineIndentValue
			If CharacterFirstLineIndentValue = 0 Then .FirstLineIndent = FirstLineIndentValue
		End With
	End Sub

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			If IsNothing(Range) Then
				' The helper takes the character value before the point value, the reverse of
				' the constructor's order.
				Return String.Format(My.Resources.AP_Message.String887, _
				StyleName, WD_Common.GetDisplayStringFirstLineIndent(CharacterFirstLineIndentValue, FirstLineIndentValue))
			Else
				Return String.Format(My.Resources.AP_Message.String888, _
				StyleName, WD_Common.GetDisplayStringFirstLineIndent(CharacterFirstLineIndentValue, FirstLineIndentValue))
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String889, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String890, _
				StyleName)
			End If
		End Get
	End Property

	'Constructor
	Public Sub New()
	End Sub

	''' <summary>
	''' Points come before character units. Both are Single, so swapping them compiles silently
	''' and shows wrong figures.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal Range As AP.Range, _
				   ByVal StyleName As String, _
				   ByVal FirstLineIndentValue As Single, _
				   ByVal CharacterFirstLineIndentValue As Single)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.FirstLineIndentValue = FirstLineIndentValue
		Me.CharacterFirstLineIndentValue = CharacterFirstLineIndentValue
	End Sub

	''' <summary>
	''' Has no Range argument. When Range is Nothing, the properties choose the whole-document
	''' strings.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal FirstLineIndentValue As Single, _
				   ByVal CharacterFirstLineIndentValue As Single)
		MyBase.New(ErrorLevel, StyleName)
		Me.FirstLineIndentValue = FirstLineIndentValue
		Me.CharacterFirstLineIndentValue = CharacterFirstLineIndentValue
	End Sub
End Class
