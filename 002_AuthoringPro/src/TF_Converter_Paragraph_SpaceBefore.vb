' Describes a style's space-before setting, optionally for a Word range, as an automatic flag plus
' a point value and a line-unit value. FunctionExecuter writes them to the object TargetFormat
' returns, always setting the automatic flag and writing the numbers only when it is False. The
' display properties choose resource strings by whether Range is Nothing, and pDetail also
' branches on the automatic flag.
Imports AP = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Converter_Paragraph_SpaceBefore
	Inherits TF_Converter_Paragraph

	'Property
	Public SpaceBeforeAutoValue As Boolean

	''' <summary>
	''' This is written only when automatic spacing is off and the line-unit value is zero, yet
	''' pDetail prints it whenever automatic spacing is off.
	''' </summary>
	Public SpaceBeforeValue As Single

	''' <summary>
	''' A nonzero value here is written instead of the point value.
	''' </summary>
	Public LineUnitSpaceBeforeValue As Single

	''' <summary>
	''' Automatic spacing ignores the numbers. Otherwise line units win over points in Word, so the
	''' points are written only when the template's line-unit value is zero.
	''' </summary>
	Public Overrides Sub FunctionExecuter()
		With TargetFormat()
			.SpaceBeforeAuto = SpaceBeforeAutoValue
			' With automatic spacing on, neither number is written.
			If Not SpaceBeforeAutoValue Then
				.LineUnitBefore = LineUnitSpaceBeforeValue
				' For example, 1 line unit with 6 points writes LineUnitBefore 1 and leaves
				' SpaceBefore alone, while 0 line units with 6 points writes SpaceBefore 6.
				If LineUnitSpaceBeforeValue = 0 Then .SpaceBefore = SpaceBeforeValue
			End If
		End With
	End Sub

	'Get the Detail for NotifyAnchors
	Public Overrides ReadOnly Property pDetail() As String
		Get
			If IsNothing(Range) Then
				If SpaceBeforeAutoValue = True Then
					Return String.Format(My.Resources.AP_Message.String907, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String908, _
					StyleName, SpaceBeforeValue.ToString)
				End If
			Else
				If SpaceBeforeAutoValue = True Then
					Return String.Format(My.Resources.AP_Message.String909, _
					StyleName)
				Else
					Return String.Format(My.Resources.AP_Message.String910, _
					StyleName, SpaceBeforeValue.ToString)
				End If
			End If
		End Get
	End Property

	'Message in the Entire document that is about this item
	Public Overrides ReadOnly Property pMessage() As String
		Get
			If IsNothing(Range) Then
				Return String.Format(My.Resources.AP_Message.String911, _
				StyleName)
			Else
				Return String.Format(My.Resources.AP_Message.String912, _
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
				   ByVal SpaceBeforeAutoValue As Boolean, _
				   ByVal SpaceBeforeValue As Single, _
				   ByVal LineUnitSpaceBeforeValue As Single)
		MyBase.New(ErrorLevel, Range, StyleName)
		Me.SpaceBeforeAutoValue = SpaceBeforeAutoValue
		Me.SpaceBeforeValue = SpaceBeforeValue
		Me.LineUnitSpaceBeforeValue = LineUnitSpaceBeforeValue
	End Sub

	''' <summary>
	''' This overload passes no Range to the base constructor.
	''' </summary>
	Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
				   ByVal StyleName As String, _
				   ByVal SpaceBeforeAutoValue As Boolean, _
				   ByVal SpaceBeforeValue As Single, _
				   ByVal LineUnitSpaceBeforeValue As Single)
		MyBase.New(ErrorLevel, StyleName)
		Me.SpaceBeforeAutoValue = SpaceBeforeAutoValue
		Me.SpaceBeforeValue = SpaceBeforeValue
		Me.LineUnitSpaceBeforeValue = LineUnitSpaceBeforeValue
	End Sub
End Class
