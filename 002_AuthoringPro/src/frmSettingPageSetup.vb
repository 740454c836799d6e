' Builds a dialog where each page-setup check item gets an error level and, for measurable items,
' an optional value that overrides the Word template's own setting. The PageSetupParameter setter
' fills a 24-row grid from the given parameter and from the first section of
' frmCheckerEditor.wdTemplateDoc. After that, combo selections in the grid write error levels
' straight into pPageSetupParameter, chosen by row index. Pressing OK runs CheckUnTemplateValue
' over the editable value rows: it records each value that differs from the template and keeps the
' dialog open if any entry is rejected. The row order built by the setter is the key shared by the
' setter, the selection handler and the validator, so all three must change together.
Option Explicit On

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.VisualBasic.CompilerServices
Imports Authoring_Pro.WD_Common

''' <summary>
''' Grid combo cells are wired only while a cell is being edited. EditingControlShowing attaches
''' owner drawing and a selection handler, and CellEndEdit detaches the selection handler, so only
''' the combo being edited updates the parameter.
''' </summary>
Public Class frmSettingPageSetup

    ''' <summary>
    ''' カラムの種類を表す列挙型
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ColumnName
        ''' <summary>
        ''' These are column indexes into EditorDataGridView: the item label, the error-level combo,
        ''' and the template or override value. Cells are addressed by these integers, so they must
        ''' match the grid's column order.
        ''' </summary>
        CheckItem = 0
        Check = 1
        TemplateValue = 2
    End Enum

    ''' <summary>
    ''' Working parameter that the grid edits. It is assigned only by the PageSetupParameter setter
    ''' and returned unchanged by its getter.
    ''' </summary>
    Private pPageSetupParameter As TF_Checker_PageSetup.PageSetup_Parameter
    ''' <summary>
    ''' Created once in the constructor so that the same delegate instance can be removed and
    ''' re-added on each reused combo editing control.
    ''' </summary>
    Private drawItemHandler As DrawItemEventHandler
    ''' <summary>
    ''' Combo editing control of the cell now being edited, or Nothing between edits. Its selection
    ''' handler is attached in EditingControlShowing and detached in CellEndEdit.
    ''' </summary>
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

#Region "初期化、終了処理(コンストラクタ他)"
    ''' <summary>
    ''' Sub New
    ''' </summary>
    ''' <remarks>
    ''' フォームのコンストラクタ
    ''' </remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        drawItemHandler = New DrawItemEventHandler(AddressOf cmb_DrawItem)
        ' Office built-in icons are fetched at 16 by 16 through the active document's CommandBars
        ' and converted for the ImageList, so wdApp must have an active document when the form is
        ' built. Their order here is the order cmb_DrawItem relies on, since it draws icons by
        ' item index.
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        ' Any items set in the designer are cleared first, so cmbErrorLevel holds exactly these
        ' four resource strings.
        cmbErrorLevel.Items.Clear()
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String294)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String295)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String296)
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String297)

        ' The tooltip goes on column 0, the CheckItem column holding each row's label.
        EditorDataGridView.Columns(0).ToolTipText = My.Resources.AP_Message.String1251
    End Sub

    ''' <summary>
    ''' Appends the value in parentheses to the form caption. A second assignment would append a
    ''' second parenthesised value.
    ''' </summary>
    Public WriteOnly Property Orientation() As String
        Set(ByVal Value As String)

            Me.Text = Me.Text & "(" & Value & ")"
            ' Value is compared with resource strings, so only exactly String1297 or String1298
            ' changes the checkbox caption; any other value leaves it as designed.
            If Value = My.Resources.AP_Message.String1297 Then
                chkApplyAllPageSetup.Text = My.Resources.AP_Message.String1299
            ElseIf Value = My.Resources.AP_Message.String1298 Then
                chkApplyAllPageSetup.Text = My.Resources.AP_Message.String1300
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the working parameter, including the user's edits. The setter stores
    ''' CloneCopy of the value and appends one row per check item. On an empty grid that gives rows
    ''' 0 to 23; a second assignment would append 24 more rows, and the row indexes used by the
    ''' other methods would no longer line up.
    ''' </summary>
    Public Property PageSetupParameter() As TF_Checker_PageSetup.PageSetup_Parameter
        Get
            Return pPageSetupParameter
        End Get

        Set(ByVal value As TF_Checker_PageSetup.PageSetup_Parameter)
            ' Rows are added in a fixed order, from 0 TextColumns to 23 Border.
            ' dataGridViewComboBox_SelectedIndexChanged and CheckUnTemplateValue both address rows
            ' by these indexes.
            pPageSetupParameter = value.CloneCopy()
            With pPageSetupParameter

                Dim iRow As Integer
                iRow = EditorDataGridView.Rows.Add()
                ' Each row shows the item's error level as combo text through ErrorLevelToString,
                ' its label, and the template's value taken from the first section only. Read-only
                ' value cells cannot be overridden.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.TextColumns)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1301
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.TextColumns.Count
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.LayoutMode)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1302
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdLayoutModeToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LayoutMode)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.CharsLine)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1303
                ' Editable rows show the override held in UnTemplateValue when its flag is set,
                ' and otherwise the template's value. A value recorded by an earlier
                ' CheckUnTemplateValue run therefore appears instead of the template's.
                If .UnTemplateValue.bCharsLine = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.CharsLine.ToString
                Else
                    ' The integer override is shown directly. Length overrides below are held in
                    ' points and pass through PointToStringDisplayUnit first.
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = .UnTemplateValue.CharsLine
                End If
                ' Blue text and ReadOnly False mark the cells the user may change. These are
                ' exactly rows 2, 3, 4 to 7, 11, 12, 19 and 20, the rows CheckUnTemplateValue
                ' validates.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                ' The tooltip always carries the template's own value, so the original stays
                ' visible while an override is displayed.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                          & frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.CharsLine.ToString

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.LinesPage)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1305
                If .UnTemplateValue.bLinesPage = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LinesPage.ToString
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = .UnTemplateValue.LinesPage
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                          & frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LinesPage.ToString

                iRow = EditorDataGridView.Rows.Add()
                ' Lengths are held in points and shown through PointToStringDisplayUnit.
                ' CheckUnTemplateValue later expects the text from GetStringDisplayUnit in the
                ' cell and converts it back with DisplayUnitToPoint.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.TopMargin)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1306
                If .UnTemplateValue.bTopMargin = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.TopMargin)
                Else
                    ' The stored override is in points, the same unit as the template's TopMargin,
                    ' so both branches format it the same way.
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(.UnTemplateValue.TopMargin)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                           & PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.TopMargin)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.BottomMargin)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1307
                If .UnTemplateValue.bBottomMargin = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.BottomMargin)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(.UnTemplateValue.BottomMargin)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                           & PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.BottomMargin)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.LeftMargin)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1308
                If .UnTemplateValue.bLeftMargin = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LeftMargin)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(.UnTemplateValue.LeftMargin)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                           & PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LeftMargin)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.RightMargin)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1309
                If .UnTemplateValue.bRightMargin = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.RightMargin)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(.UnTemplateValue.RightMargin)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                           & PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.RightMargin)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.Gutter)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1310
                ' Gutter has no override flag, so the cell is read-only and always shows the
                ' template's value.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.Gutter)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.GutterPos)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1311
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdGutterStyleToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.GutterPos)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.Printing)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1312
                ' The whole PageSetup object is passed here rather than one property;
                ' wdPrintingToString builds the shown text from it.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdPrintingToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.PageWidth)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1313
                If .UnTemplateValue.bPageWidth = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageWidth)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(.UnTemplateValue.PageWidth)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                           & PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageWidth)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.PageHeight)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1314
                If .UnTemplateValue.bPageHeight = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageHeight)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(.UnTemplateValue.PageHeight)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False

                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 _
                                                                                           & PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageHeight)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.FirstPageTray)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1315
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdPaperTrayToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.FirstPageTray)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.OtherPagesTray)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1316
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdPaperTrayToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.OtherPagesTray)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.SectionStart)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1317
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdSectionStartToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.SectionStart)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.SuppressEndnotes)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1318
                ' MsoTriState.msoTrue selects String1256. Any other state, msoFalse or otherwise,
                ' selects String1257. The next two rows follow the same rule.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = IIf(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.SuppressEndnotes = MsoTriState.msoTrue, My.Resources.AP_Message.String1256, My.Resources.AP_Message.String1257)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.OddAndEvenPagesHeaderFooter)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1319
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = IIf(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.OddAndEvenPagesHeaderFooter = MsoTriState.msoTrue, My.Resources.AP_Message.String1256, My.Resources.AP_Message.String1257)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.DifferentFirstPageHeaderFooter)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1320
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = IIf(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.DifferentFirstPageHeaderFooter = MsoTriState.msoTrue, My.Resources.AP_Message.String1256, My.Resources.AP_Message.String1257)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.HeaderDistance)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1321
                If .UnTemplateValue.bHeaderDistance = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.HeaderDistance)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(.UnTemplateValue.HeaderDistance)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 & WD_Common.PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.HeaderDistance)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.FooterDistance)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1322
                If .UnTemplateValue.bFooterDistance = False Then
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.FooterDistance)
                Else
                    EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.PointToStringDisplayUnit(.UnTemplateValue.FooterDistance)
                End If
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Style.ForeColor = Color.Blue
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = False
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ToolTipText = My.Resources.AP_Message.String1304 & WD_Common.PointToStringDisplayUnit(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.FooterDistance)

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.VerticalAlignment)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1323
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.wdVerticalAlignmentToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.VerticalAlignment)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.LineNumbering)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1324
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.LineNumberingToString(frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LineNumbering)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

                iRow = EditorDataGridView.Rows.Add()
                EditorDataGridView.Rows(iRow).Cells(ColumnName.Check).Value = ErrorLevelToString(.Border)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value = My.Resources.AP_Message.String1325
                ' This row reads the first section's Borders collection rather than a PageSetup
                ' property.
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value = WD_Common.BorderExistsToString(frmCheckerEditor.wdTemplateDoc.Sections.First.Borders)
                EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).ReadOnly = True

            End With

        End Set
    End Property

    ''' <summary>
    ''' Reports the state of chkApplyAllPageSetup when read; nothing in this form changes it in
    ''' code.
    ''' </summary>
    Public ReadOnly Property ApplyAllPageSetup() As Boolean
        Get
            Return chkApplyAllPageSetup.Checked
        End Get
    End Property
#End Region

#Region "イベントハンドラ"

    ''' <summary>
    ''' チェック項目設定プロパティの変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The sender is the grid's combo editing control, and its SelectedIndex is stored as the
        ' error level of the current row.
        Dim cmb As DataGridViewComboBoxEditingControl = CType(sender, DataGridViewComboBoxEditingControl)
        ' The current cell's row picks which level field is written, so the case numbers follow
        ' the row order built by the PageSetupParameter setter. For example, choosing the third
        ' entry while on row 4 sets TopMargin to 2. The write happens on every selection change,
        ' before the edit ends or OK is pressed. A row outside 0 to 23 matches no case and changes
        ' nothing.
        Select Case EditorDataGridView.CurrentCell.RowIndex
            Case 0
                pPageSetupParameter.TextColumns = cmb.SelectedIndex
            Case 1
                pPageSetupParameter.LayoutMode = cmb.SelectedIndex
            Case 2
                ' For the count and length rows too, only the error level index is stored here.
                ' Override values are handled separately by CheckUnTemplateValue.
                pPageSetupParameter.CharsLine = cmb.SelectedIndex
            Case 3
                pPageSetupParameter.LinesPage = cmb.SelectedIndex
            Case 4
                pPageSetupParameter.TopMargin = cmb.SelectedIndex
            Case 5
                pPageSetupParameter.BottomMargin = cmb.SelectedIndex
            Case 6
                pPageSetupParameter.LeftMargin = cmb.SelectedIndex
            Case 7
                pPageSetupParameter.RightMargin = cmb.SelectedIndex
            Case 8
                pPageSetupParameter.Gutter = cmb.SelectedIndex
            Case 9
                pPageSetupParameter.GutterPos = cmb.SelectedIndex
            Case 10
                pPageSetupParameter.Printing = cmb.SelectedIndex
            Case 11
                pPageSetupParameter.PageWidth = cmb.SelectedIndex
            Case 12
                pPageSetupParameter.PageHeight = cmb.SelectedIndex
            Case 13
                pPageSetupParameter.FirstPageTray = cmb.SelectedIndex
            Case 14
                pPageSetupParameter.OtherPagesTray = cmb.SelectedIndex
            Case 15
                pPageSetupParameter.SectionStart = cmb.SelectedIndex
            Case 16
                pPageSetupParameter.SuppressEndnotes = cmb.SelectedIndex
            Case 17
                pPageSetupParameter.OddAndEvenPagesHeaderFooter = cmb.SelectedIndex
            Case 18
                pPageSetupParameter.DifferentFirstPageHeaderFooter = cmb.SelectedIndex
            Case 19
                pPageSetupParameter.HeaderDistance = cmb.SelectedIndex
            Case 20
                pPageSetupParameter.FooterDistance = cmb.SelectedIndex
            Case 21
                pPageSetupParameter.VerticalAlignment = cmb.SelectedIndex
            Case 22
                pPageSetupParameter.LineNumbering = cmb.SelectedIndex
            Case 23
                pPageSetupParameter.Border = cmb.SelectedIndex
        End Select

    End Sub
    ''' <summary>
    ''' シングルクリックで入力可能な時にデータグリッドビューをクリックした場合のイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EditorDataGridView_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellClick
        Dim EditorView As DataGridView = CType(sender, DataGridView)
        ' Clicks on the column header or row header arrive with index -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If
        ' Only text-box columns start editing on a single click. The cell type is matched by its
        ' full class name as a string.
        If EditorView.Columns(e.ColumnIndex).CellType.ToString.Equals("System.Windows.Forms.DataGridViewTextBoxCell") Then
            ' BeginEdit(True) selects all of the cell's text, so typing replaces the shown value.
            EditorView.BeginEdit(True)
        End If

    End Sub

    ''' <summary>
    ''' Owner-draws one combo item as the icon from imgErrorLevel at the item's index, followed by
    ''' the item text. It is attached in EditingControlShowing through drawItemHandler.
    ''' </summary>
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        ' Background and focus rectangle are drawn before the index check, so a call with index -1
        ' still paints the empty box.
        e.DrawBackground()
        e.DrawFocusRectangle()
        Dim rect As Rectangle = e.Bounds
        If e.Index < 0 Then Return
        ' sender is typed Object, so Items is resolved late-bound at run time.
        Dim str As String = sender.Items(e.Index)

        Using textBrush As New SolidBrush(e.ForeColor)
        Try
            ' With no icons loaded, the text starts at the left edge. Otherwise it is shifted
            ' right by the width of the icon for this index.
            If Me.imgErrorLevel.Images.Count = 0 Then
                e.Graphics.DrawString(str, e.Font, textBrush, rect.Left, rect.Top)

            Else
                Me.imgErrorLevel.Draw(e.Graphics, rect.Left, rect.Top, e.Index)
                e.Graphics.DrawString(str, e.Font, textBrush, rect.Left + Me.imgErrorLevel.Images(e.Index).Width, rect.Top)
            End If

        Catch ex As Exception
            ' Any failure while drawing the icon, such as an index with no image, falls back to
            ' plain text so the item stays readable.
            e.Graphics.DrawString(str, e.Font, textBrush, rect.Left, rect.Top)

        End Try
        End Using
       
    End Sub
    ''' <summary>
    ''' 文字入力開始前イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        Try

            ' The grid reuses its editing controls. A text-box cell's control is not a ComboBox,
            ' so this cast throws for it, and the Catch below ends the handler with nothing
            ' changed.
            Dim comboBox As ComboBox = CType(e.Control, ComboBox)
            If comboBox IsNot Nothing Then

                ' Fixed owner drawing with a 16-pixel item height fits the 16 by 16 icons loaded
                ' in the constructor.
                comboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
                comboBox.ItemHeight = 16
                ' Removing before adding keeps exactly one DrawItem subscription, because the same
                ' reused control passes through here on every edit.
                RemoveHandler comboBox.DrawItem, drawItemHandler
                AddHandler comboBox.DrawItem, drawItemHandler

                ' Unlike DrawItem, the selection handler is removed again in CellEndEdit, so it
                ' fires only while this cell is being edited.
                dataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)
                AddHandler dataGridViewComboBox.SelectedIndexChanged, New EventHandler(AddressOf Me.dataGridViewComboBox_SelectedIndexChanged)
            End If
 

        Catch ex As Exception

            '例外破棄

        End Try

    End Sub
    ''' <summary>
    ''' 入力完了イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EditorDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellEndEdit
        ' Without this, the next EditingControlShowing would add a second subscription to the
        ' reused control, and each selection would be handled twice.
        If dataGridViewComboBox IsNot Nothing Then
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, New EventHandler(AddressOf Me.dataGridViewComboBox_SelectedIndexChanged)
            dataGridViewComboBox = Nothing
        End If
    End Sub

    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        Dim EditorView As DataGridView = CType(sender, DataGridView)
        ' The column is matched by its cell type's class name. Sending F4 opens the combo's
        ' drop-down on entry, so no second click is needed.
        If EditorView.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            SendKeys.Send("{F4}")
        End If
    End Sub


    ''' <summary>
    ''' The dialog closes only after CheckUnTemplateValue accepts every editable value. On failure a
    ''' message has already been shown and the dialog stays open for correction.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Not CheckUnTemplateValue(pPageSetupParameter.UnTemplateValue) Then
            Exit Sub
        End If

        ' Setting DialogResult to OK is what a ShowDialog caller receives when the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub
#End Region

#Region "内部関数、変数"

    ''' <summary>
    ''' Validates the editable value cells and records in the passed UnTemplateValue which ones
    ''' differ from the template's first section. It stops at the first rejected cell and returns
    ''' False after a message naming that row's item label. True means every checked row parsed.
    ''' </summary>
    Private Function CheckUnTemplateValue(ByRef SetUnTemplateValue As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue) As Boolean
        Dim FloatNumber As Double
        Dim intNumber As Integer

        Dim iRow As Integer
        Dim strMsg As String = Nothing

        ' Rows 2 and 3 hold whole counts: a missing, blank or non-integer value is rejected.
        For iRow = 2 To 3
            'For文で行の数だけループ
            If EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value Is Nothing Then
                ' String1326 and String1327 are formatted with the row's CheckItem label as
                ' argument 0, so the message names the offending item.
                MsgBox(String.Format(My.Resources.AP_Message.String1326, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value), MsgBoxStyle.Exclamation)
                Return False
            End If
            strMsg = EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value.ToString
            ' Whitespace-only text counts as empty.
            If strMsg.Trim.Equals(String.Empty) Then
                MsgBox(String.Format(My.Resources.AP_Message.String1326, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value), MsgBoxStyle.Exclamation)
                Return False
            End If
            ' Integer.TryParse refuses decimals and attached unit text, so 40.5 is rejected here.
            If Not Integer.TryParse(strMsg, intNumber) Then
                MsgBox(String.Format(My.Resources.AP_Message.String1327, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value), MsgBoxStyle.Exclamation)
                Return False
            End If

            Select Case iRow
                Case 2
                    ' A count equal to the template's clears the flag and leaves the stored count
                    ' untouched. Any other count sets the flag and stores it. For example, with a
                    ' template value of 40, an entry of 42 sets bCharsLine and stores 42, while an
                    ' entry of 40 clears bCharsLine.
                    If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.CharsLine <> intNumber Then
                        SetUnTemplateValue.bCharsLine = True
                        SetUnTemplateValue.CharsLine = intNumber
                    Else
                        SetUnTemplateValue.bCharsLine = False
                    End If

                Case 3
                    If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LinesPage <> intNumber Then
                        SetUnTemplateValue.bLinesPage = True
                        SetUnTemplateValue.LinesPage = intNumber
                    Else
                        SetUnTemplateValue.bLinesPage = False
                    End If

            End Select
        Next
        ' Of rows 4 to 20, only the length rows 4 to 7, 11, 12, 19 and 20 are checked. The
        ' read-only rows in between are skipped by Continue For.
        For iRow = 4 To 20
            Select Case iRow
                Case 4, 5, 6, 7, 11, 12, 19, 20
                    'For文で行の数だけループ
                    If EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value Is Nothing Then
                        MsgBox(String.Format(My.Resources.AP_Message.String1326, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value), MsgBoxStyle.Exclamation)
                        Return False
                    End If
                    strMsg = EditorDataGridView.Rows(iRow).Cells(ColumnName.TemplateValue).Value.ToString
                    If strMsg.Trim.Equals(String.Empty) Then
                        MsgBox(String.Format(My.Resources.AP_Message.String1326, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value), MsgBoxStyle.Exclamation)
                        Return False
                    End If
                    ' The entry must contain the current display-unit text from
                    ' GetStringDisplayUnit somewhere in it. A bare number is refused with a
                    ' message that names the expected unit.
                    If strMsg.IndexOf(WD_Common.GetStringDisplayUnit) = -1 Then
                        MsgBox(String.Format(My.Resources.AP_Message.String1328, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value, WD_Common.GetStringDisplayUnit), MsgBoxStyle.Exclamation)
                        Return False
                    End If
                    ' AP_Common.Val must then parse a number from the text into FloatNumber; a
                    ' False result rejects the row.
                    If Not AP_Common.Val(strMsg, FloatNumber) Then
                        MsgBox(String.Format(My.Resources.AP_Message.String1327, EditorDataGridView.Rows(iRow).Cells(ColumnName.CheckItem).Value), MsgBoxStyle.Exclamation)
                        Return False
                    End If

                    ' The parsed number is taken as display units and turned back into points, the
                    ' unit the template's PageSetup values use.
                    Dim ConvPoint As Single = WD_Common.DisplayUnitToPoint(FloatNumber)
                    Select Case iRow
                        Case 4
                            ' A difference within one point either way counts as equal, which lets
                            ' a displayed value rounded from the template convert back without
                            ' being taken as an override. With a template value of 72, an entry
                            ' converting to 72.6 gives -0.6 and clears the flag. An entry
                            ' converting to 75 gives -3, so bTopMargin is set and 75 stored. A
                            ' difference of exactly 1 still counts as equal.
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.TopMargin - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.TopMargin - ConvPoint > 1 Then
                                SetUnTemplateValue.bTopMargin = True
                                SetUnTemplateValue.TopMargin = ConvPoint
                            Else
                                SetUnTemplateValue.bTopMargin = False
                            End If

                        Case 5
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.BottomMargin - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.BottomMargin - ConvPoint > 1 Then
                                SetUnTemplateValue.bBottomMargin = True
                                SetUnTemplateValue.BottomMargin = ConvPoint
                            Else
                                SetUnTemplateValue.bBottomMargin = False
                            End If

                        Case 6
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LeftMargin - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.LeftMargin - ConvPoint > 1 Then
                                SetUnTemplateValue.bLeftMargin = True
                                SetUnTemplateValue.LeftMargin = ConvPoint
                            Else
                                SetUnTemplateValue.bLeftMargin = False
                            End If

                        Case 7
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.RightMargin - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.RightMargin - ConvPoint > 1 Then
                                SetUnTemplateValue.bRightMargin = True
                                SetUnTemplateValue.RightMargin = ConvPoint
                            Else
                                SetUnTemplateValue.bRightMargin = False
                            End If

                        ' The same one-point rule applies. Rows 11 and 12 are page width and
                        ' height in the setter's order.
                        Case 11
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageWidth - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageWidth - ConvPoint > 1 Then
                                SetUnTemplateValue.bPageWidth = True
                                SetUnTemplateValue.PageWidth = ConvPoint
                            Else
                                SetUnTemplateValue.bPageWidth = False
                            End If

                        Case 12
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageHeight - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.PageHeight - ConvPoint > 1 Then
                                SetUnTemplateValue.bPageHeight = True
                                SetUnTemplateValue.PageHeight = ConvPoint
                            Else
                                SetUnTemplateValue.bPageHeight = False
                            End If

                        ' Rows 19 and 20 are header and footer distance; their tolerance matches
                        ' the margins.
                        Case 19
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.HeaderDistance - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.HeaderDistance - ConvPoint > 1 Then
                                SetUnTemplateValue.bHeaderDistance = True
                                SetUnTemplateValue.HeaderDistance = ConvPoint
                            Else
                                SetUnTemplateValue.bHeaderDistance = False
                            End If

                        Case 20
                            If frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.FooterDistance - ConvPoint < -1 Or frmCheckerEditor.wdTemplateDoc.Sections.First.PageSetup.FooterDistance - ConvPoint > 1 Then
                                SetUnTemplateValue.bFooterDistance = True
                                SetUnTemplateValue.FooterDistance = ConvPoint
                            Else
                                SetUnTemplateValue.bFooterDistance = False
                            End If

                    End Select

                ' Read-only rows 8, 9, 10 and 13 to 18 land here and are not examined.
                Case Else
                    Continue For
            End Select
        Next

        ' Reached only when every checked row parsed. Flags for values equal to the template's
        ' have been cleared along the way.
        Return True

    End Function
#End Region

End Class
