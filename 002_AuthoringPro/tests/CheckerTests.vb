Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WordHost
Imports Xunit
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' The format checker (btnChecker1, its task pane ucChecker), its logs and reports, the multi-file
''' check and finalize (btnChecker5). Each test starts behind the licence check: the Free install,
''' then the configuration loaded with its checkers as Load_TemplateConfig does for the Perfect
''' editions; from there the user clicks the checker buttons and the pane's buttons, and answers the
''' dialogs as they come up.
''' </summary>
Public Class CheckerTests

    ''' <summary>
    ''' Integer forms of the add-in's error-level enum as these tests use them: NoChecks writes
    ''' NoCheck (3) into every error-level field, and ErrorLevels_GroupTheListErrorsFirst reads the
    ''' pane's list groups by the numbers 0 to 2.
    ''' </summary>
    Private Const LevelError As Integer = 0, LevelCaution As Integer = 1, LevelInformation As Integer = 2, NoCheck As Integer = 3

    ''' <summary>
    ''' The template's styles, which the documents hold too: numbered headings and Body of 10.5 pt.
    ''' </summary>
    Private Shared ReadOnly Styles As String() = {
        Line("#style Heading 1", "Paragraph", "Normal", "Normal", "1", "%1.", "Bold=-1;Size=16", ""),
        Line("#style Heading 2", "Paragraph", "Normal", "Normal", "2", "%1.%2.", "", ""),
        Line("#style Heading 3", "Paragraph", "Normal", "Normal", "3", "%1.%2.%3.", "", ""),
        Line("#style Body", "Paragraph", "Normal", "Body", "", "", "Size=10.5", "")}

    ''' <summary>
    ''' Started in Start and stopped in each test's Finally block; AddInType reaches the add-in's
    ''' assembly through it, so it must be set before any configuration is built.
    ''' </summary>
    Private Host As Host
    ''' <summary>
    ''' A new folder for each Start, named with a GUID without hyphens, so tests never share
    ''' templates, configurations or logs.
    ''' </summary>
    Private Folder As String
    Private Template As String
    ''' <summary>
    ''' A fixed path under Folder's Company subfolder; NewConfig creates the file and OpenPane saves
    ''' it and loads it back.
    ''' </summary>
    Private ConfigFile As String
    ''' <summary>
    ''' The template's configuration (AuthoringPro_Config) as its editor leaves it: Checker(0) behind
    ''' btnChecker1 (a full check, every check off until a test turns one on), Checker(4) finalize.
    ''' </summary>
    Private Config As Object

    ''' <summary>
    ''' Builds one tab-separated line for TestHome's documents; for example, Line("Body", "Too
    ''' big.") gives "Body", a tab and then "Too big.".
    ''' </summary>
    Private Shared Function Line(ByVal ParamArray Parts() As String) As String
        Return String.Join(vbTab, Parts)
    End Function

    ''' <summary>
    ''' The order matters: the Free install comes first, then the template file, then Word on a new
    ''' document, and then NewConfig, which needs Host to resolve the add-in's types.
    ''' </summary>
    Private Sub Start(ByVal ParamArray Paragraphs() As String)
        TestHome.InstallFree()
        Folder = Path.Combine(TestHome.Root, "chk" & Guid.NewGuid.ToString("N"))
        ' The Company subfolder has to exist before NewConfig places Template.config in it.
        Directory.CreateDirectory(Folder & "/Company")
        Template = Folder & "/Company.dotx"
        File.WriteAllLines(Template, Styles)
        Host = Host.Start(NewDocument(Paragraphs))
        NewConfig()
    End Sub

    ''' <summary>
    ''' EachSubChecker calls this again for each kind, so every kind starts from a configuration
    ''' with all checks off.
    ''' </summary>
    Private Sub NewConfig()
        ConfigFile = Folder & "/Company/Template.config"
        ' Config is typed Object, so members such as Create and Checker are bound late at run time
        ' against the add-in's type.
        Config = Activator.CreateInstance(AddInType("AuthoringPro_Config"))
        Config.Create(ConfigFile)
        ' Every error level in Checker(0) is switched off first, so only the checks a test turns
        ' on afterwards can produce findings.
        NoChecks(Config.Checker(0), New HashSet(Of Object))
        With Config.Checker(0)
            ' The pane title that PaneOf filters on is the same text as this label. The first test
            ' sets CheckStartType to 0 and expects frmSelectChecker to open on btnCheck.
            .Ribbon.Visible = True : .Ribbon.LabelName = "Check" : .CheckStartType = 1
        End With
        ' The finalize tests click btnChecker5 after OpenPane has loaded this configuration.
        Config.Checker(4).Ribbon.Visible = True : Config.Checker(4).Ribbon.LabelName = "Finalize"
    End Sub

    Private Function NewDocument(ByVal ParamArray Paragraphs() As String) As String
        ' The Styles lines always come before the test's paragraphs, so every document defines the
        ' template styles before any paragraph uses them.
        Return TestHome.NewDocument(Template, Styles.Concat(Paragraphs).ToArray)
    End Function

    Private Function AddInType(ByVal Name As String) As Type
        ' Passing True makes an unknown name throw at once instead of returning Nothing. Nested
        ' types are named with "+", as in "TF_Checker+TF_Checker_ErrorLevel".
        Return Host.AddIn.GetType.Assembly.GetType("Authoring_Pro." & Name, True)
    End Function

    ''' <summary>
    ''' The name is bracketed because New is a keyword. The type is created through its public
    ''' parameterless constructor.
    ''' </summary>
    Private Function [New](ByVal Name As String) As Object
        Return Activator.CreateInstance(AddInType(Name))
    End Function

    ''' <summary>
    ''' Every error level of the checker's settings set to "no check".
    ''' </summary>
    Private Sub NoChecks(ByVal Settings As Object, ByVal Seen As HashSet(Of Object))
        ' Recursion stops on Nothing, on strings (which are enumerable as characters) and on
        ' objects already in Seen, because Add returns False for them; this keeps cycles from
        ' recursing without end.
        If Settings Is Nothing OrElse TypeOf Settings Is String OrElse Not Seen.Add(Settings) Then Exit Sub
        ' Collections, such as the lists of style parameters, are walked item by item, and the
        ' collection's own fields are not touched.
        If TypeOf Settings Is IEnumerable Then
            For Each Item As Object In CType(Settings, IEnumerable)
                NoChecks(Item, Seen)
            Next
            Exit Sub
        End If
        ' Only objects from the add-in's assembly are walked, so framework objects reached through
        ' fields are skipped.
        If Settings.GetType.Assembly IsNot AddInType("TF_Checker").Assembly Then Exit Sub
        Dim t As Type = Settings.GetType
        ' DeclaredOnly returns just the fields declared on t, so the loop climbs BaseType to reach
        ' the private fields of base classes as well.
        Do While t IsNot Nothing
            For Each f As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                ' Enum.ToObject boxes 3 as the enum type itself, because SetValue on an enum field
                ' needs that type and not an Integer.
                If f.FieldType Is AddInType("TF_Checker+TF_Checker_ErrorLevel") Then
                    f.SetValue(Settings, [Enum].ToObject(f.FieldType, NoCheck))
                ElseIf Not f.FieldType.IsValueType Then
                    NoChecks(f.GetValue(Settings), Seen)
                End If
            Next
            t = t.BaseType
        Loop
    End Sub

    ''' <summary>
    ''' Checks the font size of Body paragraphs (level Error).
    ''' </summary>
    Private Sub CheckBodyFontSize()
        ' A new parameter starts with its own defaults, so its levels are switched off too before
        ' FontSize alone is raised.
        Dim Body As Object = [New]("TF_Checker_Style+Style_Parameter")
        NoChecks(Body, New HashSet(Of Object))
        ' FontSize at LevelError is the only active level on this parameter. The tests pair it
        ' with a Body paragraph formatted at 14 pt, against the template's Size=10.5.
        Body.Invalid = True : Body.StyleName = "Body" : Body.Font.FontSize = LevelError
        Config.Checker(0).Style.CheckerStyle.Add(Body)
    End Sub

    ''' <summary>
    ''' Saves the configuration and loads it as the Perfect editions' branch of
    ''' Set_TemplateInitialize does (the checker buttons from it, the tab shown), then clicks
    ''' btnChecker1: its pane beside the active document.
    ''' </summary>
    Private Function OpenPane() As Object
        ' The configuration is written to disk first, because Load_TemplateConfig reads it from
        ' ConfigFile.
        Config.Save(False, False)
        ' The method is non-public, so reflection finds it, and the exact (String, Boolean)
        ' signature picks this overload; True is passed as the Boolean.
        Host.Ribbon.GetType.GetMethod("Load_TemplateConfig", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(String), GetType(Boolean)}, Nothing).Invoke(Host.Ribbon, New Object() {ConfigFile, True})
        Host.Find("tabAuthoringPro").Visible = True
        Host.Click("btnChecker1")
        ' The pane is looked up only after the click, because the click is what creates it for the
        ' active window.
        Return PaneOf(Host.Application.ActiveWindow)
    End Function

    Private Function PaneOf(ByVal Window As Word.Window) As Object
        ' OpenPane can run several times for the same window, so Last takes the newest pane with
        ' the "Check" title on that window.
        Return Host.AddIn.CustomTaskPanes.Last(Function(p) p.Window Is Window AndAlso p.Title = "Check").Control
    End Function

    Private Shared Function Member(ByVal o As Object, ByVal Name As String) As Object
        ' The property is tried first, and if there is none a field of that name is read. If
        ' neither exists, GetField returns Nothing and the test fails with a
        ' NullReferenceException.
        Dim p As PropertyInfo = o.GetType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(o)
    End Function

    Private Shared Sub Click(ByVal Pane As Object, ByVal Name As String)
        ' PerformClick raises the item's Click handlers in the same way as a mouse click on the
        ' toolbar.
        CType(Member(Pane, Name), ToolStripItem).PerformClick()
    End Sub

    Private Shared Function List(ByVal Pane As Object) As ListView
        Return CType(Member(Pane, "lvChecker"), ListView)
    End Function

    ''' <summary>
    ''' The pane's findings (iConverter), in the list's order.
    ''' </summary>
    Private Shared Function Findings(ByVal Pane As Object) As List(Of Object)
        ' Each list item's Tag holds the finding object itself, so the tests read its ErrorLevel,
        ' Line and Message late-bound.
        Return List(Pane).Items.Cast(Of ListViewItem).Select(Function(i) i.Tag).ToList
    End Function

    Private Shared Function Kinds(ByVal Pane As Object) As String()
        ' Findings are compared by their add-in class names, such as TF_Converter_Font_FontSize.
        Return Findings(Pane).Select(Function(f) CStr(f.GetType.Name)).ToArray
    End Function

    ''' <summary>
    ''' Check, answering the full check's question with OK.
    ''' </summary>
    Private Shared Sub Check(ByVal Pane As Object)
        ' User has to start before the click, because the click does not return until the modal
        ' question is closed, and User's timer ticks inside that dialog's message loop.
        Using New User("OK")
            Click(Pane, "btnCheck")
        End Using
    End Sub

    Private Shared Sub SelectOnly(ByVal Pane As Object, ByVal Finding As Object)
        ' Clearing the selection first makes Convert and Exclude act on this single finding.
        List(Pane).SelectedItems.Clear()
        List(Pane).Items.Cast(Of ListViewItem).First(Function(i) i.Tag Is Finding).Selected = True
    End Sub

    ''' <summary>
    ''' Answers the modal windows as they come up: a step is a button's text, or "text|button" to type
    ''' the text into the window's box first. Seen holds the message boxes' texts and other windows'
    ''' type names.
    ''' </summary>
    Private NotInheritable Class User
        Implements IDisposable
        ''' <summary>
        ''' One step is taken from the front of the queue for each new modal window, in the order
        ''' the windows appear.
        ''' </summary>
        Private ReadOnly Steps As Queue(Of String)
        ''' <summary>
        ''' This is a Windows Forms timer, so it ticks on the UI thread while a modal dialog pumps
        ''' messages, every 100 ms.
        ''' </summary>
        Private ReadOnly Timer As New Timer With {.Interval = 100}
        ''' <summary>
        ''' A form is answered only once; without this list, a dialog still open on the next tick
        ''' would take a second step.
        ''' </summary>
        Private ReadOnly Handled As New List(Of Form)
        ''' <summary>
        ''' The entries are in order of appearance, so tests can index them; for example, Seen(1) is
        ''' the second window shown.
        ''' </summary>
        Public ReadOnly Seen As New List(Of String)

        Public Sub New(ByVal ParamArray Steps() As String)
            Me.Steps = New Queue(Of String)(Steps)
            AddHandler Timer.Tick, AddressOf Tick
            Timer.Start()
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
            ' Only forms listed in Application.OpenForms are found, and the last visible modal one
            ' is taken as the dialog to answer.
            Dim Top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
            If Top Is Nothing OrElse Handled.Contains(Top) Then Exit Sub
            Handled.Add(Top)
            ' A form with a private msgbox_text field records that text; any other form records
            ' its type name, for example "frmSelectChecker".
            Dim Text As FieldInfo = Top.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Seen.Add(If(Text Is Nothing, Top.GetType.Name, CStr(Text.GetValue(Top))))
            ' A window no step expects is closed, so that the test fails instead of waiting.
            If Steps.Count = 0 Then Seen(Seen.Count - 1) = "unexpected: " & Seen.Last : Top.Close() : Exit Sub
            ' "Quoted from the source|OK" splits into the text to type and the button "OK"; a
            ' plain "OK" gives one part, so nothing is typed.
            Dim Parts As String() = Steps.Dequeue.Split("|"c)
            Dim Controls As List(Of Control) = All(Top)
            If Parts.Length > 1 Then
                ' Every text box and combo box, however deeply nested, receives the same text.
                For Each Box As Control In Controls.Where(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox)
                    Box.Text = Parts(0)
                Next
            End If
            ' Ampersands are removed so that a mnemonic caption such as "&OK" matches "OK".
            ' Parts.Last is the button name in both forms of a step.
            Dim Answer As Button = Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = Parts.Last)
            ' When no button matches, the window is closed; the step is still used up and nothing
            ' is marked as unexpected.
            If Answer Is Nothing Then Top.Close() Else Answer.PerformClick()
        End Sub

        ''' <summary>
        ''' Walks the control tree depth-first, adding each parent before its children.
        ''' </summary>
        Private Shared Function All(ByVal Parent As Control) As List(Of Control)
            Dim Found As New List(Of Control)
            For Each c As Control In Parent.Controls
                Found.Add(c)
                Found.AddRange(All(c))
            Next
            Return Found
        End Function

        ''' <summary>
        ''' The timer is disposed before the assertion so it cannot tick again. The assertion fails
        ''' the test at the end of the Using block whenever an unexpected window came up.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
            Assert.DoesNotContain(Seen, Function(s) s.StartsWith("unexpected: "))
        End Sub
    End Class

    ' ---- the jobs -------------------------------------------------------------------------------

    <Fact>
    Public Sub CheckButton_ListsAWrongFontSizeAndAWrongStyle()
        Start(Line("Heading 1", "Introduction"), "#format Size=14" & vbTab, Line("Body", "Too big."), Line("Normal", "Not a template style."))
        Try
            CheckBodyFontSize()
            ' Normal is not among the template's "#style" lines, so with ExceptionStyle at
            ' LevelCaution its paragraph is reported at that level.
            Config.Checker(0).Style.ExceptionStyle = LevelCaution
            Dim Heading As Object = [New]("TF_Checker_Style+Style_Parameter")
            NoChecks(Heading, New HashSet(Of Object))
            ' Heading 1 gets a parameter with every level off, and exactly two findings are then
            ' expected, with none for the heading.
            Heading.Invalid = True : Heading.StyleName = "Heading 1"
            Config.Checker(0).Style.CheckerStyle.Add(Heading)
            ' With CheckStartType 0, btnCheck opens frmSelectChecker, and the User below answers
            ' it with OK.
            Config.Checker(0).CheckStartType = 0
            Dim Pane As Object = OpenPane()
            Using U As New User("OK")
                Click(Pane, "btnCheck")
                Assert.Equal({"frmSelectChecker"}, U.Seen)
            End Using

            Assert.Equal({"TF_Converter_Font_FontSize", "TF_Converter_ExceptionStyle"}, Kinds(Pane))
            Dim Font As Object = Findings(Pane)(0), Style As Object = Findings(Pane)(1)
            Assert.Equal(LevelError, CInt(Font.ErrorLevel))
            Assert.Equal(2, CInt(Font.Line))
            Assert.Equal(LevelCaution, CInt(Style.ErrorLevel))
            Assert.Equal(3, CInt(Style.Line))
            Assert.Contains("""Normal""", CStr(Style.Message))
            Assert.Equal(1, Host.Application.Documents.Count) ' the template opened for the check is closed again
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Convert_SetsTheTemplateValueAsTheCheckersTrackedChange_RestoreTakesItBack()
        ' A single Body paragraph at 14 pt, so exactly one font finding is expected.
        Start("#format Size=14" & vbTab, Line("Body", "Too big."))
        Try
            CheckBodyFontSize()
            Dim Pane As Object = OpenPane()
            Check(Pane)
            Dim Font As Object = Findings(Pane).Single
            Dim Record As ToolStripButton = CType(Member(Pane, "btnRecord"), ToolStripButton)
            ' Record is only switched on when it is off, because a click on a checked button would
            ' turn recording off.
            If Not Record.Checked Then Record.PerformClick()
            SelectOnly(Pane, Font)
            Click(Pane, "btnConvert")

            Dim Body As Word.Range = Host.Document.Paragraphs(1).Range
            ' 10.5 is the Body size from the template's Styles line.
            Assert.Equal(10.5F, Body.Font.Size)
            Assert.True(CBool(Font.Converted))
            Dim Revision As Word.Revision = Host.Document.Revisions.Cast(Of Word.Revision).Single
            Assert.Equal(Word.WdRevisionType.wdRevisionProperty, Revision.Type)
            ' The revision carries the pane's own author name and not Word's user name.
            Assert.Equal(CStr(Member(Pane, "AP_Author")), Revision.Author)
            Assert.NotEqual(Host.Application.UserName, Revision.Author)

            ' Restore brings back the 14 pt and also removes the tracked property change.
            Click(Pane, "btnRestore")
            Assert.Equal(14.0F, Host.Document.Paragraphs(1).Range.Font.Size)
            Assert.False(CBool(Font.Converted))
            Assert.Equal(0, Host.Document.Revisions.Count)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Exclude_KeepsTheReasonGiven_IncludeTakesItBack()
        Start("#format Size=14" & vbTab, Line("Body", "Quoted as printed."))
        Try
            CheckBodyFontSize()
            Dim Pane As Object = OpenPane()
            Check(Pane)
            Dim Font As Object = Findings(Pane).Single
            SelectOnly(Pane, Font)
            ' The reason is typed into the exclude dialog's box before OK is pressed.
            Using New User("Quoted from the source|OK")
                Click(Pane, "btnExclude")
            End Using

            Assert.True(CBool(Font.Excluded))
            Assert.Equal("Quoted from the source", CStr(Font.ExcludedReason))
            ' The item's tooltip ends with a colon and the reason given.
            Assert.EndsWith(": Quoted from the source", List(Pane).Items(0).ToolTipText)
            ' The exclude counter goes from 1 to "0" once Include is clicked.
            Assert.Equal("1", CType(Member(Pane, "lblExclude"), ToolStripItem).Text)
            Click(Pane, "btnInclude")
            Assert.False(CBool(Font.Excluded))
            Assert.Equal("0", CType(Member(Pane, "lblExclude"), ToolStripItem).Text)
            ' Saving the log asks one question, which is answered No.
            Using New User("No")
                Click(Pane, "mniSaveLog")
            End Using
            ' The log saved after Include no longer carries the reason.
            Assert.DoesNotContain("Quoted from the source", File.ReadAllText(CStr(Member(Pane, "SaveLogFileName"))))
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SaveLog_WritesTheHtmlReport_CountsTheCheck_AndExportsToExcel()
        Start("#format Size=14" & vbTab, Line("Body", "Too big."))
        Try
            CheckBodyFontSize()
            Dim Pane As Object = OpenPane()
            Check(Pane)
            Using New User("No")
                Click(Pane, "mniSaveLog")
            End Using

            ' The report path is read from the pane after saving; it lies under the install
            ' folder's Log path.
            Dim Html As String = CStr(Member(Pane, "SaveLogFileName"))
            Assert.True(File.Exists(Html), Html)
            Assert.StartsWith(TestHome.InstallFolder & "Log", Html)
            Dim Report As String = File.ReadAllText(Html)
            Assert.Contains(CStr(Findings(Pane)(0).Message), Report)
            Assert.Contains(Host.Document.FullName, Report)
            ' After one check and one saved log, the document variable AP_CheckCount reads "1".
            Assert.Equal("1", Host.Document.Variables.Cast(Of Word.Variable).Single(Function(v) v.Name = "AP_CheckCount").Value)

            ' Two windows come up in turn: the first is answered Save and the second No.
            Using New User("Save", "No")
                Click(Pane, "mniOpenLogToExcel")
            End Using
            ' The workbook sits beside the document, under the same name with an .xlsx extension.
            Dim Book As String = Path.ChangeExtension(Host.Document.FullName, ".xlsx")
            Assert.True(File.Exists(Book), Book)
            Dim Rows As String() = File.ReadAllLines(Book)
            ' A range of A1:K2 is two rows across eleven columns, A to K, for the one finding.
            Assert.Contains("#list LogTable A1:K2", Rows)
            Assert.Contains(Rows, Function(r) r.StartsWith("Error" & vbTab) AndAlso r.Contains(CStr(Findings(Pane)(0).Message)))
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub MultiCheck_ChecksEachOpenDocumentAndGivesItsPane()
        Start("#format Size=14" & vbTab, Line("Body", "Too big."))
        Try
            CheckBodyFontSize()
            Dim Pane As Object = OpenPane()
            Dim First As Word.Document = Host.Document
            Dim Second As Word.Document = Host.Open(NewDocument(Line("Body", "Fine."), "#format Size=9" & vbTab, Line("Body", "Too small.")))
            ' The first document is made active again, so the multi check starts from its pane.
            First.Activate()
            Click(Pane, "mniMultiCheck")
            Dim Multi As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "frmMultiChecker")
            Dim AddOpen As LinkLabel = CType(Member(Multi, "llblAddOpenDoc"), LinkLabel)
            Using New User("OK")
                ' OnLinkClicked is protected, so it is invoked through reflection with the link's
                ' first Link, as a user click would; the window that follows is answered OK.
                GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(AddOpen, New Object() {New LinkLabelLinkClickedEventArgs(AddOpen.Links(0))})
            End Using
            ' Both open documents are listed by the add-open link.
            Assert.Equal(2, CType(Member(Multi, "lvCheckerFiles"), ListView).Items.Count)
            CType(Member(Multi, "cmdCheck"), Button).PerformClick()

            ' Each document's findings are read from the pane that belongs to its own window.
            Assert.Equal(1, Findings(PaneOf(First.ActiveWindow)).Count)
            Dim SecondFindings As List(Of Object) = Findings(PaneOf(Second.ActiveWindow))
            Assert.Equal(1, SecondFindings.Count)
            Assert.Equal(2, CInt(SecondFindings(0).Line))
            Assert.False(Multi.Visible)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Finalize_AfterTheConfirm_CleansUpSetsPropertiesSavesAndMarksFinal()
        Start(Line("Body", "Final text."))
        Try
            With Config.Checker(4).Final
                ' Acceptance needs a check count of 1, and the AP_CheckCount variable set below
                ' meets that count.
                .AcceptRevision = True : .DeleeteComment = True : .bTitle = True : .Title = "Annual report"
                .bAcceptCheckCount = True : .AcceptCheckCount = 1 : .Final = True
            End With
            OpenPane()
            Dim Doc As Word.Document = Host.Document
            Doc.TrackRevisions = True
            ' The text goes in at Content.End - 1, before the final paragraph mark, while tracking
            ' is on, so it exists as a revision to be accepted.
            Doc.Range(Doc.Content.End - 1, Doc.Content.End - 1).InsertAfter("Added.")
            Doc.TrackRevisions = False
            Doc.Comments.Add(Doc.Paragraphs(1).Range, "Check this")
            Doc.Variables.Add("AP_CheckCount", "1")
            ' Only one confirmation comes up, and it is answered Yes.
            Using New User("Yes")
                Host.Click("btnChecker5")
            End Using

            Assert.Equal(0, Doc.Revisions.Count)
            Assert.Equal(0, Doc.Comments.Count)
            Assert.Equal("Annual report", CStr(Doc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyTitle).Value))
            Assert.True(Doc.Final)
            Dim Saved As String = File.ReadAllText(Doc.FullName)
            ' "Final text.Added." shows that the tracked insertion was accepted into the saved
            ' text.
            Assert.Contains("Final text.Added.", Saved)
            Assert.Contains("#property Title" & vbTab & "Annual report", Saved)
            Assert.Contains("#variable AP_FinalDate", Saved)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub MessageBarClose_CancelsARunningCheck()
        ' With 400 paragraphs the check runs long enough for the 50 ms clicker to find the message
        ' bar while the check is still going.
        Start(Enumerable.Repeat(Line("Body", "A paragraph to check."), 400).ToArray)
        Try
            CheckBodyFontSize()
            Dim Pane As Object = OpenPane()
            ' The user closes the message bar while the check shows its progress there.
            Dim Clicker As New Timer With {.Interval = 50}
            AddHandler Clicker.Tick, Sub()
                                         For Each Bar As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Name = "frmMessageBar" AndAlso f.Visible)
                                             Dim Close As LinkLabel = CType(Bar.Controls.Find("llblClose", True)(0), LinkLabel)
                                             ' The close link is clicked through protected
                                             ' OnLinkClicked, and only while it is visible.
                                             If Close.Visible Then GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Close, New Object() {New LinkLabelLinkClickedEventArgs(Close.Links(0))})
                                         Next
                                     End Sub
            ' The first OK answers the full check's question; the second closes the message that
            ' follows the cancel, and that message is compared with the add-in's resource
            ' String91.
            Using U As New User("OK", "OK")
                Clicker.Start()
                Click(Pane, "btnCheck")
                ' The clicker is disposed as soon as btnCheck returns, so it stops looking for
                ' message bars.
                Clicker.Dispose()
                Assert.Equal(CStr(AddInType("My.Resources.AP_ErrorMessage").GetProperty("String91", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)), U.Seen(1))
            End Using
            ' A cancelled check leaves the list empty.
            Assert.Equal(0, List(Pane).Items.Count)
            Assert.True(Host.Application.Visible)
        Finally
            Host.Stop()
        End Try
    End Sub

    ' ---- the rules the checkers rest on -----------------------------------------------------------

    ''' <summary>
    ''' Each sub-checker's setting, a document with its kind of fault, the same without it, and the
    ''' finding it gives.
    ''' </summary>
    Private Function SetUp(ByVal Kind As String, ByVal Checker As Object) As String()()
        ' The faulty document comes first and the clean one second. Both calls apply the checker's
        ' settings, but parameters are only added on the faulty call, so the shared configuration
        ' holds each parameter once and the faulty document gives exactly one finding.
        Return {Document(Kind, Checker, True), Document(Kind, Checker, False)}
    End Function

    Private Function Document(ByVal Kind As String, ByVal Checker As Object, ByVal Faulty As Boolean) As String()
        Select Case Kind
            Case "Style"
                If Faulty Then CheckBodyFontSize()
                ' Faulty: a Body paragraph raised to 14 pt. Clean: a Body paragraph at the
                ' template's size.
                Return If(Faulty, {"#format Size=14" & vbTab, Line("Body", "Big.")}, {Line("Body", "Right.")})
            Case "Table"
                Checker.Table.TableWidth = LevelError
                ' Only the column widths differ between the two tables: 400,400 in the faulty one
                ' and 100,100 in the clean one.
                Return {Line("Body", "Before."), "#table 1 2 " & If(Faulty, "400,400", "100,100"), Line("Body", "a"), Line("Body", "b"), Line("Body", "After.")}
            Case "ChartHeading"
                ' The caption button and its "Figure " prefix are set on the configuration, and
                ' the caption parameter names that button through ButtonName.
                With Config.FigureHeadingStyle(0)
                    .Ribbon.Visible = True : .Ribbon.LabelName = "Figure caption" : .StyleName = "Caption"
                    .sChartStyle.FirstText = "Figure " : .sChartStyle.CreateChartHeadingNumberType = 0
                End With
                Dim Caption As Object = [New]("TF_Checker_ChartHeading+ChartHeading_Parameter")
                Caption.ButtonName = "Figure caption" : Caption.ErrorLevel = LevelError
                If Faulty Then Checker.ChartHeading.ChartHeading.Add(Caption)
                ' The faulty caption has no number between "Figure" and "Sales"; the clean one has
                ' "1" with a SEQ Figure field.
                Return If(Faulty, {Line("Caption", "Figure  Sales")}, {Line("Caption", "Figure 1 Sales"), Line("#field 7 8", "SEQ Figure \* ARABIC")})
            Case "PageSetup"
                Checker.PageSetup.Portrait.Invalid = True : Checker.PageSetup.Portrait.TopMargin = LevelError
                ' Only the faulty document carries a section with TopMargin=100.
                Return If(Faulty, {Line("Body", "Text."), Line("#section TopMargin=100", "0", "1")}, {Line("Body", "Text.")})
            Case "Figure"
                ' The inline placement is the expected one; the faulty document uses "#shape" and
                ' the clean one "#inlineshape".
                Checker.Figure.Placement = LevelError : Checker.Figure.CheckParameter.Placement = Word.WdOLEPlacement.wdInLine
                Return {Line("Body", "\x01 Chart"), Line(If(Faulty, "#shape", "#inlineshape") & " 0 msoPicture 100 100", "chart.png")}
            Case "Field"
                Checker.Field.ErrorField = LevelError
                ' The faulty REF names the bookmark "Missing", which the document does not define;
                ' the clean REF names "Goal", which it does.
                Return {"#bookmark Goal 0 4", Line("Body", "Goal, see Goal."), Line("#field 11 15", If(Faulty, "REF Missing \h", "REF Goal \h"))}
            Case "FindReplace"
                Dim Pattern As Object = [New]("TF_Checker_FindReplace+FindReplace_Parameter")
                Pattern.ErrorLevel = LevelError : Pattern.FindPattern.FindString = "teh" : Pattern.ReplacePattern(0).ReplaceString = "the"
                Pattern.Message = "Typo" : Pattern.DetailMessage = "Write ""the""."
                If Faulty Then Checker.FindReplace.CheckerFindReplace.Add(Pattern)
                Return {Line("Body", If(Faulty, "teh cat", "the cat"))}
            Case "PageBreak"
                Checker.PageBreak.PageBreak = LevelError
                ' The faulty text holds a \f marker between "One" and "Two", and the clean text
                ' holds a space.
                Return {Line("Body", If(Faulty, "One\fTwo", "One Two")), Line("Body", "Three")}
            Case "HeaderFooter"
                Checker.HeaderFooter.ExistsHeaderCheck = LevelError
                ' Only the faulty document has a header; both have the same body text.
                Return If(Faulty, {Line("#header 1", "0"), Line("Header", "Confidential"), "#end", Line("Body", "Text.")}, {Line("Body", "Text.")})
            Case Else
                ' Every other kind, here "Etc", checks heading levels: Heading 1 followed by
                ' Heading 3 skips a level, while Heading 2 does not.
                Checker.Etc.HeadingLevel = LevelError
                Return {Line("Heading 1", "One"), Line(If(Faulty, "Heading 3", "Heading 2"), "Two")}
        End Select
    End Function

    <Fact>
    Public Sub EachSubChecker_FindsItsFault_AndPassesACleanDocument()
        Dim Expected As New Dictionary(Of String, String) From {
            {"Style", "TF_Converter_Font_FontSize"}, {"Table", "TF_Converter_Table_Width"},
            {"ChartHeading", "TF_Converter_ChartHeading_CreateChartHeadingNumberType"}, {"PageSetup", "TF_Converter_PageSetup_TopMargin"},
            {"Figure", "TF_Converter_Figure_PlacementInLine"}, {"Field", "TF_Converter_Field_ErrorField"},
            {"FindReplace", "TF_Converter_FindReplace"}, {"PageBreak", "TF_Converter_PageBreak_HardBreak"},
            {"HeaderFooter", "TF_Converter_HeaderFooter_ExistsHeader"}, {"Etc", "TF_Converter_HeadingLevel"}}
        ' Start is called with no paragraphs, and each kind opens its own faulty and clean
        ' documents below.
        Start()
        Try
            For Each Kind As String In Expected.Keys
                NewConfig()
                Dim Documents As String()() = SetUp(Kind, Config.Checker(0))
                Host.Open(NewDocument(Documents(0)))
                Dim Pane As Object = OpenPane()
                Check(Pane)
                ' Each finding is prefixed with its kind, so a failure message names the
                ' sub-checker concerned.
                Assert.Equal({Kind & ": " & Expected(Kind)}, Kinds(Pane).Select(Function(k) Kind & ": " & k))

                Host.Open(NewDocument(Documents(1)))
                ' OpenPane runs again so the newly opened, active document gets its own pane.
                Pane = OpenPane()
                Check(Pane)
                Assert.Equal(Kind & ": 0", Kind & ": " & Findings(Pane).Count)
            Next
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub PageBreak_InTheLastParagraph_IsListed()
        ' The page-break marker is in the document's last paragraph.
        Start(Line("Body", "One"), Line("Body", "Two\f"))
        Try
            Config.Checker(0).PageBreak.PageBreak = LevelError
            Dim Pane As Object = OpenPane()
            Check(Pane)
            Assert.Equal({"TF_Converter_PageBreak_HardBreak"}, Kinds(Pane))
        Finally
            Host.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' A template's configuration and an exported find/replace parameter file that hold another type
    ''' are refused before that type is created.
    ''' </summary>
    <Fact>
    Public Sub ConfigAndParameterFiles_HoldingAnotherType_AreRefused()
        Start(Line("Body", "Text."))
        Try
            Dim Foreign As String = Folder & "/Foreign.dat"
            Using Stream As New FileStream(Foreign, FileMode.Create)
                ' A serialized Dictionary is written, a type that neither file format holds.
                Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(Stream, New Dictionary(Of String, String) From {{"Key", "Value"}})
            End Using
            ' Import throws SerializationException directly.
            Assert.Throws(Of Runtime.Serialization.SerializationException)(Sub() [New]("TF_Checker_FindReplace").Import(Foreign))
            ' Errors thrown by a constructor called through Activator arrive wrapped in
            ' TargetInvocationException, so the inner exception is the one checked.
            Dim Load As Exception = Assert.Throws(Of TargetInvocationException)(Function() Activator.CreateInstance(AddInType("AuthoringPro_Config"), Foreign, False))
            Assert.IsType(Of Runtime.Serialization.SerializationException)(Load.InnerException)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ErrorLevels_GroupTheListErrorsFirst()
        ' The paragraphs are Normal (caution), Body at 14 pt (error), Heading 1 and then Heading
        ' 3, a skipped level that HeadingLevel reports as information.
        Start(Line("Normal", "Not a template style."), "#format Size=14" & vbTab, Line("Body", "Too big."), Line("Heading 1", "One"), Line("Heading 3", "Three"))
        Try
            Config.Checker(0).Etc.HeadingLevel = LevelInformation
            Config.Checker(0).Style.ExceptionStyle = LevelCaution
            CheckBodyFontSize()
            ' Both heading styles get parameters with every level off, so exactly one finding
            ' remains at each level.
            For Each Name As String In {"Heading 1", "Heading 3"}
                Dim Heading As Object = [New]("TF_Checker_Style+Style_Parameter")
                NoChecks(Heading, New HashSet(Of Object))
                Heading.Invalid = True : Heading.StyleName = Name
                Config.Checker(0).Style.CheckerStyle.Add(Heading)
            Next
            Dim Pane As Object = OpenPane()
            Check(Pane)

            Dim Groups As ListViewGroupCollection = List(Pane).Groups
            For Level As Integer = LevelError To LevelInformation
                ' Groups are indexed by level number, so group 0 holds the errors.
                Dim InGroup As List(Of Object) = Groups(Level).Items.Cast(Of ListViewItem).Select(Function(i) i.Tag).ToList
                Assert.Equal(1, InGroup.Count)
                Assert.Equal(Level, CInt(InGroup(0).ErrorLevel))
            Next
            ' Each counter shows 1, matching the single finding at each level.
            Assert.Equal({"1", "1", "1"}, {"lblError", "lblCoution", "lblInformation"}.Select(Function(n) CType(Member(Pane, n), ToolStripItem).Text))
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Finalize_RefusesADocumentCheckedFewerTimesThanRequired()
        Start(Line("Body", "Draft."))
        Try
            With Config.Checker(4).Final
                .bTitle = True : .Title = "Annual report" : .bAcceptCheckCount = True : .AcceptCheckCount = 2
            End With
            OpenPane()
            ' The document is checked once, against the two checks required.
            Host.Document.Variables.Add("AP_CheckCount", "1")
            ' Yes confirms finalizing, and the second window's text has to mention the required
            ' count of 2.
            Using U As New User("Yes", "OK")
                Host.Click("btnChecker5")
                Assert.Contains("2", U.Seen(1))
            End Using
            ' A refused finalize changes nothing: the title stays empty, the document is not final
            ' and no AP_FinalDate is saved.
            Assert.Equal("", CStr(Host.Document.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyTitle).Value))
            Assert.False(Host.Document.Final)
            Assert.DoesNotContain("AP_FinalDate", File.ReadAllText(Host.Document.FullName))
        Finally
            Host.Stop()
        End Try
    End Sub
End Class
