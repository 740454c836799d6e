''' <summary>
''' Stores a chart style name and its numbering options as a finding whose conversion passes them,
''' with False, to WD_Common.Set_ChartStyle. Check_Parameter throws when the style name is empty, or
''' when heading-sequence numbering has no base heading style. Change_TemplateSetting blanks either
''' name when it is not in a given list of allowed styles. Both checks act only while Ribbon.Visible
''' is true.
''' </summary>
<Serializable()> _
Public Class TF_ChartStyle
    Inherits TF_Core

    Public StyleName As String
    Public sChartStyle As ChartStyleSetting = New ChartStyleSetting

    ''' <summary>
    ''' Reached through Executer, only when the finding reports that conversion applies.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        WD_Common.Set_ChartStyle(StyleName, sChartStyle, False)
    End Sub
    Public Sub Check_Parameter()
        If Ribbon.Visible Then
            If StyleName = "" Then Throw New Exception(My.Resources.AP_ErrorMessage.String36)
            If sChartStyle.CreateChartHeadingNumberType = ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_HeadingSequence AndAlso sChartStyle.BaseHeadingStyle = "" Then Throw New Exception(My.Resources.AP_ErrorMessage.String37)
        End If
    End Sub

    ''' <summary>
    ''' Names are compared case-sensitively. A Nothing name is left alone, while an unlisted name
    ''' becomes empty, which Check_Parameter would then reject.
    ''' </summary>
    Public Sub Change_TemplateSetting(ByVal Styles As Generic.List(Of String))
        If Ribbon.Visible Then
            Dim allowed As Boolean = False

            If Not IsNothing(StyleName) Then
                For Each AllowedStyleName As String In Styles
                    If StyleName.Equals(AllowedStyleName) Then
                        allowed = True
                        Exit For
                    End If
                Next
                If Not allowed Then
                    StyleName = ""
                End If
            End If

            ' The same allow-list check is applied to the base heading style, reusing the flag
            ' after resetting it.
            If Not IsNothing(sChartStyle.BaseHeadingStyle) Then
                allowed = False
                For Each AllowedStyleName As String In Styles
                    If sChartStyle.BaseHeadingStyle.Equals(AllowedStyleName) Then
                        allowed = True
                        Exit For
                    End If
                Next
                If Not allowed Then
                    sChartStyle.BaseHeadingStyle = ""
                End If
            End If
        End If
    End Sub

#Region "Class"
    ''' <summary>
    ''' Numbering options saved with the style and passed along in FunctionExecuter.
    ''' </summary>
    <Serializable()> _
    Public Class ChartStyleSetting
        Public FirstText As String
        Public CreateChartHeadingNumberType As ChartStyle_CreateChartHeadingNumberType
        Public BaseHeadingStyle As String
        Public SeparateSymbol As String
        Public LastText As String

        ''' <summary>
        ''' Resource text for the numbering type, for display. Values outside the enum give an empty
        ''' string.
        ''' </summary>
        Public Function CreateChartHeadingNumberTypeToString() As String
            Select Case CreateChartHeadingNumberType
                Case ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_DocumentSequence
                    Return My.Resources.AP_Message.String289
                Case ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_HeadingSequence
                    Return My.Resources.AP_Message.String290
                Case ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_AdjacentHeadingSequence
                    Return My.Resources.AP_Message.String291
                Case ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_OutlineLevelSequence
                    Return My.Resources.AP_Message.String292
                Case ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_None
                    Return My.Resources.AP_Message.String293
                Case Else
                    Return ""
            End Select
        End Function
    End Class
    ''' <summary>
    ''' Values start at 0 in declaration order, so an unset field reads as DocumentSequence.
    ''' </summary>
    Public Enum ChartStyle_CreateChartHeadingNumberType
        ChartStyle_CreateHeadingNumberType_DocumentSequence
        ChartStyle_CreateHeadingNumberType_HeadingSequence
        ChartStyle_CreateHeadingNumberType_AdjacentHeadingSequence
        ChartStyle_CreateHeadingNumberType_OutlineLevelSequence
        ChartStyle_CreateHeadingNumberType_None
    End Enum
#End Region
End Class
