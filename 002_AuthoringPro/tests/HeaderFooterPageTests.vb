Imports System.Reflection
Imports System.Resources
Imports System.Windows.Forms
Imports WordHost
Imports Xunit
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The Utility group's header/footer, break, rotate-page and page-setup buttons (TF_HeaderFooter,
''' TF_PageBreak, TF_RotatePage, TF_PageSetup), clicked in the host on a Free install.
''' </summary>
Public Class HeaderFooterPageTests
    Implements IDisposable

    ''' <summary>
    ''' Set by Start, or directly by the page-setup test; it stays Nothing when InstallFree or
    ''' Host.Start throws, which is why Dispose checks it before stopping.
    ''' </summary>
    Private Host As Host
    ''' <summary>
    ''' Page setup text added to a "#section " line, so a section starts turned: 792 points wide by
    ''' 612 high, the values the rotate and page-setup tests assert.
    ''' </summary>
    Private Const Landscape As String = "Orientation=wdOrientLandscape;PageWidth=792;PageHeight=612"

    ''' <summary>
    ''' The install must come first, because the new document is made from the template in the
    ''' install folder; the returned document is the host's own, so later asserts read what the
    ''' buttons changed.
    ''' </summary>
    Private Function Start(ByVal ParamArray Lines() As String) As Word.Document
        TestHome.InstallFree()
        Host = Host.Start(TestHome.NewDocument(TestHome.InstallFolder & "Authoring Pro.dotm", Lines))
        Return Host.Document
    End Function

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so every test stops its
    ''' own Word.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Host IsNot Nothing Then Host.Stop()
    End Sub

    ''' <summary>
    ''' Clicks the button and answers the modal windows it opens as a user would: window n gets
    ''' answer n, the names of options to check and texts of buttons to click ("optPrintCopy|OK").
    ''' A window beyond the answers is closed. Returns the message boxes' texts and the other
    ''' windows' titles.
    ''' </summary>
    Private Function ClickAnswering(ByVal Button As String, ByVal ParamArray Answers() As String) As List(Of String)
        ' One entry for each modal window met, in order; its count is also the index of the next
        ' answer, so window 1 gets Answers(0).
        Dim Seen As New List(Of String)
        ' A window stays open across several ticks until the click closes it; Add returns False
        ' for a window already seen, so each window is recorded and answered once.
        Dim Answered As New HashSet(Of Form)
        ' A Windows Forms timer ticks on the UI thread, so it still runs while Host.Click sits in
        ' the dialog's modal message loop.
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick,
            Sub()
                ' The last visible modal form in OpenForms is taken as the dialog that came up
                ' most recently.
                Dim Window As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                If Window Is Nothing OrElse Not Answered.Add(Window) Then Exit Sub
                ' Message boxes keep their text in the non-public msgbox_text field; a window
                ' without it is recorded by its title.
                Dim Message As FieldInfo = Window.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Seen.Add(If(Message Is Nothing, Window.Text, CStr(Message.GetValue(Window))))
                ' A window beyond the answers is still added to Seen before it is closed. With one
                ' answer, a second window makes the count 2 > 1, and a later Assert.Single fails.
                If Seen.Count > Answers.Length Then Window.Close() : Exit Sub
                ' Parts act in order: "optPrintCopy|OK" checks the option and then clicks OK. The
                ' order matters because OK closes the window.
                For Each Part As String In Answers(Seen.Count - 1).Split("|"c)
                    ' A part matches a control's name or a button's text with the "&" mnemonic
                    ' removed. First throws when nothing matches.
                    Dim Target As Control = All(Window).First(Function(c) c.Name = Part OrElse (TypeOf c Is Button AndAlso c.Text.Replace("&", "") = Part))
                    ' Only radio buttons and buttons are acted on; any other control matched by
                    ' name is found but left as it is.
                    If TypeOf Target Is RadioButton Then CType(Target, RadioButton).Checked = True
                    If TypeOf Target Is Button Then CType(Target, Button).PerformClick()
                Next
            End Sub
        ' The timer has to run before the click, since the dialogs open inside it. Disposing it in
        ' Finally keeps it from answering windows in later steps, even when the click throws.
        Ticker.Start()
        Try
            Host.Click(Button)
        Finally
            Ticker.Dispose()
        End Try
        Return Seen
    End Function

    ''' <summary>
    ''' Depth first: each control comes just before its descendants, so controls nested in panels or
    ''' group boxes are found too.
    ''' </summary>
    Private Shared Function All(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>
    ''' Sections are numbered from 1. Only the primary header is read, not first-page or even-page
    ''' headers.
    ''' </summary>
    Private Shared Function Header(ByVal Doc As Word.Document, ByVal Section As Integer) As Word.HeaderFooter
        Return Doc.Sections(Section).Headers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
    End Function

    Private Shared Function Footer(ByVal Doc As Word.Document, ByVal Section As Integer) As Word.HeaderFooter
        Return Doc.Sections(Section).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary)
    End Function

    ''' <summary>
    ''' Joins the shape names with commas, or returns "" when there are none. Tests join several of
    ''' these results to check that all the parts are empty at once.
    ''' </summary>
    Private Shared Function ShapeNames(ByVal Part As Word.HeaderFooter) As String
        Return String.Join(",", Part.Shapes.Cast(Of Word.Shape).Select(Function(s) s.Name))
    End Function

    ''' <summary>
    ''' Section 1 (portrait) with its header and footer, section 2 landscape with a header of its
    ''' own, section 3 portrait.
    ''' </summary>
    Private Function StartThreeSections() As Word.Document
        Return Start("#header 1" & vbTab & "0", "Header" & vbTab & "Report title", "#end",
                     "#footer 1" & vbTab & "0", "Footer" & vbTab & "Company", "#end",
                     "Normal" & vbTab & "One", "#section " & vbTab & "0" & vbTab & "1",
                     "#header 1" & vbTab & "0", "Header" & vbTab & "Old header", "#end",
                     "Normal" & vbTab & "Two", "#section " & Landscape & vbTab & "0" & vbTab & "1",
                     "Normal" & vbTab & "Three")
    End Function

    <Fact>
    Public Sub EditHeaderAndFooter_MoveTheViewToTheCurrentSectionsHeaderAndFooter()
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One", "#section " & vbTab & "0" & vbTab & "1",
                                         "#header 1" & vbTab & "0", "Header" & vbTab & "Second header", "#end",
                                         "#footer 1" & vbTab & "0", "Footer" & vbTab & "Second footer", "#end",
                                         "Normal" & vbTab & "Two")
        ' Selecting paragraph 2 puts the selection in the second section, so the buttons have to
        ' reach that section's header and footer, not the first section's.
        Doc.Paragraphs(2).Range.Select()
        Host.Click("btnEditHeader")
        Assert.Equal(Word.WdSeekView.wdSeekCurrentPageHeader, Doc.ActiveWindow.ActivePane.View.SeekView)
        Assert.Equal("Second header" & vbCr, Host.Application.Selection.Paragraphs(1).Range.Text)
        Host.Click("btnEditFooter")
        Assert.Equal(Word.WdSeekView.wdSeekCurrentPageFooter, Doc.ActiveWindow.ActivePane.View.SeekView)
        Assert.Equal("Second footer" & vbCr, Host.Application.Selection.Paragraphs(1).Range.Text)
    End Sub

    <Fact>
    Public Sub PrintCopy_GivesEverySectionTheFirstHeaderAndFooter_AsTextBoxesOnPagesOfTheOtherOrientation()
        Dim Doc As Word.Document = StartThreeSections()
        ' Tracking is on before the click, so the end of the test can show that nothing was
        ' recorded as a revision and that the setting came back.
        Doc.TrackRevisions = True
        ' The answer checks the print-copy option and clicks OK; Assert.Single shows that no
        ' further window, such as a message, came up.
        Dim Seen As List(Of String) = ClickAnswering("btnCopyHeaderFooter", "optPrintCopy|OK")
        Assert.Single(Seen)
        ' Section 3 has section 1's orientation: the header and footer themselves, no boxes.
        Assert.Equal("Report title" & vbCr, Header(Doc, 3).Range.Text)
        Assert.Equal("Company" & vbCr, Footer(Doc, 3).Range.Text)
        ' The joined result is "" only if section 1's header and footer and section 3's header all
        ' have no shapes.
        Assert.Equal("", ShapeNames(Header(Doc, 1)) & ShapeNames(Footer(Doc, 1)) & ShapeNames(Header(Doc, 3)))
        ' The landscape section: its own copy, the text only in the rotated boxes.
        Assert.False(Header(Doc, 2).LinkToPrevious)
        Assert.DoesNotContain("Report title", Header(Doc, 2).Range.Text)
        Assert.DoesNotContain("Old header", Header(Doc, 2).Range.Text)
        Dim HeaderBox As Word.Shape = Header(Doc, 2).Shapes(1)
        Assert.Equal("CopyTextHeaderShape", HeaderBox.Name)
        Assert.StartsWith("Report title" & vbCr, HeaderBox.TextFrame.TextRange.Text)
        Assert.NotEqual(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, HeaderBox.Orientation)
        Assert.Equal("CopyTextFooterShape", ShapeNames(Footer(Doc, 2)))
        Assert.StartsWith("Company" & vbCr, Footer(Doc, 2).Shapes(1).TextFrame.TextRange.Text)
        ' Tracked changes were off while it ran, and are on again.
        Assert.Equal(0, Doc.Revisions.Count)
        Assert.True(Doc.TrackRevisions)
    End Sub

    <Fact>
    Public Sub NormalCopy_LinksEverySectionToTheFirst_AndRemovesTheBoxesOfAPrintCopy()
        Dim Doc As Word.Document = StartThreeSections()
        ClickAnswering("btnCopyHeaderFooter", "optPrintCopy|OK")
        ' Run after a print copy has made boxes; the second click must answer one window only.
        Assert.Single(ClickAnswering("btnCopyHeaderFooter", "optNormalCopy|OK"))
        For Section As Integer = 2 To 3
            Assert.True(Header(Doc, Section).LinkToPrevious)
            Assert.True(Footer(Doc, Section).LinkToPrevious)
            Assert.Equal("Report title" & vbCr, Header(Doc, Section).Range.Text)
            Assert.Equal("", ShapeNames(Header(Doc, Section)) & ShapeNames(Footer(Doc, Section)))
        Next
        ' Editing section 1's header and seeing the change in section 2 shows that a live link was
        ' made, not only a copy of the same text.
        Header(Doc, 1).Range.Text = "New title"
        Assert.Equal("New title" & vbCr, Header(Doc, 2).Range.Text)
    End Sub

    <Fact>
    Public Sub CopyHeaderFooter_WithOneSection_SaysThereIsNoOtherSectionAndAsksNothing()
        Dim Doc As Word.Document = Start("#header 1" & vbTab & "0", "Header" & vbTab & "Report title", "#end", "Normal" & vbTab & "One")
        Dim Seen As List(Of String) = ClickAnswering("btnCopyHeaderFooter", "OK")
        ' The expected text comes from the add-in's own message resources, so the test does not
        ' depend on the wording or language.
        Dim Messages As New ResourceManager("Authoring_Pro.AP_ErrorMessage", GetType(Authoring_Pro.TF_Core).Assembly)
        ' The list must hold exactly this one message, which the "OK" answer closes; no option
        ' dialog follows.
        Assert.Equal({Messages.GetString("String46")}, Seen)
        Assert.Equal(1, Doc.Sections.Count)
        Assert.Equal(0, Header(Doc, 1).Shapes.Count)
    End Sub

    <Fact>
    Public Sub PageBreakBefore_TurnsTheParagraphsBreakOnAndOff()
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One", "Normal" & vbTab & "Two")
        Doc.Paragraphs(2).Range.Select()
        Host.Click("btnPageBreakBefore")
        ' PageBreakBefore comes back as an Integer (Word's True is -1), so it is compared with 0,
        ' not True.
        Assert.NotEqual(0, Doc.Paragraphs(2).PageBreakBefore)
        Assert.Equal(0, Doc.Paragraphs(1).PageBreakBefore)
        Host.Click("btnPageBreakBefore")
        Assert.Equal(0, Doc.Paragraphs(2).PageBreakBefore)
    End Sub

    <Fact>
    Public Sub HardBreak_InsertsAPageBreakBeforeTheSelectedText()
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One Two")
        ' In "One Two", offsets 4 to 7 cover "Two", so the break has to land between "One " and
        ' "Two".
        Doc.Range(4, 7).Select()
        Host.Click("btnHardBreak")
        ' Chr(12) is the character Word uses for a manual page break.
        Assert.Equal("One " & Chr(12) & "Two" & vbCr, Doc.Content.Text)
        Assert.Equal(2, Doc.Content.Information(Word.WdInformation.wdNumberOfPagesInDocument))
    End Sub

    <Fact>
    Public Sub SectionBreak_StartsANewSectionOnANewPage()
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One", "Normal" & vbTab & "Two")
        ' Paragraph 1 "One" plus its mark fills offsets 0 to 3, so offset 4 is an insertion point
        ' at the start of "Two".
        Doc.Range(4, 4).Select()
        Host.Click("btnSectionBreak")
        Assert.Equal(2, Doc.Sections.Count)
        Assert.Equal("Two" & vbCr, Doc.Sections(2).Range.Text)
        Assert.Equal(Word.WdSectionStart.wdSectionNewPage, Doc.Sections(2).PageSetup.SectionStart)
    End Sub

    <Fact>
    Public Sub Breaks_InATable_AreRefusedWithTheSelectionsMessage()
        Dim Doc As Word.Document = Start("#table 1 2", "Normal" & vbTab & "A", "Normal" & vbTab & "B", "Normal" & vbTab & "After")
        ' Offset 0 is the start of the document, inside the table made by the first line.
        Doc.Range(0, 0).Select()
        Dim Messages As New ResourceManager("Authoring_Pro.AP_ErrorMessage", GetType(Authoring_Pro.TF_Core).Assembly)
        ' The section break is refused with the message shown, and the document still has one
        ' section.
        Assert.Equal({Messages.GetString("String16")}, ClickAnswering("btnSectionBreak", "OK"))
        Assert.Equal(1, Doc.Sections.Count)
    End Sub

    <Fact>
    Public Sub RotateNewPage_PutsTheSelectionInALandscapeSectionOfItsOwn()
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One", "Normal" & vbTab & "Two", "Normal" & vbTab & "Three")
        ' Tracking is on, so the zero revision count at the end shows that the rotation ran
        ' without tracked changes.
        Doc.TrackRevisions = True
        Doc.Paragraphs(2).Range.Select()
        Host.Click("btnRotateNewPage")
        ' Three sections: the text before the selection, the selected paragraph, and the text
        ' after it.
        Assert.Equal(3, Doc.Sections.Count)
        Assert.Equal("Two" & vbCr, Doc.Sections(2).Range.Paragraphs(1).Range.Text)
        Assert.Equal(Word.WdOrientation.wdOrientLandscape, Doc.Sections(2).PageSetup.Orientation)
        Assert.Equal(792.0F, Doc.Sections(2).PageSetup.PageWidth)
        Assert.Equal(Word.WdOrientation.wdOrientPortrait, Doc.Sections(1).PageSetup.Orientation)
        Assert.Equal(Word.WdOrientation.wdOrientPortrait, Doc.Sections(3).PageSetup.Orientation)
        Assert.Equal("Three" & vbCr, Doc.Sections(3).Range.Text)
        Assert.Equal(0, Doc.Revisions.Count)
    End Sub

    <Fact>
    Public Sub RotateNewPage_AtAnInsertionPointTurnsOnlyTheNewSection()
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One", "Normal" & vbTab & "Two")
        ' as a row of the host's list leaves it: the insertion point at the end of the paragraph's text
        Dim EndOfOne As Integer = Doc.Paragraphs(1).Range.End - 1
        ' Set through the window's selection, as the host's list does, instead of Select on a
        ' range.
        Doc.ActiveWindow.Selection.SetRange(EndOfOne, EndOfOne)
        Host.Click("btnRotateNewPage")
        ' An insertion point still splits the document into three sections; "Two" stays in the
        ' portrait third section.
        Assert.Equal(3, Doc.Sections.Count)
        Assert.Equal(Word.WdOrientation.wdOrientLandscape, Doc.Sections(2).PageSetup.Orientation)
        Assert.Equal(Word.WdOrientation.wdOrientPortrait, Doc.Sections(3).PageSetup.Orientation)
        Assert.Contains("Two", Doc.Sections(3).Range.Text)
    End Sub

    <Fact>
    Public Sub RotateNowPage_TurnsOnlyTheSelectionsSection()
        ' Two sections, so a rotation that spreads to the first one would show up.
        Dim Doc As Word.Document = Start("Normal" & vbTab & "One", "#section " & vbTab & "0" & vbTab & "1", "Normal" & vbTab & "Two")
        Doc.Sections(2).Range.Paragraphs(1).Range.Select()
        Host.Click("btnRotateNowPage")
        Assert.Equal(Word.WdOrientation.wdOrientLandscape, Doc.Sections(2).PageSetup.Orientation)
        ' After turning, the height is 612, the width of the portrait page: width and height have
        ' been swapped.
        Assert.Equal(612.0F, Doc.Sections(2).PageSetup.PageHeight)
        Assert.Equal(Word.WdOrientation.wdOrientPortrait, Doc.Sections(1).PageSetup.Orientation)
        ' A second click turns the same section back, so the button toggles.
        Host.Click("btnRotateNowPage")
        Assert.Equal(Word.WdOrientation.wdOrientPortrait, Doc.Sections(2).PageSetup.Orientation)
    End Sub

    <Fact>
    Public Sub PageSetup_TakesTheTemplatesMarginsToSectionsOfBothOrientations()
        TestHome.InstallFree()
        ' Appended to the installed template before the host starts, so the document made from it
        ' sees template margins of 90, 80 and 30.
        IO.File.AppendAllText(TestHome.InstallFolder & "Authoring Pro.dotm", "#section TopMargin=90;LeftMargin=80;HeaderDistance=30" & vbTab & "0" & vbTab & "1" & vbLf)
        ' The document's sections start with other margins (20, and 30 on the landscape one), so
        ' the later asserts can only pass if the template's values were applied.
        Host = Host.Start(TestHome.NewDocument(TestHome.InstallFolder & "Authoring Pro.dotm",
                                               "Normal" & vbTab & "One", "#section TopMargin=20;LeftMargin=20" & vbTab & "0" & vbTab & "1",
                                               "Normal" & vbTab & "Two", "#section " & Landscape & ";TopMargin=30" & vbTab & "0" & vbTab & "1"))
        Dim Doc As Word.Document = Host.Document
        Host.Click("btnPageSetup1")
        For Section As Integer = 1 To 2
            With Doc.Sections(Section).PageSetup
                Assert.Equal(90.0F, .TopMargin)
                Assert.Equal(80.0F, .LeftMargin)
                Assert.Equal(30.0F, .HeaderDistance)
            End With
        Next
        ' Only the margins are taken over: section 2 stays landscape at 792 wide, and section 1
        ' keeps its 612 portrait width.
        Assert.Equal(Word.WdOrientation.wdOrientLandscape, Doc.Sections(2).PageSetup.Orientation)
        Assert.Equal(792.0F, Doc.Sections(2).PageSetup.PageWidth)
        Assert.Equal(612.0F, Doc.Sections(1).PageSetup.PageWidth)
        ' The template's hidden copy is closed again.
        Assert.Equal(1, Host.Application.Documents.Count)
    End Sub
End Class
