' Copies page-setup and section-border properties from a hidden document built on the active
' document's attached template onto sections of the active document. FunctionExecuter creates that
' base document and runs Executer_PageSetup twice, once in the base's own orientation and once
' after flipping it, so both portrait and landscape sections can be matched; it then closes the
' base without saving and restores the display state. Which property groups are copied comes from
' the flags in sPageSetupSetting, and which sections are touched from SettingRange.
' Check_Parameter rejects a run with every flag off while the Ribbon is visible.
Imports Microsoft.Office.Interop.Word

<Serializable()> _
Public Class TF_PageSetup
    Inherits TF_Core

    ''' <summary>
    ''' Each flag turns on one group of properties copied in Executer_PageSetup; all start as False,
    ''' and Check_Parameter throws when every one is False and the Ribbon is visible.
    ''' </summary>
    <Serializable()> _
    Public Class PageSetupSetting
        'Text Columns
        Public TextColumns As Boolean

        'Paper Layout
        Public PaperLayout As Boolean 'LayoutMode, Grid

        'Chars
        Public Chars As Boolean

        'Lines
        Public Lines As Boolean

        'Paper
        Public PaperMargin As Boolean
        ''' <summary>
        ''' Copies mirror margins, two-pages-on-one and the book-fold settings, including the sheet
        ''' count.
        ''' </summary>
        Public Printing As Boolean
        ''' <summary>
        ''' Copies PageWidth and PageHeight from the base for sections whose orientation matches it.
        ''' </summary>
        Public PaperSize As Boolean
        ''' <summary>
        ''' Copies FirstPageTray and OtherPagesTray.
        ''' </summary>
        Public PaperTray As Boolean

        'Section
        Public Section As Boolean

        'Header/Footer
        Public HeaderFooter As Boolean
        ''' <summary>
        ''' Copies HeaderDistance and FooterDistance; HeaderFooter on its own copies only the
        ''' odd/even and different-first-page switches.
        ''' </summary>
        Public HeaderFooterDistance As Boolean

        'Page
        Public Page As Boolean

        'Line Numbering
        Public LineNumbering As Boolean

        'Borders and Shadings
        Public Border As Boolean
    End Class

    ''' <summary>
    ''' AllSection targets every section of the active document; SelectionsSection only the first
    ''' section of the selection.
    ''' </summary>
    Public Enum PageSetupRange
        AllSection
        SelectionsSection
    End Enum

    'Khai báo các biến của class
    Public sPageSetupSetting As New PageSetupSetting
    ''' <summary>
    ''' Left unset, the field holds 0, which is AllSection.
    ''' </summary>
    Public SettingRange As PageSetupRange

    Public Overrides Sub FunctionExecuter()

        Dim wdCurrentDocument As Document
        ' Save records the display state before Wait; both the early exit on a template failure
        ' and the Finally block call Play and Restore to put it back.
        Dim objDisplayManagement As New WD_Common.Display_Management
        objDisplayManagement.Save()
        objDisplayManagement.Wait()

        'Lưu đối tượng Document hiện hành
        wdCurrentDocument = WD_Common.wdApp.ActiveDocument
        'đưa văn bản về chế độ bình thường
        WD_Common.Display_Management.Show_NormalView(wdCurrentDocument)

        Dim OrderedDoc As Document
        Dim ActiveTemplateFullName As String

        'Check if there is template
        Try
            ' Any failure reading the attached template or creating a document from it ends the
            ' command before the active document is changed.
            ActiveTemplateFullName = WD_Common.wdApp.ActiveDocument.AttachedTemplate.FullName
            ' The fourth argument of Documents.Add is Visible, so the base document is created
            ' hidden and serves only as the source of reference values.
            OrderedDoc = WD_Common.wdApp.Documents.Add(ActiveTemplateFullName, , , False)
        Catch e As System.Exception
            objDisplayManagement.Play()
            objDisplayManagement.Restore()
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String55, e)
            Exit Sub
        End Try

        ' Holds the error from the copy passes so it can be reported only after the base document
        ' is closed and the display restored.
        Dim SettingError As Exception = Nothing

        Try
            With OrderedDoc
                ' The base's first section supplies the reference borders, and its page setup
                ' supplies every other compared value.
                Dim BasePageSetup As PageSetup = .PageSetup
                Dim BaseBorders As Borders = .Sections.Item(1).Borders
                ' Announces which orientation the first pass handles, before any section is
                ' changed.
                Select Case .PageSetup.Orientation
                    Case WdOrientation.wdOrientPortrait
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String381, False, True, False, False)
                    Case WdOrientation.wdOrientLandscape
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String382, False, True, False, False)
                End Select
                ' First pass: only sections whose orientation equals the base's current
                ' orientation are updated.
                Executer_PageSetup(wdCurrentDocument, BasePageSetup, BaseBorders)
                ' Flipping the base lets the second pass reach sections of the other orientation;
                ' a document with portrait and landscape sections gets the portrait ones updated
                ' in one pass and the landscape ones in the other, whichever the template starts
                ' with.
                Select Case .PageSetup.Orientation
                    Case WdOrientation.wdOrientPortrait
                        .PageSetup.Orientation = WdOrientation.wdOrientLandscape
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String382, False, True, False, False)
                    Case WdOrientation.wdOrientLandscape
                        .PageSetup.Orientation = WdOrientation.wdOrientPortrait
                        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String381, False, True, False, False)
                End Select
                Executer_PageSetup(wdCurrentDocument, BasePageSetup, BaseBorders)
            End With
        Catch e As System.Exception
            ' An error in the first pass skips the second pass entirely, so sections of the other
            ' orientation stay unchanged.
            SettingError = e
        Finally
            ' Closing without saving discards the orientation flip, so the template itself is left
            ' as it was.
            OrderedDoc.Close(WdSaveOptions.wdDoNotSaveChanges)
            objDisplayManagement.Play()
            objDisplayManagement.Restore()
        End Try

        ' The success message depends on SettingRange; any other value shows no success message
        ' here, since Executer_PageSetup has already shown its own.
        If IsNothing(SettingError) Then
            Select Case SettingRange
                Case PageSetupRange.AllSection
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String383, True, False, True, False)
                Case PageSetupRange.SelectionsSection
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String384, True, False, True, False)
            End Select
        Else
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String64, SettingError)
        End If

    End Sub

    Private Sub Executer_PageSetup(ByVal wdActiveDocument As Document, ByVal BasePageSetup As PageSetup, ByVal BaseBorders As Borders)
        ' Collects the target sections up front so the progress percentage can be computed from
        ' their count.
        Dim ArrSection As New List(Of Section)

        Select Case SettingRange
            Case PageSetupRange.AllSection
                For Each Section As Section In wdActiveDocument.Sections
                    ArrSection.Add(Section)
                Next

            Case PageSetupRange.SelectionsSection
                ' Only the first section touched by the selection is processed, even when the
                ' selection spans several sections.
                ArrSection.Add(wdActiveDocument.Application.Selection.Sections(1))

            ' With an unknown range each pass ends after a message and changes no section;
            ' FunctionExecuter still runs both passes.
            Case Else
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_ErrorMessage.String65, False, False, True, False)
                Exit Sub

        End Select
        'Value = 1: Progress Bar
        Dim Value As Integer = 1
        ' Value counts sections from 1, so the last iteration reports 100 percent whether or not
        ' that section was changed.
        For Each eSection As Section In ArrSection
            With eSection.PageSetup
                ' Sections of the other orientation are skipped but still advance the progress;
                ' they are handled in the other pass.
                If .Orientation.Equals(BasePageSetup.Orientation) Then
                    ' Each property below is written only when it differs from the base, so a
                    ' section that already matches receives no writes.
                    If sPageSetupSetting.PaperSize Then
                        'Khổ giấy và hướng giấy
                        If .PageWidth <> BasePageSetup.PageWidth Then .PageWidth = BasePageSetup.PageWidth
                        If .PageHeight <> BasePageSetup.PageHeight Then .PageHeight = BasePageSetup.PageHeight
                    End If

                    ' Columns are copied only when the column count differs; a section with the
                    ' same count keeps its own widths and spacing.
                    If sPageSetupSetting.TextColumns Then
                        'Số cột
                        If .TextColumns.Count <> BasePageSetup.TextColumns.Count Then .TextColumns = BasePageSetup.TextColumns
                    End If

                    ' Copies all four margins plus gutter size, position and style.
                    If sPageSetupSetting.PaperMargin Then
                        'Căn lề giấy
                        If .TopMargin <> BasePageSetup.TopMargin Then .TopMargin = BasePageSetup.TopMargin
                        If .BottomMargin <> BasePageSetup.BottomMargin Then .BottomMargin = BasePageSetup.BottomMargin
                        If .LeftMargin <> BasePageSetup.LeftMargin Then .LeftMargin = BasePageSetup.LeftMargin
                        If .RightMargin <> BasePageSetup.RightMargin Then .RightMargin = BasePageSetup.RightMargin
                        If .Gutter <> BasePageSetup.Gutter Then .Gutter = BasePageSetup.Gutter
                        If .GutterPos <> BasePageSetup.GutterPos Then .GutterPos = BasePageSetup.GutterPos
                        If .GutterStyle <> BasePageSetup.GutterStyle Then .GutterStyle = BasePageSetup.GutterStyle
                    End If

                    If sPageSetupSetting.Printing Then
                        'In ấn
                        If .MirrorMargins <> BasePageSetup.MirrorMargins Then .MirrorMargins = BasePageSetup.MirrorMargins
                        If .TwoPagesOnOne <> BasePageSetup.TwoPagesOnOne Then .TwoPagesOnOne = BasePageSetup.TwoPagesOnOne
                        If .BookFoldPrinting <> BasePageSetup.BookFoldPrinting Then .BookFoldPrinting = BasePageSetup.BookFoldPrinting
                        If .BookFoldRevPrinting <> BasePageSetup.BookFoldRevPrinting Then .BookFoldRevPrinting = BasePageSetup.BookFoldRevPrinting
                        If .BookFoldPrintingSheets <> BasePageSetup.BookFoldPrintingSheets Then .BookFoldPrintingSheets = BasePageSetup.BookFoldPrintingSheets
                    End If

                    If sPageSetupSetting.PaperTray Then
                        'Giá trị trang giấy trong máy
                        If .FirstPageTray <> BasePageSetup.FirstPageTray Then .FirstPageTray = BasePageSetup.FirstPageTray
                        If .OtherPagesTray <> BasePageSetup.OtherPagesTray Then .OtherPagesTray = BasePageSetup.OtherPagesTray
                    End If

                    ' Copies SectionStart and SuppressEndnotes.
                    If sPageSetupSetting.Section Then
                        'Thuộc tính section
                        If .SectionStart <> BasePageSetup.SectionStart Then .SectionStart = BasePageSetup.SectionStart
                        If .SuppressEndnotes <> BasePageSetup.SuppressEndnotes Then .SuppressEndnotes = BasePageSetup.SuppressEndnotes
                    End If

                    ' Copies only the odd/even and different-first-page header/footer switches,
                    ' not header or footer content.
                    If sPageSetupSetting.HeaderFooter Then
                        'Header và footer
                        If .OddAndEvenPagesHeaderFooter <> BasePageSetup.OddAndEvenPagesHeaderFooter Then .OddAndEvenPagesHeaderFooter = BasePageSetup.OddAndEvenPagesHeaderFooter
                        If .DifferentFirstPageHeaderFooter <> BasePageSetup.DifferentFirstPageHeaderFooter Then .DifferentFirstPageHeaderFooter = BasePageSetup.DifferentFirstPageHeaderFooter
                    End If

                    If sPageSetupSetting.HeaderFooterDistance Then
                        'Khoảng cách header/footer
                        If .HeaderDistance <> BasePageSetup.HeaderDistance Then .HeaderDistance = BasePageSetup.HeaderDistance
                        If .FooterDistance <> BasePageSetup.FooterDistance Then .FooterDistance = BasePageSetup.FooterDistance
                    End If

                    If sPageSetupSetting.Page Then
                        'Page
                        If .VerticalAlignment <> BasePageSetup.VerticalAlignment Then .VerticalAlignment = BasePageSetup.VerticalAlignment
                    End If

                    ' LineNumbering is reassigned only when its Active switch differs, so a
                    ' section with the same on/off state keeps its own numbering options.
                    If sPageSetupSetting.LineNumbering Then
                        'Line Numbers
                        If .LineNumbering.Active <> BasePageSetup.LineNumbering.Active Then .LineNumbering = BasePageSetup.LineNumbering
                    End If

                    ' LayoutMode is copied before the Chars and Lines steps because those two read
                    ' the section's resulting layout mode.
                    If sPageSetupSetting.PaperLayout Then
                        'Paper Layout
                        If .LayoutMode <> BasePageSetup.LayoutMode Then .LayoutMode = BasePageSetup.LayoutMode
                    End If

                    ' CharsLine is copied only for grid or genko layouts, judged by the section's
                    ' own mode after the PaperLayout step; with PaperLayout off, the section's
                    ' existing mode decides.
                    If sPageSetupSetting.Chars Then
                        'Characters per line changes when .LayoutMode=wdLayoutModeGrid or wdLayoutModeGenko
                        If .LayoutMode = WdLayoutMode.wdLayoutModeGrid Or .LayoutMode = WdLayoutMode.wdLayoutModeGenko Then
                            .CharsLine = BasePageSetup.CharsLine
                        End If
                    End If


                    ' LinesPage is copied for any layout other than the default, again using the
                    ' section's mode after the PaperLayout step.
                    If sPageSetupSetting.Lines Then
                        'Lines/page changes when .LayoutMode<>wdLayoutModeDefault
                        If .LayoutMode <> WdLayoutMode.wdLayoutModeDefault Then
                            .LinesPage = BasePageSetup.LinesPage
                        End If
                    End If


                    ' Each side's border is copied inside its own Try, so a failure on one side
                    ' does not stop the other sides; the shared settings further down are outside
                    ' these blocks, so a failure there ends the pass and reaches
                    ' FunctionExecuter's error handling.
                    If sPageSetupSetting.Border Then
                        'Borders and Shadings
                        With eSection.Borders.Item(WdBorderType.wdBorderLeft)
                            Try
                                If .LineStyle <> BaseBorders.Item(WdBorderType.wdBorderLeft).LineStyle Then .LineStyle = BaseBorders.Item(WdBorderType.wdBorderLeft).LineStyle
                                If .LineWidth <> BaseBorders.Item(WdBorderType.wdBorderLeft).LineWidth Then .LineWidth = BaseBorders.Item(WdBorderType.wdBorderLeft).LineWidth
                                If .Color <> BaseBorders.Item(WdBorderType.wdBorderLeft).Color Then .Color = BaseBorders.Item(WdBorderType.wdBorderLeft).Color
                            Catch ex As Exception

                            End Try
                        End With

                        With eSection.Borders.Item(WdBorderType.wdBorderRight)
                            Try
                                If .LineStyle <> BaseBorders.Item(WdBorderType.wdBorderRight).LineStyle Then .LineStyle = BaseBorders.Item(WdBorderType.wdBorderRight).LineStyle
                                If .LineWidth <> BaseBorders.Item(WdBorderType.wdBorderRight).LineWidth Then .LineWidth = BaseBorders.Item(WdBorderType.wdBorderRight).LineWidth
                                If .Color <> BaseBorders.Item(WdBorderType.wdBorderRight).Color Then .Color = BaseBorders.Item(WdBorderType.wdBorderRight).Color
                            Catch ex As Exception

                            End Try
                        End With

                        With eSection.Borders.Item(WdBorderType.wdBorderTop)
                            Try
                                If .LineStyle <> BaseBorders.Item(WdBorderType.wdBorderTop).LineStyle Then .LineStyle = BaseBorders.Item(WdBorderType.wdBorderTop).LineStyle
                                If .LineWidth <> BaseBorders.Item(WdBorderType.wdBorderTop).LineWidth Then .LineWidth = BaseBorders.Item(WdBorderType.wdBorderTop).LineWidth
                                If .Color <> BaseBorders.Item(WdBorderType.wdBorderTop).Color Then .Color = BaseBorders.Item(WdBorderType.wdBorderTop).Color
                            Catch ex As Exception

                            End Try
                        End With

                        With eSection.Borders.Item(WdBorderType.wdBorderBottom)
                            Try
                                If .LineStyle <> BaseBorders.Item(WdBorderType.wdBorderBottom).LineStyle Then .LineStyle = BaseBorders.Item(WdBorderType.wdBorderBottom).LineStyle
                                If .LineWidth <> BaseBorders.Item(WdBorderType.wdBorderBottom).LineWidth Then .LineWidth = BaseBorders.Item(WdBorderType.wdBorderBottom).LineWidth
                                If .Color <> BaseBorders.Item(WdBorderType.wdBorderBottom).Color Then .Color = BaseBorders.Item(WdBorderType.wdBorderBottom).Color
                            Catch ex As Exception

                            End Try
                        End With

                        ' Settings of the page border as a whole: spacing, whether it is drawn in
                        ' front, whether it encloses header and footer, corner joining, shadow,
                        ' and which pages of the section show it.
                        With eSection.Borders
                            If .DistanceFrom <> BaseBorders.DistanceFrom Then .DistanceFrom = BaseBorders.DistanceFrom
                            If .AlwaysInFront <> BaseBorders.AlwaysInFront Then .AlwaysInFront = BaseBorders.AlwaysInFront
                            If .SurroundHeader <> BaseBorders.SurroundHeader Then .SurroundHeader = BaseBorders.SurroundHeader
                            If .SurroundFooter <> BaseBorders.SurroundFooter Then .SurroundFooter = BaseBorders.SurroundFooter
                            If .JoinBorders <> BaseBorders.JoinBorders Then .JoinBorders = BaseBorders.JoinBorders
                            If .DistanceFromTop <> BaseBorders.DistanceFromTop Then .DistanceFromTop = BaseBorders.DistanceFromTop
                            If .DistanceFromLeft <> BaseBorders.DistanceFromLeft Then .DistanceFromLeft = BaseBorders.DistanceFromLeft
                            If .DistanceFromBottom <> BaseBorders.DistanceFromBottom Then .DistanceFromBottom = BaseBorders.DistanceFromBottom
                            If .DistanceFromRight <> BaseBorders.DistanceFromRight Then .DistanceFromRight = BaseBorders.DistanceFromRight
                            If .Shadow <> BaseBorders.Shadow Then .Shadow = BaseBorders.Shadow
                            If .EnableFirstPageInSection <> BaseBorders.EnableFirstPageInSection Then .EnableFirstPageInSection = BaseBorders.EnableFirstPageInSection
                            If .EnableOtherPagesInSection <> BaseBorders.EnableOtherPagesInSection Then .EnableOtherPagesInSection = BaseBorders.EnableOtherPagesInSection
                        End With
                    End If
                End If
            End With

            'phần tiến trình
            WD_Common.Display_Management.ShowProgress(CInt(CSng(Value / ArrSection.Count) * 100))
            ' Reporting before advancing gives n sections the values 1/n through n/n; with 3
            ' sections CInt turns 33.33, 66.67 and 100 into 33, 67 and 100.
            Value += 1
        Next
        ' Runs after each pass's loop, so a full command calls it once per pass.
        WD_Common.Display_Management.RefreshProgress()
    End Sub

    Public Sub Check_Parameter()

        ' Validation applies only while the Ribbon is visible; otherwise any flag combination,
        ' including all False, passes.
        If Ribbon.Visible Then
            With sPageSetupSetting
                ' The nested checks throw only when every flag in PageSetupSetting is False; a
                ' single True flag at any level skips the throw.
                If .TextColumns = False And .PaperLayout = False And .Chars = False And .Lines = False Then
                    If .PaperMargin = False And .Printing = False And .PaperSize = False And .PaperTray = False Then
                        If .Section = False Then
                            If .HeaderFooter = False And .HeaderFooterDistance = False Then
                                If .Page = False Then
                                    If .LineNumbering = False Then
                                        If .Border = False Then
                                            Throw New Exception(My.Resources.AP_ErrorMessage.String66)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End With
        End If

    End Sub

    Public Sub Change_TemplateSetting()
        'Do Nothing
    End Sub

End Class
