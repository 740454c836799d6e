' Inserts and refreshes Word tables of contents built from a building-block gallery entry in the
' attached template, including tables that pull headings from external documents through RD
' fields. FunctionExecuter dispatches on Type to one of three executers, and GallaryName is shared
' state: it picks the building block to insert and tags the rich text content control that wraps
' each inserted table, so later runs can find and replace it. The external variant first rewrites
' the start page numbers of the chosen files on disk and then inserts the table. The update path
' checks those files' page continuity before refreshing every table.
Imports AP_Installation
Imports Microsoft.Office.Interop.Word

<Serializable()> _
Partial Public Class TF_TOC
    Inherits TF_Core

    ''' <summary>
    ''' Selects which executer FunctionExecuter runs; UpdateTOC is the only value that does not need
    ''' GallaryName.
    ''' </summary>
    Public Enum TOCType
        TableOfContents
        ExternalTableOfContents
        UpdateTOC
    End Enum

    Public Type As TOCType
    ''' <summary>
    ''' Building block name in the attached template's gallery, also used as the content control
    ''' tag; Change_TemplateSetting clears it to "" when no table-of-contents building block has
    ''' that name.
    ''' </summary>
    Public GallaryName As String

    Public Overrides Sub FunctionExecuter()
        Select Case Type
            Case TOCType.TableOfContents
                Executer_TableOfContents()
            Case TOCType.ExternalTableOfContents
                Executer_ExternalTableOfContents()
            Case TOCType.UpdateTOC
                Executer_UpadateTOC()
        End Select
    End Sub

    Private Sub Executer_TableOfContents()
        Try
            Dim cclist As List(Of ContentControl) = Check_GallaryNameTOC()
            If cclist.Count > 0 Then
                ' Kept so the caret can be restored when the user skips every existing table or
                ' cancels.
                Dim SR As Range = wdApp.Selection.Range
                Dim i As Integer = 1
                For Each cc As ContentControl In cclist
                    cc.Range.Select()
                    wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)

                    Dim msg As String = String.Format(My.Resources.AP_Message.String389, GallaryName, GallaryName)
                    If cclist.Count > 1 Then
                        msg &= "(" & i.ToString & "/" & cclist.Count & ")"
                    End If

                    ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the YesNoCancel button set, so
                    ' Yes replaces this table, No moves on to the next match and Cancel stops.
                    Select Case MsgBox(msg, MsgBoxStyle.Information Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel)
                        Case MsgBoxResult.Yes
                            ' Deleting the control with False keeps its contents, which are still
                            ' selected and are removed by the next line, so the new table lands
                            ' exactly where the old one was.
                            cc.Delete(False)
                            wdApp.Selection.Delete()
                            GoTo InsertTOC
                        Case MsgBoxResult.Cancel
                            SR.Select()
                            Display_Management.ShowMessage(My.Resources.AP_Message.String390, False, False, True, False)
                            Exit Sub
                    End Select
                    i += 1
                Next
                ' Reached only when every match was answered No; the new table then goes at the
                ' caret position held before the loop.
                SR.Select()
            End If
InsertTOC:
            Try
                ' Throws when the selection is not a valid insert point; the message is shown and
                ' nothing is inserted.
                Display_Management.Check_Selection(wdApp.Selection, False, False, True, True, True)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            ' Order matters: the building block is inserted at the selection and then wrapped in a
            ' control tagged with GallaryName, so the next run's Check_GallaryNameTOC finds it.
            Add_ContentControlofTOC(Insert_TOC())
            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
            Update_AllTOC()
            Display_Management.ShowMessage(My.Resources.AP_Message.String391, False, False, True, False)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String72, ex)
        End Try
    End Sub

    Private Sub Executer_ExternalTableOfContents()
        Try
            Dim cc As ContentControl = Nothing
            Dim cclist As List(Of ContentControl) = Check_GallaryNameTOC()

            If cclist.Count > 0 Then
                Dim SR As Range = wdApp.Selection.Range
                Dim i As Integer = 1
                For Each ccTemp As ContentControl In cclist
                    ccTemp.Range.Select()
                    wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)

                    Dim msg As String = String.Format(My.Resources.AP_Message.String389, GallaryName, GallaryName)
                    If cclist.Count > 1 Then
                        msg &= "(" & i.ToString & "/" & cclist.Count & ")"
                    End If

                    Select Case MsgBox(msg, MsgBoxStyle.Information Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel)
                        Case MsgBoxResult.Yes
                            ' Unlike the plain insert, the chosen control is only remembered here
                            ' and deleted after the file and settings dialogs succeed, so
                            ' cancelling them leaves the document unchanged.
                            cc = ccTemp
                            GoTo CheckSelection
                        Case MsgBoxResult.Cancel
                            SR.Select()
                            Display_Management.ShowMessage(My.Resources.AP_Message.String392, False, False, True, False)
                            Exit Sub
                    End Select
                    i += 1
                Next
                SR.Select()
            End If
CheckSelection:
            Try
                Display_Management.Check_Selection(wdApp.Selection, False, False, True, True, True)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try

            Dim TempList As List(Of String) = Get_OpenDocFileDialogNames(My.Resources.AP_Message.String393)
            ' An empty file choice ends the command; this also guarantees TempList(0) exists for
            ' the style change below.
            If TempList.Count = 0 Then
                Exit Sub
            End If

            Dim ExternalTOC As New frmExternalTocSetting
            Dim ExternalTOCInfo As List(Of frmExternalTocSetting.ExternalTocInfo)
            Try
                ExternalTOC.Text = Get_RibbonButtonName()
                ExternalTOC.ExternalToc = TempList
                Dim Result As DialogResult = ExternalTOC.ShowDialog
                If Result = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

                ExternalTOCInfo = ExternalTOC.Get_ExternalToc()
            Finally
                ' The form is disposed even on Cancel; the returned list holds the file name and
                ' the start number requested for each file.
                ExternalTOC.Dispose()
            End Try

            Display_Management.ShowMessage(My.Resources.AP_Message.String394, False, True, False, False)
            Display_Management.ShowProgress(0)
            'Set start page number to external document
            Set_StartPageNumber(ExternalTOCInfo)
            Display_Management.ShowProgress(20)

            If Not IsNothing(cc) Then
                ' The selection is moved onto the old table so the new one is inserted at its
                ' place after the old contents are removed.
                cc.Range.Select()
                cc.Delete(False)
                wdApp.Selection.Delete()
            End If

            Display_Management.ShowProgress(40)
            'Add content control 
            Add_ContentControlofTOC(Insert_ExternalTOC(ExternalTOCInfo))
            Display_Management.ShowProgress(60)
            'change TOC style indent
            Change_TOCStyleIndent(TempList(0))
            Display_Management.ShowProgress(80)
            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
            Display_Management.ShowProgress(100)
            Update_AllTOC()
            Display_Management.RefreshProgress()

            Display_Management.ShowMessage(My.Resources.AP_Message.String395, True, False, True, False)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String73, ex)
        End Try
    End Sub

    Private Sub Executer_UpadateTOC()
        Try
            ' With no table of contents and no table of figures there is nothing to refresh, so
            ' only an information message is shown.
            If wdApp.ActiveDocument.TablesOfContents.Count = 0 And wdApp.ActiveDocument.TablesOfFigures.Count = 0 Then
                Display_Management.ShowMessage(My.Resources.AP_Message.String396, False, False, True, False)
                Exit Sub
            End If
            Try
                ' False means the user cancelled or a file failed to open, and those messages were
                ' already shown inside the check; a thrown error is shown here instead.
                If Not Check_ExternalTocFilePage() Then
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical)
                Exit Sub
            End Try

            Update_AllTOC()
            Display_Management.ShowMessage(My.Resources.AP_Message.String397, False, False, True, False)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String74, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns, in document order, every content control whose tag equals GallaryName; controls
    ''' without a tag are skipped, and an empty list means no earlier table exists.
    ''' </summary>
    Private Function Check_GallaryNameTOC() As List(Of ContentControl)
        Dim rlist As New List(Of ContentControl)

        For Each cc As ContentControl In wdApp.ActiveDocument.ContentControls
            If Not cc.Tag Is Nothing Then
                If cc.Tag.Equals(GallaryName) Then
                    rlist.Add(cc)
                End If
            End If
        Next
        Return rlist
    End Function

    ''' <summary>
    ''' Inserts the GallaryName building block as rich text at the current selection and returns the
    ''' range it occupies, which becomes the content control range.
    ''' </summary>
    Private Function Insert_TOC() As Range
        Dim Insertrange As Range
        'Insert TOC 
        Insertrange = _
            wdApp.ActiveDocument.AttachedTemplate.BuildingBlockEntries(GallaryName).Insert( _
            Where:=wdApp.Selection.Range, RichText:=True)
        Return Insertrange
    End Function

    Private Function Insert_ExternalTOC(ByVal ExternalToc As List(Of frmExternalTocSetting.ExternalTocInfo)) As Range
        Dim Insertrange As Range
        ' Adding and collapsing to the start gives the building block its own empty paragraph at
        ' the caret instead of merging it into the surrounding text.
        wdApp.Selection.InsertParagraphAfter()
        wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseStart)
        'Insert TOC 
        Insertrange = _
            wdApp.ActiveDocument.AttachedTemplate.BuildingBlockEntries(GallaryName).Insert( _
            Where:=wdApp.Selection.Range, RichText:=True)

        Insertrange.Select()
        For Each para As Paragraph In Insertrange.Paragraphs
            For Each f As Field In para.Range.Fields
                ' Only the first paragraph whose field code contains "TOC" gets the RD fields; if
                ' none is found, the plain building block range is returned.
                If f.Code.Text.IndexOf("TOC") <> -1 Then
                    f.ShowCodes = True
                    para.Range.Select()
                    ' Codes are shown so that collapsing to the end of the paragraph places the
                    ' caret after the TOC field code, where the RD fields are added.
                    wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseEnd)

                    For Each FileObj As frmExternalTocSetting.ExternalTocInfo In ExternalToc
                        Dim AddField As Field = wdApp.Selection.Fields.Add(wdApp.Selection.Range, WdFieldType.wdFieldRefDoc, _
                            """" & FileObj.FileName.Replace("\", "\\") & """", True)
                        ' Each new field lies past the range end, so the range is stretched by the
                        ' field code length to keep the RD fields inside the content control added
                        ' later.
                        Insertrange.SetRange(Insertrange.Start, Insertrange.End + AddField.Code.Characters.Count)
                    Next

                    wdApp.Selection.TypeParagraph()
                    f.ShowCodes = False
                    Return Insertrange
                End If
            Next
        Next
        Return Insertrange
    End Function

    Private Sub Add_ContentControlofTOC(ByVal AddRange As Range)
        Dim ccs As ContentControls = wdApp.ActiveDocument.ContentControls
        Dim ContentType As WdContentControlType = WdContentControlType.wdContentControlRichText
        Dim ContentControl As ContentControl = ccs.Add(ContentType, AddRange)
        ContentControl.Tag = GallaryName
        ' The placeholder text is set to empty so the control shows no prompt text.
        ContentControl.SetPlaceholderText(Nothing, Nothing, "")
    End Sub

    ''' <summary>
    ''' For each chosen file, compares the primary-header start page number of section 1 with the
    ''' requested one and, when they differ, writes the new setting back over the file; a file left
    ''' unnumbered counts as starting at 1.
    ''' </summary>
    Public Sub Set_StartPageNumber(ByVal ExternalToc As List(Of frmExternalTocSetting.ExternalTocInfo))
        For Each FileObj As frmExternalTocSetting.ExternalTocInfo In ExternalToc
            'Check TOC
            Dim TempDoc As Document
            Try
                ' The file is opened invisibly as the base of a new document, so the change is
                ' written back over the file with SaveAs and the copy is closed without saving.
                TempDoc = wdApp.Documents.Add(FileObj.FileName, , , False)
            Catch ex As Exception
                Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String75, FileObj.FileName) & ex.Message)
            End Try
            Dim StartNumber As Integer
            Dim HF As Microsoft.Office.Interop.Word.HeaderFooter
            Try
                HF = TempDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
                If HF.PageNumbers.RestartNumberingAtSection Then
                    StartNumber = HF.PageNumbers.StartingNumber
                Else
                    StartNumber = 1
                End If
                HF = Nothing
                If Not FileObj.StartNumber.Equals(StartNumber) Then
                    ' A requested start of 1 is met by turning off restarting, because unrestarted
                    ' numbering is read as 1 above; any other value restarts numbering at that
                    ' value.
                    If FileObj.StartNumber = 1 Then
                        TempDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.RestartNumberingAtSection = False
                    Else
                        TempDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.RestartNumberingAtSection = True
                        TempDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.StartingNumber = FileObj.StartNumber
                    End If
                    TempDoc.SaveAs(FileObj.FileName)
                End If
            Catch ex As Exception
                Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String76, FileObj.FileName) & ex.Message)
            Finally
                TempDoc.Close(WdSaveOptions.wdDoNotSaveChanges)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Holds the answer to the continuity warning across files in one control, since WarningMsg
    ''' limits the prompt to once per content control and later mismatches reuse the answer.
    ''' </summary>
    Dim MsgResult As MsgBoxResult
    ''' <summary>
    ''' For every content control with RD fields, opens each referenced file in field order and
    ''' checks that its start page follows on from the previous file's last page. Example: file A
    ''' starts at 1 with 10 pages, so the next file must start at 11; if file B starts at 11 and has
    ''' 5 pages, file C must start at 16. Returns False when the user cancels or a file cannot be
    ''' opened, and throws when a referenced file does not exist.
    ''' </summary>
    Public Function Check_ExternalTocFilePage() As Boolean
        For Each ccExTOC As ContentControl In wdApp.ActiveDocument.ContentControls
            If ccExTOC.Range.Fields.Count > 0 Then
                Dim WarningMsg As Boolean = False
                Dim OriStartPage As Integer = -1
                For Each FieldObj As Field In ccExTOC.Range.Fields
                    ' Only RD fields are examined; other fields in the control, such as the TOC
                    ' field itself, are ignored.
                    If FieldObj.Code.Text.Trim.Substring(0, 2).Equals("RD") Then
                        Dim FileName As String = ""
                        Try
                            Dim Last As Integer = FieldObj.Code.Text.Trim.IndexOf(""""c) + 1
                            Dim First As Integer = FieldObj.Code.Text.Trim.IndexOf(""""c, Last + 1)
                            ' The path is the text between the first two quotes of the field code,
                            ' with the doubled backslashes written by Insert_ExternalTOC turned
                            ' back into single ones; codes without a quoted path are skipped.
                            FileName = FieldObj.Code.Text.Trim.Substring(Last, First - Last).Replace("\\", "\")
                        Catch ex As Exception
                            Continue For
                        End Try

                        If Not IO.File.Exists(FileName) Then
                            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String78, FileName))
                        End If

                        Dim ExternalTocDoc As Document
                        Try
                            ExternalTocDoc = wdApp.Documents.Add(FileName, , , False)
                        Catch ex As Exception
                            Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String75, FileName), ex)
                            Return False
                        End Try
                        Dim ExternalTocDocPage As Integer
                        Dim HF As Microsoft.Office.Interop.Word.HeaderFooter
                        Dim StartPageNumber As Integer
                        Try
                            ExternalTocDocPage = ExternalTocDoc.Range(, ).Information(WdInformation.wdNumberOfPagesInDocument)
                            HF = ExternalTocDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
                            If HF.PageNumbers.RestartNumberingAtSection Then
                                StartPageNumber = HF.PageNumbers.StartingNumber
                            Else
                                StartPageNumber = 1
                            End If
                            HF = Nothing
                            ' The first file only seeds the expected next start page and is never
                            ' checked itself.
                            If OriStartPage = -1 Then
                                OriStartPage = ExternalTocDocPage + StartPageNumber
                            Else
                                If OriStartPage <> StartPageNumber Then
                                    If Not WarningMsg Then
                                        Try
                                            ccExTOC.Range.Select()
                                            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
                                        Catch
                                        End Try

                                        MsgResult = MsgBox(My.Resources.AP_Message.String398, MsgBoxStyle.Information Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel)
                                        WarningMsg = True
                                    End If
                                    ' Yes renumbers this file to the expected start and saves it;
                                    ' No leaves the file as it is; Cancel stops the whole update.
                                    If MsgResult = MsgBoxResult.Yes Then
                                        ExternalTocDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.RestartNumberingAtSection = True
                                        ExternalTocDoc.Sections(1).Headers(Microsoft.Office.Interop.Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.StartingNumber = OriStartPage
                                        ExternalTocDoc.SaveAs(FileName)
                                    ElseIf MsgResult = MsgBoxResult.Cancel Then
                                        MsgBox(My.Resources.AP_Message.String399, MsgBoxStyle.Information)
                                        Return False
                                    End If
                                End If
                                ' Added whether or not the file was renumbered, so a file left
                                ' mismatched on No still advances the expected start by its own
                                ' page count.
                                OriStartPage += ExternalTocDocPage
                            End If
                        Catch ex As Exception
                            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String76, FileName) & ex.Message)
                        Finally
                            ExternalTocDoc.Close(WdSaveOptions.wdDoNotSaveChanges)
                        End Try
                    End If
                Next
            End If
        Next
        Return True
    End Function


    Public Sub Check_Parameter()
        ' Both insert types need a gallery name while the ribbon is shown; UpdateTOC does not.
        If Ribbon.Visible AndAlso (Type = TOCType.TableOfContents Or Type = TOCType.ExternalTableOfContents) AndAlso GallaryName = "" Then
            Throw New Exception(My.Resources.AP_ErrorMessage.String79)
        End If
    End Sub

    Public Sub Change_TemplateSetting()
        ' Gathers the names of all table-of-contents building blocks in every category of the
        ' attached template; if GallaryName matches none of them it is cleared to "", which
        ' Check_Parameter then rejects for the insert types.
        If Ribbon.Visible AndAlso Not IsNothing(GallaryName) Then
            Dim AllTOCList As New List(Of String)
            Dim TOCTypes As BuildingBlockType = wdApp.ActiveDocument.AttachedTemplate.BuildingBlockTypes(Microsoft.Office.Interop.Word.WdBuildingBlockTypes.wdTypeTableOfContents)
            For i As Integer = 1 To TOCTypes.Categories.Count
                Dim Categorie As Categories = TOCTypes.Categories
                Dim BBs As BuildingBlocks = Categorie.Item(i).BuildingBlocks
                For j As Integer = 1 To BBs.Count
                    AllTOCList.Add(BBs.Item(j).Name)
                Next
            Next

            For Each TOCName As String In AllTOCList
                If GallaryName.Equals(TOCName) Then
                    Exit Sub
                End If
            Next
            GallaryName = ""
        End If
    End Sub
End Class
