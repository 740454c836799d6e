Imports WordHost
Imports Xunit

''' <summary>
''' The add-in as the host starts it: ThisAddIn, the ribbon's resources and the Free configuration.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub FreeInstall_ShowsAuthoringProTabWithLabelledButtonsThatWork()
        TestHome.InstallFree()
        Dim Host As Host = Host.Start(TestHome.NewDocument(TestHome.InstallFolder & "Authoring Pro.dotm", "Normal" & vbTab & "Introduction", "Normal" & vbTab & "Text."))
        Try
            Assert.True(Host.Find("tabAuthoringPro").Visible)
            Assert.Equal("Authoring Pro", Host.Find("tabAuthoringPro").Label)
            Assert.True(Host.Find("tgrpHeading").Visible)
            Dim Heading1 = Host.Find("btnHeading1")
            Assert.True(Heading1.Visible)
            Assert.Equal("Heading 1", Heading1.Label)
            ' With the Free configuration the heading group shows only some of its buttons, so
            ' btnHeading1 is expected visible while btnHeading3 stays hidden.
            Assert.False(Host.Find("btnHeading3").Visible)
            Assert.Equal("Symbols", Host.Find("mnSymbols1").Label)

            ' Only the first paragraph is selected, so the click must style it alone and leave the
            ' second paragraph as Normal.
            Host.Document.Paragraphs(1).Range.Select()
            Host.Click("btnHeading1")
            Assert.Equal("Heading 1", CStr(Host.Document.Paragraphs(1).Style.ToString))
            Assert.Equal("Normal", CStr(Host.Document.Paragraphs(2).Style.ToString))
        Finally
            Host.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub DocumentOfAnotherTemplate_HidesTheTabs()
        TestHome.InstallFree()
        ' The document is attached to a template other than the installed Authoring Pro one, so
        ' the Free configuration does not apply to it and both the main tab and the symbol tab
        ' stay hidden.
        Dim Host As Host = Host.Start(TestHome.NewDocument(TestHome.Root & "/Company.dotx", "Normal" & vbTab & "Text."))
        Try
            Assert.False(Host.Find("tabAuthoringPro").Visible)
            Assert.False(Host.Find("tabSymbolUnit").Visible)
        Finally
            Host.Stop()
        End Try
    End Sub
End Class
