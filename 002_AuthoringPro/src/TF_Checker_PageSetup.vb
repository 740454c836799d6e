' Compares the page setup of each section in the active Word document with the first section of a
' template document and collects one finding object for each property that does not match. Two
' parameter sets, one for portrait and one for landscape sections, decide for each property
' whether it is checked, at what error level, and whether a stored value replaces the template
' value. FunctionExecuter drives the run: it takes the active document, hands its sections to
' PageSetup_Check and returns the collected findings. Before a section's values are read, the
' orientation of the template's first section is switched to match that section, so the template
' is left in the orientation of the last section checked. Progress is reported after each section,
' and the pCancel flag ends the run with an exception.
Imports System.Windows.Forms
Imports Word = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Checker_PageSetup
    Inherits Checker_Core
    Implements ICloneable

#Region "PageSetup Parameter Class"
    ''' <summary>
    ''' Settings for one orientation. PageSetup_Check only examines a section when the matching set
    ''' has Invalid set to True; when it is False, every section of that orientation is skipped
    ''' without any comparison.
    ''' </summary>
    <Serializable()> Public Class PageSetup_Parameter
        Implements ICloneable
        Public Invalid As Boolean

        ''' <summary>
        ''' Each error-level field gates one comparison: ErrorLevel_NoCheck skips it, and any other
        ''' value is passed into the finding that is created on a mismatch.
        ''' </summary>
        Public TextColumns As TF_Checker.TF_Checker_ErrorLevel
        Public LayoutMode As TF_Checker.TF_Checker_ErrorLevel
        Public CharsLine As TF_Checker.TF_Checker_ErrorLevel
        Public LinesPage As TF_Checker.TF_Checker_ErrorLevel

        Public TopMargin As TF_Checker.TF_Checker_ErrorLevel
        Public BottomMargin As TF_Checker.TF_Checker_ErrorLevel
        Public LeftMargin As TF_Checker.TF_Checker_ErrorLevel
        Public RightMargin As TF_Checker.TF_Checker_ErrorLevel
        Public Gutter As TF_Checker.TF_Checker_ErrorLevel
        Public GutterPos As TF_Checker.TF_Checker_ErrorLevel
        ''' <summary>
        ''' One level for five printing properties together: mirror margins, two pages on one, book
        ''' fold, reverse book fold and book fold sheets.
        ''' </summary>
        Public Printing As TF_Checker.TF_Checker_ErrorLevel

        Public PageWidth As TF_Checker.TF_Checker_ErrorLevel
        Public PageHeight As TF_Checker.TF_Checker_ErrorLevel

        Public FirstPageTray As TF_Checker.TF_Checker_ErrorLevel
        Public OtherPagesTray As TF_Checker.TF_Checker_ErrorLevel


        Public SectionStart As TF_Checker.TF_Checker_ErrorLevel
        Public SuppressEndnotes As TF_Checker.TF_Checker_ErrorLevel
        Public OddAndEvenPagesHeaderFooter As TF_Checker.TF_Checker_ErrorLevel
        Public DifferentFirstPageHeaderFooter As TF_Checker.TF_Checker_ErrorLevel
        Public HeaderDistance As TF_Checker.TF_Checker_ErrorLevel
        Public FooterDistance As TF_Checker.TF_Checker_ErrorLevel
        Public VerticalAlignment As TF_Checker.TF_Checker_ErrorLevel
        Public LineNumbering As TF_Checker.TF_Checker_ErrorLevel
        Public Border As TF_Checker.TF_Checker_ErrorLevel

        ''' <summary>
        ''' Created with the instance, so it is never Nothing on a fresh object; CloneCopy relies on
        ''' that when it copies it.
        ''' </summary>
        Public UnTemplateValue As PageSetup_UnTemplateValue = New PageSetup_UnTemplateValue

        ''' <summary>
        ''' MemberwiseClone copies the error levels, which are values, but shares the
        ''' UnTemplateValue reference, so the clone gets its own copy; without it, editing the
        ''' clone's overrides would change the original's.
        ''' </summary>
        Public Function CloneCopy() As PageSetup_Parameter
            Dim newObj As PageSetup_Parameter = CType(Me.Clone(), PageSetup_Parameter)
            Dim PStemp As PageSetup_UnTemplateValue = newObj.UnTemplateValue.CloneCopy()
            newObj.UnTemplateValue = PStemp
            Return newObj
        End Function

        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function

        ''' <summary>
        ''' Optional replacement values: when a b flag is True, the matching property is compared
        ''' against the number stored here instead of the template. Only these ten properties can be
        ''' overridden; all others are always compared with the template.
        ''' </summary>
        <Serializable()> Public Class PageSetup_UnTemplateValue
            Implements ICloneable

            Public bCharsLine As Boolean
            Public bLinesPage As Boolean
            Public bTopMargin As Boolean
            Public bBottomMargin As Boolean
            Public bLeftMargin As Boolean
            Public bRightMargin As Boolean


            Public bPageWidth As Boolean
            Public bPageHeight As Boolean
            Public bHeaderDistance As Boolean
            Public bFooterDistance As Boolean

            ''' <summary>
            ''' The two Integer counts are compared exactly, while the Single values are compared
            ''' with a tolerance of 1 in the units that Word's PageSetup uses (points).
            ''' </summary>
            Public CharsLine As Integer
            Public LinesPage As Integer
            Public TopMargin As Single
            Public BottomMargin As Single
            Public LeftMargin As Single
            Public RightMargin As Single
            Public PageWidth As Single
            Public PageHeight As Single
            Public HeaderDistance As Single
            Public FooterDistance As Single


            ''' <summary>
            ''' Every field is a value type, so the memberwise copy already shares nothing with the
            ''' source.
            ''' </summary>
            Public Function CloneCopy() As PageSetup_UnTemplateValue
                Return CType(Me.Clone(), PageSetup_UnTemplateValue)
            End Function

            Public Function Clone() As Object Implements System.ICloneable.Clone
                Return Me.MemberwiseClone()
            End Function
        End Class

    End Class

#End Region

#Region "Member Declaration"
    Public Portrait As PageSetup_Parameter = New PageSetup_Parameter
    Public Landscape As PageSetup_Parameter = New PageSetup_Parameter

#End Region

    ''' <summary>
    ''' Rebinds wdDoc to the currently active document on every run, so a checker that was cloned or
    ''' deserialized still reads the right document.
    ''' </summary>
    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim ErrList As List(Of iConverter) = New List(Of iConverter)

        wdDoc = wdApp.ActiveDocument
        Display_Management.ShowMessage(My.Resources.AP_Message.String551, False, True, True, False)
        ErrList.AddRange(PageSetup_Check(wdDoc.Sections))
        Display_Management.RefreshProgress()
        Return ErrList
    End Function
    ''' <summary>
    ''' The live COM document is kept out of serialization and set again by FunctionExecuter before
    ''' it is used.
    ''' </summary>
    <NonSerialized()> Private wdDoc As Word.Document
    ''' <summary>
    ''' Set through pCancel and read once per section, after the progress update, so a cancel takes
    ''' effect at the next section boundary.
    ''' </summary>
    Private Cancel As Boolean = False
    ''' <summary>
    ''' Walks the sections in order and picks the portrait or landscape settings and template values
    ''' for each one. For each enabled property it adds a finding that carries the error level, the
    ''' section and the expected value.
    ''' </summary>
    Private Function PageSetup_Check(ByVal Sections As Word.Sections) As List(Of iConverter)
        Dim sTotal As Integer
        Dim ErrList As List(Of iConverter) = New List(Of iConverter)
        Dim sNum As Integer = 0
        Dim PSetup_Tpl As Word.PageSetup
        Dim PSetupCheck As PageSetup_Parameter

        sTotal = Sections.Count

        For Each wdSect As Word.Section In Sections
            PSetup_Tpl = Nothing
            PSetupCheck = Nothing
            ' Setting the template's orientation first makes its page width, height and margins
            ' reflect the same orientation as the section being checked, so portrait sections are
            ' not measured against landscape dimensions.
            Select Case wdSect.PageSetup.Orientation
                Case Word.WdOrientation.wdOrientPortrait
                    ucChecker.wdTemplateDoc.Sections.First.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
                    PSetup_Tpl = ucChecker.wdTemplateDoc.Sections.First.PageSetup
                    PSetupCheck = Portrait


                Case Word.WdOrientation.wdOrientLandscape
                    ucChecker.wdTemplateDoc.Sections.First.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
                    PSetup_Tpl = ucChecker.wdTemplateDoc.Sections.First.PageSetup
                    PSetupCheck = Landscape
            End Select

            ' A disabled orientation still falls through to nextipage, so the progress count and
            ' the cancel check run for skipped sections too.
            If PSetupCheck.Invalid = False Then
                GoTo nextipage
            End If

            With wdSect.PageSetup
                If PSetupCheck.PageWidth <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bPageWidth = False Then
                        ' A difference of up to 1 point either way passes. For example, a template
                        ' width of 595 against a section width of 595.8 gives -0.8 and passes,
                        ' while 593.5 gives 1.5 and adds a finding with 595 as the expected value.
                        If PSetup_Tpl.PageWidth - .PageWidth < -1 Or PSetup_Tpl.PageWidth - .PageWidth > 1 Then ErrList.Add(New TF_Converter_PageSetup_PageWidth(PSetupCheck.PageWidth, wdSect, PSetup_Tpl.PageWidth))
                    Else
                        ' With the override flag set, the same 1-point tolerance is measured
                        ' against the stored width, and the finding carries the stored value
                        ' instead of the template's.
                        If PSetupCheck.UnTemplateValue.PageWidth - .PageWidth < -1 Or PSetupCheck.UnTemplateValue.PageWidth - .PageWidth > 1 Then ErrList.Add(New TF_Converter_PageSetup_PageWidth(PSetupCheck.PageWidth, wdSect, PSetupCheck.UnTemplateValue.PageWidth))
                    End If
                End If

                If PSetupCheck.PageHeight <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bPageHeight = False Then
                        If PSetup_Tpl.PageHeight - .PageHeight < -1 Or PSetup_Tpl.PageHeight - .PageHeight > 1 Then ErrList.Add(New TF_Converter_PageSetup_PageHeight(PSetupCheck.PageHeight, wdSect, PSetup_Tpl.PageHeight))
                    Else
                        If PSetupCheck.UnTemplateValue.PageHeight - .PageHeight < -1 Or PSetupCheck.UnTemplateValue.PageHeight - .PageHeight > 1 Then ErrList.Add(New TF_Converter_PageSetup_PageHeight(PSetupCheck.PageHeight, wdSect, PSetupCheck.UnTemplateValue.PageHeight))
                    End If
                End If

                If PSetupCheck.TextColumns <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' Only the number of columns is compared; column widths and spacing are not
                    ' looked at.
                    If PSetup_Tpl.TextColumns.Count <> .TextColumns.Count Then ErrList.Add(New TF_Converter_PageSetup_TextColumns(PSetupCheck.TextColumns, wdSect, PSetup_Tpl.TextColumns.Count))
                End If

                If PSetupCheck.TopMargin <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bTopMargin = False Then
                        If PSetup_Tpl.TopMargin - .TopMargin < -1 Or PSetup_Tpl.TopMargin - .TopMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_TopMargin(PSetupCheck.TopMargin, wdSect, PSetup_Tpl.TopMargin))
                    Else
                        If PSetupCheck.UnTemplateValue.TopMargin - .TopMargin < -1 Or PSetupCheck.UnTemplateValue.TopMargin - .TopMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_TopMargin(PSetupCheck.TopMargin, wdSect, PSetupCheck.UnTemplateValue.TopMargin))
                    End If
                End If

                If PSetupCheck.BottomMargin <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bBottomMargin = False Then
                        If PSetup_Tpl.BottomMargin - .BottomMargin < -1 Or PSetup_Tpl.BottomMargin - .BottomMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_BottomMargin(PSetupCheck.BottomMargin, wdSect, PSetup_Tpl.BottomMargin))
                    Else
                        If PSetupCheck.UnTemplateValue.BottomMargin - .BottomMargin < -1 Or PSetupCheck.UnTemplateValue.BottomMargin - .BottomMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_BottomMargin(PSetupCheck.BottomMargin, wdSect, PSetupCheck.UnTemplateValue.BottomMargin))
                    End If
                End If

                If PSetupCheck.LeftMargin <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bLeftMargin = False Then
                        If PSetup_Tpl.LeftMargin - .LeftMargin < -1 Or PSetup_Tpl.LeftMargin - .LeftMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_LeftMargin(PSetupCheck.LeftMargin, wdSect, PSetup_Tpl.LeftMargin))
                    Else
                        If PSetupCheck.UnTemplateValue.LeftMargin - .LeftMargin < -1 Or PSetupCheck.UnTemplateValue.LeftMargin - .LeftMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_LeftMargin(PSetupCheck.LeftMargin, wdSect, PSetupCheck.UnTemplateValue.LeftMargin))
                    End If
                End If

                If PSetupCheck.RightMargin <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bRightMargin = False Then
                        If PSetup_Tpl.RightMargin - .RightMargin < -1 Or PSetup_Tpl.RightMargin - .RightMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_RightMargin(PSetupCheck.RightMargin, wdSect, PSetup_Tpl.RightMargin))
                    Else
                        If PSetupCheck.UnTemplateValue.RightMargin - .RightMargin < -1 Or PSetupCheck.UnTemplateValue.RightMargin - .RightMargin > 1 Then ErrList.Add(New TF_Converter_PageSetup_RightMargin(PSetupCheck.RightMargin, wdSect, PSetupCheck.UnTemplateValue.RightMargin))
                    End If
                End If

                If PSetupCheck.Gutter <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' Gutter and the later properties in this block have no override and no
                    ' tolerance: any difference at all from the template produces a finding.
                    If PSetup_Tpl.Gutter <> .Gutter Then ErrList.Add(New TF_Converter_PageSetup_Gutter(PSetupCheck.Gutter, wdSect, PSetup_Tpl.Gutter))
                End If

                If PSetupCheck.GutterPos <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.GutterPos <> .GutterPos Then ErrList.Add(New TF_Converter_PageSetup_GutterPos(PSetupCheck.GutterPos, wdSect, PSetup_Tpl.GutterPos))
                End If

                If PSetupCheck.Printing <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' If any one of the five printing properties differs, a single finding is
                    ' added, and it receives the whole template PageSetup instead of one value.
                    If PSetup_Tpl.MirrorMargins <> .MirrorMargins Or PSetup_Tpl.TwoPagesOnOne <> .TwoPagesOnOne Or PSetup_Tpl.BookFoldPrinting <> .BookFoldPrinting Or PSetup_Tpl.BookFoldRevPrinting <> .BookFoldRevPrinting Or PSetup_Tpl.BookFoldPrintingSheets <> .BookFoldPrintingSheets Then ErrList.Add(New TF_Converter_PageSetup_Printing(PSetupCheck.Printing, wdSect, PSetup_Tpl))
                End If

                If PSetupCheck.FirstPageTray <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.FirstPageTray <> .FirstPageTray Then ErrList.Add(New TF_Converter_PageSetup_FirstPageTray(PSetupCheck.FirstPageTray, wdSect, PSetup_Tpl.FirstPageTray))
                End If

                If PSetupCheck.OtherPagesTray <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.OtherPagesTray <> .OtherPagesTray Then ErrList.Add(New TF_Converter_PageSetup_OtherPagesTray(PSetupCheck.OtherPagesTray, wdSect, PSetup_Tpl.OtherPagesTray))
                End If

                If PSetupCheck.SectionStart <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.SectionStart <> .SectionStart Then ErrList.Add(New TF_Converter_PageSetup_SectionStart(PSetupCheck.SectionStart, wdSect, PSetup_Tpl.SectionStart))
                End If

                If PSetupCheck.SuppressEndnotes <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.SuppressEndnotes <> .SuppressEndnotes Then ErrList.Add(New TF_Converter_PageSetup_SuppressEndnotes(PSetupCheck.SuppressEndnotes, wdSect, PSetup_Tpl.SuppressEndnotes))
                End If

                If PSetupCheck.OddAndEvenPagesHeaderFooter <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.OddAndEvenPagesHeaderFooter <> .OddAndEvenPagesHeaderFooter Then ErrList.Add(New TF_Converter_PageSetup_OddAndEvenPagesHeaderFooter(PSetupCheck.OddAndEvenPagesHeaderFooter, wdSect, PSetup_Tpl.OddAndEvenPagesHeaderFooter))
                End If

                If PSetupCheck.DifferentFirstPageHeaderFooter <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.DifferentFirstPageHeaderFooter <> .DifferentFirstPageHeaderFooter Then ErrList.Add(New TF_Converter_PageSetup_DifferentFirstPageHeaderFooter(PSetupCheck.DifferentFirstPageHeaderFooter, wdSect, PSetup_Tpl.DifferentFirstPageHeaderFooter))
                End If

                If PSetupCheck.HeaderDistance <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bHeaderDistance = False Then
                        If PSetup_Tpl.HeaderDistance - .HeaderDistance < -1 Or PSetup_Tpl.HeaderDistance - .HeaderDistance > 1 Then ErrList.Add(New TF_Converter_PageSetup_HeaderDistance(PSetupCheck.HeaderDistance, wdSect, PSetup_Tpl.HeaderDistance))
                    Else
                        If PSetupCheck.UnTemplateValue.HeaderDistance - .HeaderDistance < -1 Or PSetupCheck.UnTemplateValue.HeaderDistance - .HeaderDistance > 1 Then ErrList.Add(New TF_Converter_PageSetup_HeaderDistance(PSetupCheck.HeaderDistance, wdSect, PSetupCheck.UnTemplateValue.HeaderDistance))
                    End If
                End If

                If PSetupCheck.FooterDistance <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bFooterDistance = False Then
                        If PSetup_Tpl.FooterDistance - .FooterDistance < -1 Or PSetup_Tpl.FooterDistance - .FooterDistance > 1 Then ErrList.Add(New TF_Converter_PageSetup_FooterDistance(PSetupCheck.FooterDistance, wdSect, PSetup_Tpl.FooterDistance))
                    Else
                        If PSetupCheck.UnTemplateValue.FooterDistance - .FooterDistance < -1 Or PSetupCheck.UnTemplateValue.FooterDistance - .FooterDistance > 1 Then ErrList.Add(New TF_Converter_PageSetup_FooterDistance(PSetupCheck.FooterDistance, wdSect, PSetupCheck.UnTemplateValue.FooterDistance))
                    End If
                End If

                If PSetupCheck.VerticalAlignment <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.VerticalAlignment <> .VerticalAlignment Then ErrList.Add(New TF_Converter_PageSetup_VerticalAlignment(PSetupCheck.VerticalAlignment, wdSect, PSetup_Tpl.VerticalAlignment))
                End If

                If PSetupCheck.LineNumbering <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' Only whether line numbering is switched on is compared, not its start,
                    ' interval or restart settings.
                    If PSetup_Tpl.LineNumbering.Active <> .LineNumbering.Active Then ErrList.Add(New TF_Converter_PageSetup_LineNumbering(PSetupCheck.LineNumbering, wdSect, PSetup_Tpl.LineNumbering.Active))
                End If

                If PSetupCheck.LayoutMode <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetup_Tpl.LayoutMode <> .LayoutMode Then ErrList.Add(New TF_Converter_PageSetup_LayoutMode(PSetupCheck.LayoutMode, wdSect, PSetup_Tpl.LayoutMode))
                End If

                If PSetupCheck.CharsLine <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bCharsLine = False Then
                        ' Characters per line is an Integer and must match exactly; there is no
                        ' tolerance as there is for margins.
                        If PSetup_Tpl.CharsLine <> .CharsLine Then ErrList.Add(New TF_Converter_PageSetup_CharsLine(PSetupCheck.CharsLine, wdSect, PSetup_Tpl.CharsLine))
                    Else
                        If PSetupCheck.UnTemplateValue.CharsLine <> .CharsLine Then
                            ErrList.Add(New TF_Converter_PageSetup_CharsLine(PSetupCheck.CharsLine, wdSect, PSetupCheck.UnTemplateValue.CharsLine))
                        End If
                    End If
                End If

                If PSetupCheck.LinesPage <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    If PSetupCheck.UnTemplateValue.bLinesPage = False Then
                        If PSetup_Tpl.LinesPage <> .LinesPage Then ErrList.Add(New TF_Converter_PageSetup_LinesPage(PSetupCheck.LinesPage, wdSect, PSetup_Tpl.LinesPage))
                    Else
                        If PSetupCheck.UnTemplateValue.LinesPage <> .LinesPage Then
                            ErrList.Add(New TF_Converter_PageSetup_LinesPage(PSetupCheck.LinesPage, wdSect, PSetupCheck.UnTemplateValue.LinesPage))
                        End If
                    End If
                End If

                If PSetupCheck.Border <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' Sections(1) and Sections.First are the same section in Word's one-based
                    ' collection. The comparison uses the result of BorderExists for each side,
                    ' and the finding stores the template's result as a string.
                    If BorderExists(ucChecker.wdTemplateDoc.Sections(1).Borders) <> BorderExists(wdSect.Borders) Then
                        ErrList.Add(New TF_Converter_PageSetup_Border(PSetupCheck.Border, wdSect, BorderExistsToString(ucChecker.wdTemplateDoc.Sections.First.Borders)))
                    End If
                End If

            End With

' Reached by both checked and skipped sections. DoEvents keeps the form responsive, so a cancel
' request can be set between sections.
nextipage:
            Windows.Forms.Application.DoEvents()
            sNum += 1
            ' The fraction is converted to Single before scaling. For example, 2 of 3 sections
            ' gives 66.67, which CInt rounds to 67, and the last section always gives 100.
            Display_Management.ShowProgress(CInt(CSng(sNum / sTotal) * 100))
            ' Throwing drops the findings gathered so far; the caller receives the exception
            ' instead of a partial list.
            If Cancel = True Then Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next
        Return ErrList
    End Function

    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Cancel = value
        End Set
    End Property
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Makes a copy whose two parameter sets, and their UnTemplateValue objects, belong only to the
    ''' copy; the shallow Clone alone would leave both checkers editing the same settings.
    ''' </summary>
    Public Overrides Function CloneCopy() As iChecker
        Dim newObj As TF_Checker_PageSetup = CType(Me.Clone(), TF_Checker_PageSetup)
        Dim portraitTemp As PageSetup_Parameter = newObj.Portrait.CloneCopy()
        newObj.Portrait = portraitTemp
        Dim landscapeTemp As PageSetup_Parameter = newObj.Landscape.CloneCopy()
        newObj.Landscape = landscapeTemp
        Return newObj
    End Function

    ''' <summary>
    ''' Shallow copy only; Portrait and Landscape are still shared until CloneCopy replaces them.
    ''' </summary>
    Public Overloads Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone()
    End Function
    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String310
        End Get
    End Property
    ''' <summary>
    ''' Only index 0 is read, matching the single entry that SubCheckerNames returns. If that entry
    ''' is False, both orientations are switched off, PageSetup_Check skips every section, and
    ''' Invalid returns False.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        If Not SubCheckerArray(0) Then
            Portrait.Invalid = False
            Landscape.Invalid = False
        End If
    End Sub
    ''' <summary>
    ''' True when at least one orientation is enabled for checking.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            If Portrait.Invalid Then Return True
            If Landscape.Invalid Then Return True
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Lists a single sub-checker, which DisabledSubChecker reads back as index 0.
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            Dim TmpList As List(Of TF_Checker.MenuItem) = New List(Of TF_Checker.MenuItem)
            TmpList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String552, True))
            Return TmpList
        End Get
    End Property

    ''' <summary>
    ''' Returns at most one entry, the same text whichever orientation is enabled, and an empty list
    ''' when both are disabled.
    ''' </summary>
    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            Dim TmpList As List(Of String) = New List(Of String)
            If Portrait.Invalid = True Then
                TmpList.Add(My.Resources.AP_Message.String268)
                Return TmpList
            End If
            If Landscape.Invalid = True Then
                TmpList.Add(My.Resources.AP_Message.String268)
                Return TmpList
            End If

            Return TmpList
        End Get
    End Property

End Class
