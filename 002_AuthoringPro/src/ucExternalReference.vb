' Lets the user pick a Word document, either from a combo box of recently used files or from an
' open-file dialog, reads its numbered paragraphs, and inserts reference text built from one of
' them at the selection of the active document. Change_OpenFile checks the path and calls
' GetReferenceInfo, which scans the document through ProgressDialog into three lists that share
' one index per paragraph style. It then fills lstReferenceType, whose selection fills
' lstReferenceKind and lvReferenceItem. UpdatePreview joins the head text, the part chosen by the
' kind and the foot text into txtPreview, and the insert link writes that text into Word. The
' recent-file list and the kind last chosen for each style are kept in My.Settings.
Imports System.Collections.Generic
Imports Microsoft.Office.Interop.Word

Public Class ucExternalReference

    ''' <summary>
    ''' Combo box entry that keeps the full path for loading and for the tooltip, while showing only
    ''' the file name.
    ''' </summary>
    Public Class ExternalReferenceComboBoxItem
        Inherits Object
        Private pFullPath As String = ""
        Private pName As String = ""

        Public Sub New(ByVal FullPath As String, ByVal Name As String)
            pFullPath = FullPath
            pName = Name
        End Sub

        Public ReadOnly Property FullPath() As String
            Get
                Return pFullPath
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return pName
            End Get
        End Property

        ''' <summary>
        ''' The combo box shows entries through ToString, both when it draws them itself and in
        ''' cmbOpenFileName_DrawItem, so only the file name appears.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return pName
        End Function
    End Class

    ''' <summary>
    ''' One numbered paragraph of the referenced document; PrevHeadingListString stays Nothing when
    ''' no numbered heading comes before it.
    ''' </summary>
    Private Class ExternalReferenceItem
        Public ListString As String
        Public ListTitle As String
        Public Page As Integer
        Public PrevHeadingListString As String
    End Class


    ''' <summary>
    ''' Set only after a load succeeds, so cmbOpenFileName_SelectedIndexChanged can skip reloading
    ''' the file that is already shown.
    ''' </summary>
    Private OpenedFileName As String

    ''' <summary>
    ''' Parallel lists: entry i of each describes the same paragraph style, and
    ''' lstReferenceType.SelectedIndex is used directly as i, so all three must keep the same order
    ''' as the list box.
    ''' </summary>
    Private ReferenceType As New List(Of String)
    Private ReferenceKind As New List(Of List(Of String))
    Private ReferenceItem As New List(Of List(Of ExternalReferenceItem))


    ''' <summary>
    ''' These texts fill lstReferenceKind and are also the Select Case keys in UpdatePreview, so a
    ''' kind is recognised by its text, not by its position.
    ''' </summary>
    Private Kind_ListString As String = My.Resources.AP_Message.String1152
    Private Kind_ListTitle As String = My.Resources.AP_Message.String1153
    Private Kind_ListStringAndTitle As String = My.Resources.AP_Message.String1154
    Private Kind_PrevHeadingAndListString As String = My.Resources.AP_Message.String1155
    Private Kind_PrevHeadingAndListTitle As String = My.Resources.AP_Message.String1156
    Private Kind_PrevHeadingAndListStringAndTitle As String = My.Resources.AP_Message.String1157
    Private Kind_Page As String = My.Resources.AP_Message.String1158


    ''' <summary>
    ''' Selection index taken on GotFocus; Change_OpenFile puts it back when a load fails, so the
    ''' combo shows the previous file again.
    ''' </summary>
    Private cmbOpenFileNameChangeBeforeIndex As Integer


    ''' <summary>
    ''' Loads the saved recent files into the combo, leaving out paths that no longer exist; because
    ''' SaveRecentlyFileNames rebuilds the setting from the combo items, those paths drop out of the
    ''' setting at the next save.
    ''' </summary>
    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If My.Settings.ExternalReferenceRecentlyFiles Is Nothing Then
            My.Settings.ExternalReferenceRecentlyFiles = New Specialized.StringCollection
        End If
        For Each FullPath As String In My.Settings.ExternalReferenceRecentlyFiles
            If IO.File.Exists(FullPath) Then
                cmbOpenFileName.Items.Add(New ExternalReferenceComboBoxItem(FullPath, _
                                                                            IO.Path.GetFileName(FullPath)))

            End If
        Next

    End Sub


    '-----------------------------------------
    ' 起動時にVISIBLEをTRUEにするとコンボボックスの高さ設定が上手く行かない（当初４）ので
    'DrawModeをOwnerDrawFixedに変更設定する
    '-----------------------------------------
    Private Sub cmbOpenFileName_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOpenFileName.DropDown
    End Sub

    ''' <summary>
    ''' Attached only by ChangeComboBoxDrawMode_Tick once DrawMode is OwnerDrawFixed. An index of -1
    ''' means no item is being drawn, so the combo's own Text is drawn instead.
    ''' </summary>
    Private Sub cmbOpenFileName_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        '-----背景描画-----
        e.DrawBackground()

        '-----文字列描画-----
        Dim str As String
        If e.Index > -1 Then
            str = sender.Items(e.Index).ToString()
        Else
            str = sender.Text
        End If
        Using TextBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(str, e.Font, TextBrush, _
                                  e.Bounds.Left, e.Bounds.Top)
        End Using

        '-----フォーカス枠描画----
        e.DrawFocusRectangle()

        '-----ツールチップ表示-----
        If e.Index > -1 AndAlso e.BackColor <> cmbOpenFileName.BackColor Then
            ' An item whose back color differs from the combo's is the highlighted one, and its
            ' full path is shown for 3000 ms at the control's top-left corner.
            Hint.Show(DirectCast(sender.Items(e.Index), ExternalReferenceComboBoxItem).FullPath, Me, 0, 0, 3000)
        End If

    End Sub

    ''' <summary>
    ''' A Nothing result from the dialog helper leaves the loaded file unchanged.
    ''' </summary>
    Private Sub llblOpenFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblOpenFile.LinkClicked
        Dim OpenFileName As String = AP_Common.Get_OpenDocFileDialogName("")
        If OpenFileName IsNot Nothing Then
            Change_OpenFile(OpenFileName)
        End If
    End Sub

    Private Sub cmbOpenFileName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOpenFileName.GotFocus
        'SelectedIndexChangedで他のコントロールにFocusが寄る（ファイルオープンのウィンドウが開くため）
        cmbOpenFileNameChangeBeforeIndex = cmbOpenFileName.SelectedIndex

    End Sub
    ''' <summary>
    ''' Choosing the entry that is already loaded does nothing, so repeated selection does not scan
    ''' the document again.
    ''' </summary>
    Private Sub cmbOpenFileName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOpenFileName.SelectedIndexChanged
        Dim SelectItem As ExternalReferenceComboBoxItem = DirectCast(cmbOpenFileName.SelectedItem, ExternalReferenceComboBoxItem)
        If OpenedFileName = SelectItem.FullPath Then
            Exit Sub
        End If
        Change_OpenFile(SelectItem.FullPath)
    End Sub

    ''' <summary>
    ''' The document is scanned first; the combo list, OpenedFileName and the type list change only
    ''' when the scan succeeds. A cancel (ApplicationException) reverts silently, and any other
    ''' error is shown and then reverted.
    ''' </summary>
    Private Sub Change_OpenFile(ByVal OpenFileName As String)


        ' A missing file stops here with a message, before any list or the combo has been changed.
        If Not IO.File.Exists(OpenFileName) Then
            MsgBox(String.Format(My.Resources.AP_Message.String1159, OpenFileName), MsgBoxStyle.Critical)
            Exit Sub
        End If

        Try
            GetReferenceInfo(OpenFileName)
        Catch ex As ApplicationException
            ' The handler is detached while the old index is restored, so the restore does not
            ' start another load.
            RemoveHandler cmbOpenFileName.SelectedIndexChanged, AddressOf cmbOpenFileName_SelectedIndexChanged
            cmbOpenFileName.SelectedIndex = cmbOpenFileNameChangeBeforeIndex
            AddHandler cmbOpenFileName.SelectedIndexChanged, AddressOf cmbOpenFileName_SelectedIndexChanged
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            RemoveHandler cmbOpenFileName.SelectedIndexChanged, AddressOf cmbOpenFileName_SelectedIndexChanged
            cmbOpenFileName.SelectedIndex = cmbOpenFileNameChangeBeforeIndex
            AddHandler cmbOpenFileName.SelectedIndexChanged, AddressOf cmbOpenFileName_SelectedIndexChanged
            Exit Sub
        End Try

        OpenedFileName = OpenFileName
        SetReferenceType()
        ' Selecting the first type raises lstReferenceType_SelectedIndexChanged, which fills the
        ' kind list and the item view for the new document.
        lstReferenceType.SelectedIndex = 0

        ' This moves the file to the top of the list. Any existing entry for the same path is
        ' removed first so the path appears only once. The handler is detached from here on, as
        ' removing the selected entry raises SelectedIndexChanged under Mono.
        RemoveHandler cmbOpenFileName.SelectedIndexChanged, AddressOf cmbOpenFileName_SelectedIndexChanged
        ' The loop ends right after the removal, so the changed Items collection is not enumerated
        ' any further.
        For Each OpenedItem As ExternalReferenceComboBoxItem In cmbOpenFileName.Items
            If OpenFileName = OpenedItem.FullPath Then
                cmbOpenFileName.Items.Remove(OpenedItem)
                Exit For
            End If
        Next

        Dim NewItem As ExternalReferenceComboBoxItem = _
                                                    New ExternalReferenceComboBoxItem(OpenFileName, _
                                                                                        IO.Path.GetFileName(OpenFileName))

        cmbOpenFileName.Items.Insert(0, NewItem)

        ' Caps the list at ten entries: with ten entries and a new path, the insert gives eleven
        ' and the oldest (last) entry is dropped. A path that was already listed was removed
        ' above, so it never adds to the count.
        If cmbOpenFileName.Items.Count > 10 Then
            cmbOpenFileName.Items.RemoveAt(cmbOpenFileName.Items.Count - 1)
        End If

        ' Index 0 is already the file just loaded, so the handler stays detached to avoid loading it
        ' a second time.
        cmbOpenFileName.SelectedIndex = 0
        AddHandler cmbOpenFileName.SelectedIndexChanged, AddressOf cmbOpenFileName_SelectedIndexChanged

        ' Saved in combo order, newest first, which is the order the constructor reads back.
        SaveRecentlyFileNames()
    End Sub

    ''' <summary>
    ''' The active document and its selection are captured first and restored in Finally, so that
    ''' later insertion goes into the user's document and not into the referenced one. The three
    ''' reference lists are cleared before the dialog runs, so no entries from the previous file
    ''' remain, and are restored if loading does not complete.
    ''' </summary>
    Private Sub GetReferenceInfo(ByVal FileName As String)

        Dim wdDocEdit As Microsoft.Office.Interop.Word.Document = wdApp.ActiveDocument
        Dim wdSelectionRange As Microsoft.Office.Interop.Word.Range = wdApp.Selection.Range

        Dim ProgressDialog As ProgressDialog
        Dim wdDoc As Microsoft.Office.Interop.Word.Document = Nothing
        Dim ExistedDoc As Boolean = False

        '起動直後でデバッグ中だとDocumentにアクセスできない（DocOpenイベントでpublicに設定）
        For Each OpenedDoc As Microsoft.Office.Interop.Word.Document In wdApp.Documents
            ' Paths are compared as exact strings. A match is reused and, because ExistedDoc is
            ' set, it is not closed afterwards.
            If OpenedDoc.FullName = FileName Then
                ExistedDoc = True
                'OpenされているのでWindowにFocusが一度当たらないとActive Documentにならない
                wdDoc = OpenedDoc
                wdDoc.Activate()
                ' After Activate the active window is this document's, so it is this window that
                ' gets minimized.
                wdApp.ActiveWindow.WindowState = WdWindowState.wdWindowStateMinimize
                Exit For
            End If
        Next

        If Not ExistedDoc Then
            Try
                ' Opened read-only (third argument) and not visible (twelfth argument). The
                ' rethrow reaches Change_OpenFile's general handler, which restores the combo
                ' selection.
                wdDoc = wdApp.Documents.Open(FileName, , True, , , , , , , , , False) 'OpenedでなければReadOnly
            Catch ex As Exception
                WD_Common.Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String75, FileName), ex) 'ファイルをオープンできません
                Throw
            End Try
        End If
        'BackGroundWorkerで実行（ReadOnly）
        Dim PrevReferenceType As New List(Of String)(ReferenceType)
        Dim PrevReferenceKind As New List(Of List(Of String))(ReferenceKind)
        Dim PrevReferenceItem As New List(Of List(Of ExternalReferenceItem))(ReferenceItem)
        ReferenceType.Clear()
        ReferenceKind.Clear()
        ReferenceItem.Clear()

        ' The Document overload of GetReferenceInfo is handed to ProgressDialog together with
        ' wdDoc, and it fills the three cleared lists.
        ProgressDialog = New ProgressDialog(AddressOf GetReferenceInfo, wdDoc)

        Try
            Dim DialogResult As DialogResult = ProgressDialog.ShowDialog(Me)
            ' Cancel becomes an ApplicationException, which Change_OpenFile treats as a silent
            ' revert. Abort carries the dialog's error message, which Change_OpenFile shows. Any
            ' other result counts as success.
            If DialogResult = Windows.Forms.DialogResult.Cancel Then
                Throw New ApplicationException(My.Resources.AP_Message.String1092)
            ElseIf DialogResult = Windows.Forms.DialogResult.Abort Then
                Throw New Exception(ProgressDialog.Error.Message)
            End If

        Catch ex As Exception
            ReferenceType.Clear()
            ReferenceType.AddRange(PrevReferenceType)
            ReferenceKind.Clear()
            ReferenceKind.AddRange(PrevReferenceKind)
            ReferenceItem.Clear()
            ReferenceItem.AddRange(PrevReferenceItem)

            Throw

        Finally
            '別インスタンスOpenの場合、閉じる。
            If Not ExistedDoc Then wdDoc.Close(WdSaveOptions.wdDoNotSaveChanges)
            wdDocEdit.Activate()
            wdSelectionRange.Select()
            ProgressDialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the numbered paragraphs of wdDoc for ProgressDialog. Each paragraph style with list
    ''' numbers becomes one reference type, in order of first use, offering every kind; each item
    ''' keeps the number, the text, the page and the number of the heading before it.
    ''' </summary>
    Private Sub GetReferenceInfo(ByVal wdDoc As Microsoft.Office.Interop.Word.Document)
        Dim PrevHeadingListString As String = Nothing
        For Each Paragraph As Microsoft.Office.Interop.Word.Paragraph In wdDoc.Paragraphs
            Dim ListString As String = Paragraph.Range.ListFormat.ListString
            ' Paragraphs without a list number are skipped, and they never update
            ' PrevHeadingListString.
            If ListString = "" Then Continue For
            ' The localized style name both keys the type and is what lstReferenceType shows.
            Dim TypeName As String = CType(Paragraph.Style, Microsoft.Office.Interop.Word.Style).NameLocal
            If Not ReferenceType.Contains(TypeName) Then
                ReferenceType.Add(TypeName)
                ' Every type is given the same seven kinds in this order, and the index saved by
                ' SetReferenceKind refers to this order.
                ReferenceKind.Add(New List(Of String)(New String() {Kind_ListString, Kind_ListTitle, Kind_ListStringAndTitle, Kind_Page, _
                                  Kind_PrevHeadingAndListString, Kind_PrevHeadingAndListTitle, Kind_PrevHeadingAndListStringAndTitle}))
                ReferenceItem.Add(New List(Of ExternalReferenceItem))
            End If
            Dim Item As New ExternalReferenceItem
            Item.ListString = ListString
            ' Strips the trailing paragraph mark (13) and cell-end mark (7); e.g. "Scope" followed
            ' by a paragraph mark becomes "Scope".
            Item.ListTitle = Paragraph.Range.Text.TrimEnd(ChrW(13), ChrW(7))
            ' The page number is that of the paragraph's end.
            Item.Page = CInt(Paragraph.Range.Information(WdInformation.wdActiveEndPageNumber))
            Item.PrevHeadingListString = PrevHeadingListString
            ReferenceItem(ReferenceType.IndexOf(TypeName)).Add(Item)
            ' The update comes after the item is stored, so a heading records the heading before
            ' it, not itself. For example, heading "1" followed by a numbered body paragraph "(1)"
            ' gives that item the prefix "1".
            If Paragraph.OutlineLevel <> WdOutlineLevel.wdOutlineLevelBodyText Then PrevHeadingListString = ListString
        Next
    End Sub

    ''' <summary>
    ''' Fills the list box in ReferenceType order, which keeps its indexes in step with
    ''' ReferenceKind and ReferenceItem.
    ''' </summary>
    Private Sub SetReferenceType()
        lstReferenceType.Items.Clear()
        For Each RefType As String In ReferenceType
            lstReferenceType.Items.Add(RefType)
        Next
    End Sub

    Private Sub lstReferenceType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstReferenceType.SelectedIndexChanged
        ' Clearing the list box raises this event with -1, which must not be used as a list index.
        If lstReferenceType.SelectedIndex = -1 Then
            Exit Sub
        End If

        lstReferenceKind.Items.Clear()

        For Each RefKind As String In ReferenceKind(lstReferenceType.SelectedIndex)
            lstReferenceKind.Items.Add(RefKind)
        Next

        Try
            ' The saved kind for this style is restored; a stored index outside the list throws,
            ' and the Catch falls back to the first kind. Either assignment raises
            ' lstReferenceKind_SelectedIndexChanged, which writes the choice back to the settings.
            lstReferenceKind.SelectedIndex = GetReferenceKind()
        Catch ex As Exception
            lstReferenceKind.SelectedIndex = 0
        End Try

        lvReferenceItem.BeginUpdate()
        lvReferenceItem.Items.Clear()
        For Each RefItem As ExternalReferenceItem In ReferenceItem(lstReferenceType.SelectedIndex)
            ' Column layout read by UpdatePreview: Text is the list number, SubItems(1) the title,
            ' SubItems(2) the page, and Tag the number of the previous heading.
            Dim NewItem As ListViewItem = New ListViewItem(RefItem.ListString)
            NewItem.SubItems.Add(RefItem.ListTitle)
            NewItem.SubItems.Add(RefItem.Page.ToString)
            NewItem.Tag = RefItem.PrevHeadingListString
            NewItem.ToolTipText = RefItem.ListString & Space(1) & RefItem.ListTitle
            lvReferenceItem.Items.Add(NewItem)
        Next
        lvReferenceItem.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        lvReferenceItem.EndUpdate()

        ' Selecting the first item raises lvReferenceItem_SelectedIndexChanged, which rebuilds the
        ' preview for the new items.
        If lvReferenceItem.Items.Count <> 0 Then
            lvReferenceItem.Items(0).Selected = True

        End If

    End Sub

    ''' <summary>
    ''' The preview is rebuilt before the kind choice is stored for the selected style.
    ''' </summary>
    Private Sub lstReferenceKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstReferenceKind.SelectedIndexChanged
        UpdatePreview()
        SetReferenceKind()
    End Sub

    Private Sub lvReferenceItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvReferenceItem.SelectedIndexChanged
        UpdatePreview()
    End Sub

    Private Sub lvReferenceItem_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvReferenceItem.DoubleClick
        If lvReferenceItem.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The insert handler does not read its event arguments, so Nothing is passed.
        llblInsertExternalReference_LinkClicked(sender, Nothing)

    End Sub

    ''' <summary>
    ''' Enables the head text box to match the check box, then rebuilds the preview.
    ''' </summary>
    Private Sub chkAddStringToHead_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        txtAddStringToHead.Enabled = sender.Checked
        UpdatePreview()
    End Sub

    Private Sub chkAddStringToFoot_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        txtAddStringToFoot.Enabled = sender.Checked
        UpdatePreview()
    End Sub

    Private Sub txtAddString_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtAddStringToHead.TextChanged, txtAddStringToFoot.TextChanged
        UpdatePreview()
    End Sub

    ''' <summary>
    ''' Builds the head text, then the selected item's part for the chosen kind, then the foot text.
    ''' Example: head "see ", kind number-and-title, item "1.2" titled "Scope", empty foot gives
    ''' "see 1.2 Scope". The previous-heading kinds add the Tag and a space only when the Tag is not
    ''' Nothing, so Tag "1" with number "1.2" gives "1 1.2".
    ''' </summary>
    Private Sub UpdatePreview()
        Dim InsertText As String = ""

        InsertText = txtAddStringToHead.Text
        If lvReferenceItem.SelectedItems.Count <> 0 Then

            Dim RefItem As ListViewItem = lvReferenceItem.SelectedItems(0)

            Select Case lstReferenceKind.SelectedItem.ToString
                Case Kind_ListString
                    InsertText = InsertText & RefItem.Text.Trim
                Case Kind_ListTitle
                    InsertText = InsertText & RefItem.SubItems(1).Text.Trim
                Case Kind_ListStringAndTitle
                    InsertText = InsertText & RefItem.Text.Trim & Space(1) & RefItem.SubItems(1).Text.Trim
                Case Kind_Page
                    InsertText = InsertText & RefItem.SubItems(2).Text
                Case Kind_PrevHeadingAndListString
                    InsertText = InsertText & IIf(RefItem.Tag IsNot Nothing, RefItem.Tag & Space(1), "") & RefItem.Text.Trim
                Case Kind_PrevHeadingAndListTitle
                    InsertText = InsertText & IIf(RefItem.Tag IsNot Nothing, RefItem.Tag & Space(1), "") & RefItem.SubItems(1).Text.Trim
                Case Kind_PrevHeadingAndListStringAndTitle
                    InsertText = InsertText & IIf(RefItem.Tag IsNot Nothing, RefItem.Tag & Space(1), "") & RefItem.Text.Trim & Space(1) & RefItem.SubItems(1).Text.Trim
            End Select
        End If

        ' The foot text is added even when no item is selected, so the preview is then only head
        ' plus foot.
        InsertText = InsertText & txtAddStringToFoot.Text

        txtPreview.Text = InsertText
        'Preview部の表示幅が表示領域より狭いとき
        Hint.SetToolTip(txtPreview, txtPreview.Text)
    End Sub

    ''' <summary>
    ''' Replaces the whole setting with the current combo entries, at most ten paths, newest first.
    ''' </summary>
    Private Sub SaveRecentlyFileNames()
        Dim NewCollection As New Specialized.StringCollection
        For Each Item As ExternalReferenceComboBoxItem In cmbOpenFileName.Items
            NewCollection.Add(Item.FullPath)
        Next

        My.Settings.ExternalReferenceRecentlyFiles = NewCollection
        My.Settings.Save()
    End Sub

    Private Sub ucExternalReference_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' The draw mode is switched from a timer tick after the control becomes visible, rather
        ' than during the visibility change itself.
        ChangeComboBoxDrawMode.Start()
    End Sub

    Private Sub ChangeComboBoxDrawMode_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ChangeComboBoxDrawMode.Tick
        ChangeComboBoxDrawMode.Stop()
        ' The check means the switch and the AddHandler happen only once, so DrawItem is never
        ' handled twice.
        If cmbOpenFileName.DrawMode <> DrawMode.OwnerDrawFixed Then
            cmbOpenFileName.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler cmbOpenFileName.DrawItem, AddressOf cmbOpenFileName_DrawItem
        End If
    End Sub

    ''' <summary>
    ''' Both branches set the same background; only the text color changes, so the preview shows
    ''' whether the inserted text will be blue.
    ''' </summary>
    Private Sub chkBlueFont_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBlueFont.CheckedChanged
        If sender.Checked Then
            txtPreview.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
            txtPreview.ForeColor = Drawing.Color.Blue
        Else
            txtPreview.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
            txtPreview.ForeColor = Drawing.Color.Black
        End If
    End Sub

    Private Sub llblUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUpdate.LinkClicked
        Dim SelectItem As ExternalReferenceComboBoxItem = DirectCast(cmbOpenFileName.SelectedItem, ExternalReferenceComboBoxItem)
        If SelectItem Is Nothing Then
            Exit Sub
        End If
        Change_OpenFile(SelectItem.FullPath)
    End Sub

    ''' <summary>
    ''' Replaces the Word selection with the preview text. When blue is checked, the span of that
    ''' length from the selection start is selected, colored blue, and the selection is collapsed to
    ''' its start. Any failure is shown as an error message.
    ''' </summary>
    Private Sub llblInsertExternalReference_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblInsertExternalReference.LinkClicked

        Try
            wdApp.Selection.Range.Text = txtPreview.Text
            If chkBlueFont.Checked Then
                With wdApp.Selection.Range
                    .SetRange(.Start, .Start + txtPreview.Text.Length)
                    .Select()
                    wdApp.Selection.Range.Font.Color = WdColor.wdColorBlue
                End With
                wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseStart)
            End If
        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String126, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Settings entries have the form "StyleName:KindIndex". The first entry beginning with the
    ''' selected style name is used, and e.g. "Heading 1:2" splits into {"Heading 1","2"} and
    ''' returns 2. An entry without a colon makes SettingData(1) throw, and a number that does not
    ''' parse also ends in the Catch, which gives 0.
    ''' </summary>
    Private Function GetReferenceKind() As Integer
        If My.Settings.ExternalReferenceSetting Is Nothing Then
            My.Settings.ExternalReferenceSetting = New Specialized.StringCollection
            Return 0
        End If

        Dim SelectedReferenceType As String = lstReferenceType.SelectedItem.ToString
        For Each RegKey As String In My.Settings.ExternalReferenceSetting
            If RegKey.IndexOf(SelectedReferenceType) = 0 Then
                Dim SettingData As String() = RegKey.Split(New Char(0) {":"c})
                If SettingData.Count <> 0 Then

                    Dim Result As Integer
                    Try
                        Result = Integer.Parse(SettingData(1))
                    Catch ex As Exception
                        Result = 0
                    End Try

                    Return Result

                End If
            End If
        Next
        Return 0

    End Function

    ''' <summary>
    ''' Overwrites the first entry beginning with the selected style name, or appends one when there
    ''' is none. Errors are ignored, and the settings are saved in every case.
    ''' </summary>
    Private Sub SetReferenceKind()
        Try
            If My.Settings.ExternalReferenceSetting Is Nothing Then
                My.Settings.ExternalReferenceSetting = New Specialized.StringCollection
            End If

            Dim SelectedReferenceType As String = lstReferenceType.SelectedItem.ToString

            Dim SearchIndex As Integer = 0
            Dim IndexOfData As Integer = -1
            For Each RegKey As String In My.Settings.ExternalReferenceSetting
                If RegKey.IndexOf(SelectedReferenceType) = 0 Then
                    IndexOfData = SearchIndex
                    Exit For
                End If
                SearchIndex = SearchIndex + 1
            Next

            If IndexOfData <> -1 Then
                My.Settings.ExternalReferenceSetting(IndexOfData) = _
                    SelectedReferenceType & ":" & lstReferenceKind.SelectedIndex.ToString
            Else
                My.Settings.ExternalReferenceSetting.Add( _
                    SelectedReferenceType & ":" & lstReferenceKind.SelectedIndex.ToString)
            End If
        Catch ex As Exception

        Finally
            My.Settings.Save()
        End Try
    End Sub

    ''' <summary>
    ''' Takes the head text, foot text and blue-font option from a setting object; each label is
    ''' enabled together with its text box.
    ''' </summary>
    Public WriteOnly Property ExternalReference() As TF_CrossReference.ExternalReferenceSetting
        Set(ByVal Value As TF_CrossReference.ExternalReferenceSetting)
            With Value
                txtAddStringToHead.Text = .AddStringToHead
                txtAddStringToHead.Enabled = .Enabled.fAddStringToHead
                lblAddStringToHead.Enabled = .Enabled.fAddStringToHead

                txtAddStringToFoot.Text = .AddStringToFoot
                txtAddStringToFoot.Enabled = .Enabled.fAddStringToFoot
                lblAddStringToFoot.Enabled = .Enabled.fAddStringToFoot

                chkBlueFont.Checked = .BlueFont
                chkBlueFont.Enabled = .Enabled.fBlueFont

            End With

        End Set

    End Property

End Class
