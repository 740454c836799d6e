Imports Microsoft.Office.Interop

Partial Public Class TF_Checker_ChartHeading

    ''' <summary>
    ''' Checks every caption paragraph against the caption setting of its ribbon button
    ''' (TF_ChartStyle): the caption paragraphs are those in the setting's style. A caption must
    ''' start with FirstText; when it is numbered it must hold a SEQ field (and, for numbering by
    ''' heading, a STYLEREF field for the heading number followed by SeparateSymbol), and the text
    ''' after the number must start with LastText. Paragraphs of tracked deletions are skipped.
    ''' </summary>
    Private Function ChartHeading_Check() As List(Of iConverter)
        Dim Converter As New List(Of iConverter)
        GetChartHeadingTemplateConfig()

        Dim Count As Integer = 0
        For Each CH As ChartHeading_Parameter In Me.ChartHeading
            Count += 1
            WD_Common.Display_Management.ShowProgress(CSng(Count / Me.ChartHeading.Count) * 100)
            If CH.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Continue For
            If CH.TemplateConfig Is Nothing OrElse String.IsNullOrEmpty(CH.TemplateConfig.StyleName) Then Continue For
            Dim Setting As TF_ChartStyle.ChartStyleSetting = CH.TemplateConfig.sChartStyle

            For Each Paragraph1 As Word.Paragraph In wdDoc.Paragraphs
                If Not StyleNameOf(Paragraph1.Style).Equals(CH.TemplateConfig.StyleName) Then Continue For
                If TF_Checker_FindReplace.Check_RevsionRange(Paragraph1.Range) Then Continue For
                Converter.AddRange(Check_Caption(CH.ErrorLevel, Paragraph1.Range, Setting))

                System.Windows.Forms.Application.DoEvents()
                If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Next
        Next
        Return Converter
    End Function

    ''' <summary>
    ''' The findings of one caption paragraph.
    ''' </summary>
    Private Function Check_Caption(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal Setting As TF_ChartStyle.ChartStyleSetting) As List(Of iConverter)
        Dim Converter As New List(Of iConverter)
        Dim Text As String = If(Range.Text, "").TrimEnd(ChrW(13), ChrW(10), ChrW(7))
        Dim FirstText As String = If(Setting.FirstText, "")
        Dim LastText As String = If(Setting.LastText, "")

        If Not Text.StartsWith(FirstText) Then
            Converter.Add(New TF_Converter_ChartHeading_FirstText(ErrorLevel, Range, FirstText))
        End If
        If Setting.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_None Then
            Return Converter
        End If

        Dim SeqField As Word.Field = Nothing
        Dim HeadingField As Word.Field = Nothing
        For Each Field1 As Word.Field In Range.Fields
            Dim Code As String = Field1.Code.Text.Trim.ToUpperInvariant
            If SeqField Is Nothing AndAlso Code.StartsWith("SEQ") Then SeqField = Field1
            If HeadingField Is Nothing AndAlso Code.StartsWith("STYLEREF") Then HeadingField = Field1
        Next
        Dim ByHeading As Boolean = Setting.CreateChartHeadingNumberType <> TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_DocumentSequence
        If SeqField Is Nothing OrElse (ByHeading AndAlso HeadingField Is Nothing) Then
            Converter.Add(New TF_Converter_ChartHeading_CreateChartHeadingNumberType(ErrorLevel, Range))
            Return Converter
        End If

        ' The number's text is looked for after the leading text, so a digit in the label does
        ' not count.
        Dim From As Integer = If(Text.StartsWith(FirstText), FirstText.Length, 0)
        Dim SeqText As String = If(SeqField.Result.Text, "")
        Dim SeqPosition As Integer = Text.IndexOf(SeqText, From)
        If SeqPosition < 0 Then Return Converter

        If ByHeading Then
            Dim HeadingText As String = If(HeadingField.Result.Text, "")
            Dim HeadingPosition As Integer = Text.IndexOf(HeadingText, From)
            Dim SymbolStart As Integer = HeadingPosition + HeadingText.Length
            If HeadingPosition < 0 OrElse SymbolStart > SeqPosition OrElse _
               Text.Substring(SymbolStart, SeqPosition - SymbolStart) <> If(Setting.SeparateSymbol, "") Then
                Converter.Add(New TF_Converter_ChartHeading_SeparateSymbol(ErrorLevel, Range, If(Setting.SeparateSymbol, "")))
            End If
        End If

        If LastText <> "" AndAlso Not Text.Substring(SeqPosition + SeqText.Length).StartsWith(LastText) Then
            Converter.Add(New TF_Converter_ChartHeading_LastText(ErrorLevel, Range, LastText))
        End If
        Return Converter
    End Function

End Class
