''' <summary>
''' Edits a template configuration file with one editor per part of AuthoringPro_Config, grouped
''' as in frmConfigImporter. The file stays open for editing until the form closes. Changed tells
''' the caller that the file was saved.
''' </summary>
Public Class frmTemplateEditor

    ''' <summary>
    ''' Opened in the constructor and closed only in FormClosed, so it stays the one live
    ''' configuration while the form is open. Every editor is handed its lists directly, and Save
    ''' writes Config without reading anything back from the editors.
    ''' </summary>
    Private Config As AuthoringPro_Config
    Private PerfectEdition As Boolean
    ''' <summary>
    ''' Set only after a successful Save and never reset, so it stays True even if later edits are
    ''' discarded at closing.
    ''' </summary>
    Private pChanged As Boolean = False

    ''' <summary>
    ''' PerfectEdition adds the checker editor and passes on to Save which HTML views are written.
    ''' </summary>
    Public Sub New(ByVal ConfigFileName As String, ByVal PerfectEdition As Boolean)
        InitializeComponent()
        ' Stored before BuildPages runs, because BuildPages reads this field to decide whether the
        ' checker page is added.
        Me.PerfectEdition = PerfectEdition
        ' Opened before BuildPages, whose editors are bound to this object's lists.
        Config = New AuthoringPro_Config(ConfigFileName, True)
        BuildPages()
    End Sub

    Public ReadOnly Property Changed() As Boolean
        Get
            Return pChanged
        End Get
    End Property

    ''' <summary>
    ''' The editors only add rows for the lists they are given, so after an import every page is
    ''' made again.
    ''' </summary>
    Private Sub BuildPages()
        ' Removing the old pages first makes a rebuild after an import show each group once
        ' instead of appending a second set.
        tabTemplate.TabPages.Clear()
        ' A new list with the figure, table and appendix heading styles in that order, for the
        ' insert/paste chart editor. It holds only the items present now, so items added to those
        ' three lists in their own editors reach it on the next BuildPages.
        Dim ChartStyle As New List(Of TF_ChartStyle)
        ChartStyle.AddRange(Config.FigureHeadingStyle)
        ChartStyle.AddRange(Config.TableHeadingStyle)
        ChartStyle.AddRange(Config.AppendixHeadingStyle)

        ' The pages come in this order: Headings, Body, Lists, Utilities, then the Symbol, Custom
        ' and (with PerfectEdition) Checker pages at the top level. The same resource text serves
        ' as the tab caption and, where the constructor takes one, as the editor's title.
        Dim Group As TabControl = AddGroup("Headings")
        AddEditor(Group, My.Resources.AP_Message.String253, New ucStyleEditor(My.Resources.AP_Message.String253) With {.Items = Config.HeadingStyle})
        ' Each chart heading editor also gets Config.HeadingStyle alongside its own list.
        AddEditor(Group, My.Resources.AP_Message.String254, New ucChartStyleEditor(My.Resources.AP_Message.String254, Config.HeadingStyle) With {.Items = Config.FigureHeadingStyle})
        AddEditor(Group, My.Resources.AP_Message.String255, New ucChartStyleEditor(My.Resources.AP_Message.String255, Config.HeadingStyle) With {.Items = Config.TableHeadingStyle})
        AddEditor(Group, My.Resources.AP_Message.String256, New ucChartStyleEditor(My.Resources.AP_Message.String256, Config.HeadingStyle) With {.Items = Config.AppendixHeadingStyle})
        AddEditor(Group, My.Resources.AP_Message.String257, New ucStyleEditor(My.Resources.AP_Message.String257) With {.Items = Config.EtcHeadingStyle})
        Group = AddGroup("Body")
        AddEditor(Group, My.Resources.AP_Message.String258, New ucStyleEditor(My.Resources.AP_Message.String258) With {.Items = Config.BodyStyle})
        AddEditor(Group, My.Resources.AP_Message.String259, New ucStyleEditor(My.Resources.AP_Message.String259) With {.Items = Config.TableStyle})
        AddEditor(Group, My.Resources.AP_Message.String260, New ucStyleEditor(My.Resources.AP_Message.String260) With {.Items = Config.LegendStyle})
        AddEditor(Group, My.Resources.AP_Message.String261, New ucStyleEditor(My.Resources.AP_Message.String261) With {.Items = Config.EtcBodyStyle})
        Group = AddGroup("Lists")
        AddEditor(Group, My.Resources.AP_Message.String262, New ucStyleEditor(My.Resources.AP_Message.String262) With {.Items = Config.ParagraphNumberStyle})
        AddEditor(Group, My.Resources.AP_Message.String263, New ucStyleEditor(My.Resources.AP_Message.String263) With {.Items = Config.BulletStyle})
        AddEditor(Group, My.Resources.AP_Message.String264, New ucStyleEditor(My.Resources.AP_Message.String264) With {.Items = Config.ReferenceStyle})
        Group = AddGroup("Utilities")
        AddEditor(Group, My.Resources.AP_Message.String265, New ucHeaderFooterEditor With {.Items = Config.HeaderFooter})
        AddEditor(Group, My.Resources.AP_Message.String266, New ucPageBreakEditor With {.Items = Config.PageBreak})
        AddEditor(Group, My.Resources.AP_Message.String267, New ucRotatePageEditor With {.Items = Config.RotatePage})
        AddEditor(Group, My.Resources.AP_Message.String268, New ucPageSetupEditor(My.Resources.AP_Message.String268) With {.Items = Config.PageSetup})
        AddEditor(Group, My.Resources.AP_Message.String269, New ucInsertPasteChartEditor(My.Resources.AP_Message.String269, ChartStyle) With {.Items = Config.InsertPasteChart})
        AddEditor(Group, My.Resources.AP_Message.String270, New ucCrossReferenceEditor With {.Items = Config.CrossReference})
        AddEditor(Group, My.Resources.AP_Message.String271, New ucTOCEditor(My.Resources.AP_Message.String271) With {.Items = Config.TOC})
        AddEditor(Group, My.Resources.AP_Message.String272, New ucCoverEditor With {.Items = Config.Cover})
        AddEditor(Group, My.Resources.AP_Message.String273, New ucHeadingSettingEditor With {.Items = Config.HeadingSetting})
        AddEditor(Nothing, My.Resources.AP_Message.String274, New ucSymbolEditor With {.Items = Config.Symbol})
        AddEditor(Nothing, My.Resources.AP_Message.String275, New ucCustomEditor(My.Resources.AP_Message.String275) With {.Items = Config.Custom})
        ' Without PerfectEdition, Config.Checker gets no page here, so it cannot be edited in this
        ' form.
        If PerfectEdition Then AddEditor(Nothing, My.Resources.AP_Message.String276, New ucCheckerEditor With {.Items = Config.Checker})
    End Sub

    ''' <summary>
    ''' A top-level page holding a tab control for the editors of one group.
    ''' </summary>
    Private Function AddGroup(ByVal Caption As String) As TabControl
        Dim Group As New TabControl With {.Dock = DockStyle.Fill}
        Dim Page As New TabPage(Caption)
        Page.Controls.Add(Group)
        tabTemplate.TabPages.Add(Page)
        Return Group
    End Function

    ''' <summary>
    ''' Adds a page filled by Editor to Group, or to the top level when Group is Nothing.
    ''' </summary>
    Private Sub AddEditor(ByVal Group As TabControl, ByVal Caption As String, ByVal Editor As Control)
        Dim Page As New TabPage(Caption)
        Editor.Dock = DockStyle.Fill
        Page.Controls.Add(Editor)
        If Group Is Nothing Then tabTemplate.TabPages.Add(Page) Else Group.TabPages.Add(Page)
    End Sub

    ''' <summary>
    ''' Saves only when every setting passes its check; otherwise the failures are listed below the
    ''' editors.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The previous result is removed first, so a list of earlier failures never stays next to
        ' a new one.
        pnlParameterError.Controls.Clear()
        Dim Errors As List(Of ucParameterError.TF_ParameterError) = Config.Check_Parameter()
        If Errors.Count > 0 Then
            pnlParameterError.Controls.Add(New ucParameterError With {.Items = Errors, .Dock = DockStyle.Fill})
            pnlParameterError.Visible = True
            ' Leaves pChanged and the file unchanged, with the panel still visible; FormClosing
            ' reads that visibility to tell that the save failed.
            Exit Sub
        End If
        ' Hiding the panel is what marks success for FormClosing, including when an earlier
        ' attempt had shown it.
        pnlParameterError.Visible = False
        Config.Save(PerfectEdition)
        pChanged = True
    End Sub

    ''' <summary>
    ''' Copies the parts ticked in frmConfigImporter from another configuration file, with their
    ''' icons. The result is saved only through Save.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Using dlg As New OpenFileDialog With {.Filter = "Template config (*.config)|*.config"}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' Loaded and closed before the importer is shown; only its loaded contents are used
            ' afterwards, by ImportedConfig.
            Dim ImportConfig As New AuthoringPro_Config(dlg.FileName, True)
            ImportConfig.Close()
            Using frmImporter As New frmConfigImporter(PerfectEdition)
                frmImporter.OriginalConfig = Config
                ' A plain concatenation: no separator is added between the folder name and the
                ' setting.
                frmImporter.IconFolder = WD_Common.Get_LoadTemplateFolderName() & My.Settings.LoadTemplateIcon
                ' Only OK applies the ticked parts, and Cancel leaves Config as it was.
                ' ImportedConfig is called while the importer is still inside its Using block.
                If frmImporter.ShowDialog(Me) = DialogResult.OK Then
                    frmImporter.ImportedConfig(ImportConfig)
                    ' Config itself is not saved here; the imported parts stay unsaved until Save
                    ' or the Yes answer at closing.
                    BuildPages()
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Asks only when Compare returns False. Yes saves through btnSave, and a failing check (panel
    ''' left visible) cancels the close so the errors stay in view. No lets the form close without
    ''' saving, and Cancel keeps it open.
    ''' </summary>
    Private Sub frmTemplateEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Config.Compare() Then
            Select Case MsgBox("Save the changes?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                Case MsgBoxResult.Yes
                    btnSave.PerformClick()
                    ' Example: one failing setting shows the panel, so e.Cancel becomes True and
                    ' the form stays open; with no failures the panel is hidden and the close goes
                    ' on.
                    e.Cancel = pnlParameterError.Visible
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmTemplateEditor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs only for a close that was not cancelled, after any save above, so a No answer
        ' closes Config with the edits unsaved.
        Config.Close()
    End Sub
End Class
