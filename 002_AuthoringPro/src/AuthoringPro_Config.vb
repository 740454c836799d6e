Imports Microsoft.Office.Interop
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary


''' <summary>
''' Root of one template's settings, written to disk as a whole with BinaryFormatter and exported as
''' XML for the HTML view. Each list field holds one group of ribbon or checker items. The three
''' fields marked NonSerialized and XmlIgnore hold runtime state only, so they are never persisted
''' in either form. A typical life cycle is: construct (load or Create), edit the lists, Save, then
''' Close to release any handle held in edit mode.
''' </summary>
<Serializable()>
Public Class AuthoringPro_Config
    ''' <summary>
    ''' Save overwrites this with the running program's version. A loaded file that has no value
    ''' gets "1.1.0" in SetConfing.
    ''' </summary>
    Public ProgramVersion As String
    ''' <summary>
    ''' Save overwrites this with the name of the template attached to the active Word document.
    ''' </summary>
    Public TemplateName As String
    ''' <summary>
    ''' Holds a template path with extension. The constructor strips the extension and appends
    ''' TemplateConfigName to find a second config whose settings are used instead of this file's.
    ''' This field itself is always restored from the file that was opened.
    ''' </summary>
    Public ReferenceTemplateName As String

    ''' <summary>
    ''' Create sizes these lists: 9 heading, 4 each for figure, table and appendix headings, and 9
    ''' other headings. Check_Parameter and the error messages refer to items by their 1-based
    ''' position, so reordering items changes what users see.
    ''' </summary>
    Public HeadingStyle As List(Of TF_Style)
    Public FigureHeadingStyle As List(Of TF_ChartStyle)
    Public TableHeadingStyle As List(Of TF_ChartStyle)
    Public AppendixHeadingStyle As List(Of TF_ChartStyle)
    Public EtcHeadingStyle As List(Of TF_Style)

    ''' <summary>
    ''' Create sizes these lists: 9 body, 4 table, 2 legend, 20 other body, 6 paragraph-number, 6
    ''' bullet and 2 reference styles.
    ''' </summary>
    Public BodyStyle As List(Of TF_Style)
    Public TableStyle As List(Of TF_Style)
    Public LegendStyle As List(Of TF_Style)
    Public EtcBodyStyle As List(Of TF_Style)        'Bodyはガードするスタイルがたくさんあるので、EtcBodyは後から追加するスタイルをガードするため
    Public ParagraphNumberStyle As List(Of TF_Style)
    Public BulletStyle As List(Of TF_Style)
    Public ReferenceStyle As List(Of TF_Style)

    ''' <summary>
    ''' Each list below is built by Create with a fixed order of Type values. UpdateConfig relies on
    ''' that order for CrossReference when it inserts a missing entry at index 2.
    ''' </summary>
    Public HeaderFooter As List(Of TF_HeaderFooter)
    Public PageBreak As List(Of TF_PageBreak)
    Public RotatePage As List(Of TF_RotatePage)
    Public PageSetup As List(Of TF_PageSetup)
    Public InsertPasteChart As List(Of TF_InsertPasteChart)
    Public CrossReference As List(Of TF_CrossReference)
    Public TOC As List(Of TF_TOC)
    Public Cover As List(Of TF_Cover)
    Public HeadingSetting As List(Of TF_HeadingSetting)

    Public Symbol As List(Of TF_Symbol)
    Public Custom As List(Of TF_Custom)

    ''' <summary>
    ''' After loading, UpdateConfig expands a one-item list to five items: four checkers and then
    ''' one finalize entry. Items from index 0 onward are patched there for members that older files
    ''' may lack.
    ''' </summary>
    Public Checker As List(Of TF_Checker)

    ''' <summary>
    ''' This is the path Save, Compare and the HTML view work from. When the constructor copies a
    ''' network config locally, it is repointed to the local copy, so later saves go to the local
    ''' file.
    ''' </summary>
    <NonSerialized, XmlIgnore()> Public OpenConfigFileName As String
    ''' <summary>
    ''' In edit mode, this stays open for reading from load until Save or Close. FileStream opened
    ''' with FileAccess.Read defaults to FileShare.Read, so other writers are blocked while it is
    ''' held.
    ''' </summary>
    <NonSerialized, XmlIgnore()> Private fs As System.IO.FileStream
    ''' <summary>
    ''' When True, the network-to-local copy and the reference-template substitution are skipped,
    ''' and the file handle is kept open.
    ''' </summary>
    <NonSerialized, XmlIgnore()> Private EditMode As Boolean = False

    ''' <summary>
    ''' XmlSerializer in ToXML needs a public parameterless constructor. This one is also the
    ''' starting point before Create fills every list.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Loads a config file into this instance. The file is deserialized into a temporary object and
    ''' its fields are moved over by SetConfing, because a constructor cannot replace Me. Outside
    ''' edit mode, a network config may first be mirrored locally, and a referenced template's
    ''' config may replace the loaded settings.
    ''' </summary>
    Public Sub New(ByVal ConfigFileName As String, Optional ByVal EditMode As Boolean = False)
        OpenConfigFileName = ConfigFileName
        Me.EditMode = EditMode

        'ネットワークドライブ上なら、ローカルにコピーする。
        If Me.EditMode = False Then
            ' A path from AP_Common.GetRemotePath that begins with a double backslash is treated
            ' as a UNC network location. Only then is the containing folder mirrored under the
            ' local install folder.
            Dim RemotePath As String = AP_Common.GetRemotePath(OpenConfigFileName)

            If RemotePath.IndexOf("\\") = 0 Then
                Dim LocalTemplateConfigRoot As String = AP_Common.InstallFolder() & My.Settings.LocalTemplateConfigName
                ' FolderName is the last folder name in the config's directory. For example,
                ' "Z:\Templates\Report\x.config" gives "Report", so the local mirror becomes
                ' LocalTemplateConfigRoot & "Report".
                Dim FolderName As String = IO.Path.GetDirectoryName(OpenConfigFileName).Split("\"c).Last

                If Not IO.Directory.Exists(LocalTemplateConfigRoot) Then
                    IO.Directory.CreateDirectory(LocalTemplateConfigRoot)
                End If

                ' First use: the whole remote folder is copied, not just the config file, with a
                ' message shown before and after the copy.
                If Not IO.Directory.Exists(LocalTemplateConfigRoot & FolderName) Then
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String251, False, True, True, False)
                    AP_Common.CopyDirectory(IO.Path.GetDirectoryName(RemotePath), LocalTemplateConfigRoot & FolderName, True)
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String252, False, False, True, False)
                Else
                    ' The folder is copied again if the local config is missing or its write time
                    ' differs from the remote one. Equals is used rather than a later-than test,
                    ' so a local file that is newer also gets overwritten.
                    If Not IO.File.Exists(LocalTemplateConfigRoot & FolderName & My.Settings.TemplateConfigName) _
                      OrElse Not IO.File.GetLastWriteTime(LocalTemplateConfigRoot & FolderName & My.Settings.TemplateConfigName).Equals(IO.File.GetLastWriteTime(RemotePath)) Then

                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String251, False, True, True, False)
                        AP_Common.CopyDirectory(IO.Path.GetDirectoryName(RemotePath), LocalTemplateConfigRoot & FolderName, True, True, False)
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String252, False, False, True, False)
                    End If
                End If
                ' From here on, loading and any later Save use the local copy, not the network
                ' file.
                OpenConfigFileName = LocalTemplateConfigRoot & FolderName & My.Settings.TemplateConfigName
            End If
        End If

        Dim bf As New BinaryFormatter()
        ' The custom binder is set on this formatter. The same formatter is reused for the
        ' reference config below. The stream constructor does not set one.
        bf.Binder = New AddInTypeBinder
        fs = New System.IO.FileStream(OpenConfigFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim ts As AuthoringPro_Config
        ' On a deserialization failure, the handle is closed before the exception is rethrown, so
        ' a failed load does not leave the file locked.
        Try
            ts = DirectCast(bf.Deserialize(fs), AuthoringPro_Config)
        Catch
            fs.Close()
            Throw
        End Try

        ' In edit mode, fs is left open on purpose. It is closed only by Save, which reopens it,
        ' or by Close.
        If Me.EditMode = False Then
            fs.Close()
        End If

        '参照テンプレートのConfigにも登録されているものは、参照テンプレートの設定を使う。
        Dim refTemplateName As String = ts.ReferenceTemplateName
        ' Reference substitution happens only outside edit mode, so editing always works on the
        ' template's own settings. An empty name skips it.
        If Me.EditMode = False AndAlso refTemplateName <> "" Then
            ' The path is cut at the last dot. For example, "C:\T\Report.dotx" gives
            ' "C:\T\Report". That folder must exist and contain a file named TemplateConfigName.
            Dim refTemplatePath As String = refTemplateName.Substring(0, refTemplateName.LastIndexOf("."))
            If System.IO.Directory.Exists(refTemplatePath) Then
                If System.IO.File.Exists(refTemplatePath & My.Settings.TemplateConfigName) Then
                    fs = New System.IO.FileStream(refTemplatePath & My.Settings.TemplateConfigName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Try
                        ' The reference config replaces the whole loaded object, not only matching
                        ' entries. Every list then comes from the reference, and only
                        ' ReferenceTemplateName is put back afterwards.
                        ts = DirectCast(bf.Deserialize(fs), AuthoringPro_Config)
                    Finally
                        fs.Close()
                    End Try
                Else
                    ' If the reference folder or its config is missing, the user sees an error.
                    ' Loading continues with the template's own settings.
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String25, refTemplatePath & My.Settings.TemplateConfigName), MsgBoxStyle.Critical)
                End If
            Else
                MsgBox(String.Format(My.Resources.AP_ErrorMessage.String26, refTemplatePath), MsgBoxStyle.Critical)
            End If
        End If
        ' SetConfing must run before ReferenceTemplateName is assigned, because it does not copy
        ' that field. Otherwise the reference config's own value would matter.
        SetConfing(ts)
        Me.ReferenceTemplateName = refTemplateName
    End Sub

    ''' <summary>
    ''' Loads from an already open stream, such as an embedded default. The stream is closed here,
    ''' so the caller must not reuse it. fs stays Nothing, so Close has nothing to release.
    ''' </summary>
    Public Sub New(ByVal Config As IO.Stream)
        Dim bf As New BinaryFormatter()
        Dim ts As AuthoringPro_Config = DirectCast(bf.Deserialize(Config), AuthoringPro_Config)

        SetConfing(ts)
        ' A stream has no path, so Save and the HTML view target a fixed file under the install
        ' folder.
        OpenConfigFileName = AP_Common.InstallFolder() & "Authoring Pro\Template.config"
        Config.Close()

    End Sub

    ''' <summary>
    ''' Moves every persisted list from a freshly deserialized object into this one. These are
    ''' reference assignments, so the lists are shared with the temporary object, which is then
    ''' dropped. Reference and config-file names are not copied here. UpdateConfig runs last so that
    ''' settings written by older program versions get the members they lack.
    ''' </summary>
    Private Sub SetConfing(ByVal Config As AuthoringPro_Config)
        With Config
            Me.HeadingStyle = Config.HeadingStyle
            Me.FigureHeadingStyle = .FigureHeadingStyle
            Me.TableHeadingStyle = .TableHeadingStyle
            Me.AppendixHeadingStyle = .AppendixHeadingStyle
            Me.EtcHeadingStyle = .EtcHeadingStyle
            Me.BodyStyle = .BodyStyle
            Me.TableStyle = .TableStyle
            Me.LegendStyle = .LegendStyle
            Me.EtcBodyStyle = .EtcBodyStyle
            Me.ParagraphNumberStyle = .ParagraphNumberStyle
            Me.BulletStyle = .BulletStyle
            Me.ReferenceStyle = .ReferenceStyle
            Me.HeaderFooter = .HeaderFooter
            Me.PageBreak = .PageBreak
            Me.RotatePage = .RotatePage
            Me.PageSetup = .PageSetup
            Me.InsertPasteChart = .InsertPasteChart
            Me.CrossReference = .CrossReference
            Me.TOC = .TOC
            Me.Cover = .Cover
            Me.HeadingSetting = .HeadingSetting
            Me.Symbol = .Symbol
            Me.Custom = .Custom
            Me.Checker = .Checker
            Me.ProgramVersion = .ProgramVersion
            ' Files saved before ProgramVersion existed deserialize with Nothing here. They are
            ' labelled "1.1.0".
            If .ProgramVersion Is Nothing Then
                Me.ProgramVersion = "1.1.0"
            End If
            Me.TemplateName = .TemplateName
            UpdateConfig()
        End With
    End Sub

    ''' <summary>
    ''' Brings a loaded config up to the current shape without touching values already present. Each
    ''' missing member gets a new empty object or list, with specific defaults noted below. The
    ''' steps run in order: the checker list is created and padded first, so the later loops that
    ''' walk every checker see the added entries.
    ''' </summary>
    Private Sub UpdateConfig()
        ' Very old files have no checkers at all. A single checker-type entry is created, and the
        ' padding further down expands it to five.
        If Me.Checker Is Nothing Then
            Dim checker_list As New List(Of TF_Checker)
            For i As Integer = 1 To 1
                checker_list.Add(New TF_Checker(TF_Checker.TF_Checker_Type.Type_Checker))
            Next
            Me.Checker = checker_list
        End If

        ' These members are filled only on the first checker. The later loops cover the other
        ' checkers for their own members.
        If Me.Checker.Item(0).Table Is Nothing Then
            Me.Checker(0).Table = New TF_Checker_Table
        End If
        If Me.Checker.Item(0).FindReplace Is Nothing Then
            Me.Checker(0).FindReplace = New TF_Checker_FindReplace
        End If
        ' Both portrait and landscape page-setup parameters get an empty UnTemplateValue when
        ' absent.
        If Me.Checker.Item(0).PageSetup.Portrait.UnTemplateValue Is Nothing Then
            Me.Checker(0).PageSetup.Portrait.UnTemplateValue = New TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue
        End If
        If Me.Checker.Item(0).PageSetup.Landscape.UnTemplateValue Is Nothing Then
            Me.Checker(0).PageSetup.Landscape.UnTemplateValue = New TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue
        End If
        If Me.Checker.Item(0).PageBreak Is Nothing Then
            Me.Checker(0).PageBreak = New TF_Checker_PageBreak
        End If


        ' Empty Japanese and English font-name lists are added to the first checker's style and
        ' table entries, so later code can treat them as lists.
        For Each cs As TF_Checker_Style.Style_Parameter In Me.Checker.Item(0).Style.CheckerStyle
            If cs.Font.AcceptableValue.FontNameJP Is Nothing Then
                cs.Font.AcceptableValue.FontNameJP = New System.Collections.Generic.List(Of String)
            End If
            If cs.Font.AcceptableValue.FontNameENG Is Nothing Then
                cs.Font.AcceptableValue.FontNameENG = New System.Collections.Generic.List(Of String)
            End If
        Next
        For Each cs As TF_Checker_Style.Style_Parameter In Me.Checker.Item(0).Table.CheckerStyle
            If cs.Font.AcceptableValue.FontNameJP Is Nothing Then
                cs.Font.AcceptableValue.FontNameJP = New System.Collections.Generic.List(Of String)
            End If
            If cs.Font.AcceptableValue.FontNameENG Is Nothing Then
                cs.Font.AcceptableValue.FontNameENG = New System.Collections.Generic.List(Of String)
            End If
        Next
        ' Default acceptable table borders are set only when the list is absent: line styles none
        ' and single, automatic color, and 0.5pt width. An existing empty list is left as it is.
        If Me.Checker.Item(0).Table.AcceptTableBorderStyle Is Nothing Then
            Me.Checker.Item(0).Table.AcceptTableBorderStyle = New List(Of Word.WdLineStyle)
            Me.Checker.Item(0).Table.AcceptTableBorderStyle.Add(Word.WdLineStyle.wdLineStyleNone)
            Me.Checker.Item(0).Table.AcceptTableBorderStyle.Add(Word.WdLineStyle.wdLineStyleSingle)
        End If
        If Me.Checker.Item(0).Table.AcceptTableBorderColor Is Nothing Then
            Me.Checker.Item(0).Table.AcceptTableBorderColor = New List(Of Word.WdColor)
            Me.Checker.Item(0).Table.AcceptTableBorderColor.Add(Word.WdColor.wdColorAutomatic)
        End If
        If Me.Checker.Item(0).Table.AcceptTableBorderWidth Is Nothing Then
            Me.Checker.Item(0).Table.AcceptTableBorderWidth = New List(Of Word.WdLineWidth)
            Me.Checker.Item(0).Table.AcceptTableBorderWidth.Add(Word.WdLineWidth.wdLineWidth050pt)
        End If
        ' Each find/replace rule of the first checker gets an empty ExcludeString list if it has
        ' none.
        For Each cff As TF_Checker_FindReplace.FindReplace_Parameter In Me.Checker.Item(0).FindReplace.CheckerFindReplace
            If cff.FindPattern.ExcludeString Is Nothing Then
                cff.FindPattern.ExcludeString = New List(Of String)
            End If
        Next
        ' Example: a file with one checker first gets a Final object on that entry. Then three
        ' more checker-type entries and one finalize entry are added, giving five, which matches
        ' Create. A list of any other size than 1 or 5 is not padded.
        If Me.Checker.Count = 1 Then
            If Me.Checker.First.Final Is Nothing Then
                Me.Checker.First.Final = New TF_Checker_Finalize
            End If

            For i As Integer = 2 To 4
                Me.Checker.Add(New TF_Checker(TF_Checker.TF_Checker_Type.Type_Checker))
            Next
            Me.Checker.Add(New TF_Checker(TF_Checker.TF_Checker_Type.Type_Finalize))
        ElseIf Me.Checker.Count = 5 Then
            For Each c As TF_Checker In Me.Checker
                If c.Final Is Nothing Then
                    c.Final = New TF_Checker_Finalize
                End If
            Next
        End If
        ' Runs over every checker, including the ones just added. It supplies empty SpaceBefore
        ' and SpaceAfter lists for both style and table entries.
        For Each c As TF_Checker In Me.Checker
            For Each cs As TF_Checker_Style.Style_Parameter In c.Style.CheckerStyle
                If cs.Paragraph.AcceptableValue.SpaceBefore Is Nothing Then
                    cs.Paragraph.AcceptableValue.SpaceBefore = New System.Collections.Generic.List(Of Single)
                End If
                If cs.Paragraph.AcceptableValue.SpaceAfter Is Nothing Then
                    cs.Paragraph.AcceptableValue.SpaceAfter = New System.Collections.Generic.List(Of Single)
                End If
            Next
            For Each cs As TF_Checker_Style.Style_Parameter In c.Table.CheckerStyle
                If cs.Paragraph.AcceptableValue.SpaceBefore Is Nothing Then
                    cs.Paragraph.AcceptableValue.SpaceBefore = New System.Collections.Generic.List(Of Single)
                End If
                If cs.Paragraph.AcceptableValue.SpaceAfter Is Nothing Then
                    cs.Paragraph.AcceptableValue.SpaceAfter = New System.Collections.Generic.List(Of Single)
                End If
            Next
        Next

        '外部参照パネルが無い場合、外部参照パネルを追加する。
        If Me.CrossReference.Count = 3 Then
            ' Example: a four-entry list from Create has CrossReference, CrossReferencePanel,
            ' ExternalReferencePanel and UpdateField. A three-entry list lacks the external panel,
            ' so a new entry is inserted at index 2 to restore that order.
            Me.CrossReference.Insert(2, New TF_CrossReference)
            Me.CrossReference(2).Type = TF_CrossReference.CrossReferenceType.ExternalReferencePanel
        End If

        ' Each checker's field settings get an empty UnReferenceExcludeStyle list if it is
        ' missing.
        For Each c As TF_Checker In Me.Checker
            If c.Field.UnReferenceExcludeStyle Is Nothing Then
                c.Field.UnReferenceExcludeStyle = New List(Of String)
            End If
        Next

        ' When a basic font-name list is missing, its matching check level is set to NoCheck along
        ' with the new empty list. Configs without this setting therefore get no checks for it.
        For Each c As TF_Checker In Me.Checker
            For Each cs As TF_Checker_Style.Style_Parameter In c.Style.CheckerStyle
                If cs.Font.AcceptableValue.FontNameJP_Basic Is Nothing Then
                    cs.Font.AcceptableValue.FontNameJP_Basic = New List(Of String)
                    cs.Font.FontNameJP_Basic = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                End If
                If cs.Font.AcceptableValue.FontNameENG_Basic Is Nothing Then
                    cs.Font.AcceptableValue.FontNameENG_Basic = New List(Of String)
                    cs.Font.FontNameENG_Basic = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                End If
            Next
            For Each cs As TF_Checker_Style.Style_Parameter In c.Table.CheckerStyle
                If cs.Font.AcceptableValue.FontNameJP_Basic Is Nothing Then
                    cs.Font.AcceptableValue.FontNameJP_Basic = New List(Of String)
                    cs.Font.FontNameJP_Basic = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                End If
                If cs.Font.AcceptableValue.FontNameENG_Basic Is Nothing Then
                    cs.Font.AcceptableValue.FontNameENG_Basic = New List(Of String)
                    cs.Font.FontNameENG_Basic = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                End If
            Next
        Next

        ' Only entries of type Symbol carry symbol settings. Each setting without a MoveCursor
        ' gets a new default one, and the VisibleTab entry is skipped.
        For Each s As TF_Symbol In Me.Symbol
            If s.Type = TF_Symbol.SymbolType.Symbol Then
                For Each syb As TF_Symbol.SymbolSetting In s.sSymbol
                    If syb.MoveCursor Is Nothing Then
                        syb.MoveCursor = New TF_Symbol.SymbolSetting.MoveCursorSetting()
                    End If
                Next
            End If
        Next

        ' Each find/replace rule of every checker gets an empty ExcludeStyleList if it has none.
        For Each c As TF_Checker In Me.Checker
            For Each cs As TF_Checker_FindReplace.FindReplace_Parameter In c.FindReplace.CheckerFindReplace
                If cs.FindPattern.ExcludeStyleList Is Nothing Then
                    cs.FindPattern.ExcludeStyleList = New List(Of String)
                End If
            Next
        Next

        ' Checkers without header/footer settings get a new object with all five checks (contents,
        ' existence, page numbers) set to NoCheck.
        For Each c As TF_Checker In Checker
            If c.HeaderFooter Is Nothing Then
                c.HeaderFooter = New TF_Checker_HeaderFooter
                With c.HeaderFooter
                    .HeaderContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                    .ExistsHeaderCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                    .FooterContentsCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                    .ExistsFooterCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                    .SeqPageNumCheck = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a complete default config with every list at its standard size and writes it to
    ''' SaveConfigFileName. The HTML view is not generated. The instance is left pointing at the new
    ''' file but not in edit mode, so no handle is kept. It always returns True, and errors from
    ''' Save propagate to the caller.
    ''' </summary>
    Public Function Create(ByVal SaveConfigFileName As String) As Boolean
        Dim HeadingStyle As New List(Of TF_Style)
        For i As Integer = 1 To 9
            HeadingStyle.Add(New TF_Style())
        Next
        Dim EtcHeadingStyle As New List(Of TF_Style)
        For i As Integer = 1 To 9
            EtcHeadingStyle.Add(New TF_Style())
        Next
        Dim BodyStyle As New List(Of TF_Style)
        For i As Integer = 1 To 9
            BodyStyle.Add(New TF_Style())
        Next
        Dim TableStyle As New List(Of TF_Style)
        For i As Integer = 1 To 4
            TableStyle.Add(New TF_Style())
        Next
        Dim LegendStyle As New List(Of TF_Style)
        For i As Integer = 1 To 2
            LegendStyle.Add(New TF_Style())
        Next
        Dim EtcBodyStyle As New List(Of TF_Style)
        For i As Integer = 1 To 20
            EtcBodyStyle.Add(New TF_Style())
        Next
        Dim ParagraphNumberStyle As New List(Of TF_Style)
        For i As Integer = 1 To 6
            ParagraphNumberStyle.Add(New TF_Style())
        Next
        Dim BulletStyle As New List(Of TF_Style)
        For i As Integer = 1 To 6
            BulletStyle.Add(New TF_Style())
        Next
        Dim ReferenceStyle As New List(Of TF_Style)
        For i As Integer = 1 To 2
            ReferenceStyle.Add(New TF_Style())
        Next
        Dim FigureHeadingStyle As New List(Of TF_ChartStyle)
        For i As Integer = 1 To 4
            FigureHeadingStyle.Add(New TF_ChartStyle())
        Next
        Dim TableHeadingStyle As New List(Of TF_ChartStyle)
        For i As Integer = 1 To 4
            TableHeadingStyle.Add(New TF_ChartStyle())
        Next
        Dim AppendixHeadingStyle As New List(Of TF_ChartStyle)
        For i As Integer = 1 To 4
            AppendixHeadingStyle.Add(New TF_ChartStyle())
        Next
        ' The three header/footer entries are, in order: edit header, edit footer and copy
        ' header/footer.
        Dim HeaderFooter As New List(Of TF_HeaderFooter)
        HeaderFooter.Add(New TF_HeaderFooter())
        HeaderFooter.Last.Type = TF_HeaderFooter.HeaderFooterType.EditHeader
        HeaderFooter.Add(New TF_HeaderFooter())
        HeaderFooter.Last.Type = TF_HeaderFooter.HeaderFooterType.EditFooter
        HeaderFooter.Add(New TF_HeaderFooter())
        HeaderFooter.Last.Type = TF_HeaderFooter.HeaderFooterType.CopyHeaderFooter
        Dim PageBreak As New List(Of TF_PageBreak)
        PageBreak.Add(New TF_PageBreak())
        PageBreak.Last.Type = TF_PageBreak.PageBreakType.PageBreakBefore
        PageBreak.Add(New TF_PageBreak())
        PageBreak.Last.Type = TF_PageBreak.PageBreakType.HardBreak
        PageBreak.Add(New TF_PageBreak())
        PageBreak.Last.Type = TF_PageBreak.PageBreakType.SectionBreak
        Dim RotatePage As New List(Of TF_RotatePage)
        RotatePage.Add(New TF_RotatePage())
        RotatePage.Last.Type = TF_RotatePage.RotatePageType.RotateNewPage
        RotatePage.Add(New TF_RotatePage())
        RotatePage.Last.Type = TF_RotatePage.RotatePageType.RotateNowPage
        Dim PageSetup As New List(Of TF_PageSetup)
        For i As Integer = 1 To 2
            PageSetup.Add(New TF_PageSetup())
        Next
        Dim InsertPasteChart As New List(Of TF_InsertPasteChart)
        For i As Integer = 1 To 4
            InsertPasteChart.Add(New TF_InsertPasteChart())
            ' All four insert/paste chart entries start with InsertType_All.
            InsertPasteChart.Last.InsertType = TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_All
        Next

        ' The order here is the one UpdateConfig restores when an older file has only three
        ' entries.
        Dim CrossReference As New List(Of TF_CrossReference)

        CrossReference.Add(New TF_CrossReference)
        CrossReference.Last.Type = TF_CrossReference.CrossReferenceType.CrossReference

        CrossReference.Add(New TF_CrossReference)
        CrossReference.Last.Type = TF_CrossReference.CrossReferenceType.CrossReferencePanel

        CrossReference.Add(New TF_CrossReference)
        CrossReference.Last.Type = TF_CrossReference.CrossReferenceType.ExternalReferencePanel

        CrossReference.Add(New TF_CrossReference)
        CrossReference.Last.Type = TF_CrossReference.CrossReferenceType.UpdateField

        Dim TOC As New List(Of TF_TOC)
        ' All eight TOC entries use the TableOfContents type.
        For i As Integer = 1 To 8
            TOC.Add(New TF_TOC)
            TOC.Last.Type = TF_TOC.TOCType.TableOfContents
        Next

        Dim Cover As New List(Of TF_Cover)
        Cover.Add(New TF_Cover())
        Cover.Last.Type = TF_Cover.CoverType.Cover

        Dim HeadingSetting As New List(Of TF_HeadingSetting)
        ' Two heading settings: a normal one with AddIndent explicitly 0, and one for chart
        ' headings.
        HeadingSetting.Add(New TF_HeadingSetting())
        HeadingSetting.Last.Type = TF_HeadingSetting.HeadingSettingType.HeadingSetting
        HeadingSetting.Last.AddIndent = 0
        HeadingSetting.Add(New TF_HeadingSetting())
        HeadingSetting.Last.Type = TF_HeadingSetting.HeadingSettingType.ChartHeadingSetting

        Dim Symbol As New List(Of TF_Symbol)
        ' Five Symbol entries are followed by one VisibleTab entry, six in total. UpdateConfig
        ' patches only the Symbol ones.
        For i As Integer = 1 To 5
            Symbol.Add(New TF_Symbol())
            Symbol.Last.Type = TF_Symbol.SymbolType.Symbol
        Next
        Symbol.Add(New TF_Symbol())
        Symbol.Last.Type = TF_Symbol.SymbolType.VisibleTab
        Dim Custom As New List(Of TF_Custom)
        For i As Integer = 1 To 30
            Custom.Add(New TF_Custom())
        Next
        ' Four checker entries and then one finalize entry, the same layout UpdateConfig pads
        ' older files to.
        Dim Checker As New List(Of TF_Checker)
        For i As Integer = 1 To 4
            Checker.Add(New TF_Checker(TF_Checker.TF_Checker_Type.Type_Checker))
        Next
        Checker.Add(New TF_Checker(TF_Checker.TF_Checker_Type.Type_Finalize))

        ' Save sets this again just before serializing, so the value in the file is whatever Save
        ' writes.
        Me.ProgramVersion = AP_Common.Get_ProgramVersion()

        With Me
            .HeadingStyle = HeadingStyle
            .FigureHeadingStyle = FigureHeadingStyle
            .TableHeadingStyle = TableHeadingStyle
            .AppendixHeadingStyle = AppendixHeadingStyle
            .EtcHeadingStyle = EtcHeadingStyle

            .BodyStyle = BodyStyle
            .TableStyle = TableStyle
            .LegendStyle = LegendStyle
            .EtcBodyStyle = EtcBodyStyle
            .ParagraphNumberStyle = ParagraphNumberStyle
            .BulletStyle = BulletStyle
            .ReferenceStyle = ReferenceStyle
            .HeaderFooter = HeaderFooter
            .PageBreak = PageBreak
            .RotatePage = RotatePage
            .PageSetup = PageSetup
            .InsertPasteChart = InsertPasteChart
            .CrossReference = CrossReference
            .TOC = TOC
            .Cover = Cover
            .HeadingSetting = HeadingSetting
            .Symbol = Symbol
            .Custom = Custom
            .Checker = Checker
        End With
        Me.OpenConfigFileName = SaveConfigFileName
        ' Save(False, False) writes only the binary config, with no HTML view.
        Me.Save(False, False)
        Return True

    End Function

    ''' <summary>
    ''' Validates every item in every list and collects failures instead of stopping. Each item's
    ''' Check_Parameter signals a problem by throwing. The error records the list's category
    ''' message, the item's 1-based position in that list, and the exception text. An empty result
    ''' means every item passed. Each list must be non-null, since For Each over Nothing throws
    ''' outside the Try blocks.
    ''' </summary>
    Public Function Check_Parameter() As List(Of ucParameterError.TF_ParameterError)
        Dim PEList As New List(Of ucParameterError.TF_ParameterError)

        ' The position counter is reset to 1 before each list. For example, the second body style
        ' and the second bullet style are both reported as item 2 under their own category.
        Dim i As Integer = 1
        For Each Core As TF_Style In Me.HeadingStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String253, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_ChartStyle In Me.FigureHeadingStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String254, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_ChartStyle In Me.TableHeadingStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String255, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_ChartStyle In Me.AppendixHeadingStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String256, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.EtcHeadingStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String257, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.BodyStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String258, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.TableStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String259, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.LegendStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String260, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.EtcBodyStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String261, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.ParagraphNumberStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String262, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Style In Me.BulletStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String263, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1

        For Each Core As TF_Style In Me.ReferenceStyle
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String264, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1

        For Each Core As TF_HeaderFooter In Me.HeaderFooter
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String265, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_PageBreak In Me.PageBreak
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String266, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_RotatePage In Me.RotatePage
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String267, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_PageSetup In Me.PageSetup
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String268, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_InsertPasteChart In Me.InsertPasteChart
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String269, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_CrossReference In Me.CrossReference
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String270, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_TOC In Me.TOC
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String271, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Cover In Me.Cover
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String272, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_HeadingSetting In Me.HeadingSetting
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String273, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Symbol In Me.Symbol
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String274, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Custom In Me.Custom
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String275, i, ex.Message))
            End Try
            i += 1
        Next
        i = 1
        For Each Core As TF_Checker In Me.Checker
            Try
                Core.Check_Parameter()
            Catch ex As Exception
                PEList.Add(New ucParameterError.TF_ParameterError(My.Resources.AP_Message.String276, i, ex.Message))
            End Try
            i += 1
        Next
        ' The result preserves list order: all heading errors first and the checker errors last.
        Return PEList
    End Function

    ''' <summary>
    ''' Applies the active Word document to every item. Style-based items receive the document's
    ''' local style names; header/footer, page, cross-reference, TOC, cover, heading-setting,
    ''' symbol, custom and checker items are called without them. A document must be open in Word,
    ''' since ActiveDocument is read first.
    ''' </summary>
    Public Sub Change_TemplateSetting()
        Dim StyleName As New List(Of String)
        ' NameLocal gives the names as shown in the document's UI language. Items are matched
        ' against these, not built-in names.
        For Each s As Word.Style In CType(CType(WD_Common.wdApp, Word._Application).ActiveDocument, Word._Document).Styles
            StyleName.Add(s.NameLocal)
        Next

        For Each Core As TF_Style In Me.HeadingStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_ChartStyle In Me.FigureHeadingStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_ChartStyle In Me.TableHeadingStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_ChartStyle In Me.AppendixHeadingStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.EtcHeadingStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.BodyStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.TableStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.LegendStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.EtcBodyStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.ParagraphNumberStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.BulletStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_Style In Me.ReferenceStyle
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_HeaderFooter In Me.HeaderFooter
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_PageBreak In Me.PageBreak
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_RotatePage In Me.RotatePage
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_PageSetup In Me.PageSetup
            Core.Change_TemplateSetting()
        Next
        ' Insert/paste chart items are the only non-style group that also receives the style
        ' names.
        For Each Core As TF_InsertPasteChart In Me.InsertPasteChart
            Core.Change_TemplateSetting(StyleName)
        Next
        For Each Core As TF_CrossReference In Me.CrossReference
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_TOC In Me.TOC
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_Cover In Me.Cover
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_HeadingSetting In Me.HeadingSetting
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_Symbol In Me.Symbol
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_Custom In Me.Custom
            Core.Change_TemplateSetting()
        Next
        For Each Core As TF_Checker In Me.Checker
            Core.Change_TemplateSetting()
        Next
    End Sub

    ''' <summary>
    ''' Gathers the full paths of icon image files used by every group, in field order. Duplicates
    ''' are kept when several items point to the same image.
    ''' </summary>
    Public Function UsedIconNames() As List(Of String)
        Dim IconFileNames As New List(Of String)
        IconFileNames.AddRange(Me.GetIconFileNames(Me.HeadingStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.FigureHeadingStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.TableHeadingStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.AppendixHeadingStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.EtcHeadingStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.BodyStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.TableStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.LegendStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.EtcBodyStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.ParagraphNumberStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.BulletStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.ReferenceStyle))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.HeaderFooter))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.PageBreak))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.RotatePage))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.PageSetup))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.InsertPasteChart))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.CrossReference))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.TOC))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.Cover))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.HeadingSetting))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.Symbol))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.Custom))
        IconFileNames.AddRange(Me.GetIconFileNames(Me.Checker))
        Return IconFileNames
    End Function

    ''' <summary>
    ''' Config must be an enumerable whose items are TF_Core. An item is listed only when its ribbon
    ''' uses an image-file icon and the file exists in the icon folder. Per-item errors, such as a
    ''' missing Ribbon object, are swallowed, so that item is just skipped.
    ''' </summary>
    Public Function GetIconFileNames(ByVal Config As Object) As List(Of String)
        Dim IconfileList As New List(Of String)
        ' The icon folder is found relative to the config file's own folder plus the
        ' LoadTemplateIcon setting. After a network copy, this points at the local mirror.
        Dim IconFolderPath As String = IO.Path.GetDirectoryName(Me.OpenConfigFileName) & My.Settings.LoadTemplateIcon
        For Each c As TF_Core In Config
            Try

                If c.Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then
                    If IO.File.Exists(IconFolderPath & c.Ribbon.ImageFileName) Then
                        IconfileList.Add(IconFolderPath & c.Ribbon.ImageFileName)
                    End If
                End If
            Catch ex As Exception

            End Try
        Next


        Return IconfileList
    End Function

    ''' <summary>
    ''' Writes the whole object to OpenConfigFileName, replacing the file. ProgramVersion and
    ''' TemplateName are refreshed first. In edit mode, the read handle is released before writing
    ''' and reacquired afterwards, so the lock continues. When ViewSave is True, the HTML view is
    ''' regenerated. Failures there are shown to the user but do not undo the save.
    ''' </summary>
    Public Sub Save(ByVal PerfectEdition As Boolean, Optional ByVal ViewSave As Boolean = True)
        ' The held read handle must be closed first, or opening the same file with FileMode.Create
        ' would fail.
        If Not IsNothing(fs) Then
            fs.Close()

        End If
        ' FileMode.Create truncates an existing file, so a failure during Serialize can leave a
        ' partial config.
        fs = New System.IO.FileStream(Me.OpenConfigFileName, System.IO.FileMode.Create)
        Dim bf As New BinaryFormatter()
        ' The version and template name are taken at save time. Saving from a different document
        ' therefore records that document's attached template.
        Me.ProgramVersion = AP_Common.Get_ProgramVersion()
        Me.TemplateName = WD_Common.Get_AttachedTemplateName()
        bf.Serialize(fs, Me)

        fs.Close()
        ' The read handle is reopened only in edit mode, which restores the lock held since
        ' loading.
        If EditMode = True Then
            fs = New System.IO.FileStream(Me.OpenConfigFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        End If

        If ViewSave = True Then
            ToHTMLforView(PerfectEdition)
        End If

    End Sub

    ''' <summary>
    ''' Tells whether the in-memory settings match the file on disk. The current state is serialized
    ''' to a sibling ".tmp" file, and AP_Common.FileCompare compares the two. Unlike Save,
    ''' ProgramVersion and TemplateName are not refreshed first, so the comparison uses the values
    ''' as loaded or last saved.
    ''' </summary>
    Public Function Compare() As Boolean
        Try
            ' Example: "C:\T\Report\x.config" is compared against "C:\T\Report\x.config.tmp",
            ' which is deleted after the comparison.
            Dim tempName As String = Me.OpenConfigFileName & ".tmp"
            Dim fsTemp As New System.IO.FileStream(tempName, System.IO.FileMode.Create)
            Dim bf As New BinaryFormatter()
            bf.Serialize(fsTemp, Me)
            fsTemp.Close()
            Dim result As Boolean = AP_Common.FileCompare(Me.OpenConfigFileName, tempName)
            System.IO.File.Delete(tempName)
            Return result
        Catch ex As Exception
            ' Any error while writing or comparing is reported as "not equal" rather than thrown.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Releases the handle kept open in edit mode. When no handle is held, it does nothing.
    ''' </summary>
    Public Sub Close()
        If Not IsNothing(fs) Then
            fs.Close()

        End If
    End Sub

    ''' <summary>
    ''' Regenerates the human-readable view in a "View" folder beside the config: XML is written,
    ''' then transformed into "Template config.html". In the perfect edition only, "Checker
    ''' config.html" is also produced. The stylesheet is rewritten each time, and the intermediate
    ''' XML is removed. Errors are shown to the user instead of thrown.
    ''' </summary>
    Public Sub ToHTMLforView(ByVal PerfectEdition As Boolean)
        Try
            ' The folder part ends at the last backslash. For example, "C:\T\Report\x.config"
            ' gives "C:\T\Report\View".
            Dim viewFolderPath As String = Me.OpenConfigFileName.Substring(0, Me.OpenConfigFileName.LastIndexOf("\")) & "\View"
            If Not System.IO.Directory.Exists(viewFolderPath) Then
                System.IO.Directory.CreateDirectory(viewFolderPath)
            End If
            Dim xmlFilePath As String = viewFolderPath & "\config.xml"

            Me.ToXML(xmlFilePath)
            AuthoringPro_Config.XmlToHTMLforTemplate(xmlFilePath, viewFolderPath & "\Template config.html", PerfectEdition)
            If PerfectEdition = True Then
                AuthoringPro_Config.XmlToHTMLforChecker(xmlFilePath, viewFolderPath & "\Checker config.html")
            End If
            System.IO.File.WriteAllText(viewFolderPath & "\style.css", My.Resources.AP_Resources.style)
            ' config.xml exists only as input to the transforms, so it is deleted once both HTML
            ' files are written.
            System.IO.File.Delete(xmlFilePath)

        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String27, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Serializes this object as XML to SaveReportName. Fields marked XmlIgnore (the open path, the
    ''' file handle and the edit flag) are left out. Any failure is rethrown with the target file
    ''' name and the original message.
    ''' </summary>
    Public Sub ToXML(ByVal SaveReportName As String)
        Dim xmlfs As System.IO.FileStream = Nothing
        Try
            ' The runtime type is used, so the serializer maps this class's public fields as
            ' declared.
            Dim ser As New XmlSerializer(Me.GetType)

            xmlfs = New System.IO.FileStream(SaveReportName, System.IO.FileMode.Create)


            ser.Serialize(xmlfs, Me)

            xmlfs.Close()
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String28, SaveReportName, ex.Message))
        Finally
            ' The stream is closed again in Finally to cover a failure during Serialize. A second
            ' Close after the one above is harmless, and any error from it is ignored.
            If Not IsNothing(xmlfs) Then
                Try
                    xmlfs.Close()
                Catch ex As Exception

                End Try
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Turns the exported XML into the template HTML page. The XSLT comes from an embedded resource
    ''' string, not a file. PerfectEdition reaches the stylesheet as the string "true" or "false".
    ''' Errors are rethrown wrapped in a localized message.
    ''' </summary>
    Public Shared Sub XmlToHTMLforTemplate(ByVal XMLFileName As String, ByVal TransformFileName As String, ByVal PerfectEdition As Boolean)
        Try
            Dim xslTransform As New System.Xml.Xsl.XslCompiledTransform
            xslTransform.Load(New System.Xml.XmlTextReader(New IO.StringReader(My.Resources.AP_Resources.template_config)))

            Dim xslArg As New Xml.Xsl.XsltArgumentList
            ' The parameter is registered with an empty namespace URI, so the stylesheet must
            ' declare a top-level parameter named PerfectEdition without a prefix.
            xslArg.AddParam("PerfectEdition", "", IIf(PerfectEdition, "true", "false"))
            Using sr As New System.IO.StreamWriter(TransformFileName)
                'XSL/XSLT変換の実行
                xslTransform.Transform(XMLFileName, xslArg, sr)
            End Using
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String29, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the template transform, but it uses the checker stylesheet resource and passes
    ''' no parameters. ToHTMLforView calls it only for the perfect edition.
    ''' </summary>
    Public Shared Sub XmlToHTMLforChecker(ByVal XMLFileName As String, ByVal TransformFileName As String)
        Try
            Dim xslTransform As New System.Xml.Xsl.XslCompiledTransform
            xslTransform.Load(New System.Xml.XmlTextReader(New IO.StringReader(My.Resources.AP_Resources.checker_config)))

            Using sr As New System.IO.StreamWriter(TransformFileName)
                'XSL/XSLT変換の実行
                xslTransform.Transform(XMLFileName, Nothing, sr)
            End Using
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String30, ex.Message))
        End Try
    End Sub

End Class
