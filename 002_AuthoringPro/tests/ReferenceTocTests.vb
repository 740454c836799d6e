
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WordHost
Imports Xunit
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The chart, cross-reference, field, TOC, cover and numbering buttons of the Free configuration as a
''' user clicks them in the host, with their task panes and dialogs (answered by Dialogs as they come
''' up). Each test starts Word with a new document made from the template: two headings, then text.
''' </summary>
Public Class ReferenceTocTests

    ''' <summary>
    ''' Set by Start and released by Stop in each test's Finally; the class does not dispose
    ''' anything itself.
    ''' </summary>
    Private Host As Host
    Private Dialogs As Dialogs

    ''' <summary>
    ''' Steps answer the dialogs in the order they come up. Dialogs is made last, so its timer
    ''' starts only after the document is typed and nothing is taken before the click.
    ''' </summary>
    Private Sub Start(ByVal ParamArray Steps() As Func(Of Form, Boolean))
        TestHome.InstallFree()
        Host = Host.Start(Nothing)
        Host.Application.Documents.Add(TestHome.InstallFolder & "Authoring Pro.dotm")
        ' The typing leaves paragraph 1 "Introduction" and 3 "Design" as Heading 1, 2 "Text one.",
        ' and 4 "See " with no mark after it, which are the numbers the tests use.
        With Host.Application.Selection
            .Style = "Heading 1" : .TypeText("Introduction") : .TypeParagraph()
            .Style = "Normal" : .TypeText("Text one.") : .TypeParagraph()
            .Style = "Heading 1" : .TypeText("Design") : .TypeParagraph()
            .Style = "Normal" : .TypeText("See ")
        End With
        Dialogs = New Dialogs(Steps)
    End Sub

    ''' <summary>
    ''' Dialogs is disposed first, so its timer stops before Word goes. ToList copies OpenForms
    ''' because closing a form changes that collection; the field list that UpdateField leaves open
    ''' is closed here.
    ''' </summary>
    Private Sub [Stop]()
        Dialogs.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType.Name = "frmFindField" Then f.Close()
        Next
        Host.Stop()
    End Sub

    Private ReadOnly Property Doc As Word.Document
        Get
            Return Host.Document
        End Get
    End Property

    Private Function Text(ByVal Paragraph As Integer) As String
        ' Drops the paragraph mark (character 13) at the end.
        Return Doc.Paragraphs(Paragraph).Range.Text.TrimEnd(ChrW(13))
    End Function

    Private Function StyleName(ByVal Paragraph As Integer) As String
        Return Doc.Paragraphs(Paragraph).Style.NameLocal
    End Function

    ''' <summary>
    ''' A caption typed as the caption buttons make it: the label, its SEQ field and the title.
    ''' </summary>
    Private Sub TypeCaption(ByVal Title As String)
        ' A new Caption paragraph gets "Figure " and then a SEQ field built from the code text.
        ' EndKey moves past the field so the title follows the number.
        With Host.Application.Selection
            .TypeParagraph()
            .Style = "Caption"
            .TypeText("Figure ")
            Doc.Fields.Add(.Range, Word.WdFieldType.wdFieldEmpty, "SEQ ""Figure"" \* ARABIC")
            .EndKey(Word.WdUnits.wdLine)
            .TypeText(" " & Title)
        End With
    End Sub

    Private Sub SelectEnd()
        Host.Application.Selection.EndKey(Word.WdUnits.wdStory)
    End Sub

    ''' <summary>
    ''' The control of the pane the button opened.
    ''' </summary>
    Private Function Pane(ByVal TypeName As String) As Control
        ' Single fails when the pane is not open, or when more than one visible pane holds that
        ' control type.
        Return Host.AddIn.CustomTaskPanes.Single(Function(p) p.Visible AndAlso p.Control.GetType.Name = TypeName).Control
    End Function

    Private Shared Function Find(Of T As Control)(ByVal Parent As Control, ByVal Name As String) As T
        ' Searches all descendants; Single requires exactly one control with that name.
        Return CType(Parent.Controls.Find(Name, True).Single(), T)
    End Function

    ''' <summary>
    ''' A click on the pane's link.
    ''' </summary>
    Private Shared Sub ClickLink(ByVal Parent As Control, ByVal Name As String)
        Dim Link As LinkLabel = Find(Of LinkLabel)(Parent, Name)
        ' Calls the protected OnLinkClicked through reflection, so LinkClicked is raised for the
        ' first link without any mouse input.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    <Fact>
    Public Sub CrossReferencePanel_InsertsARefFieldToTheChosenHeading()
        Start()
        Try
            Host.Click("btnCrossReferencePanel")
            Dim Panel As Control = Pane("ucInsertCrossReference")
            ' Type 1 lists the headings; the two items are "Introduction" and "Design".
            Find(Of ListBox)(Panel, "lstReferenceType").SelectedIndex = 1
            Dim Items As ListBox = Find(Of ListBox)(Panel, "lstReferenceItem")
            Assert.Equal(2, Items.Items.Count)
            ' Clears any selection first, so only the second heading, "Design", is chosen.
            Items.ClearSelected()
            Items.SelectedIndex = 1
            ' The field goes in at the end, after "See ", which is why paragraph 4 reads "See
            ' Design".
            SelectEnd()
            ClickLink(Panel, "llblInsertCrossReference")
            ' No window came up that no step took.
            Assert.Empty(Dialogs.Unexpected)
            Dim Ref As Word.Field = Doc.Fields(1)
            Assert.Equal(Word.WdFieldType.wdFieldRef, Ref.Type)
            Assert.Equal("Design", Ref.Result.Text)
            Assert.Equal("See Design", Text(4))
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub ExternalReferencePanel_InsertsAnItemOfTheRecentDocument()
        ' A fresh name for each run, so no file left behind by an earlier run is picked up.
        Dim Other As String = Path.Combine(TestHome.Root, "other" & Guid.NewGuid.ToString("N") & ".docx")
        Start()
        Try
            Dim OtherDoc As Word.Document = Host.Application.Documents.Add(TestHome.InstallFolder & "Authoring Pro.dotm")
            With Host.Application.Selection
                .Style = "Heading 1" : .TypeText("Scope") : .TypeParagraph()
                .Style = "Heading 1" : .TypeText("Method")
            End With
            ' Saved and closed, so the panel has to open it from disk.
            OtherDoc.SaveAs(Other)
            OtherDoc.Close()
            ' The settings object is reached by reflection in the add-in's assembly and set
            ' late-bound; the recent list holds only this file, so index 0 selects it.
            Dim Settings As Object = Host.AddIn.GetType.Assembly.GetType("Authoring_Pro.My.MySettings").GetProperty("Default").GetValue(Nothing)
            Settings.ExternalReferenceRecentlyFiles = New Specialized.StringCollection From {Other}
            Host.Click("btnExternalReferencePanel")
            Dim Panel As Control = Pane("ucExternalReference")
            Find(Of ComboBox)(Panel, "cmbOpenFileName").SelectedIndex = 0
            Assert.Equal("Heading 1", Find(Of ListBox)(Panel, "lstReferenceType").SelectedItem)
            Dim Items As ListView = Find(Of ListView)(Panel, "lvReferenceItem")
            Assert.Equal(2, Items.Items.Count)
            ' Item 1 is the second heading, "Method".
            Items.Items(1).Selected = True
            Find(Of ListBox)(Panel, "lstReferenceKind").SelectedIndex = 2
            Find(Of CheckBox)(Panel, "chkBlueFont").Checked = True
            SelectEnd()
            ClickLink(Panel, "llblInsertExternalReference")
            Assert.Matches("^See .*2 Method", Text(4))
            ' The reference is blue, the paragraph mark after it is not.
            Dim Mark As Integer = Doc.Paragraphs(4).Range.End - 1
            Assert.Equal(Word.WdColor.wdColorBlue, Doc.Range(Mark - 1, Mark).Font.Color)
            Assert.NotEqual(Word.WdColor.wdColorBlue, Doc.Range(Mark, Mark + 1).Font.Color)
            ' The other document was not left open after the insertion.
            Assert.Equal(1, Host.Application.Documents.Count)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub InsertChartPanel_InsertsAPictureWithTheCaptionOfTheConfiguration()
        Dim Picture As String = Path.Combine(TestHome.Root, "figure.png")
        ' The only step fills in the file dialog with the picture's full path and clicks Open.
        Start(Dialogs.OpenFile(Picture))
        Try
            ' The file dialog opens on the desktop folder, here the test's folder.
            File.WriteAllText(Path.Combine(Environment.GetEnvironmentVariable("XDG_CONFIG_HOME"), "user-dirs.dirs"), "XDG_DESKTOP_DIR=""" & TestHome.Root & """")
            ' The picture is written before the click, so it exists when the file dialog step
            ' runs.
            Using Image As New Drawing.Bitmap(16, 16)
                Image.Save(Picture, Drawing.Imaging.ImageFormat.Png)
            End Using
            SelectEnd()
            ' Paragraph 5 is the new empty one, where the caption goes; the picture follows in
            ' paragraph 6.
            Host.Application.Selection.TypeParagraph()
            Host.Click("btnInsertPasteChart1")
            Dim Panel As Control = Pane("ucInsertChart")
            ClickLink(Panel, "llblInsertFigure")
            ' 0 left means the file dialog came up and was answered.
            Assert.Equal(0, Dialogs.Left)
            Assert.Equal("Figure 1", Text(5).Trim())
            Assert.Equal("Caption", StyleName(5))
            Assert.Equal("SEQ ""Figure"" \* ARABIC", Doc.Fields(1).Code.Text.Trim())
            Assert.Equal(1, Doc.Paragraphs(6).Range.InlineShapes.Count)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub InsertTableAndPastePanels_InsertTheTemplatesTableAndTheCopiedItem_UnderTheirCaptions()
        Start()
        Try
            SelectEnd()
            Host.Application.Selection.TypeParagraph()
            Host.Click("btnInsertPasteChart2")
            ClickLink(Pane("ucInsertChart"), "llblInsertTable")
            Assert.Equal("Table 1", Text(5).Trim())
            Assert.Equal("Item", Doc.Tables(1).Cell(1, 1).Range.Text.TrimEnd(ChrW(13)))
            ' Copies the first heading to the clipboard for the paste pane.
            Doc.Paragraphs(1).Range.Copy()
            SelectEnd()
            Host.Click("btnInsertPasteChart3")
            ClickLink(Pane("ucPasteChart"), "llblPaste")
            ' The last Caption paragraph belongs to the paste, since the table's caption comes
            ' earlier; the pasted item sits in the paragraph after it.
            Dim Caption As Integer = Enumerable.Range(1, Doc.Paragraphs.Count).Last(Function(i) StyleName(i) = "Caption")
            Assert.Equal("Figure 1", Text(Caption).Trim())
            Assert.Equal(1, Doc.Paragraphs(Caption + 1).Range.InlineShapes.Count)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateField_ListsAReferenceWhoseHeadingIsGone()
        Start()
        Try
            SelectEnd()
            ' Item "2" is the second heading, "Design"; the caption typed next adds a SEQ field as
            ' field 2.
            Host.Application.Selection.InsertCrossReference(Word.WdReferenceType.wdRefTypeHeading, Word.WdReferenceKind.wdContentText, "2")
            TypeCaption("Overview")
            Assert.Equal("Design", Doc.Fields(1).Result.Text)
            ' Deleting the "Design" heading leaves the REF field pointing at nothing.
            Doc.Paragraphs(3).Range.Delete()
            Host.Click("btnUpdateField")
            ' The field list stays open after the click, so it is found among the open forms.
            Dim List As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType.Name = "frmFindField")
            ' One field has been found and none shown yet; Next moves to it, giving "(1/1)" and
            ' putting the selection at its result.
            Assert.Equal("(0/1)", Find(Of Label)(List, "lblFieldCount").Text)
            Find(Of Button)(List, "cmdNext").PerformClick()
            Assert.Equal("(1/1)", Find(Of Label)(List, "lblFieldCount").Text)
            Assert.Equal(Doc.Fields(1).Result.Start, Host.Application.Selection.Start)
            Assert.StartsWith("Error!", Doc.Fields(1).Result.Text)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub Toc_InsertedInItsTaggedControl_ThenUpdated()
        Start()
        Try
            ' The contents go in at the top of the document.
            Doc.Range(0, 0).Select()
            Host.Click("btnTOC1")
            Assert.Equal("Authoring Pro Contents", Doc.ContentControls(1).Tag)
            ' Paragraph 1 holds the contents heading, and 2 and 3 the entries, both on page 1.
            Assert.Equal("1 Introduction" & vbTab & "1", Text(2))
            Assert.Equal("TOC 1", StyleName(2))
            Assert.Equal("2 Design" & vbTab & "1", Text(3))
            SelectEnd()
            With Host.Application.Selection
                ' The page break puts "Results" on page 2; the update adds its entry, and the
                ' document still has only one table of contents.
                .TypeParagraph() : .InsertBreak(Word.WdBreakType.wdPageBreak) : .TypeParagraph()
                .Style = "Heading 1" : .TypeText("Results")
            End With
            Host.Click("btnTOC2")
            Assert.Equal("3 Results" & vbTab & "2", Text(4))
            Assert.Equal(1, Doc.TablesOfContents.Count)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub Toc_ReplacedOnlyAfterThePrompt()
        ' The first prompt is cancelled and the second answered Yes.
        Start(Dialogs.Answer("Cancel"), Dialogs.Answer("Yes"))
        Try
            Doc.Range(0, 0).Select()
            Host.Click("btnTOC1")
            ' After the contents, paragraph 6 is the "Design" heading; End - 1 leaves its mark in
            ' place while the text becomes "Methods".
            Doc.Range(Doc.Paragraphs(6).Range.Start, Doc.Paragraphs(6).Range.End - 1).Text = "Methods"
            SelectEnd()
            ' Cancel keeps the old contents, so the entry still reads "Design".
            Host.Click("btnTOC1")
            Assert.Equal("2 Design" & vbTab & "1", Text(3))
            Assert.Equal(1, Doc.ContentControls.Count)
            ' Yes replaces the contents inside the same control, so the entry now shows "Methods".
            Host.Click("btnTOC1")
            Assert.Equal(0, Dialogs.Left)
            Assert.Equal(1, Doc.ContentControls.Count)
            Assert.Equal(1, Doc.TablesOfContents.Count)
            Assert.Equal("2 Methods" & vbTab & "1", Text(3))
            Assert.Equal(Text(1), "Contents")
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub Cover_ChosenInTheDialog_IsInsertedAtTheTopOnce()
        ' One OK for the cover dialog of each click.
        Start(Dialogs.ClickButton("OK"), Dialogs.ClickButton("OK"))
        Try
            SelectEnd()
            Host.Click("btnCover")
            ' The cover goes to the top although the selection is at the end; "Introduction" moves
            ' from paragraph 1 to 4.
            Assert.Equal("Title", Text(1))
            Assert.Equal("Title", StyleName(1))
            Assert.Equal("Introduction", Text(4))
            ' A second click adds no other cover: 7 paragraphs are the cover's 3 plus the 4 typed.
            Host.Click("btnCover")
            Assert.Equal(0, Dialogs.Left)
            Assert.Equal("Title", Text(1))
            Assert.Equal("Introduction", Text(4))
            Assert.Equal(7, Doc.Paragraphs.Count)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub HeadingSetting_PrefixAndStartNumberGoToTheHeadingNumbers()
        ' The setting dialog gets "A" and 3, and the two prompts that follow get Yes and then No.
        Start(Dialogs.HeadingSetting("A", 3), Dialogs.Answer("Yes"), Dialogs.Answer("No"))
        Try
            ' Paragraph 2 becomes a level-3 heading, so the nested number can be checked.
            Doc.Paragraphs(2).Style = "Heading 3"
            Host.Click("btnHeadingSetting1")
            Assert.Equal(0, Dialogs.Left)
            ' With prefix "A" and start 3, the first heading is "A.3", its subheading begins
            ' "A.3.", and the next heading is "A.4"; the document variable keeps the prefix with
            ' its dot.
            Assert.Equal("A.3", Doc.Paragraphs(1).Range.ListFormat.ListString)
            Assert.StartsWith("A.3.", Doc.Paragraphs(2).Range.ListFormat.ListString)
            Assert.Equal("A.4", Doc.Paragraphs(3).Range.ListFormat.ListString)
            Assert.Equal("A.", Doc.Variables("AP_HeadingHeadString").Value)
            Assert.Equal("3", Doc.Variables("AP_HeadingStartNumber").Value)
        Finally
            [Stop]()
        End Try
    End Sub

    <Fact>
    Public Sub CaptionNumbering_RestartsTheFirstFigureAtTheNumberGiven()
        ' The input box is answered with 5.
        Start(Dialogs.Input("5"))
        Try
            SelectEnd()
            ' The two captions become paragraphs 5 and 6.
            TypeCaption("Overview")
            TypeCaption("Detail")
            Host.Click("btnHeadingSetting2")
            Assert.Equal(0, Dialogs.Left)
            Assert.Equal("Figure 5 Overview", Text(5))
            Assert.Equal("Figure 6 Detail", Text(6))
            ' Word's \r switch resets the first SEQ field to 5, and the second caption follows
            ' with 6.
            Assert.Contains("\r5", Doc.Fields(1).Code.Text)
        Finally
            [Stop]()
        End Try
    End Sub
End Class
