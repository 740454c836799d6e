' Collects Word documents into a list, builds a checker control for each from the template
' configuration, and then runs the checks on the documents one after another. Each row of
' lvCheckerFiles carries its state in sub-item Tags: the document (0), the ucChecker (1), the
' chosen sub-checkers (2), the pane title (3), a keep-open flag (4) and a pane-created flag (5).
' Files come in from the menu, by drag and drop or from the documents already open, and every
' route goes through AddListViewItem and OpenCheckerFile. The check buttons fill Tag 2 and call
' ExecuteCheck. FormHide closes the documents that were opened here and never checked.
Imports Word = Microsoft.Office.Interop.Word

Public Class frmMultiChecker
    ''' <summary>
    ''' True only while a check run is in progress; WndProc reads it so the window's close command
    ''' is ignored during a run.
    ''' </summary>
    Private Checking As Boolean = False

#Region "Style"
    Private Sub mniAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAdd.Click
        Dim FileNames As List(Of String) = Get_OpenDocFileDialogNames(My.Resources.AP_Message.String1076)
        ' An empty list means the dialog returned no files, so nothing is added.
        If FileNames.Count = 0 Then Exit Sub

        AddListViewItem(FileNames)
    End Sub

    Private Sub mniDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniDel.Click, cmniDel.Click
        If lvCheckerFiles.SelectedItems.Count = 0 Then MsgBox(My.Resources.AP_Message.String1072, MsgBoxStyle.Exclamation) : Exit Sub

        ' Tag 4 is False only for documents this form opened itself, so those are closed without
        ' saving. A document the user already had open, or one that has been checked, stays open
        ' in Word and only the reference is dropped.
        For Each lvItem As ListViewItem In lvCheckerFiles.SelectedItems
            Dim fileDoc As Word.Document = lvItem.SubItems(0).Tag

            If Not CBool(lvItem.SubItems(4).Tag) Then
                Try
                    fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
                Catch ex As Exception
                End Try
            Else
                fileDoc = Nothing
            End If

            Dim checker As ucChecker = lvItem.SubItems(1).Tag
            Try
                checker.Dispose()
            Catch ex As Exception
            End Try
            lvItem.Remove()
        Next

        ' The placeholder background is shown only on an empty list; AddListViewItem clears it
        ' again when a row is added.
        If lvCheckerFiles.Items.Count = 0 Then lvCheckerFiles.BackgroundImage = My.Resources.AP_Resources.MultiCheckerList
    End Sub

    Private Sub mniUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniUp.Click
        ' Moves each selected row up one place by inserting a clone above it and removing the
        ' original. For example, the row at index 3 is cloned into index 2, the original shifts to
        ' 4 and is then removed.
        For Each lvItem As ListViewItem In lvCheckerFiles.SelectedItems
            If lvItem.Index > 0 Then
                Dim clone As ListViewItem = lvItem.Clone
                lvCheckerFiles.Items.Insert(lvItem.Index - 1, clone)
                clone.Selected = True
                lvItem.Remove()
            End If
        Next
    End Sub

    Private Sub mniDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniDown.Click
        ' Snapshots the selection in reverse order, so the lowest selected row moves first and
        ' cannot be pushed by a row above it moving down. With no selection the upper bound is -1,
        ' which gives an empty array.
        Dim selItems(lvCheckerFiles.SelectedItems.Count - 1) As ListViewItem

        Dim idx As Integer = lvCheckerFiles.SelectedItems.Count - 1
        For Each lvItem As ListViewItem In lvCheckerFiles.SelectedItems
            selItems(idx) = lvItem
            idx -= 1
        Next

        For Each lvItem As ListViewItem In selItems
            If lvItem.Index < lvCheckerFiles.Items.Count - 1 Then
                Dim clone As ListViewItem = lvItem.Clone
                ' Index + 2 is needed because the original still holds its slot. For example, with
                ' five rows, the row at 1 is cloned into 3, after the old row 2; removing the
                ' original leaves the clone at index 2.
                lvCheckerFiles.Items.Insert(lvItem.Index + 2, clone)
                clone.Selected = True
                lvItem.Remove()
            End If
        Next
    End Sub

    Private Sub AddListViewItem(ByVal FileNames As List(Of String))
        ' Clearing the selection first means only the rows added by this call end up selected.
        lvCheckerFiles.SelectedItems.Clear()

        Call Display_Management.ShowMessage(My.Resources.AP_Message.String1077, False, True, False, False)

        Dim cntProgress As Integer = 0
        For Each FileName As String In FileNames
            cntProgress += 1
            ' Progress is the share of names handled so far. For example, the second of four files
            ' gives 2 / 4 * 100 = 50.
            Call Display_Management.ShowProgress(CInt(cntProgress / FileNames.Count * 100))

            Dim DocExists As Boolean = False
            For Each itm As ListViewItem In lvCheckerFiles.Items
                ' Duplicates are found by comparing the stored full path with an exact string
                ' comparison, so a file already listed is skipped without a message.
                If itm.ToolTipText = FileName Then
                    DocExists = True
                    Exit For
                End If
            Next

            If Not DocExists Then
                ' The row gets five extra sub-items, giving indices 0 to 5 for the Tag slots used
                ' across the form; column 2 starts with the initial status text.
                Dim lvItem As New ListViewItem(FileName.Substring(FileName.LastIndexOf("\") + 1))
                lvItem.ToolTipText = FileName
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add(My.Resources.AP_Message.String1078)
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
                lvItem.SubItems.Add("")
                lvItem.Selected = True

                Try
                    OpenCheckerFile(lvItem)
                Catch ex As Exception
                    ' OpenCheckerFile has already shown its own message. Leaving the loop stops
                    ' all of the remaining files as well, not only the failing one, and the failed
                    ' row is never added.
                    Exit For
                End Try

                lvCheckerFiles.Items.Add(lvItem)
                lvCheckerFiles.BackgroundImage = Nothing
            End If
        Next

        Call Display_Management.RefreshProgress()
        Call Display_Management.ClearMessage()
    End Sub

    Private Sub OpenCheckerFile(ByVal lvItem As ListViewItem)
        Dim fileDoc As Word.Document = Nothing

        Dim Existed As Boolean = False
        ' A document already open in Word is matched by its full path and reused, rather than
        ' being opened a second time.
        For Each dc As Word.Document In wdApp.Documents
            If lvItem.ToolTipText = dc.FullName Then
                Existed = True
                fileDoc = dc
                lvItem.SubItems(0).Tag = fileDoc
                Exit For
            End If
        Next

        ' Existed is recorded here so that the error paths below, mniDel and FormHide close only
        ' documents that this method opened.
        lvItem.SubItems(4).Tag = Existed
        If Not Existed Then
            If Not System.IO.File.Exists(lvItem.ToolTipText) Then
                MsgBox(String.Format(My.Resources.AP_ErrorMessage.String10, lvItem.ToolTipText), MsgBoxStyle.Critical)
                Throw New Exception
            Else
                Try
                    ' The document is opened hidden, so adding files does not bring up extra Word
                    ' windows.
                    fileDoc = wdApp.Documents.Open(lvItem.ToolTipText, Visible:=False)
                    lvItem.SubItems(0).Tag = fileDoc
                Catch ex As Exception
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String75, lvItem.ToolTipText), MsgBoxStyle.Critical)
                    Throw New Exception
                End Try
            End If
        End If

        ' The page count is shown in column 1; that sub-item's Tag later holds the checker.
        lvItem.SubItems(1).Text = fileDoc.Range().Information(Word.WdInformation.wdNumberOfPagesInDocument).ToString()

        fileDoc.Activate()

        Dim LoadFolder As String = Get_LoadTemplateFolderName()
        If Not IO.Directory.Exists(LoadFolder) Then
            ' Each failure closes the document only if it was opened here, shows its own message,
            ' and throws a plain Exception that AddListViewItem uses as its signal to stop.
            If Not Existed Then fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
            MsgBox(String.Format(My.Resources.AP_ErrorMessage.String112, lvItem.ToolTipText), MsgBoxStyle.Critical)
            Throw New Exception
        End If

        Dim config As AuthoringPro_Config = Nothing
        Try
            config = New AuthoringPro_Config(LoadFolder & My.Settings.TemplateConfigName, False)
        Catch ex As Exception
            If Not Existed Then fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
            MsgBox(String.Format(My.Resources.AP_ErrorMessage.String113, lvItem.ToolTipText), MsgBoxStyle.Critical)
            Throw New Exception
        End Try

        ' A missing checker list, an empty one, and a first checker whose ribbon is hidden all
        ' count as the same failure. Only item 0 of the configuration is ever used.
        If config.Checker Is Nothing Then
            MsgBox(String.Format(My.Resources.AP_ErrorMessage.String114, lvItem.ToolTipText), MsgBoxStyle.Critical)
            If Not Existed Then fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
            Throw New Exception
        ElseIf config.Checker.Count = 0 Then
            MsgBox(String.Format(My.Resources.AP_ErrorMessage.String114, lvItem.ToolTipText), MsgBoxStyle.Critical)
            If Not Existed Then fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
            Throw New Exception
        ElseIf Not config.Checker.Item(0).Ribbon.Visible Then
            MsgBox(String.Format(My.Resources.AP_ErrorMessage.String114, lvItem.ToolTipText), MsgBoxStyle.Critical)
            If Not Existed Then fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
            Throw New Exception
        End If

        ' Builds the per-document control. It copies the start type and the log location settings,
        ' then adds the sub-checkers in this fixed sequence.
        Dim TFChecker As TF_Checker = config.Checker.Item(0)
        Dim Checker As New ucChecker
        Checker.CheckerStartType = TFChecker.CheckStartType

        Checker.CheckLogSaveLocation = TFChecker.CheckLogSaveLocation
        Checker.CheckLogSaveSubFolder = TFChecker.CheckLogSaveSubFolder

        Checker.Checker.Add(TFChecker.Style)
        ' Before it is added, the table checker is given the style checker's special font and the
        ' page setup's portrait and landscape values.
        TFChecker.Table.SpecialFont = TFChecker.Style.SpecialFont
        TFChecker.Table.PortraitUnTemplateValue = TFChecker.PageSetup.Portrait.UnTemplateValue
        TFChecker.Table.LandscapeUnTemplateValue = TFChecker.PageSetup.Landscape.UnTemplateValue
        Checker.Checker.Add(TFChecker.Table)
        Checker.Checker.Add(TFChecker.ChartHeading)
        Checker.Checker.Add(TFChecker.PageSetup)
        Checker.Checker.Add(TFChecker.Figure)
        TFChecker.Figure.PortraitUnTemplateValue = TFChecker.PageSetup.Portrait.UnTemplateValue
        TFChecker.Figure.LandscapeUnTemplateValue = TFChecker.PageSetup.Landscape.UnTemplateValue
        Checker.Checker.Add(TFChecker.Field)
        Checker.Checker.Add(TFChecker.FindReplace)
        Checker.Checker.Add(TFChecker.PageBreak)
        Checker.Checker.Add(TFChecker.HeaderFooter)
        Checker.Checker.Add(TFChecker.Etc)

        lvItem.SubItems(1).Tag = Checker
        ' The ribbon button name is stored as the title that later identifies this document's
        ' custom panel.
        lvItem.SubItems(3).Tag = TFChecker.Get_RibbonButtonName
        ' No custom panel has been created for this row yet; ExecuteCheck sets this to True after
        ' the first run.
        lvItem.SubItems(5).Tag = False

        TFChecker = Nothing
    End Sub
    Private Sub llblAddOpenDoc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAddOpenDoc.LinkClicked
        Dim dclist As New List(Of String)
        ' The row count is taken before and after adding, and the difference is reported as the
        ' number of documents added. Already-listed documents are skipped, so equal counts give
        ' the "nothing new" message.
        Dim iLV As Integer = lvCheckerFiles.Items.Count
        For Each fileDoc As Word.Document In wdApp.Documents
            dclist.Add(fileDoc.FullName)
        Next
        If dclist.Count <> 0 Then
            AddListViewItem(dclist)
            Dim iNewLV As Integer = lvCheckerFiles.Items.Count
            If iLV = iNewLV Then
                MsgBox(My.Resources.AP_Message.String1079, MsgBoxStyle.SystemModal Or MsgBoxStyle.Information, Nothing)
            Else
                MsgBox(String.Format(My.Resources.AP_Message.String1080, (iNewLV - iLV).ToString), MsgBoxStyle.SystemModal Or MsgBoxStyle.Information, Nothing)
            End If
        End If
    End Sub
#End Region

#Region "Button"
    Private Sub cmdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
        If lvCheckerFiles.Items.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1081, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The add-in flag, the form's own flag and the disabled controls are set together, and all
        ' are restored at the end of the method.
        ThisAddIn.Checking = True
        FormCheckingChange()
        Checking = True

        For Each lvItem As ListViewItem In lvCheckerFiles.Items
            Dim checker As ucChecker = lvItem.SubItems(1).Tag
            Dim checkers As New List(Of iChecker)

            ' Only the sub-checkers whose Invalid property is True are queued for this row in Tag
            ' 2, which ExecuteCheck reads.
            For Each ic As iChecker In checker.Checker
                If ic.Invalid Then
                    checkers.Add(ic)
                End If
            Next

            lvItem.SubItems(2).Tag = checkers
        Next

        ' Word is hidden while the documents are switched and checked. Both catch blocks swallow
        ' the error, so the lines after the Try always make it visible again.
        wdApp.Visible = False

        Try
            ExecuteCheck()

            Call Display_Management.ShowMessage(My.Resources.AP_Message.String1082, True, False, True, True)
            ' FormHide runs only after a successful run; ExecuteCheck has marked every checked row
            ' to be kept, so those documents stay open.
            FormHide()
        Catch ex As ApplicationException
            Call Display_Management.ShowMessage(ex.Message, False, False, True, False)
            MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
        Catch ex As Exception
            Call Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String115, ex)
            MsgBox(My.Resources.AP_ErrorMessage.String115 & vbNewLine & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
        End Try

        wdApp.Visible = True
        wdApp.Activate()

        FormCheckedChange()
        Checking = False
        ThisAddIn.Checking = False
    End Sub

    Private Sub cmdSelectAndCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectAndCheck.Click
        If lvCheckerFiles.Items.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1081, MsgBoxStyle.Information)
            Exit Sub
        End If

        ThisAddIn.Checking = True
        FormCheckingChange()
        Checking = True
        ' TopMost is turned off so that the selection dialog opened by SelectChecker can appear
        ' above this form.
        TopMost = False

        For Each lvItem As ListViewItem In lvCheckerFiles.Items
            Dim checker As ucChecker = lvItem.SubItems(1).Tag
            Dim checkers As New List(Of iChecker)

            If Not checker.SelectChecker(checkers, lvItem.Text) Then
                TopMost = True
                ' A cancel on any row skips the whole check. Word has not been hidden yet, so the
                ' jump goes straight to re-enabling the form. Rows processed before the cancel
                ' keep their new lists.
                GoTo SelectCanceled
            Else
                lvItem.SubItems(2).Tag = checkers
            End If
        Next

        TopMost = True
        wdApp.Visible = False

        Try
            ExecuteCheck()

            Call Display_Management.ShowMessage(My.Resources.AP_Message.String1082, True, False, True, True)
            FormHide()
        Catch ex As ApplicationException
            MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
        Catch ex As Exception
            MsgBox(My.Resources.AP_ErrorMessage.String115 & vbNewLine & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
        End Try

        wdApp.Visible = True
        wdApp.Activate()

SelectCanceled:
        FormCheckedChange()
        Checking = False
        ThisAddIn.Checking = False
    End Sub

    Private Sub ExecuteCheck()
        lvCheckerFiles.SelectedItems.Clear()
        ' The blink timer animates whichever row is currently green; Finally stops it even when a
        ' check fails.
        tmrBlink.Start()

        Try
            For Each lvItem As ListViewItem In lvCheckerFiles.Items
                Dim fileDoc As Word.Document = lvItem.SubItems(0).Tag
                Dim Checker As ucChecker = lvItem.SubItems(1).Tag
                Dim Checkers As List(Of iChecker) = lvItem.SubItems(2).Tag

                ' Marking the row as kept means FormHide will leave the checked document open so
                ' that its results stay visible.
                lvItem.SubItems(4).Tag = True
                lvItem.ForeColor = Color.Green
                lvItem.SubItems(2).Text = My.Resources.AP_Message.String1083
                ' The loop runs on the UI thread, so an explicit Refresh is needed for the green
                ' "checking" state to be drawn before the check starts.
                lvCheckerFiles.Refresh()

                fileDoc.Activate()
                fileDoc.ActiveWindow.View.Type = Word.WdViewType.wdPrintView

                Try
                    ' The shared CheckingDocument is set from the active document, which is
                    ' fileDoc because of the Activate call above.
                    ucChecker.CheckingDocument = wdApp.ActiveDocument

                    Checker.ExecuteCheck(Checkers)

                    Dim Title As String = lvItem.SubItems(3).Tag.ToString()
                    Dim dm As New Display_Management

                    fileDoc.Activate()

                    Dim Visible As Boolean = CBool(lvItem.SubItems(5).Tag)
                    ' On the first run any pane with the same title is removed before a new one is
                    ' created; later runs only make the existing pane visible again.
                    If Not Visible Then
                        dm.Remove_CustomPanel(fileDoc, Title)
                        dm.Set_CustomPanel(Checker, Title)
                        lvItem.SubItems(5).Tag = True
                    Else
                        dm.Visible_CustomPanel(fileDoc, Title, True)
                    End If

                Catch ex As ApplicationException
                    ' The row turns red with a status for the type of error. Rethrowing stops the
                    ' remaining rows, and the caller shows the message.
                    lvItem.ForeColor = Color.Red
                    lvItem.SubItems(2).Text = My.Resources.AP_Message.String1084
                    Throw
                Catch ex As Exception
                    lvItem.ForeColor = Color.Red
                    lvItem.SubItems(2).Text = My.Resources.AP_Message.String1085
                    Throw
                End Try

                ' Blue marks a row whose check finished; its colour also stops the blink timer
                ' from affecting it.
                lvItem.ForeColor = Color.Blue
                lvItem.SubItems(2).Text = My.Resources.AP_Message.String1086
            Next
        Catch ex As Exception
            Throw
        Finally
            tmrBlink.Stop()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        FormHide()
    End Sub
    Private Sub FormHide()
        ' Rows are collected first and removed after the loop, so the Items collection is not
        ' changed while it is being enumerated.
        Dim closedItems As New List(Of ListViewItem)
        For Each lvItem As ListViewItem In lvCheckerFiles.Items
            ' Only documents this window opened and that have not been checked are closed. Their
            ' rows are removed from the list.
            If Not CBool(lvItem.SubItems(4).Tag) Then
                Dim fileDoc As Word.Document = lvItem.SubItems(0).Tag
                Try
                    fileDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
                    lvItem.SubItems(0).Tag = Nothing
                Catch ex As Exception
                End Try

                Dim ck As ucChecker = lvItem.SubItems(1).Tag
                Try
                    ck.Dispose()
                Catch ex As Exception
                End Try
                closedItems.Add(lvItem)
            End If
        Next
        For Each lvItem As ListViewItem In closedItems
            lvItem.Remove()
        Next
        If lvCheckerFiles.Items.Count = 0 Then lvCheckerFiles.BackgroundImage = My.Resources.AP_Resources.MultiCheckerList

        ' The position is saved only in the normal state, so the coordinates of a minimised or
        ' maximised window are never stored.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.MultiCheckerTop = Me.Top
            My.Settings.MultiCheckerLeft = Me.Left
            My.Settings.Save()
        End If

        ' The form is hidden rather than closed, so the same instance and its remaining rows can
        ' be shown again.
        Me.Hide()
    End Sub
#End Region

    Private Sub tmrBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBlink.Tick
        ' Each tick toggles only the first row that is green or white, so one running row blinks
        ' while finished blue and failed red rows are left alone.
        For Each lvItem As ListViewItem In lvCheckerFiles.Items
            If lvItem.ForeColor = Color.Green Then
                lvItem.ForeColor = Color.White
                Exit Sub
            ElseIf lvItem.ForeColor = Color.White Then
                lvItem.ForeColor = Color.Green
                Exit Sub
            End If
        Next
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SYSCOMMAND As Integer = &H112
        Const C_CLOSE As Integer = 61536

        ' The system close command is intercepted: it hides the form instead of destroying it, and
        ' does nothing while a check is running. All other messages go to the base handler.
        If m.Msg = WM_SYSCOMMAND And m.WParam.ToInt32 = C_CLOSE Then
            If Not Checking Then FormHide()
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Private Sub FormCheckingChange()
        Me.cmdClose.Enabled = False
        Me.cmdCheck.Enabled = False
        Me.cmdSelectAndCheck.Enabled = False
        Me.mnFile.Enabled = False
        Me.llblAddOpenDoc.Enabled = False
        ' These handlers are attached by the Handles clauses, so removing them here blocks Delete
        ' and drag and drop during a run. FormCheckedChange adds them back.
        RemoveHandler Me.lvCheckerFiles.KeyDown, AddressOf lvCheckerFiles_KeyDown
        RemoveHandler Me.lvCheckerFiles.DragEnter, AddressOf lvCheckerFiles_DragEnter
        RemoveHandler Me.lvCheckerFiles.DragDrop, AddressOf lvCheckerFiles_DragDrop
    End Sub
    Private Sub FormCheckedChange()
        Me.cmdClose.Enabled = True
        Me.cmdCheck.Enabled = True
        Me.cmdSelectAndCheck.Enabled = True
        Me.mnFile.Enabled = True
        Me.llblAddOpenDoc.Enabled = True
        ' This must follow a FormCheckingChange call; adding a handler that is still attached
        ' would make it run twice for each event.
        AddHandler Me.lvCheckerFiles.KeyDown, AddressOf lvCheckerFiles_KeyDown
        AddHandler Me.lvCheckerFiles.DragEnter, AddressOf lvCheckerFiles_DragEnter
        AddHandler Me.lvCheckerFiles.DragDrop, AddressOf lvCheckerFiles_DragDrop
    End Sub
    Private Sub lvCheckerFiles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvCheckerFiles.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete goes through the same path as the menu item, including the message when
            ' nothing is selected.
            Call mniDel_Click(sender, e)
        End If
    End Sub

    Private Sub lvCheckerFiles_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvCheckerFiles.DragEnter
        ' Only file drops are accepted; any other dragged data shows the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub lvCheckerFiles_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvCheckerFiles.DragDrop
        Dim FileNames As String() = CType(e.Data.GetData(DataFormats.FileDrop, True), String())

        Dim NewFiles As New List(Of String)
        For Each FileName As String In FileNames
            Dim FileExt As String = System.IO.Path.GetExtension(FileName)
            ' The extension is lowercased so the test ignores case. For example, "Report.DOCX" is
            ' accepted, while ".docm" and files with no extension are dropped silently.
            FileExt = StrConv(FileExt, VbStrConv.Lowercase)
            If FileExt = ".doc" Or FileExt = ".docx" Then
                NewFiles.Add(FileName)
            End If
        Next

        If NewFiles.Count <> 0 Then
            AddListViewItem(NewFiles)
        End If
    End Sub

    Private Sub frmMultiChecker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Restores the position last saved by FormHide.
        Me.Top = My.Settings.MultiCheckerTop
        Me.Left = My.Settings.MultiCheckerLeft
    End Sub
End Class
