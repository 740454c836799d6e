Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.btnBulletStyle5.Name = "btnBulletStyle5"
        Me.btnBulletStyle5.ShowImage = True
        Me.btnBulletStyle5.ShowLabel = False
        Me.btnBulletStyle5.Tag = Nothing
        resources.ApplyResources(Me.btnBulletStyle6, "btnBulletStyle6")
        Me.btnBulletStyle6.Image = Nothing
        Me.btnBulletStyle6.Name = "btnBulletStyle6"
        Me.btnBulletStyle6.ShowImage = True
        Me.btnBulletStyle6.ShowLabel = False
        Me.btnBulletStyle6.Tag = Nothing
        Me.Box5.Items.Add(Me.bgrpReference)
        Me.Box5.Name = "Box5"
        Me.Box5.Tag = Nothing
        Me.bgrpReference.Items.Add(Me.btnReference1)
        Me.bgrpReference.Items.Add(Me.btnReference2)
        Me.bgrpReference.Name = "bgrpReference"
        Me.bgrpReference.Tag = Nothing
        resources.ApplyResources(Me.btnReference1, "btnReference1")
        Me.btnReference1.Image = Nothing
        Me.btnReference1.Name = "btnReference1"
        Me.btnReference1.ShowImage = True
        Me.btnReference1.ShowLabel = False
        Me.btnReference1.Tag = Nothing
        resources.ApplyResources(Me.btnReference2, "btnReference2")
        Me.btnReference2.Image = Nothing
        Me.btnReference2.Name = "btnReference2"
        Me.btnReference2.ShowImage = True
        Me.btnReference2.ShowLabel = False
        Me.btnReference2.Tag = Nothing
        Me.tgrpUtility.Items.Add(Me.bxUtility)
        resources.ApplyResources(Me.tgrpUtility, "tgrpUtility")
        Me.tgrpUtility.Name = "tgrpUtility"
        Me.tgrpUtility.Tag = Nothing
        Me.bxUtility.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.bxUtility.Items.Add(Me.Box10)
        Me.bxUtility.Items.Add(Me.Box8)
        Me.bxUtility.Items.Add(Me.Box9)
        Me.bxUtility.Name = "bxUtility"
        Me.bxUtility.Tag = Nothing
        Me.Box10.Items.Add(Me.bgrpHeaderFooter)
        Me.Box10.Items.Add(Me.bgrpPageBreak)
        Me.Box10.Items.Add(Me.bgrpRotatePage)
        Me.Box10.Name = "Box10"
        Me.Box10.Tag = Nothing
        Me.bgrpHeaderFooter.Items.Add(Me.btnEditHeader)
        Me.bgrpHeaderFooter.Items.Add(Me.btnEditFooter)
        Me.bgrpHeaderFooter.Items.Add(Me.btnCopyHeaderFooter)
        Me.bgrpHeaderFooter.Name = "bgrpHeaderFooter"
        Me.bgrpHeaderFooter.Tag = Nothing
        resources.ApplyResources(Me.btnEditHeader, "btnEditHeader")
        Me.btnEditHeader.Image = Nothing
        Me.btnEditHeader.Name = "btnEditHeader"
        Me.btnEditHeader.OfficeImageId = "HeaderFooterEditHeader"
        Me.btnEditHeader.ShowImage = True
        Me.btnEditHeader.ShowLabel = False
        Me.btnEditHeader.Tag = Nothing
        resources.ApplyResources(Me.btnEditFooter, "btnEditFooter")
        Me.btnEditFooter.Image = Nothing
        Me.btnEditFooter.Name = "btnEditFooter"
        Me.btnEditFooter.OfficeImageId = "HeaderFooterEditFooter"
        Me.btnEditFooter.ShowImage = True
        Me.btnEditFooter.ShowLabel = False
        Me.btnEditFooter.Tag = Nothing
        resources.ApplyResources(Me.btnCopyHeaderFooter, "btnCopyHeaderFooter")
        Me.btnCopyHeaderFooter.Image = Nothing
        Me.btnCopyHeaderFooter.Name = "btnCopyHeaderFooter"
        Me.btnCopyHeaderFooter.OfficeImageId = "FormHeaderOrFooterShowHide"
        Me.btnCopyHeaderFooter.ShowImage = True
        Me.btnCopyHeaderFooter.ShowLabel = False
        Me.btnCopyHeaderFooter.Tag = Nothing
        Me.bgrpPageBreak.Items.Add(Me.btnPageBreakBefore)
        Me.bgrpPageBreak.Items.Add(Me.btnHardBreak)
        Me.bgrpPageBreak.Items.Add(Me.btnSectionBreak)
        Me.bgrpPageBreak.Name = "bgrpPageBreak"
        Me.bgrpPageBreak.Tag = Nothing
        resources.ApplyResources(Me.btnPageBreakBefore, "btnPageBreakBefore")
        Me.btnPageBreakBefore.Image = Nothing
        Me.btnPageBreakBefore.Name = "btnPageBreakBefore"
        Me.btnPageBreakBefore.OfficeImageId = "BreakInsertDialog"
        Me.btnPageBreakBefore.ShowImage = True
        Me.btnPageBreakBefore.ShowLabel = False
        Me.btnPageBreakBefore.Tag = Nothing
        resources.ApplyResources(Me.btnHardBreak, "btnHardBreak")
        Me.btnHardBreak.Image = Nothing
        Me.btnHardBreak.Name = "btnHardBreak"
        Me.btnHardBreak.OfficeImageId = "BreakInsertDialog"
        Me.btnHardBreak.ShowImage = True
        Me.btnHardBreak.ShowLabel = False
        Me.btnHardBreak.Tag = Nothing
        resources.ApplyResources(Me.btnSectionBreak, "btnSectionBreak")
        Me.btnSectionBreak.Image = Nothing
        Me.btnSectionBreak.Name = "btnSectionBreak"
        Me.btnSectionBreak.OfficeImageId = "BreakInsertDialog"
        Me.btnSectionBreak.ShowImage = True
        Me.btnSectionBreak.ShowLabel = False
        Me.btnSectionBreak.Tag = Nothing
        Me.bgrpRotatePage.Items.Add(Me.btnRotateNewPage)
        Me.bgrpRotatePage.Items.Add(Me.btnRotateNowPage)
        Me.bgrpRotatePage.Name = "bgrpRotatePage"
        Me.bgrpRotatePage.Tag = Nothing
        resources.ApplyResources(Me.btnRotateNewPage, "btnRotateNewPage")
        Me.btnRotateNewPage.Image = Nothing
        Me.btnRotateNewPage.Name = "btnRotateNewPage"
        Me.btnRotateNewPage.ShowImage = True
        Me.btnRotateNewPage.ShowLabel = False
        Me.btnRotateNewPage.Tag = Nothing
        resources.ApplyResources(Me.btnRotateNowPage, "btnRotateNowPage")
        Me.btnRotateNowPage.Image = Nothing
        Me.btnRotateNowPage.Name = "btnRotateNowPage"
        Me.btnRotateNowPage.ShowImage = True
        Me.btnRotateNowPage.ShowLabel = False
        Me.btnRotateNowPage.Tag = Nothing
        Me.Box8.Items.Add(Me.bgrpPageSetup)
        Me.Box8.Items.Add(Me.bgrpInsertPasteChart)
        Me.Box8.Items.Add(Me.bgrpCrossReference)
        Me.Box8.Name = "Box8"
        Me.Box8.Tag = Nothing
        Me.bgrpPageSetup.Items.Add(Me.btnPageSetup1)
        Me.bgrpPageSetup.Items.Add(Me.btnPageSetup2)
        Me.bgrpPageSetup.Name = "bgrpPageSetup"
        Me.bgrpPageSetup.Tag = Nothing
        resources.ApplyResources(Me.btnPageSetup1, "btnPageSetup1")
        Me.btnPageSetup1.Image = Nothing
        Me.btnPageSetup1.Name = "btnPageSetup1"
        Me.btnPageSetup1.ShowImage = True
        Me.btnPageSetup1.ShowLabel = False
        Me.btnPageSetup1.Tag = Nothing
        resources.ApplyResources(Me.btnPageSetup2, "btnPageSetup2")
        Me.btnPageSetup2.Image = Nothing
        Me.btnPageSetup2.Name = "btnPageSetup2"
        Me.btnPageSetup2.ShowImage = True
        Me.btnPageSetup2.ShowLabel = False
        Me.btnPageSetup2.Tag = Nothing
        Me.bgrpInsertPasteChart.Items.Add(Me.btnInsertPasteChart1)
        Me.bgrpInsertPasteChart.Items.Add(Me.btnInsertPasteChart2)
        Me.bgrpInsertPasteChart.Items.Add(Me.btnInsertPasteChart3)
        Me.bgrpInsertPasteChart.Items.Add(Me.btnInsertPasteChart4)
        Me.bgrpInsertPasteChart.Name = "bgrpInsertPasteChart"
        Me.bgrpInsertPasteChart.Tag = Nothing
        resources.ApplyResources(Me.btnInsertPasteChart1, "btnInsertPasteChart1")
        Me.btnInsertPasteChart1.Image = Nothing
        Me.btnInsertPasteChart1.Name = "btnInsertPasteChart1"
        Me.btnInsertPasteChart1.ShowImage = True
        Me.btnInsertPasteChart1.ShowLabel = False
        Me.btnInsertPasteChart1.Tag = Nothing
        resources.ApplyResources(Me.btnInsertPasteChart2, "btnInsertPasteChart2")
        Me.btnInsertPasteChart2.Image = Nothing
        Me.btnInsertPasteChart2.Name = "btnInsertPasteChart2"
        Me.btnInsertPasteChart2.ShowImage = True
        Me.btnInsertPasteChart2.ShowLabel = False
        Me.btnInsertPasteChart2.Tag = Nothing
        resources.ApplyResources(Me.btnInsertPasteChart3, "btnInsertPasteChart3")
        Me.btnInsertPasteChart3.Image = Nothing
        Me.btnInsertPasteChart3.Name = "btnInsertPasteChart3"
        Me.btnInsertPasteChart3.ShowImage = True
        Me.btnInsertPasteChart3.ShowLabel = False
        Me.btnInsertPasteChart3.Tag = Nothing
        resources.ApplyResources(Me.btnInsertPasteChart4, "btnInsertPasteChart4")
        Me.btnInsertPasteChart4.Image = Nothing
        Me.btnInsertPasteChart4.Name = "btnInsertPasteChart4"
        Me.btnInsertPasteChart4.ShowImage = True
        Me.btnInsertPasteChart4.ShowLabel = False
        Me.btnInsertPasteChart4.Tag = Nothing
        Me.bgrpCrossReference.Items.Add(Me.btnCrossReference)
        Me.bgrpCrossReference.Items.Add(Me.btnCrossReferencePanel)
        Me.bgrpCrossReference.Items.Add(Me.btnExternalReferencePanel)
        Me.bgrpCrossReference.Items.Add(Me.btnUpdateField)
        Me.bgrpCrossReference.Name = "bgrpCrossReference"
        Me.bgrpCrossReference.Tag = Nothing
        resources.ApplyResources(Me.btnCrossReference, "btnCrossReference")
        Me.btnCrossReference.Image = Nothing
        Me.btnCrossReference.Name = "btnCrossReference"
        Me.btnCrossReference.ShowImage = True
        Me.btnCrossReference.ShowLabel = False
        Me.btnCrossReference.Tag = Nothing
        resources.ApplyResources(Me.btnCrossReferencePanel, "btnCrossReferencePanel")
        Me.btnCrossReferencePanel.Image = Nothing
        Me.btnCrossReferencePanel.Name = "btnCrossReferencePanel"
        Me.btnCrossReferencePanel.ShowImage = True
        Me.btnCrossReferencePanel.ShowLabel = False
        Me.btnCrossReferencePanel.Tag = Nothing
        resources.ApplyResources(Me.btnExternalReferencePanel, "btnExternalReferencePanel")
        Me.btnExternalReferencePanel.Image = Nothing
        Me.btnExternalReferencePanel.Name = "btnExternalReferencePanel"
        Me.btnExternalReferencePanel.ShowImage = True
        Me.btnExternalReferencePanel.ShowLabel = False
        Me.btnExternalReferencePanel.Tag = Nothing
        resources.ApplyResources(Me.btnUpdateField, "btnUpdateField")
        Me.btnUpdateField.Image = Nothing
        Me.btnUpdateField.Name = "btnUpdateField"
        Me.btnUpdateField.ShowImage = True
        Me.btnUpdateField.ShowLabel = False
        Me.btnUpdateField.Tag = Nothing
        Me.Box9.Items.Add(Me.bgrpTOC)
        Me.Box9.Items.Add(Me.bgrpCover)
        Me.Box9.Items.Add(Me.bgrpHeadingSetting)
        Me.Box9.Name = "Box9"
        Me.Box9.Tag = Nothing
        Me.bgrpTOC.Items.Add(Me.btnTOC1)
        Me.bgrpTOC.Items.Add(Me.btnTOC2)
        Me.bgrpTOC.Items.Add(Me.btnTOC3)
        Me.bgrpTOC.Items.Add(Me.btnTOC4)
        Me.bgrpTOC.Items.Add(Me.btnTOC5)
        Me.bgrpTOC.Items.Add(Me.btnTOC6)
        Me.bgrpTOC.Items.Add(Me.btnTOC7)
        Me.bgrpTOC.Items.Add(Me.btnTOC8)
        Me.bgrpTOC.Name = "bgrpTOC"
        Me.bgrpTOC.Tag = Nothing
        resources.ApplyResources(Me.btnTOC1, "btnTOC1")
        Me.btnTOC1.Image = Nothing
        Me.btnTOC1.Name = "btnTOC1"
        Me.btnTOC1.ShowImage = True
        Me.btnTOC1.ShowLabel = False
        Me.btnTOC1.Tag = Nothing
        resources.ApplyResources(Me.btnTOC2, "btnTOC2")
        Me.btnTOC2.Image = Nothing
        Me.btnTOC2.Name = "btnTOC2"
        Me.btnTOC2.ShowImage = True
        Me.btnTOC2.ShowLabel = False
        Me.btnTOC2.Tag = Nothing
        resources.ApplyResources(Me.btnTOC3, "btnTOC3")
        Me.btnTOC3.Image = Nothing
        Me.btnTOC3.Name = "btnTOC3"
        Me.btnTOC3.ShowImage = True
        Me.btnTOC3.ShowLabel = False
        Me.btnTOC3.Tag = Nothing
        resources.ApplyResources(Me.btnTOC4, "btnTOC4")
        Me.btnTOC4.Image = Nothing
        Me.btnTOC4.Name = "btnTOC4"
        Me.btnTOC4.ShowImage = True
        Me.btnTOC4.ShowLabel = False
        Me.btnTOC4.Tag = Nothing
        resources.ApplyResources(Me.btnTOC5, "btnTOC5")
        Me.btnTOC5.Image = Nothing
        Me.btnTOC5.Name = "btnTOC5"
        Me.btnTOC5.ShowImage = True
        Me.btnTOC5.ShowLabel = False
        Me.btnTOC5.Tag = Nothing
        resources.ApplyResources(Me.btnTOC6, "btnTOC6")
        Me.btnTOC6.Image = Nothing
        Me.btnTOC6.Name = "btnTOC6"
        Me.btnTOC6.ShowImage = True
        Me.btnTOC6.ShowLabel = False
        Me.btnTOC6.Tag = Nothing
        resources.ApplyResources(Me.btnTOC7, "btnTOC7")
        Me.btnTOC7.Image = Nothing
        Me.btnTOC7.Name = "btnTOC7"
        Me.btnTOC7.ShowImage = True
        Me.btnTOC7.ShowLabel = False
        Me.btnTOC7.Tag = Nothing
        resources.ApplyResources(Me.btnTOC8, "btnTOC8")
        Me.btnTOC8.Image = Nothing
        Me.btnTOC8.Name = "btnTOC8"
        Me.btnTOC8.ShowImage = True
        Me.btnTOC8.ShowLabel = False
        Me.btnTOC8.Tag = Nothing
        Me.bgrpCover.Items.Add(Me.btnCover)
        Me.bgrpCover.Name = "bgrpCover"
        Me.bgrpCover.Tag = Nothing
        resources.ApplyResources(Me.btnCover, "btnCover")
        Me.btnCover.Image = Nothing
        Me.btnCover.Name = "btnCover"
        Me.btnCover.ShowImage = True
        Me.btnCover.ShowLabel = False
        Me.btnCover.Tag = Nothing
        Me.bgrpHeadingSetting.Items.Add(Me.btnHeadingSetting1)
        Me.bgrpHeadingSetting.Items.Add(Me.btnHeadingSetting2)
        Me.bgrpHeadingSetting.Name = "bgrpHeadingSetting"
        Me.bgrpHeadingSetting.Tag = Nothing
        resources.ApplyResources(Me.btnHeadingSetting1, "btnHeadingSetting1")
        Me.btnHeadingSetting1.Image = Nothing
        Me.btnHeadingSetting1.Name = "btnHeadingSetting1"
        Me.btnHeadingSetting1.ShowImage = True
        Me.btnHeadingSetting1.ShowLabel = False
        Me.btnHeadingSetting1.Tag = Nothing
        resources.ApplyResources(Me.btnHeadingSetting2, "btnHeadingSetting2")
        Me.btnHeadingSetting2.Image = Nothing
        Me.btnHeadingSetting2.Name = "btnHeadingSetting2"
        Me.btnHeadingSetting2.ShowImage = True
        Me.btnHeadingSetting2.ShowLabel = False
        Me.btnHeadingSetting2.Tag = Nothing
        Me.tgrpSymbol.Items.Add(Me.mnSymbols1)
        Me.tgrpSymbol.Items.Add(Me.mnSymbols2)
        Me.tgrpSymbol.Items.Add(Me.mnSymbols3)
        Me.tgrpSymbol.Items.Add(Me.mnSymbols4)
        Me.tgrpSymbol.Items.Add(Me.mnSymbols5)
        Me.tgrpSymbol.Items.Add(Me.tglSymbol)
        resources.ApplyResources(Me.tgrpSymbol, "tgrpSymbol")
        Me.tgrpSymbol.Name = "tgrpSymbol"
        Me.tgrpSymbol.Tag = Nothing
        resources.ApplyResources(Me.mnSymbols1, "mnSymbols1")
        Me.mnSymbols1.Image = Nothing
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol1)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol2)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol3)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol4)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol5)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol6)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol7)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol8)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol9)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol10)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol11)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol12)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol13)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol14)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol15)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol16)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol17)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol18)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol19)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol20)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol21)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol22)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol23)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol24)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol25)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol26)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol27)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol28)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol29)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol30)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol31)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol32)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol33)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol34)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol35)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol36)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol37)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol38)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol39)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol40)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol41)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol42)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol43)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol44)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol45)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol46)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol47)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol48)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol49)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol50)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol51)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol52)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol53)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol54)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol55)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol56)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol57)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol58)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol59)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol60)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol61)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol62)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol63)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol64)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol65)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol66)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol67)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol68)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol69)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol70)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol71)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol72)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol73)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol74)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol75)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol76)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol77)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol78)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol79)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol80)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol81)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol82)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol83)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol84)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol85)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol86)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol87)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol88)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol89)
        Me.mnSymbols1.Items.Add(Me.btnS1_Symbol90)
        Me.mnSymbols1.Name = "mnSymbols1"
        Me.mnSymbols1.OfficeImageId = "SymbolsDialog"
        Me.mnSymbols1.ShowImage = True
        Me.mnSymbols1.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol1, "btnS1_Symbol1")
        Me.btnS1_Symbol1.Image = Nothing
        Me.btnS1_Symbol1.Name = "btnS1_Symbol1"
        Me.btnS1_Symbol1.ShowImage = True
        Me.btnS1_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol2, "btnS1_Symbol2")
        Me.btnS1_Symbol2.Image = Nothing
        Me.btnS1_Symbol2.Name = "btnS1_Symbol2"
        Me.btnS1_Symbol2.ShowImage = True
        Me.btnS1_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol3, "btnS1_Symbol3")
        Me.btnS1_Symbol3.Image = Nothing
        Me.btnS1_Symbol3.Name = "btnS1_Symbol3"
        Me.btnS1_Symbol3.ShowImage = True
        Me.btnS1_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol4, "btnS1_Symbol4")
        Me.btnS1_Symbol4.Image = Nothing
        Me.btnS1_Symbol4.Name = "btnS1_Symbol4"
        Me.btnS1_Symbol4.ShowImage = True
        Me.btnS1_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol5, "btnS1_Symbol5")
        Me.btnS1_Symbol5.Image = Nothing
        Me.btnS1_Symbol5.Name = "btnS1_Symbol5"
        Me.btnS1_Symbol5.ShowImage = True
        Me.btnS1_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol6, "btnS1_Symbol6")
        Me.btnS1_Symbol6.Image = Nothing
        Me.btnS1_Symbol6.Name = "btnS1_Symbol6"
        Me.btnS1_Symbol6.ShowImage = True
        Me.btnS1_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol7, "btnS1_Symbol7")
        Me.btnS1_Symbol7.Image = Nothing
        Me.btnS1_Symbol7.Name = "btnS1_Symbol7"
        Me.btnS1_Symbol7.ShowImage = True
        Me.btnS1_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol8, "btnS1_Symbol8")
        Me.btnS1_Symbol8.Image = Nothing
        Me.btnS1_Symbol8.Name = "btnS1_Symbol8"
        Me.btnS1_Symbol8.ShowImage = True
        Me.btnS1_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol9, "btnS1_Symbol9")
        Me.btnS1_Symbol9.Image = Nothing
        Me.btnS1_Symbol9.Name = "btnS1_Symbol9"
        Me.btnS1_Symbol9.ShowImage = True
        Me.btnS1_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol10, "btnS1_Symbol10")
        Me.btnS1_Symbol10.Image = Nothing
        Me.btnS1_Symbol10.Name = "btnS1_Symbol10"
        Me.btnS1_Symbol10.ShowImage = True
        Me.btnS1_Symbol10.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol11, "btnS1_Symbol11")
        Me.btnS1_Symbol11.Image = Nothing
        Me.btnS1_Symbol11.Name = "btnS1_Symbol11"
        Me.btnS1_Symbol11.ShowImage = True
        Me.btnS1_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol12, "btnS1_Symbol12")
        Me.btnS1_Symbol12.Image = Nothing
        Me.btnS1_Symbol12.Name = "btnS1_Symbol12"
        Me.btnS1_Symbol12.ShowImage = True
        Me.btnS1_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol13, "btnS1_Symbol13")
        Me.btnS1_Symbol13.Image = Nothing
        Me.btnS1_Symbol13.Name = "btnS1_Symbol13"
        Me.btnS1_Symbol13.ShowImage = True
        Me.btnS1_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol14, "btnS1_Symbol14")
        Me.btnS1_Symbol14.Image = Nothing
        Me.btnS1_Symbol14.Name = "btnS1_Symbol14"
        Me.btnS1_Symbol14.ShowImage = True
        Me.btnS1_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol15, "btnS1_Symbol15")
        Me.btnS1_Symbol15.Image = Nothing
        Me.btnS1_Symbol15.Name = "btnS1_Symbol15"
        Me.btnS1_Symbol15.ShowImage = True
        Me.btnS1_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol16, "btnS1_Symbol16")
        Me.btnS1_Symbol16.Image = Nothing
        Me.btnS1_Symbol16.Name = "btnS1_Symbol16"
        Me.btnS1_Symbol16.ShowImage = True
        Me.btnS1_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol17, "btnS1_Symbol17")
        Me.btnS1_Symbol17.Image = Nothing
        Me.btnS1_Symbol17.Name = "btnS1_Symbol17"
        Me.btnS1_Symbol17.ShowImage = True
        Me.btnS1_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol18, "btnS1_Symbol18")
        Me.btnS1_Symbol18.Image = Nothing
        Me.btnS1_Symbol18.Name = "btnS1_Symbol18"
        Me.btnS1_Symbol18.ShowImage = True
        Me.btnS1_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol19, "btnS1_Symbol19")
        Me.btnS1_Symbol19.Image = Nothing
        Me.btnS1_Symbol19.Name = "btnS1_Symbol19"
        Me.btnS1_Symbol19.ShowImage = True
        Me.btnS1_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol20, "btnS1_Symbol20")
        Me.btnS1_Symbol20.Image = Nothing
        Me.btnS1_Symbol20.Name = "btnS1_Symbol20"
        Me.btnS1_Symbol20.ShowImage = True
        Me.btnS1_Symbol20.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol21, "btnS1_Symbol21")
        Me.btnS1_Symbol21.Image = Nothing
        Me.btnS1_Symbol21.Name = "btnS1_Symbol21"
        Me.btnS1_Symbol21.ShowImage = True
        Me.btnS1_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol22, "btnS1_Symbol22")
        Me.btnS1_Symbol22.Image = Nothing
        Me.btnS1_Symbol22.Name = "btnS1_Symbol22"
        Me.btnS1_Symbol22.ShowImage = True
        Me.btnS1_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol23, "btnS1_Symbol23")
        Me.btnS1_Symbol23.Image = Nothing
        Me.btnS1_Symbol23.Name = "btnS1_Symbol23"
        Me.btnS1_Symbol23.ShowImage = True
        Me.btnS1_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol24, "btnS1_Symbol24")
        Me.btnS1_Symbol24.Image = Nothing
        Me.btnS1_Symbol24.Name = "btnS1_Symbol24"
        Me.btnS1_Symbol24.ShowImage = True
        Me.btnS1_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS1_Symbol25, "btnS1_Symbol25")
        Me.btnS1_Symbol25.Image = Nothing
        Me.btnS1_Symbol25.Name = "btnS1_Symbol25"
        Me.btnS1_Symbol25.ShowImage = True
    End Sub

End Class
