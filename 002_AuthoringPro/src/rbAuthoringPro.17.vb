' Builds the add-in's Word ribbon from a loaded template configuration and handles the ribbon's
' management buttons. Load_TemplateConfig stores the configuration in the shared tConfig field. It
' then passes each list of function settings to the Set_RibbonButton overloads and
' Set_SymbolRibbonGroup, which pair settings with ribbon controls by position, count the visible
' ones to decide whether each tab group is shown, and route clicks to Button_Click or
' Toggle_Click. Those handlers run the TemplateFunction_Interface held in the clicked control's
' Tag, after checking that the configuration belongs to the document's attached template. The
' other handlers create, edit, publish and view the configuration folder beside the template, and
' show help, version and licence details or store the language choice.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft
Imports Microsoft.Office.Core
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.Office.Interop

Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    '/**************************************************************************************
    '    定義類　
    '/**************************************************************************************

#Region "定義"

#End Region


    '/**************************************************************************************
    '    プロパティ
    '/**************************************************************************************

#Region "プロパティ"
#End Region

    '/**************************************************************************************
    '    公開関数
    '/**************************************************************************************

#Region "公開関数"

    ''' <summary>
    ''' Fills every ribbon tab group from one configuration; each group is hidden when none of its
    ''' settings turns out visible, so calling this again after a reload also hides groups that
    ''' became empty.
    ''' </summary>
    Private Sub Load_TemplateConfig(ByVal tConfig As AuthoringPro_Config, Optional ByVal PerfectEdition As Boolean = False)
        ' tConfig is reached through the class name, so it is shared; it must be assigned before
        ' any Set_RibbonButton call, because those methods read OpenConfigFileName and
        ' ReferenceTemplateName from it.
        rbAuthoringPro.tConfig = tConfig
        Me.PerfectEdition = PerfectEdition

        Dim count As Integer = 0

        '/* みだしタブ */
        count = Me.Set_RibbonButton(tConfig.HeadingStyle, Me.bgrpHeadingStyle)
        ' count adds up the visible buttons of all five heading button groups, so the heading tab
        ' group stays shown if any single one of them is visible.
        count += Me.Set_RibbonButton(tConfig.FigureHeadingStyle, Me.bgrpFigureHeadingStyle)
        count += Me.Set_RibbonButton(tConfig.TableHeadingStyle, Me.bgrpTableHeadingStyle)
        count += Me.Set_RibbonButton(tConfig.AppendixHeadingStyle, Me.bgrpAppendixHeadingStyle)
        count += Me.Set_RibbonButton(tConfig.EtcHeadingStyle, Me.bgrpEtcHeadingStyle)
        If (count = 0) Then
            Me.tgrpHeading.Visible = False
        Else
            Me.tgrpHeading.Visible = True
        End If

        '/* 本文タブ */
        count = Me.Set_RibbonButton(tConfig.BodyStyle, Me.bgrpBodyStyle)
        count += Me.Set_RibbonButton(tConfig.TableStyle, Me.bgrpTableStyle)
        count += Me.Set_RibbonButton(tConfig.LegendStyle, Me.bgrpLegendStyle)
        ' GetRange(0, 10) and GetRange(10, 10) split the list across two button groups and need at
        ' least 20 entries in EtcBodyStyle, otherwise GetRange throws an ArgumentException.
        count += Me.Set_RibbonButton(tConfig.EtcBodyStyle.GetRange(0, 10), bgrpEtcBodyStyle1)
        count += Me.Set_RibbonButton(tConfig.EtcBodyStyle.GetRange(10, 10), bgrpEtcBodyStyle2)
        If (count = 0) Then
            Me.tgrpBody.Visible = False
        Else
            Me.tgrpBody.Visible = True
        End If

        '/* 項目タブ */
        count = Me.Set_RibbonButton(tConfig.ParagraphNumberStyle, bgrpParagraphNumberStyle)
        count += Me.Set_RibbonButton(tConfig.BulletStyle, bgrpBulletStyle)
        count += Me.Set_RibbonButton(tConfig.ReferenceStyle, bgrpReference)
        If (count = 0) Then
            Me.tgrpBullet.Visible = False
        Else
            Me.tgrpBullet.Visible = True
        End If

        '/* ユーティリティータブ */
        count = Me.Set_RibbonButton(tConfig.HeaderFooter, bgrpHeaderFooter)
        count += Me.Set_RibbonButton(tConfig.PageBreak, bgrpPageBreak)
        count += Me.Set_RibbonButton(tConfig.RotatePage, bgrpRotatePage)
        count += Me.Set_RibbonButton(tConfig.PageSetup, bgrpPageSetup)
        count += Me.Set_RibbonButton(tConfig.InsertPasteChart, bgrpInsertPasteChart)
        count += Me.Set_RibbonButton(tConfig.CrossReference, bgrpCrossReference)
        count += Me.Set_RibbonButton(tConfig.TOC, bgrpTOC)
        count += Me.Set_RibbonButton(tConfig.Cover, bgrpCover)
        count += Me.Set_RibbonButton(tConfig.HeadingSetting, bgrpHeadingSetting)
        If (count = 0) Then
            Me.tgrpUtility.Visible = False
        Else
            Me.tgrpUtility.Visible = True
        End If

        '/* 記号タブ */
        count = Me.Set_SymbolRibbonGroup(tConfig.Symbol, tgrpSymbol, tabSymbolUnit)
        If (count = 0) Then
            Me.tgrpSymbol.Visible = False
        Else
            Me.tgrpSymbol.Visible = True
        End If

        '/* ユーザー定義タブ */
        count = Me.Set_RibbonButton(tConfig.Custom.GetRange(0, 5), Me.bgrpCustom1)
        count += Me.Set_RibbonButton(tConfig.Custom.GetRange(5, 5), Me.bgrpCustom2)
        count += Me.Set_RibbonButton(tConfig.Custom.GetRange(10, 5), Me.bgrpCustom3)
        count += Me.Set_RibbonButton(tConfig.Custom.GetRange(15, 5), Me.bgrpCustom4)
        count += Me.Set_RibbonButton(tConfig.Custom.GetRange(20, 5), Me.bgrpCustom5)
        count += Me.Set_RibbonButton(tConfig.Custom.GetRange(25, 5), Me.bgrpCustom6)
        If (count = 0) Then
            Me.tgrpCustom.Visible = False
        Else
            Me.tgrpCustom.Visible = True
        End If

        '/* チェッカータブ */
        count = 0
        ' Outside the Perfect edition the checker buttons are never bound, so count stays 0 and
        ' the checker group is hidden; the parameter, not the field, is tested here, but both hold
        ' the same value.
        If (PerfectEdition = True) Then
            ' Each Checker entry is a single setting, so the overload that takes one RibbonButton
            ' is chosen, and it returns 0 or 1.
            count += Me.Set_RibbonButton(tConfig.Checker(0), Me.btnChecker1)
            count += Me.Set_RibbonButton(tConfig.Checker(1), Me.btnChecker2)
            count += Me.Set_RibbonButton(tConfig.Checker(2), Me.btnChecker3)
            count += Me.Set_RibbonButton(tConfig.Checker(3), Me.btnChecker4)
            count += Me.Set_RibbonButton(tConfig.Checker(4), Me.btnChecker5)
        End If
        If (count = 0) Then
            Me.tgrpChecker.Visible = False
        Else
            Me.tgrpChecker.Visible = True
        End If
    End Sub



    ' ****************************************************************
    '/// <summary>
    '/// 新しい文書テンプレート用のフォルダ、設定ファイルの作成を行う
    '/// </summary>
    ' ****************************************************************
    Private Sub btnNewConfig_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnNewConfig.Click
        Dim result As MsgBoxResult
        Dim msg As String

        '/* 読み込まれた定義ファイルがある場合 */
        If (LoadTemplateFileName.Equals(WD_Common.Get_AttachedTemplateFullName()) = False) Then
            msg = String.Format(My.Resources.AP_Message.String1, LoadTemplateFileName + " -> " + WD_Common.Get_AttachedTemplateFullName())
            result = MsgBox(msg, CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Information, MsgBoxStyle))
            If (result = MsgBoxResult.Ok) Then
                Call Set_TemplateInitialize()
                MsgBox(My.Resources.AP_Message.String2, CType(MsgBoxStyle.Information, MsgBoxStyle))
                Exit Sub
            End If
        Else
            '/* フォルダクリア */
            result = MsgBox(My.Resources.AP_Message.String3, CType(MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Information, MsgBoxStyle))
            If (result = MsgBoxResult.Yes) Then
                Dim OpenFileName As String
                Dim SourcePath As String
                OpenFileName = AP_Common.Get_OpenTemplateFileDialogName(My.Resources.AP_Message.String4)
                If (OpenFileName = "") Then
                    Exit Sub
                End If
                ' The settings folder sits beside its template and has the same name without the
                ' extension, for example C:\T\Report.dotx gives C:\T\Report.
                SourcePath = OpenFileName.Substring(0, OpenFileName.LastIndexOf("."))
                If (System.IO.Directory.Exists(SourcePath) = False) Then
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String5, OpenFileName), CType(MsgBoxStyle.Information, MsgBoxStyle))
                    Exit Sub
                End If
                Try
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String5, False, True, True, False)
                    ' The folder is copied into the attached template's settings folder; if the
                    ' copy fails, the catch reports the template path and the editor is not
                    ' opened.
                    Call AP_Common.CopyDirectory(SourcePath, WD_Common.Get_LoadTemplateFolderName(), True, True, False)
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String6, False, False, True, False)
                Catch ex As Exception
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String6, WD_Common.Get_AttachedTemplatePath()), CType(MsgBoxStyle.Critical, MsgBoxStyle))
                    Exit Sub
                End Try
            ElseIf (result = MsgBoxResult.No) Then
                '/* 設定ファイル作成 */
                Dim Config As New AuthoringPro_Config
                Try
                    ' フォルダの作成
                    System.IO.Directory.CreateDirectory(WD_Common.Get_LoadTemplateFolderName())
                    System.IO.Directory.CreateDirectory(WD_Common.Get_LoadTemplateFolderName() + My.Settings.LoadTemplateIcon)
                    ' 設定ファイルの作成
                    Config.Create(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName)
                Catch ex As Exception
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String6, WD_Common.Get_AttachedTemplatePath()), CType(MsgBoxStyle.Critical, MsgBoxStyle))
                    Exit Sub
                End Try
            ElseIf (result = MsgBoxResult.Cancel) Then
                Exit Sub
            End If

            ' Only the Yes and No branches reach this point; the editor then opens on the
            ' configuration that was just copied or created.
            Call btnEditConfig_Click(sender, e)
        End If
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// 定義ファイル編集ツールを開始し、テンプレート設定の編集を行い、保存する
    '/// </summary>
    ' ****************************************************************
    Private Sub btnEditConfig_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnEditConfig.Click
        Dim result As MsgBoxResult
        Dim msg As String

        '/* 読み込まれた定義ファイルがある場合 */
        If (LoadTemplateFileName.Equals(WD_Common.Get_AttachedTemplateFullName()) = False) Then
            msg = String.Format(My.Resources.AP_Message.String1, LoadTemplateFileName + " -> " + WD_Common.Get_AttachedTemplateFullName())
            result = MsgBox(msg, CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Information, MsgBoxStyle))
            If (result = MsgBoxResult.Ok) Then
                Call Set_TemplateInitialize()
                MsgBox(My.Resources.AP_Message.String2, CType(MsgBoxStyle.Information, MsgBoxStyle))
                Exit Sub
            End If
        Else
            '/* 定義ファイル編集ツール起動 */
            Dim fTemplateEditor As frmTemplateEditor = Nothing
            Try
                '/* 定義ファイル編集ツール起動 */
                Cursor.Current = Cursors.WaitCursor
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String7, False, False, True, False)
                ' DoEvents lets Word redraw the cursor and the message before the editor form is
                ' built.
                System.Windows.Forms.Application.DoEvents()
                ' Professional editions open the editor with False and Perfect editions with True;
                ' any other edition leaves without opening it.
                Select Case edition
                    Case AP_Licence.Checker.EditionType.Professional,
                         AP_Licence.Checker.EditionType.AcademicProfessional,
                         AP_Licence.Checker.EditionType.TrialProfessional,
                         AP_Licence.Checker.EditionType.SiteProfessional
                        fTemplateEditor = New frmTemplateEditor(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName, False)
                    Case AP_Licence.Checker.EditionType.Perfect,
                         AP_Licence.Checker.EditionType.AcademicPerfect,
                         AP_Licence.Checker.EditionType.TrialPerfect,
                         AP_Licence.Checker.EditionType.SitePerfect
                        fTemplateEditor = New frmTemplateEditor(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName, True)
                    Case Else
                        Exit Sub
                End Select
                Cursor.Current = Cursors.Default
                WD_Common.Display_Management.ClearMessage()
                fTemplateEditor.ShowDialog()
                ' The ribbon still shows the old settings until Set_TemplateInitialize runs, so
                ' the user is asked whether to reload them when the editor reports a change.
                If (fTemplateEditor.Changed = True) Then
                    If (MsgBox(My.Resources.AP_Message.String8, CType(MsgBoxStyle.YesNo + MsgBoxStyle.Information, MsgBoxStyle)) = MsgBoxResult.Yes) Then
                        Call Set_TemplateInitialize()
                    End If
                End If
            Catch ex As System.Exception
                MsgBox(My.Resources.AP_ErrorMessage.String7() + vbCrLf + ex.Message(), CType(MsgBoxStyle.Critical, MsgBoxStyle))
            Finally
                ' フォームの表示
                Cursor.Current = Cursors.Default
            End Try
            ' Dispose has its own Try, so a failure here stays silent, for example when
            ' fTemplateEditor is still Nothing because an exception was raised before it was
            ' created.
            Try
                fTemplateEditor.Dispose()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// 設定を公開する
    '/// </summary>
    ' ****************************************************************
    Private Sub btnUploadConfig_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnUpload.Click
        Dim dlg As New FolderBrowserDialog()
        Dim msg As String

        ' description the dialog.
        dlg.Description = My.Resources.AP_Message.String9

        ' Show the dialog and get result.
        If (dlg.ShowDialog() = DialogResult.OK) Then
            '/* Confirm if to the same path. */
            If (WD_Common.Get_AttachedTemplatePath.Equals(dlg.SelectedPath) = True) Then
                MsgBox(My.Resources.AP_ErrorMessage.String8, CType(MsgBoxStyle.Exclamation, MsgBoxStyle))
                Exit Sub
            End If

            '/* Confirm the Upload. */
            msg = String.Format(My.Resources.AP_Message.String10, WD_Common.Get_AttachedTemplateName(), dlg.SelectedPath)
            If (MsgBox(msg, CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Information, MsgBoxStyle)) = MsgBoxResult.Ok) Then
                Try
                    '/* Copy File. */
                    Dim DistFileName As String = dlg.SelectedPath + "\" + WD_Common.Get_AttachedTemplateName()
                    Call AP_Common.CopyFileAndReadOnly(WD_Common.Get_AttachedTemplateFullName, DistFileName)

                    '/* Copy Directory. */
                    Dim SourcePath As String = WD_Common.Get_AttachedTemplateFullName.Substring(0, WD_Common.Get_AttachedTemplateFullName.LastIndexOf("."))
                    Dim DistPath As String
                    ' The folder keeps its name: C:\T\Report becomes D:\Pub\Report (GetFileName also
                    ' takes the folder name from a path written with "/").
                    DistPath = dlg.SelectedPath + "\" + System.IO.Path.GetFileName(SourcePath)
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String11, False, True, True, False)
                    ' The folder tree is copied read-only as well; the closing message is shown
                    ' only when both copies succeed, because any exception reports an error and
                    ' ends the click.
                    Call AP_Common.CopyDirectoryAndReadOnly(SourcePath, DistPath, True, True, False)
                Catch ex As Exception
                    MsgBox(My.Resources.AP_ErrorMessage.String9, CType(MsgBoxStyle.Critical, MsgBoxStyle))
                    Exit Sub
                End Try
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String12, True, False, True, False)
            End If
        End If
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// 設定を表示する: the HTML views beside the loaded configuration file, written first where
    '/// they are missing
    '/// </summary>
    ' ****************************************************************
    Private Sub btnViewConfig_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnViewConfig.Click
        ' The same folder ToHTMLforView writes to.
        Dim ViewFolder As String = tConfig.OpenConfigFileName.Substring(0, tConfig.OpenConfigFileName.LastIndexOf("\")) & "\View\"
        ' Only files that the current edition produces are checked, for example Professional needs
        ' Template config.html alone.
        Dim ViewFiles As New List(Of String)
        ViewFiles.Add(ViewFolder & "Template config.html")
        If (PerfectEdition = True) Then
            ViewFiles.Add(ViewFolder & "Checker config.html")
        End If
        ' If any of the view files is missing, all views are written again before anything is
        ' opened, so every file in the list exists by then.
        If (ViewFiles.TrueForAll(AddressOf System.IO.File.Exists) = False) Then
            tConfig.ToHTMLforView(PerfectEdition)
        End If
        For Each ViewFile As String In ViewFiles
            Call OpenFile(ViewFile)
        Next
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// ヘルプを表示する: the help page of the install folder in the language set for Authoring Pro
    '/// </summary>
    ' ****************************************************************
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnHelp.Click
        ' No separator is added before "Help.", so InstallFolder must end with one; with language
        ' "en" the page is Help.en.html.
        Call OpenFile(AP_Common.InstallFolder() & "Help." & AP_Common.GetRegLanguage() & ".html")
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// バージョン情報を表示する: product, version, company and the licence
    '/// </summary>
    ' ****************************************************************
    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnAbort.Click
        ' The edition is read from the shared Edition value; the Checker instance is only used to
        ' read the licence holder and term.
        Dim Licence As New AP_Licence.Checker
        Dim Edition As AP_Licence.Checker.EditionType = AP_Licence.Checker.Edition
        Dim msg As String = AP_Common.Get_ProductName() + " " + AP_Common.Get_ProgramVersion() + vbCrLf + AP_Common.Get_CompanyName() + vbCrLf + vbCrLf

        ' The licence's own name, the first of the names that the edition goes by.
        msg += String.Format(My.Resources.AP_Message.About_Edition, GetType(AP_Licence.Checker.EditionType).GetFields(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static).First(Function(f) f.GetValue(Nothing).Equals(Edition)).Name)
        ' A failed licence check does not stop the dialog; its message is appended to the text
        ' instead.
        Try
            Licence.Check_Licence(Edition)
        Catch ex As Exception
            msg += vbCrLf + ex.Message
        End Try
        ' Only a licence file gives a holder and a term; a trial counts its days from the install.
        If (String.IsNullOrEmpty(Licence.UserName) = False) Then
            ' A holder name exists only after a licence file has been read, and then the term is
            ' shown as a short date in the current culture.
            msg += vbCrLf + String.Format(My.Resources.AP_Message.About_Licence, Licence.UserName, Licence.LicenceTerm.ToShortDateString())
        ElseIf (Edition = AP_Licence.Checker.EditionType.Try_Professional) Then
            msg += vbCrLf + String.Format(My.Resources.AP_Message.About_Trial, AP_Licence.Checker.TryProfessionalRemainingDay)
        ElseIf (Edition = AP_Licence.Checker.EditionType.Try_Perfect) Then
            msg += vbCrLf + String.Format(My.Resources.AP_Message.About_Trial, AP_Licence.Checker.TryPerfectRemainingDay)
        End If
        MsgBox(msg, MsgBoxStyle.Information, AP_Common.Get_ProductName())
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// 言語を選ぶ: Japanese or English, kept for the next start (the ribbon and the forms read
    '/// their texts when they are made)
    '/// </summary>
    ' ****************************************************************
    Private Sub btnLanguage_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnLanguage.Click
        ' Yes stores "ja-JP", No stores "en", and Cancel or closing the box stores nothing and
        ' shows no confirmation.
        Select Case MsgBox(My.Resources.AP_Message.Language_Select, CType(MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, MsgBoxStyle))
            Case MsgBoxResult.Yes
                AP_Common.SetRegLanguage("ja-JP")
            Case MsgBoxResult.No
                AP_Common.SetRegLanguage("en")
            Case Else
                Exit Sub
        End Select
        ' The choice only takes effect when the ribbon and forms are built again, which this
        ' message tells the user.
        MsgBox(My.Resources.AP_Message.Language_Changed, MsgBoxStyle.Information)
    End Sub

#End Region

    '/**************************************************************************************
    '    非公開関数
    '/**************************************************************************************

#Region "非公開関数"

    ' ****************************************************************
    '/// <summary>
    '/// ボタン群を設定する
    '/// </summary>
    '/// <param name="config">機能設定傾向</param>
    '/// <param name="bgrp">ボタングループ</param>
    '/// <returns>機能が実行可能であった数を返す</returns>
    ' ****************************************************************
    Private Function Set_RibbonButton(ByVal config As Object, ByVal bgrp As RibbonButtonGroup) As Integer
        ' count indexes config in the same order as the group's buttons, so config needs at least
        ' as many entries as the group has items.
        Dim count As Integer = 0
        Dim exec_count As Integer = 0
        Dim btn As RibbonButton

        For Each btn In bgrp.Items
            ' config is typed Object, so SetRibbonButton and Ribbon are resolved late at run time;
            ' any element type with those members works.
            config(count).SetRibbonButton(btn, tConfig.OpenConfigFileName, tConfig.ReferenceTemplateName)
            If config(count).Ribbon.Visible = True Then
                exec_count += 1
            End If
            ' Removing the handler before adding it keeps exactly one subscription per button when
            ' Load_TemplateConfig runs more than once.
            RemoveHandler btn.Click, AddressOf Button_Click
            ' Button_Click casts the button's Tag to TemplateFunction_Interface, so every button
            ' wired here must carry one in its Tag.
            AddHandler btn.Click, AddressOf Button_Click
            count += 1
        Next

        Return exec_count
    End Function

    ' ****************************************************************
    '/// <summary>
    '/// ボタンを設定する
    '/// </summary>
    '/// <param name="config">機能設定傾向</param>
    '/// <param name="btn">ボタン</param>
    '/// <returns>機能が実行可能であった数を返す</returns>
    ' ****************************************************************
    Private Function Set_RibbonButton(ByVal config As Object, ByVal btn As RibbonButton) As Integer
        Dim exec_count As Integer = 0

        ' The single-button form of the overload above: it returns 1 when the setting is visible
        ' and 0 otherwise.
        config.SetRibbonButton(btn, tConfig.OpenConfigFileName, tConfig.ReferenceTemplateName)
        If config.Ribbon.Visible = True Then
            exec_count = 1
        End If
        RemoveHandler btn.Click, AddressOf Button_Click
        AddHandler btn.Click, AddressOf Button_Click

        Return exec_count
    End Function

    ' ****************************************************************
    '/// <summary>
    '/// 記号群を設定する
    '/// </summary>
    '/// <param name="config">機能設定傾向</param>
    '/// <param name="tgrp">記号群</param>
    '/// <returns>機能が実行可能であった数を返す</returns>
    ' ****************************************************************
    Private Function Set_SymbolRibbonGroup(ByVal config As List(Of TF_Symbol), ByVal tgrp As RibbonGroup, ByVal SymbolTab As RibbonTab) As Integer
        Dim count As Integer = 0
        Dim exec_count As Integer = 0
        Dim rc As RibbonControl
        Dim tbtn As RibbonToggleButton

        ' Each control of the symbol group is paired by position with config(count) and with
        ' SymbolTab.Groups(count), so the three lists must line up entry for entry.
        For Each rc In tgrp.Items
            config(count).SetRibbonButton(rc, tConfig.OpenConfigFileName, tConfig.ReferenceTemplateName)
            If config(count).Ribbon.Visible = True Then
                exec_count += 1
                ' GetType.Equals matches the exact type only, so a derived control type would fall
                ' into neither branch.
                If rc.GetType.Equals(GetType(RibbonMenu)) = True Then
                    SymbolTab.Groups(count).Label = config(count).Get_RibbonButtonName()
                    ' The tab group is shown only if at least one of the symbols in its set is
                    ' visible.
                    If Me.Set_SymbolRibbonButton(config(count).sSymbol, CType(rc, RibbonMenu), SymbolTab.Groups(count)) <> 0 Then
                        SymbolTab.Groups(count).Visible = True
                    Else
                        SymbolTab.Groups(count).Visible = False
                    End If
                ElseIf rc.GetType.Equals(GetType(RibbonToggleButton)) = True Then
                    ' Toggle buttons are routed to Toggle_Click, which skips the template check
                    ' that Button_Click performs.
                    tbtn = CType(rc, RibbonToggleButton)
                    RemoveHandler tbtn.Click, AddressOf Toggle_Click
                    AddHandler tbtn.Click, AddressOf Toggle_Click
                End If
            End If
            count += 1
        Next

        Return exec_count
    End Function

    ' ****************************************************************
    '/// <summary>
    '/// 記号群ボタンを設定する
    '/// </summary>
    '/// <param name="config">機能設定傾向</param>
    '/// <param name="mngrp">記号群ボタン</param>
    '/// <param name="tgrp">記号ボタングループ</param>
    '/// <returns>機能が実行可能であった数を返す</returns>
    ' ****************************************************************
    Private Function Set_SymbolRibbonButton(ByVal config As List(Of TF_Symbol.SymbolSetting), ByVal mngrp As RibbonMenu, ByVal tgrp As Microsoft.Office.Tools.Ribbon.RibbonGroup) As Integer
        ' At most 90 visible symbols are placed; any further settings are ignored.
        Dim Setting_Max As Integer = 90
        Dim exec_count As Integer
        Dim btn As RibbonButton
        Dim btngrp As RibbonButtonGroup
        Dim rbtn_list As New List(Of RibbonButton)
        Dim rbtn As RibbonButton
        Dim sbtn As TF_Symbol.SymbolSetting
        Dim symbol_btn As TF_Symbol

        ' 全部ボタン設定をする
        For Each btn In mngrp.Items
            ' Every menu item and tab button is hidden first, so slots left over from an earlier
            ' load stay hidden when fewer symbols are visible now.
            btn.Visible = False
        Next
        ' The buttons of all button groups are flattened in order into one list, so slot n of the
        ' tab matches item n of the menu.
        For Each btngrp In tgrp.Items
            For Each rbtn In btngrp.Items
                rbtn.Visible = False
                rbtn_list.Add(rbtn)
            Next
        Next

        exec_count = 0
        ' Hidden settings use no slot, and exec_count is both the running total and the next free
        ' slot; with settings visible, hidden, visible, the two visible ones fill slots 0 and 1.
        For Each sbtn In config
            If (exec_count = Setting_Max) Then
                Exit For
            End If
            If (sbtn.Visible = True) Then
                ' リボン用のシンボルボタンを作成する
                symbol_btn = New TF_Symbol(sbtn)

                ' リボン設定
                symbol_btn.Ribbon = New RibbonProperty()
                ' Each symbol gets a new RibbonProperty that is always visible, has no icon, and
                ' takes its label and tip from the symbol setting, whatever ribbon data the
                ' setting already had.
                With symbol_btn.Ribbon
                    .Visible = True
                    .IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_None
                    .LabelName = sbtn.GetStrCode(True)
                    .SuperTip = sbtn.SuperTip
                End With

                ' The same TF_Symbol is applied to the menu item and to the tab button, so both
                ' controls run the same symbol function.
                symbol_btn.SetRibbonButton(mngrp.Items(exec_count), tConfig.OpenConfigFileName, tConfig.ReferenceTemplateName)
                ' mngrp.Items returns RibbonControl, so a cast to RibbonButton is needed to reach
                ' its Click event.
                RemoveHandler CType(mngrp.Items(exec_count), RibbonButton).Click, AddressOf Button_Click
                AddHandler CType(mngrp.Items(exec_count), RibbonButton).Click, AddressOf Button_Click
                symbol_btn.SetRibbonButton(rbtn_list(exec_count), tConfig.OpenConfigFileName, tConfig.ReferenceTemplateName)
                RemoveHandler rbtn_list(exec_count).Click, AddressOf Button_Click
                AddHandler rbtn_list(exec_count).Click, AddressOf Button_Click
                exec_count += 1
            End If
        Next

        Return exec_count
    End Function

    ''' <summary>
    ''' Common click handler for every configured button: it runs the function stored in the
    ''' button's Tag.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs)
        Dim tfunc As TemplateFunction_Interface
        Dim msg As String
        Dim result As MsgBoxResult

        '/* 教育版でない、読み込まれた定義ファイルがある場合 */
        If (edition <> AP_Licence.Checker.EditionType.EducationalPerfect) AndAlso _
           (edition <> AP_Licence.Checker.EditionType.EducationalProfessional) AndAlso _
           (edition <> AP_Licence.Checker.EditionType.DeveloperPerfect) AndAlso _
           (edition <> AP_Licence.Checker.EditionType.DeveloperPerfect_DeveloperPerfect_Educational) AndAlso _
           (LoadTemplateFileName.Equals(WD_Common.Get_AttachedTemplateFullName()) = False) Then
            ' Educational and developer editions skip this check; in the other editions, settings
            ' loaded for a different template prompt the user first.
            msg = String.Format(My.Resources.AP_Message.String13, LoadTemplateFileName + " -> " + WD_Common.Get_AttachedTemplateFullName())
            ' The style again adds up to YesNoCancel: Yes reloads the settings and ends the click,
            ' Cancel ends it, and No runs the function with the settings already loaded.
            result = MsgBox(msg, CType(MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Information, MsgBoxStyle))
            If (result = MsgBoxResult.Yes) Then
                Call Set_TemplateInitialize()
                MsgBox(My.Resources.AP_Message.String2, CType(MsgBoxStyle.Information, MsgBoxStyle))
                Exit Sub
            ElseIf (result = MsgBoxResult.Cancel) Then
                Exit Sub
            End If
        End If

        ' タグから処理をする
        tfunc = CType(CType(sender, RibbonButton).Tag, TemplateFunction_Interface)

        ' 処理の実行
        tfunc.Execute()
    End Sub

    ''' <summary>
    ''' A toggle button runs its Tag function directly, with no template check.
    ''' </summary>
    Private Sub Toggle_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs)
        Dim tfunc As TemplateFunction_Interface

        ' タグから処理をする
        tfunc = CType(CType(sender, RibbonToggleButton).Tag, TemplateFunction_Interface)

        ' 処理の実行
        tfunc.Execute()
    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnTest.Click
        ' A new Form1 is created on each click and shown without blocking, so several can be open
        ' at once.
        Dim fTest As New Form1()
        fTest.Show()
    End Sub

    ''' <summary>
    ''' Opens a file with the program the system gives its type (a browser for the HTML views and help).
    ''' </summary>
    Private Sub OpenFile(ByVal FileName As String)
        Try
            ' Process.Start on a file name opens it with the program associated with its type; a
            ' missing file or a missing association raises an exception.
            System.Diagnostics.Process.Start(FileName)
        Catch ex As Exception
            ' Errors are reported to the user here and not passed on to the calling click handler.
            WD_Common.Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.File_NotOpened, FileName), ex)
        End Try
    End Sub

    ' ****************************************************************
    '/// <summary>
    '/// 指定されたタブの選択
    '/// </summary>
    '/// <param name="myTabName">タブ名</param>
    '/// <remarks>
    '/// </remarks>
    ' ****************************************************************

    Public Sub SelRibbonTAB(ByVal myTabName As String)
        ' Selects a ribbon tab through the accessibility interface of Word's "Ribbon" command bar,
        ' moving down by accessible name and role number to the tab.
        Dim acc As IAccessible
        ' Any failure along the chain, such as a lookup that finds no tab, jumps to the error
        ' message instead of throwing.
        On Error GoTo myE_Rtn
        acc = (WD_Common.wdApp.Application.commandbars("Ribbon"))
        acc = GetAcc(acc, "リボン タブ", 60)
        acc = GetAcc(acc, myTabName, 37)
        ' Child id 0 is the object itself, so the tab's own default action, selecting it, is
        ' performed.
        acc.accDoDefaultAction(0)
        acc = Nothing
        ' Exit Sub keeps a successful run from falling through into the error handler below.
        Exit Sub
myE_Rtn:
        MsgBox("実行時エラー:" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "処理が失敗しました。")
    End Sub

#End Region
End Class
