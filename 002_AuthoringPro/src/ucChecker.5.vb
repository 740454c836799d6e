' Routes the Operation menu, the list-view context menu and keyboard shortcuts to the control's
' button handlers, copying each button's Enabled state onto its menu items whenever a menu opens.
' It also runs the check log: Reporter saves a report, a titled CheckerLog entry and the check
' count are recorded through WD_Common, and a saved log can be opened as HTML or exported from its
' XML to Excel. The Work menu serializes every converter's exported state with BinaryFormatter
' into a timestamped folder under the install Temp folder. That folder is then stored in
' dVarWorkSave, which is what enables Work Restore. Menu options such as AfterFind and
' AllConvertToSave are written to My.Settings and saved at once.
Imports wd = Microsoft.Office.Interop.Word

Imports AP_Common
Imports WD_Common

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.IO.Path

Partial Public Class ucChecker
    Inherits System.Windows.Forms.UserControl

#Region "private Value"

#End Region

#Region "Menu"
#Region "Operation"
    ''' <summary>
    ''' Menu items are synced from the buttons only when the drop-down opens, so the buttons stay
    ''' the one source of the enabled state; the count label puts the number of selected list items
    ''' into the String1128 format.
    ''' </summary>
    Private Sub mniOperation_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniOperation.DropDownOpening

        mniFind.Enabled = btnFind.Enabled
        mniConvert.Enabled = btnConvert.Enabled
        mniRestore.Enabled = btnRestore.Enabled
        mniExclude.Enabled = btnExclude.Enabled
        mniInclude.Enabled = btnInclude.Enabled
        mniAddComment.Enabled = btnAddComment.Enabled
        mniDelComment.Enabled = btnDelComment.Enabled
        mniSelectedItemCount.Text = String.Format(My.Resources.AP_Message.String1128, lvChecker.SelectedItems.Count.ToString)

    End Sub
#End Region
#Region "ContextMenu"
    ''' <summary>
    ''' Besides copying the button states, the two AfterFind items are copied from the main-menu
    ''' items, because the AfterFind click handlers update only the main-menu items and the context
    ''' menu catches up here.
    ''' </summary>
    Private Sub cmnListView_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnListView.Opening
        cmniFind.Enabled = btnFind.Enabled
        cmniConvert.Enabled = btnConvert.Enabled
        cmniRestore.Enabled = btnRestore.Enabled
        cmniExclude.Enabled = btnExclude.Enabled
        cmniInclude.Enabled = btnInclude.Enabled
        cmniAddComment.Enabled = btnAddComment.Enabled
        cmniDelComment.Enabled = btnDelComment.Enabled

        cmniAfterFind_OnlyFind.Enabled = mniAfterFind_OnlyFind.Enabled
        cmniAfterFind_OnlyFind.Checked = mniAfterFind_OnlyFind.Checked
        cmniAfterFind_ShowSelectOperation.Enabled = mniAfterFind_ShowSelectOperation.Enabled
        cmniAfterFind_ShowSelectOperation.Checked = mniAfterFind_ShowSelectOperation.Checked

        cmniSelectedItemCount.Text = String.Format(My.Resources.AP_Message.String1128, lvChecker.SelectedItems.Count.ToString)
    End Sub
#End Region

#Region "Automatic Check"
    Private Sub mniCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniCheck.Click
        btnCheck_Click(sender, e)
    End Sub
    ''' <summary>
    ''' A new frmMultiChecker is created and shown only when ActivateWindow returns False for the
    ''' WINWORD window titled with String1129; otherwise no form is created.
    ''' </summary>
    Private Sub mniMultiCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniMultiCheck.Click
        Dim WindowName As String = My.Resources.AP_Message.String1129
        If False = ActivateWindow("WINWORD", WindowName) Then
            Dim frm As New frmMultiChecker
            frm.Show()
        End If
    End Sub
#End Region

#Region "Find"
    Private Sub mniFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFind.Click, cmniFind.Click
        btnFind_Click(sender, e)
    End Sub

    ''' <summary>
    ''' One handler serves all four AfterFind items: a checked item is disabled so it can't be
    ''' chosen again, and an unchecked one is re-enabled, which makes each pair act like a radio
    ''' group.
    ''' </summary>
    Private Sub mniAfterFind_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniAfterFind_OnlyFind.CheckedChanged, mniAfterFind_ShowSelectOperation.CheckedChanged, cmniAfterFind_OnlyFind.CheckedChanged, cmniAfterFind_ShowSelectOperation.CheckedChanged
        Dim Menu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Menu.Enabled = Not Menu.Checked
    End Sub

    ''' <summary>
    ''' Stores AfterFind = 0 for the find-only mode; setting Checked raises CheckedChanged, which
    ''' also updates each item's Enabled state.
    ''' </summary>
    Private Sub mniAfterFind_OnlyFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAfterFind_OnlyFind.Click, cmniAfterFind_OnlyFind.Click
        mniAfterFind_ShowSelectOperation.Checked = False
        mniAfterFind_OnlyFind.Checked = True
        My.Settings.AfterFind = 0
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Stores AfterFind = 1 for the show-operation mode; the handler name differs from the menu
    ''' items it handles.
    ''' </summary>
    Private Sub mniAfterFind_AfterConvertAndExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAfterFind_ShowSelectOperation.Click, cmniAfterFind_ShowSelectOperation.Click
        mniAfterFind_ShowSelectOperation.Checked = True
        mniAfterFind_OnlyFind.Checked = False
        My.Settings.AfterFind = 1
        My.Settings.Save()
    End Sub

#End Region

#Region "Convert"
    Private Sub mniConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniConvert.Click, cmniConvert.Click
        btnConvert_Click(sender, e)
    End Sub
#End Region

#Region "Restore"
    Private Sub mniRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRestore.Click, cmniRestore.Click
        btnRestore_Click(sender, e)
    End Sub
#End Region

#Region "Exclude"
    Private Sub mniExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniExclude.Click, cmniExclude.Click
        btnExclude_Click(sender, e)
    End Sub
#End Region

#Region "Include"
    Private Sub mniInclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniInclude.Click, cmniInclude.Click
        btnInclude_Click(sender, e)
    End Sub
#End Region

#Region "Add Comment"
    Private Sub mniAddComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAddComment.Click, cmniAddComment.Click
        btnAddComment_Click(sender, e)
    End Sub
#End Region

#Region "Del Comment"
    Private Sub mniDelComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniDelComment.Click, cmniDelComment.Click
        btnDelComment_Click(sender, e)
    End Sub
#End Region

#Region "Log"
    ''' <summary>
    ''' Save is enabled only after Reporter reports Saved, and Open only when the last saved log
    ''' file still exists on disk; the alias-save item appears only when the VisibleSaveLogAliasUser
    ''' setting is on.
    ''' </summary>
    Private Sub mniLog_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniLog.DropDownOpening

        mniSaveLog.Enabled = Reporter.Saved
        mniOpenLog.Enabled = File.Exists(SaveLogFileName)
        mniSaveLogAliasUser.Visible = My.Settings.VisibleSaveLogAliasUser
        If My.Settings.VisibleSaveLogAliasUser Then
            mniSaveLogAliasUser.Enabled = Reporter.Saved
        End If

        mniCheckCount.Text = My.Resources.AP_Message.String1130 & Space(1) & dVarCheckCount.ToString
        Dim LastCheckUser As String = dVarLastCheckUser
        If LastCheckUser <> "" Then
            mniLastCheckUser.Text = My.Resources.AP_Message.String1131 & Space(1) & LastCheckUser
            mniLastCheckUser.Visible = True
        Else
            mniLastCheckUser.Visible = False
        End If
        Dim LastCheckDate As Date = dVarLastCheckDate
        ' Comparing with Nothing tests against the default Date value, so an unset last-check date
        ' hides its item instead of showing a default date.
        If LastCheckDate <> Nothing Then
            mniLastCheckDate.Text = My.Resources.AP_Message.String1132 & Space(1) & LastCheckDate.ToString(My.Resources.AP_Message.String1133)
            mniLastCheckDate.Visible = True
        Else
            mniLastCheckDate.Visible = False
        End If

        ' Clear Check Count is hidden while the count is zero, because there is nothing to clear.
        If dVarCheckCount = 0 Then
            mniClearCheckCount.Visible = False
        Else
            mniClearCheckCount.Visible = True
        End If

    End Sub

#Region "Save"
    ''' <summary>
    ''' Reporter.Save returns the log path, and the Open Log handlers later reuse it through
    ''' SaveLogFileName; any exception stops the remaining steps and is shown in a message box.
    ''' </summary>
    Private Sub mniSaveLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSaveLog.Click
        Try
            SaveLogFileName = Me.Reporter.Save(Converter, ItemCounter, Me.CheckLogSaveLocation, Me.CheckLogSaveSubFolder)
            If vbYes = MsgBox(My.Resources.AP_Message.String1134, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then
                Process.Start(SaveLogFileName)
            End If
            Dim Log As New CheckerLog
            ' The title is the start time followed by ItemCounter entries in the order 4, 0, 1, 2,
            ' 3, 5, each after its label, for example "<start>, <String418> 7, <String294> 2, ..."
            ' with ", " between parts.
            Log.LogTitle = Reporter.Summary.StartTime.ToString(My.Resources.AP_Message.String1133) & ", "
            Log.LogTitle &= My.Resources.AP_Message.String418 & Space(1) & ItemCounter(4) & ", "
            Log.LogTitle &= My.Resources.AP_Message.String294 & Space(1) & ItemCounter(0) & ", "
            Log.LogTitle &= My.Resources.AP_Message.String295 & Space(1) & ItemCounter(1) & ", "
            Log.LogTitle &= My.Resources.AP_Message.String296 & Space(1) & ItemCounter(2) & ", "
            Log.LogTitle &= My.Resources.AP_Message.String419 & Space(1) & ItemCounter(3) & ", "
            Log.LogTitle &= My.Resources.AP_Message.String420 & Space(1) & ItemCounter(5)
            Log.LogFileName = SaveLogFileName
            WD_Common.SetCheckerLog(Log)

            ' UpdateCheckInfo runs only once for each check start time, so saving the same check
            ' twice does not count it twice; CountedCheckStartTime remembers which check was last
            ' counted.
            If Me.CountedCheckStartTime = Nothing OrElse Me.CountedCheckStartTime <> Me.Reporter.Summary.StartTime Then
                WD_Common.UpdateCheckInfo(Reporter.Summary.UserName, Reporter.Summary.StartTime)
                Me.CountedCheckStartTime = Reporter.Summary.StartTime
            End If
            ' DeleteWorkRestore runs only after the log is saved and recorded.
            DeleteWorkRestore()
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "Save Log With Alias Creator Name"
    ''' <summary>
    ''' The alias replaces Summary.UserName only for the save call; mniSaveLog_Click catches its own
    ''' exceptions, so the original user name is always put back afterwards.
    ''' </summary>
    Private Sub mniSaveLogAliasUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSaveLogAliasUser.Click
        Dim CurrentUser As String = Reporter.Summary.UserName
        Dim [Alias] As String = InputBox(My.Resources.AP_Message.String1135, mniSaveLogAliasUser.Text, Reporter.Summary.UserName, -1, -1)
        ' The first test compares by reference with the literal, the second by value; an empty
        ' result exits without saving in both cases, and the second shows a warning first.
        If [Alias] Is "" Then
            Exit Sub
        ElseIf [Alias] = "" Then
            MsgBox(My.Resources.AP_Message.String1136, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Reporter.Summary.UserName = [Alias]
        'SaveLog
        Call mniSaveLog_Click(sender, e)
        Reporter.Summary.UserName = CurrentUser
    End Sub
#End Region

#Region "Open Log(HTML)"
    Private Sub mniOpenLogToHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniOpenLogToHTML.Click
        If File.Exists(SaveLogFileName) Then
            Process.Start(SaveLogFileName)
        Else
            MsgBox(String.Format(My.Resources.AP_Message.String1137, SaveLogFileName), MsgBoxStyle.Critical)
        End If
    End Sub
#End Region

#Region "Open Log(Excel)"
    ''' <summary>
    ''' The XML log sits beside the saved log with the same base name, for example a.html becomes
    ''' a.xml; if that file is missing, a.xml.sent is tried next, and if neither exists a message is
    ''' shown.
    ''' </summary>
    Private Sub mniOpenLogToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniOpenLogToExcel.Click
        Dim LogSaveLocarion As String = GetDirectoryName(SaveLogFileName) & "\" & GetFileNameWithoutExtension(SaveLogFileName) & ".xml"
        If Not File.Exists(LogSaveLocarion) Then
            LogSaveLocarion &= ".sent"
            If Not File.Exists(LogSaveLocarion) Then
                MsgBox(My.Resources.AP_Message.String1138, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        Dim sfd As New SaveFileDialog
        sfd.Filter = My.Resources.AP_Message.String406
        sfd.RestoreDirectory = True
        ' The dialog starts in the active document's folder and suggests the document's base name
        ' with an .xlsx extension.
        sfd.InitialDirectory = wdApp.ActiveDocument.Path
        sfd.FileName = GetFileNameWithoutExtension(wdApp.ActiveDocument.Name) & ".xlsx"
        If sfd.ShowDialog = DialogResult.OK Then
            Try
                Dim SaveFileName As String = Reporter.ExportToExcel(LogSaveLocarion, sfd.FileName)
                If vbYes = MsgBox(My.Resources.AP_Message.String1139, MsgBoxStyle.Information Or MsgBoxStyle.YesNo) Then
                    Process.Start(SaveFileName)
                End If
            Catch ex As ApplicationException
                Display_Management.ShowMessage(ex.Message, False, False, True, False)
            Catch ex As Exception
                Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String121, ex)
                MsgBox(My.Resources.AP_ErrorMessage.String121 & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
            End Try
        End If

    End Sub
#End Region

#Region "Old Log"
    ''' <summary>
    ''' The list is rebuilt on every opening, and clearing it first keeps items from piling up; an
    ''' empty history shows one disabled placeholder instead.
    ''' </summary>
    Private Sub mniOldLog_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniOldLog.DropDownOpening
        mniOldLog.DropDownItems.Clear()
        Dim OldLog As List(Of CheckerLog) = GetCheckerLog()
        If OldLog.Count = 0 Then
            Dim NoneItem As ToolStripMenuItem = mniOldLog.DropDownItems.Add(My.Resources.AP_Message.String1140)
            NoneItem.Enabled = False
        Else
            For Each Log As CheckerLog In OldLog
                ' Each item carries its CheckerLog in Tag, which is how mniOldLogItem_Click knows
                ' which file to open.
                Dim LogItem As ToolStripMenuItem = mniOldLog.DropDownItems.Add(Log.LogTitle, Nothing, AddressOf mniOldLogItem_Click)
                LogItem.Tag = Log
            Next
            ' A separator and the Clear All entry are added only when there is at least one log.
            mniOldLog.DropDownItems.Add("-")
            mniOldLog.DropDownItems.Add(My.Resources.AP_Message.String1141, Nothing, AddressOf mniOldLogAllClear_Click)
        End If
    End Sub

    Private Sub mniOldLogItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Try
            ' Process.Start opens the file with its associated application, and a missing or
            ' unopenable file ends in the message box below.
            Process.Start(CType(Item.Tag, CheckerLog).LogFileName)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub mniOldLogAllClear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RemoveCheckerLog()
    End Sub
#End Region

#Region "Option"
    ''' <summary>
    ''' The handler runs on every Checked change, including ones made in code, and each change is
    ''' saved straight away.
    ''' </summary>
    Private Sub mniAllConvertToSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniAllConvertToSave.CheckedChanged
        My.Settings.AllConvertToSave = mniAllConvertToSave.Checked
        My.Settings.Save()
    End Sub
#End Region

#Region "CheckCount"
    Private Sub mniClearCheckCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniClearCheckCount.Click
        RemoveCheckerCount()
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Returns True when every item is drawn in LightGray, and also for an empty list, since the
    ''' loop then has nothing to reject.
    ''' </summary>
    Private Function Check_ListComplete() As Boolean
        For Each item As ListViewItem In lvChecker.Items
            If item.ForeColor <> Color.LightGray Then
                Return False
            End If
        Next
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Ctrl+A selects every item and returns at once; Enter runs Find, but only while the Find
    ''' button is enabled.
    ''' </summary>
    Private Sub lvChecker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvChecker.KeyDown
        '複数選択
        If (e.KeyCode = Keys.A) And e.Control Then
            For Each item As ListViewItem In lvChecker.Items
                item.Selected = True
            Next
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            '検索
            If Me.btnFind.Enabled Then
                btnFind_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' These single-letter shortcuts match lowercase characters only; e.Handled is set only when
    ''' the matching button is enabled and its action runs, so any other key passes on unhandled.
    ''' </summary>
    Private Sub lvChecker_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lvChecker.KeyPress
        If e.KeyChar = "f" Then
            '検索
            If Me.btnFind.Enabled Then
                btnFind_Click(sender, e)
                e.Handled = True
            End If
        ElseIf e.KeyChar = "r" Then
            '置換
            If Me.btnConvert.Enabled Then
                btnConvert_Click(sender, e)
                e.Handled = True
            End If
        ElseIf e.KeyChar = "s" Then
            '復元
            If Me.btnRestore.Enabled Then
                btnRestore_Click(sender, e)
                e.Handled = True
            End If
        ElseIf e.KeyChar = "e" Then
            '除外
            If Me.btnExclude.Enabled Then
                btnExclude_Click(sender, e)
                e.Handled = True
            End If
        ElseIf e.KeyChar = "i" Then
            If Me.btnInclude.Enabled Then
                btnInclude_Click(sender, e)
                e.Handled = True
            End If
        ElseIf e.KeyChar = "a" Then
            If Me.btnAddComment.Enabled Then
                btnAddComment_Click(sender, e)
                e.Handled = True
            End If
        ElseIf e.KeyChar = "d" Then
            If Me.btnDelComment.Enabled Then
                btnDelComment_Click(sender, e)
                e.Handled = True
            End If
        End If
    End Sub

#Region "Work"
    ''' <summary>
    ''' Work Save needs a non-empty AP_Author, and Work Restore needs dVarWorkSave to hold the
    ''' folder from a completed save.
    ''' </summary>
    Private Sub mniWork_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniWork.DropDownOpening
        If AP_Author <> "" Then
            Me.miWorkSave.Enabled = True
        Else
            Me.miWorkSave.Enabled = False
        End If

        If dVarWorkSave = "" Then
            Me.miWorkRestore.Enabled = False
        Else
            Me.miWorkRestore.Enabled = True
        End If
    End Sub
#Region "Save"

    Private Sub miSaveWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWorkSave.Click

        Try
            '保存を開始する前にwork_Saveを空にする。
            dVarWorkSave = ""

            '保存場所のフォルダの存在をチェックし、なければ新規作成する。
            Dim SaveFolder As String = AP_Common.InstallFolder & "Temp"
            ' Folder-creation errors are re-thrown with the folder path in the message, so the
            ' general catch below reports which path failed.
            If Not Directory.Exists(SaveFolder) Then
                Try
                    Directory.CreateDirectory(SaveFolder)
                Catch ex As Exception
                    Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String122, SaveFolder, ex.Message))
                End Try
            End If

            '保存するフォルダをチェックし、なければ新規作成する。
            Dim SaveLog As String = SaveFolder & "\" & GetFileNameWithoutExtension(wdApp.ActiveDocument.Name) & "_" & Now.ToString("yyyy-MM-dd HH-mm-ss")
            ' The folder name is the document name without its extension, an underscore and a
            ' yyyy-MM-dd HH-mm-ss timestamp, so two saves within the same second share one folder.
            If Not Directory.Exists(SaveLog) Then
                Try
                    Directory.CreateDirectory(SaveLog)
                Catch ex As Exception
                    Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String122, SaveLog, ex.Message))
                End Try
            End If

            Display_Management.ShowMessage(My.Resources.AP_Message.String1142, False, True, True, False)

            ' The report goes into a file named Report, and the converter list later goes into
            ' List in the same folder.
            Reporter.Export(SaveLog & "\" & "Report")

            Dim ConverterList As New ArrayList
            Dim Count As Integer = 0
            Dim AllCount As Integer = Converter.Count

            ' Cancel is cleared before the loop and checked after each converter; if it is set, an
            ' ApplicationException stops the save before List is written and before dVarWorkSave
            ' is set, so Restore stays disabled.
            Status = 1
            Cancel = False
            For Each c As iConverter In Converter
                ConverterList.Add(c.Export)
                Count += 1
                ' Progress is the share of converters done, for example 3 of 12 gives 25; with no
                ' converters the loop body never runs, so there is no division by zero.
                Display_Management.ShowProgress(CSng(Count / AllCount) * 100)
                If Cancel = True Then
                    Throw New ApplicationException(My.Resources.AP_Message.String1143)
                End If
            Next


            ' The exported converter states are written as one ArrayList with BinaryFormatter, and
            ' any write error is re-thrown to the outer handlers.
            Dim FS As FileStream = Nothing
            Try
                FS = New FileStream(SaveLog & "\" & "List", FileMode.Create)
                Dim BF As New BinaryFormatter
                BF.Serialize(FS, ConverterList)
                FS.Close()
            Catch ex As Exception
                Throw
            Finally
                ' The second Close is wrapped in its own Try so that closing again, or FS still
                ' being Nothing after a failed open, cannot replace the original exception.
                Try
                    FS.Close()
                Catch ex As Exception

                End Try
            End Try

            'workSaveに保存されたフォルダを格納
            dVarWorkSave = SaveLog

            ' dVarWorkSave is set before this prompt, so Restore is available whether or not the
            ' user chooses to save the Word document; WorkSaved becomes True in both cases.
            If vbOK = MsgBox(My.Resources.AP_Message.String1144, MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) Then
                wdApp.ActiveDocument.Save()
                Display_Management.ShowMessage(My.Resources.AP_Message.String1145, False, False, True, False)
            Else
                Display_Management.ShowMessage(My.Resources.AP_Message.String1146, False, False, True, False)
            End If
            WorkSaved = True
        Catch ex As ApplicationException
            Display_Management.ShowMessage(ex.Message, False, False, True, False)
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String123, ex)
        End Try
    End Sub
#End Region

#End Region

End Class
