' Checks the line width of the drawn borders in every cell of the range against a list of accepted
' widths and replaces the ones that do not match. FunctionExecuter walks each cell and six border
' sides, ignoring sides whose line style is none. It takes the new width from one of four places:
' the only accepted width, an earlier "and so on" answer for the same side and width, an earlier
' "all convert" answer, or a choice in frmSelectTableSetting. pDetail shows the accepted widths
' joined by GetStrAcceptValue.
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Office.Interop
<Serializable()> _
Public Class TF_Converter_Table_BorderWidth
    Inherits TF_Converter_Table
    Sub New()
        MyBase.New()
    End Sub
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, _
            ByVal Range As Word.Range, _
            ByVal AcceptValue As List(Of Word.WdLineWidth))
        MyBase.New(ErrorLevel, Range)
        Me.AcceptValue = AcceptValue
    End Sub
    ''' <summary>
    ''' Widths that count as correct. An empty list changes nothing, one entry is applied silently,
    ''' and two or more entries lead to a prompt for each new mismatch.
    ''' </summary>
    Public AcceptValue As List(Of Word.WdLineWidth)
    Public Overrides Sub FunctionExecuter()
        Dim FixValue As Word.WdLineWidth
        ' The four outer sides plus the inside horizontal and vertical lines, checked in this
        ' order for each cell.
        Dim BorderType As Word.WdBorderType() = {Word.WdBorderType.wdBorderBottom, Word.WdBorderType.wdBorderHorizontal, Word.WdBorderType.wdBorderLeft, Word.WdBorderType.wdBorderRight, Word.WdBorderType.wdBorderTop, Word.WdBorderType.wdBorderVertical}

        ' Kept for the whole run so that SelectedItem from the last prompt can be reused after
        ' all-convert. It is disposed in Finally.
        Dim frm As New frmSelectTableSetting
        With frm
            .Message = My.Resources.AP_Message.String1459
            .Items = Me.AcceptValue
        End With
        ' Turned on so the selected cell is visible while the dialog is open. Finally turns it off
        ' on every exit path.
        wdApp.ScreenUpdating = True
        Try
            Dim Flag_AllConvert As Boolean = False
            ' Replacement widths chosen with and-so-on, keyed by side and detected width. Example:
            ' accepted {wdLineWidth050pt, wdLineWidth100pt}, and a wdLineWidth150pt top border
            ' answered and-so-on with wdLineWidth100pt. Later 1.5 pt top borders change silently,
            ' while a 1.5 pt left border still prompts.
            Dim AndSoOnList As New List(Of TF_Converter_AndSoOnList)
            For Each c As Word.Cell In Me.Range.Cells
                For Each BorderOrder As Word.WdBorderType In BorderType
                    ' Only drawn sides are checked, so a missing border never gets a width.
                    If c.Borders(BorderOrder).LineStyle <> Word.WdLineStyle.wdLineStyleNone Then
                        Dim Setting As Word.WdLineWidth = c.Borders(BorderOrder).LineWidth
                        Dim Flag As Boolean = False
                        For Each s As Word.WdLineWidth In Me.AcceptValue
                            If Setting = s Then
                                Flag = True
                                Exit For
                            End If
                        Next
                        If Not (Flag) Then
                            Dim flag2 As Boolean = False
                            ' This lookup is used only on the prompting path. With one accepted
                            ' width or all-convert active, FixValue is set elsewhere.
                            For Each item As TF_Converter_AndSoOnList In AndSoOnList
                                If item.DetectedBorderType = BorderOrder Then
                                    If item.DetectedBorderSetting = Setting Then
                                        FixValue = item.FixBorderSetting
                                        flag2 = True
                                        Exit For
                                    End If
                                End If
                            Next
                            ' All-convert makes every later mismatch take the width last selected
                            ' in the dialog.
                            If Flag_AllConvert Then
                                FixValue = frm.SelectedItem
                            Else
                                If Me.AcceptValue.Count = 0 Then
                                    Continue For
                                ElseIf Me.AcceptValue.Count = 1 Then
                                    FixValue = Me.AcceptValue.First
                                Else
                                    ' FixValue already holds the remembered width, so the prompt
                                    ' is skipped.
                                    If flag2 Then
                                    Else
                                        Call Display_Management.ClearMessage()
                                        c.Range.Select()
                                        wdApp.ActiveWindow.ScrollIntoView(c.Range)
                                        ' Processes pending messages so Word shows the new
                                        ' selection before the modal dialog.
                                        Application.DoEvents()
                                        frm.Title = String.Format("{0}: {1}", WdBorderTypeToString(BorderOrder), WdLineWidthToString(Setting))
                                        frm.DetectedSettingName = WdLineWidthToString(Setting)
                                        frm.ShowDialog()
                                        Select Case frm.Result
                                            Case frmSelectTableSetting.SelectTableSettingResult.SelectTableSettingResult_AndSoOn
                                                AndSoOnList.Add(New TF_Converter_AndSoOnList(BorderOrder, Setting, frm.SelectedItem))
                                            Case frmSelectTableSetting.SelectTableSettingResult.SelectTableSettingResult_AllConvert
                                                Flag_AllConvert = True
                                            Case frmSelectTableSetting.SelectTableSettingResult.SelectTableSettingResult_DoNothing
                                                ' Moves to the next border side and leaves this one
                                                ' as it is.
                                                Continue For
                                            Case frmSelectTableSetting.SelectTableSettingResult.SelectTableSettingResult_Cancel
                                                ' Stops the whole conversion. Widths already written
                                                ' stay in the document.
                                                Throw New ApplicationException(My.Resources.AP_Message.String1095)
                                        End Select
                                        FixValue = frm.SelectedItem
                                    End If
                                End If
                            End If
                            c.Borders(BorderOrder).LineWidth = FixValue
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            Throw
        Finally
            wdApp.ScreenUpdating = False
            frm.Dispose()
        End Try
    End Sub
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String1443, GetStrAcceptValue())
        End Get
    End Property
    ''' <summary>
    ''' Produces "a, b" from the accepted widths. The trailing ", " from the loop is removed by Trim
    ''' then TrimEnd, and an empty list yields an empty string.
    ''' </summary>
    Private Function GetStrAcceptValue() As String
        Dim Buf As String = ""
        For Each AcceptValue As Word.WdLineWidth In Me.AcceptValue
            Buf &= WdLineWidthToString(AcceptValue) & ", "
        Next
        If Buf <> "" Then
            Buf = Buf.Trim()
            Buf = Buf.TrimEnd(",")
        End If
        Return Buf
    End Function
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1444
        End Get
    End Property
End Class
