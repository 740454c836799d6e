' Describes a style's space-after setting, optionally for a Word range, as an automatic flag plus
' a point value and a line-unit value. FunctionExecuter writes these to whatever TargetFormat
' returns, always setting the automatic flag and writing the numbers only when it is off. pDetail
' and pMessage pick resource strings by whether Range is Nothing, and pDetail also branches on the
' automatic flag.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_SpaceAfter
	Inherits TF_Converter_Paragraph

	'Property
	Public SpaceAfterAutoValue As Boolean

	''' <summary>
	''' Written only when automatic spacing is off and the line-unit value is zero, but pDetail
	''' shows it whenever automatic spacing is off.
	''' </summary>
	Public SpaceAfterValue As Single

	''' <summary>
	''' A nonzero value here is written in place of the point value.
	''' </summary>
	Public LineUnitSpaceAfterValue As Single

	''' <summary>
	''' Automatic spacing ignores the numbers. Otherwise line units win over points in Word, so the
	''' points are written only when the template's line-unit value is zero.
	''' </summary>
	Public Overrides Sub FunctionExecuter()
		With TargetFormat()
			.SpaceAfterAuto = SpaceAfterAutoValue
			' When automatic spacing is on, both numbers are left unwritten.
			If Not SpaceAfterAutoValue Then
				.LineUnitAfter = LineUnitSpaceAfterValue
				' For example, 0.5 line units with 12 points writes LineUnitAfter 0.5 and leaves
				' SpaceAfter untouched, while 0 line units with 12 points writes SpaceAfter 12.
				If LineUnitSpaceAfterValue = 0 Then .SpaceAfter = SpaceAfterValue
			End If
		End With
	End Sub

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			If IsNothing(Range) Then
				If SpaceAfterAutoValue = True Then
					Return String.Format(My.Resources.AP_Message.String913, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String914, _
					StyleName, SpaceAfterValue.ToString)
				End If
			Else
				If SpaceAfterAutoValue = True Then
					Return String.Format(My.Resources.AP_Message.String915, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String916, _
					StyleName, SpaceAfterValue.ToString)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String917, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String918, _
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
				   ByVal SpaceAfterAutoValue As Boolean, _
				   ByVal SpaceAfterValue As Single, _
				   ByVal LineUnitSpaceAfterValue As Single)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.SpaceAfterAutoValue = SpaceAfterAutoValue
		Me.SpaceAfterValue = SpaceAfterValue
		Me.LineUnitSpaceAfterValue = LineUnitSpaceAfterValue
	End Sub

	''' <summary>
	''' This overload passes no Range to the base constructor.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal SpaceAfterAutoValue As Boolean, _
				   ByVal SpaceAfterValue As Single, _
				   ByVal LineUnitSpaceAfterValue As Single)
		MyBase.New(ErrorLevel, StyleName)
		Me.SpaceAfterAutoValue = SpaceAfterAutoValue
		Me.SpaceAfterValue = SpaceAfterValue
		Me.LineUnitSpaceAfterValue = LineUnitSpaceAfterValue
	End Sub
End Class
