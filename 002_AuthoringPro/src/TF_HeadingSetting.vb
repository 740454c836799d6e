' Runs one of two numbering commands, chosen by Type. The heading command edits the heading prefix
' and start number in frmHeadingSetting and applies them through HeadingSetting. It saves the
' results into the shared dVarHeadingHeadString and dVarHeadingStartNumber only when that call
' succeeds, and can then refresh fields and tables of contents. The caption command takes
' document-sequence caption styles from the visible figure, table and appendix ribbon buttons. For
' each style it rewrites the first matching SEQ field of the active Word document with a new start
' number and updates the later fields of that sequence.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

<Serializable()> Partial Public Class TF_HeadingSetting
    Inherits TF_Core

    Public Enum HeadingSettingType
        HeadingSetting
        ChartHeadingSetting
    End Enum

    Public Type As HeadingSettingType

    Public AddIndent As Single

#Region "FunctionExecuter"
    ''' <summary>
    ''' Dispatches on Type; each of the two enum values has its own executer.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        Select Case Type
            Case HeadingSettingType.HeadingSetting : Executer_HeadingSetting()
            Case HeadingSettingType.ChartHeadingSetting : Executer_ChartHeadingSetting()
        End Select
    End Sub

    ''' <summary>
    ''' Current values are captured first so the dialog opens with them and so later steps can tell
    ''' whether the user changed anything.
    ''' </summary>
    Private Sub Executer_HeadingSetting()
        Dim HeadingHeadString_Old As String = dVarHeadingHeadString
        Dim HeadingStartNumber_Old As Integer = dVarHeadingStartNumber

        Dim dlg As New frmHeadingSetting()
        With dlg
            .HeadingHeadString = HeadingHeadString_Old
            .HeadingStartNumber = HeadingStartNumber_Old

            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Nothing is applied or saved when both values are unchanged, even after OK; Or
                ' evaluates both sides and either difference is enough.
                If HeadingHeadString_Old.Equals(.HeadingHeadString) = False Or _
                    HeadingStartNumber_Old.Equals(.HeadingStartNumber) = False Then
                    ' A non-empty prefix that does not end in a period brings up a yes/no prompt,
                    ' and Yes appends the period, so "Chap" becomes "Chap.". The empty check comes
                    ' first because Substring at Length - 1 throws on an empty string.
                    If (.HeadingHeadString <> "") AndAlso _
                        (.HeadingHeadString.Substring(.HeadingHeadString.Length - 1) <> ".") Then
                        If MsgBox(My.Resources.AP_Message.String355, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                            .HeadingHeadString &= "."
                        End If
                    End If

                    ' If HeadingSetting throws, the error is shown and the jump to DisposeDialog
                    ' skips the field refresh and the saving of new values, so the stored prefix
                    ' and number stay as they were.
                    Try
                        HeadingSetting(.HeadingHeadString, .HeadingStartNumber)

                        Display_Management.ShowMessage(My.Resources.AP_Message.String356, False, False, True, False)
                    Catch ex As Exception
                        Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String54, ex)

                        GoTo DisposeDialog
                    End Try

                    ' Checked again because the appended period can make the values equal to the
                    ' old ones: old "Chap." with new "Chap" and the same start number turns back
                    ' into "Chap.", and the refresh prompt is skipped.
                    If HeadingHeadString_Old.Equals(.HeadingHeadString) = False Or _
                        HeadingStartNumber_Old.Equals(.HeadingStartNumber) = False Then
                        If MsgBox(My.Resources.AP_Message.String357, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                            ' On Yes, fields are updated through a TF_CrossReference command of
                            ' type UpdateField, and only after that does Update_AllTOC run.
                            Dim _CrossReference As New TF_CrossReference()
                            _CrossReference.Type = TF_CrossReference.CrossReferenceType.UpdateField
                            _CrossReference.FunctionExecuter()

                            Update_AllTOC()
                        End If
                    End If
                    ' The new values are stored whether or not the refresh was accepted.
                    dVarHeadingHeadString = .HeadingHeadString
                    dVarHeadingStartNumber = .HeadingStartNumber
                End If
            End If
' Reached after Cancel, after a normal OK and from the Catch, so the dialog is disposed on every
' path.
DisposeDialog:
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Builds one entry per button in the heading-style ribbon group, with an empty string for each
    ''' hidden button, so list positions match button positions. The Tag of each visible button must
    ''' hold a TF_Style.
    ''' </summary>
    Private Function GetHeadingStyleName() As List(Of String)
        Dim HeadingStyleName As New List(Of String)

        For Each bbtn As Microsoft.Office.Tools.Ribbon.RibbonButton In ThisAddIn.rbAP.bgrpHeadingStyle.Items
            If bbtn.Visible Then
                Dim HeadingStyle As TF_Style = bbtn.Tag
                HeadingStyleName.Add(HeadingStyle.StyleName)
            Else
                HeadingStyleName.Add("")
            End If
        Next

        Return HeadingStyleName
    End Function

    Private Sub Executer_ChartHeadingSetting()
        ' An empty list means no visible caption style uses document-sequence numbering; a message
        ' is shown and nothing else happens.
        Dim SeqChartStyleList As List(Of TF_ChartStyle) = GetDocumentSequenceChartHeading()
        If SeqChartStyleList.Count = 0 Then
            Display_Management.ShowMessage(My.Resources.AP_Message.String358, False, False, True, False)

            Exit Sub
        End If

        Try
            Dim Count As Integer = 0
            For Each SeqChartStyle As TF_ChartStyle In SeqChartStyleList
                ' Search text such as SEQ "Figure" \* ARABIC for a style whose FirstText trims to
                ' Figure; only fields whose code contains this exact text belong to the sequence.
                Dim sCode As String = "SEQ """ & SeqChartStyle.sChartStyle.FirstText.Trim & """ \* ARABIC"
                Dim FirstField As Boolean = False
                Dim Updated As Boolean = False
                ' All fields of the active document are scanned once per style. Count grows for
                ' each match, including matches of a sequence the user then cancels, so it stays 0
                ' only when no field matched any style.
                For Each Field As Microsoft.Office.Interop.Word.Field In wdApp.ActiveDocument.Fields
                    If Field.Code.Text.IndexOf(sCode) <> -1 Then
                        Count += 1
                        ' Only the first matching field is prompted for and rewritten; later
                        ' fields of the same sequence are only updated, and only if that rewrite
                        ' happened.
                        If FirstField = False Then
                            FirstField = True

                            ' The caption's paragraph is selected before the prompt appears.
                            Field.Code.Paragraphs(1).Range.Select()

                            Dim StartNumber As Integer = 1

                            ' The default offered in the prompt comes from an existing \r switch.
                            ' The two literal characters backslash and r are found and skipped by
                            ' index += 2, and characters are collected up to a carriage return or
                            ' space. Code ending in "\r5" yields 5; if nothing parses, TryParse
                            ' leaves 0, which is raised to 1.
                            Dim index As Integer = Field.Code.Text.IndexOf("\r")
                            If index <> -1 Then
                                Dim NumString As String = ""
                                index += 2
                                For Num As Integer = index To Field.Code.Text.Length - 1
                                    If Field.Code.Text.Substring(Num, 1) = Chr(13) Then Exit For
                                    If Field.Code.Text.Substring(Num, 1) = " " Then Exit For

                                    NumString &= Field.Code.Text.Substring(Num, 1)
                                Next
                                Integer.TryParse(NumString, StartNumber)
                                If StartNumber < 1 Then StartNumber = 1
                            End If

                            Dim sNumber As String
                            Dim iNumber As Integer = 0
                            ' Prompts until a whole number of at least 1 is entered. A result that
                            ' is the same reference as the empty literal leaves this sequence
                            ' unchanged via NextSeq. Any other empty result shows an error and
                            ' prompts again, as does text that does not parse or is below 1.
                            Do
                                sNumber = InputBox(My.Resources.AP_Message.String359, SeqChartStyle.Get_RibbonButtonName(), StartNumber.ToString)
                                If sNumber Is "" Then
                                    GoTo NextSeq
                                ElseIf sNumber = "" Then
                                    MsgBox(My.Resources.AP_ErrorMessage.String56, MsgBoxStyle.Exclamation)
                                Else
                                    Integer.TryParse(sNumber, iNumber)
                                    If iNumber >= 1 Then
                                        Exit Do
                                    Else
                                        MsgBox(My.Resources.AP_Message.String360, MsgBoxStyle.Exclamation)
                                    End If
                                End If
                            Loop

                            ' The code becomes the search text plus " \r" and the number, e.g. SEQ
                            ' "Figure" \* ARABIC \r3, which the parser above reads back as 3 next
                            ' time.
                            Field.Code.Text = sCode & " \r" & iNumber.ToString

                            Field.Update()
                            Updated = True
                        Else
                            If Updated Then
                                Field.Update()
                            End If
                        End If
                    End If
                Next
' End of the per-style loop body; the jump here abandons the remaining fields of the current
' style.
NextSeq:
            Next

            ' With at least one match, the message shows this command's ribbon button name.
            If Count = 0 Then
                Display_Management.ShowMessage(My.Resources.AP_Message.String361, False, False, True, False)
            Else
                Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String362, Get_RibbonButtonName), False, False, True, False)
            End If
        Catch ex As Exception
            Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String57, Get_RibbonButtonName), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the TF_ChartStyle tags of visible buttons whose numbering type is document
    ''' sequence, in figure, table, appendix order, which is also the order the user is prompted in.
    ''' </summary>
    Private Function GetDocumentSequenceChartHeading() As List(Of TF_ChartStyle)
        Dim SequenceChartHeading As New List(Of TF_ChartStyle)

        For Each FigureBbtn As Microsoft.Office.Tools.Ribbon.RibbonButton In ThisAddIn.rbAP.bgrpFigureHeadingStyle.Items
            If FigureBbtn.Visible Then
                Dim FigureSeqStyle As TF_ChartStyle = FigureBbtn.Tag
                If FigureSeqStyle.sChartStyle.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_DocumentSequence Then
                    SequenceChartHeading.Add(FigureSeqStyle)
                End If
            End If
        Next
        For Each TableBbtn As Microsoft.Office.Tools.Ribbon.RibbonButton In ThisAddIn.rbAP.bgrpTableHeadingStyle.Items
            If TableBbtn.Visible Then
                Dim TableSeqStyle As TF_ChartStyle = TableBbtn.Tag
                If TableSeqStyle.sChartStyle.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_DocumentSequence Then
                    SequenceChartHeading.Add(TableSeqStyle)
                End If
            End If
        Next
        For Each AppendixBbtn As Microsoft.Office.Tools.Ribbon.RibbonButton In ThisAddIn.rbAP.bgrpAppendixHeadingStyle.Items
            If AppendixBbtn.Visible Then
                Dim AppendixSeqStyle As TF_ChartStyle = AppendixBbtn.Tag
                If AppendixSeqStyle.sChartStyle.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_DocumentSequence Then
                    SequenceChartHeading.Add(AppendixSeqStyle)
                End If
            End If
        Next

        Return SequenceChartHeading
    End Function
#End Region

    ''' <summary>
    ''' Both bodies are empty, so this command neither validates parameters nor reacts to a template
    ''' change.
    ''' </summary>
    Public Sub Check_Parameter()
    End Sub

    Public Sub Change_TemplateSetting()
    End Sub
End Class
