Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WordHost
Imports Xunit

''' <summary>
''' The style, caption, symbol and macro buttons as a user clicks them in the host, with the Free
''' configuration: Button_Click runs the button's function (TF_Style, TF_ChartStyle, TF_Symbol,
''' TF_Custom) after the check that the attached template is still the one loaded.
''' </summary>
Public Class RibbonFunctionTests

    Private Shared ReadOnly Template As String = TestHome.InstallFolder & "Authoring Pro.dotm"

    ''' <summary>
    ''' Word with a new document made from the template, as File > New does.
    ''' </summary>
    Private Shared Function StartWithNewDocument(Optional ByVal FromTemplate As String = Nothing) As Host
        TestHome.InstallFree()
        Dim Host As Host = Host.Start(Nothing)
        Host.Application.Documents.Add(If(FromTemplate, Template))
        Return Host
    End Function

    ''' <summary>
    ''' A copy of the template elsewhere (the same name, so the Free configuration loads for it too),
    ''' without its macros.
    ''' </summary>
    Private Shared Function TemplateCopyWithoutMacros() As String
        Dim Folder As String = Path.Combine(TestHome.Root, "copy" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim Copy As String = Path.Combine(Folder, "Authoring Pro.dotm")
        File.WriteAllLines(Copy, File.ReadAllLines(Template).Where(Function(Line) Not Line.StartsWith("#macro")))
        Return Copy
    End Function

    Private Shared Function Resource(ByVal Host As Host, ByVal File As String, ByVal Name As String) As String
        Return New System.Resources.ResourceManager("Authoring_Pro." & File, Host.AddIn.GetType.Assembly).GetString(Name)
    End Function

    ''' <summary>
    ''' The text of the add-in's message bar.
    ''' </summary>
    Private Shared Function MessageBarText() As String
        For Each Bar As Form In Application.OpenForms
            If Bar.GetType.Name = "frmMessageBar" Then
                Return CType(Bar.GetType.GetProperty("lblMessage", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Bar), Label).Text
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function Text(ByVal Host As Host, ByVal Paragraph As Integer) As String
        Return Host.Document.Paragraphs(Paragraph).Range.Text
    End Function

    Private Shared Function StyleName(ByVal Host As Host, ByVal Paragraph As Integer) As String
        Return Host.Document.Paragraphs(Paragraph).Style.NameLocal
    End Function

    <Fact>
    Public Sub BodyStyle_AppliedToTheSelectedParagraphs()
        Dim Host As Host = StartWithNewDocument()
        Try
            With Host.Application.Selection
                .TypeText("First.") : .TypeParagraph() : .TypeText("Second.") : .TypeParagraph() : .TypeText("Third.")
            End With
            Host.Document.Range(Host.Document.Paragraphs(1).Range.Start, Host.Document.Paragraphs(2).Range.End).Select()
            Host.Click("btnBody1")

            Assert.Equal("Body Text", StyleName(Host, 1))
            Assert.Equal("Body Text", StyleName(Host, 2))
            Assert.Equal("Normal", StyleName(Host, 3))
            Assert.Equal(String.Format(Resource(Host, "AP_Message", "String18"), "Body Text"), MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub StyleMissingInTheDocument_ShowsTheStyleErrorAndLeavesTheParagraph()
        ' Attached to the template but not made from it: the document lacks the template's own styles.
        TestHome.InstallFree()
        Dim Host As Host = Host.Start(TestHome.NewDocument(Template, "Normal" & vbTab & "Text."))
        Try
            Host.Document.Paragraphs(1).Range.Select()
            Host.Click("btnTableStyle1")

            Assert.Equal("Normal", StyleName(Host, 1))
            Assert.StartsWith(String.Format(Resource(Host, "AP_ErrorMessage", "String21"), "Table Text") & " : ", MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub FigureCaption_NumberedInTurnAndOnceOnly()
        Dim Host As Host = StartWithNewDocument()
        Try
            With Host.Application.Selection
                .TypeText("Results") : .TypeParagraph() : .TypeText("Method")
            End With
            Host.Document.Paragraphs(1).Range.Select()
            Host.Click("btnFigureHeading1")
            Host.Document.Paragraphs(2).Range.Select()
            Host.Click("btnFigureHeading1")
            ' Clicked again on a caption, the caption keeps its one number.
            Host.Document.Paragraphs(1).Range.Select()
            Host.Click("btnFigureHeading1")

            Assert.Equal("Figure 1  Results" & vbCr, Text(Host, 1))
            Assert.Equal("Figure 2  Method" & vbCr, Text(Host, 2))
            Assert.Equal("Caption", StyleName(Host, 1))
            Assert.Equal("Caption", StyleName(Host, 2))
            Assert.Equal(2, Host.Document.Fields.Count)
            Assert.Equal("SEQ ""Figure"" \* ARABIC", Host.Document.Fields(1).Code.Text.Trim)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Symbols_InsertedWithTheirFormatAndCursorMove()
        Dim Host As Host = StartWithNewDocument()
        Try
            Dim Selection = Host.Application.Selection
            Selection.TypeText("Area ")
            Host.Click("btnS1_Symbol6")
            Selection.TypeText(" per ")
            Host.Click("btnS1_Symbol7")
            Selection.TypeText("day")

            ' m with a superscript 2; what is typed after it is not raised. The parentheses leave the
            ' cursor between them.
            Assert.Equal("Area m2 per (day)" & vbCr, Text(Host, 1))
            Assert.False(CBool(Host.Document.Range(5, 6).Font.Superscript))
            Assert.True(CBool(Host.Document.Range(6, 7).Font.Superscript))
            Assert.False(CBool(Host.Document.Range(7, 8).Font.Superscript))
            Assert.Equal(String.Format(Resource(Host, "AP_Message", "String388"), "()"), MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SymbolToggle_ShowsAndHidesTheSymbolTab_AndTheTabFollowsItOnReload()
        Dim Host As Host = StartWithNewDocument()
        Try
            Dim SymbolTab = Host.Find("tabSymbolUnit")
            Assert.False(SymbolTab.Visible)
            Host.Click("tglSymbol")
            Assert.True(SymbolTab.Visible)
            Assert.Equal("Symbols", Host.Find("grpSymbols1").Label)

            ' Another document reloads the configuration; the tab stays as the toggle says.
            Host.Application.Documents.Add(Template)
            Assert.True(SymbolTab.Visible)
            Host.Click("tglSymbol")
            Assert.False(SymbolTab.Visible)
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub CustomButton_RunsTheTemplatesMacro()
        Dim Host As Host = StartWithNewDocument()
        Try
            Host.Click("btnCustom1")

            Assert.Equal("Best regards," & vbCr, Text(Host, 1))
            Assert.Equal("The Author" & vbCr, Text(Host, 2))
            Assert.Equal(String.Format(Resource(Host, "AP_Message", "String345"), "InsertSignature"), MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub CustomButton_MacroTheTemplateLacks_ShowsTheMacroError()
        TestHome.InstallFree() ' the copy is made from the installed template
        Dim Host As Host = StartWithNewDocument(TemplateCopyWithoutMacros())
        Try
            Host.Click("btnCustom1")

            Assert.Equal(vbCr, Text(Host, 1))
            Assert.StartsWith(Resource(Host, "AP_ErrorMessage", "String45") & " : ", MessageBarText())
        Finally
            Host.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' The document's template is changed (Templates and Add-ins) after the configuration was
    ''' loaded: a click asks (String13). Yes loads the new template's configuration and says so, and
    ''' the function does not run; No runs it; Cancel does not. A second click asks again unless
    ''' Yes reloaded.
    ''' </summary>
    <Theory>
    <InlineData("Yes", "Normal", False)>
    <InlineData("No", "Heading 1", True)>
    <InlineData("Cancel", "Normal", True)>
    Public Sub TemplateChanged_AnswerDecides(ByVal Answer As String, ByVal StyleAfter As String, ByVal AsksAgain As Boolean)
        Dim Host As Host = StartWithNewDocument()
        Try
            Host.Application.Selection.TypeText("Introduction")
            Dim Loaded As String = Host.Document.AttachedTemplate.FullName
            Host.Document.AttachedTemplate = TemplateCopyWithoutMacros()

            Dim Boxes As List(Of String) = AnswerMessageBoxes(Sub() Host.Click("btnHeading1"), Answer, "OK")
            Assert.Equal(StyleAfter, StyleName(Host, 1))
            Assert.Contains(Loaded & " -> " & Host.Document.AttachedTemplate.FullName, Boxes(0))
            If Answer = "Yes" Then
                Assert.Equal({Boxes(0), Resource(Host, "AP_Message", "String2")}, Boxes.ToArray)
            Else
                Assert.Single(Boxes)
            End If

            Dim Again As List(Of String) = AnswerMessageBoxes(Sub() Host.Click("btnHeading1"), "Cancel")
            Assert.Equal(AsksAgain, Again.Count = 1)
            If Not AsksAgain Then Assert.Equal("Heading 1", StyleName(Host, 1))
        Finally
            Host.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Runs Action and answers the message boxes it shows as a user would: each box, in turn, gets
    ''' the button named by the next answer (a box beyond the answers gets its last button). The
    ''' boxes are modal, so a timer of this thread, which ticks in their message loop, finds them.
    ''' Returns the boxes' texts.
    ''' </summary>
    Friend Shared Function AnswerMessageBoxes(ByVal Action As Action, ByVal ParamArray Answers() As String) As List(Of String)
        Dim Shown As New List(Of String)
        Dim Answered As New HashSet(Of Form)
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick,
            Sub()
                For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList
                    If Box.GetType.Name <> "MessageBoxForm" OrElse Not Box.Visible OrElse Answered.Contains(Box) Then Continue For
                    Answered.Add(Box)
                    Dim Message As FieldInfo = Box.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    Shown.Add(If(Message Is Nothing, Box.Text, CStr(Message.GetValue(Box))))
                    Dim Buttons As List(Of Button) = Box.Controls.OfType(Of Button).ToList
                    Dim Wanted As Button = Nothing
                    If Shown.Count <= Answers.Length Then Wanted = Buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answers(Shown.Count - 1))
                    If Wanted Is Nothing Then Wanted = Buttons.Last
                    Wanted.PerformClick()
                Next
            End Sub
        Ticker.Start()
        Try
            Action()
        Finally
            Ticker.Stop()
            Ticker.Dispose()
        End Try
        Return Shown
    End Function
End Class
