Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        resources.ApplyResources(Me.btnS3_Symbol39, "btnS3_Symbol39")
        Me.btnS3_Symbol39.Image = Nothing
        Me.btnS3_Symbol39.Name = "btnS3_Symbol39"
        Me.btnS3_Symbol39.ShowImage = True
        Me.btnS3_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol40, "btnS3_Symbol40")
        Me.btnS3_Symbol40.Image = Nothing
        Me.btnS3_Symbol40.Name = "btnS3_Symbol40"
        Me.btnS3_Symbol40.ShowImage = True
        Me.btnS3_Symbol40.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol41, "btnS3_Symbol41")
        Me.btnS3_Symbol41.Image = Nothing
        Me.btnS3_Symbol41.Name = "btnS3_Symbol41"
        Me.btnS3_Symbol41.ShowImage = True
        Me.btnS3_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol42, "btnS3_Symbol42")
        Me.btnS3_Symbol42.Image = Nothing
        Me.btnS3_Symbol42.Name = "btnS3_Symbol42"
        Me.btnS3_Symbol42.ShowImage = True
        Me.btnS3_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol43, "btnS3_Symbol43")
        Me.btnS3_Symbol43.Image = Nothing
        Me.btnS3_Symbol43.Name = "btnS3_Symbol43"
        Me.btnS3_Symbol43.ShowImage = True
        Me.btnS3_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol44, "btnS3_Symbol44")
        Me.btnS3_Symbol44.Image = Nothing
        Me.btnS3_Symbol44.Name = "btnS3_Symbol44"
        Me.btnS3_Symbol44.ShowImage = True
        Me.btnS3_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol45, "btnS3_Symbol45")
        Me.btnS3_Symbol45.Image = Nothing
        Me.btnS3_Symbol45.Name = "btnS3_Symbol45"
        Me.btnS3_Symbol45.ShowImage = True
        Me.btnS3_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol46, "btnS3_Symbol46")
        Me.btnS3_Symbol46.Image = Nothing
        Me.btnS3_Symbol46.Name = "btnS3_Symbol46"
        Me.btnS3_Symbol46.ShowImage = True
        Me.btnS3_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol47, "btnS3_Symbol47")
        Me.btnS3_Symbol47.Image = Nothing
        Me.btnS3_Symbol47.Name = "btnS3_Symbol47"
        Me.btnS3_Symbol47.ShowImage = True
        Me.btnS3_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol48, "btnS3_Symbol48")
        Me.btnS3_Symbol48.Image = Nothing
        Me.btnS3_Symbol48.Name = "btnS3_Symbol48"
        Me.btnS3_Symbol48.ShowImage = True
        Me.btnS3_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol49, "btnS3_Symbol49")
        Me.btnS3_Symbol49.Image = Nothing
        Me.btnS3_Symbol49.Name = "btnS3_Symbol49"
        Me.btnS3_Symbol49.ShowImage = True
        Me.btnS3_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol50, "btnS3_Symbol50")
        Me.btnS3_Symbol50.Image = Nothing
        Me.btnS3_Symbol50.Name = "btnS3_Symbol50"
        Me.btnS3_Symbol50.ShowImage = True
        Me.btnS3_Symbol50.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol51, "btnS3_Symbol51")
        Me.btnS3_Symbol51.Image = Nothing
        Me.btnS3_Symbol51.Name = "btnS3_Symbol51"
        Me.btnS3_Symbol51.ShowImage = True
        Me.btnS3_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol52, "btnS3_Symbol52")
        Me.btnS3_Symbol52.Image = Nothing
        Me.btnS3_Symbol52.Name = "btnS3_Symbol52"
        Me.btnS3_Symbol52.ShowImage = True
        Me.btnS3_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol53, "btnS3_Symbol53")
        Me.btnS3_Symbol53.Image = Nothing
        Me.btnS3_Symbol53.Name = "btnS3_Symbol53"
        Me.btnS3_Symbol53.ShowImage = True
        Me.btnS3_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol54, "btnS3_Symbol54")
        Me.btnS3_Symbol54.Image = Nothing
        Me.btnS3_Symbol54.Name = "btnS3_Symbol54"
        Me.btnS3_Symbol54.ShowImage = True
        Me.btnS3_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol55, "btnS3_Symbol55")
        Me.btnS3_Symbol55.Image = Nothing
        Me.btnS3_Symbol55.Name = "btnS3_Symbol55"
        Me.btnS3_Symbol55.ShowImage = True
        Me.btnS3_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol56, "btnS3_Symbol56")
        Me.btnS3_Symbol56.Image = Nothing
        Me.btnS3_Symbol56.Name = "btnS3_Symbol56"
        Me.btnS3_Symbol56.ShowImage = True
        Me.btnS3_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol57, "btnS3_Symbol57")
        Me.btnS3_Symbol57.Image = Nothing
        Me.btnS3_Symbol57.Name = "btnS3_Symbol57"
        Me.btnS3_Symbol57.ShowImage = True
        Me.btnS3_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol58, "btnS3_Symbol58")
        Me.btnS3_Symbol58.Image = Nothing
        Me.btnS3_Symbol58.Name = "btnS3_Symbol58"
        Me.btnS3_Symbol58.ShowImage = True
        Me.btnS3_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol59, "btnS3_Symbol59")
        Me.btnS3_Symbol59.Image = Nothing
        Me.btnS3_Symbol59.Name = "btnS3_Symbol59"
        Me.btnS3_Symbol59.ShowImage = True
        Me.btnS3_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol60, "btnS3_Symbol60")
        Me.btnS3_Symbol60.Image = Nothing
        Me.btnS3_Symbol60.Name = "btnS3_Symbol60"
        Me.btnS3_Symbol60.ShowImage = True
        Me.btnS3_Symbol60.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol61, "btnS3_Symbol61")
        Me.btnS3_Symbol61.Image = Nothing
        Me.btnS3_Symbol61.Name = "btnS3_Symbol61"
        Me.btnS3_Symbol61.ShowImage = True
        Me.btnS3_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol62, "btnS3_Symbol62")
        Me.btnS3_Symbol62.Image = Nothing
        Me.btnS3_Symbol62.Name = "btnS3_Symbol62"
        Me.btnS3_Symbol62.ShowImage = True
        Me.btnS3_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol63, "btnS3_Symbol63")
        Me.btnS3_Symbol63.Image = Nothing
        Me.btnS3_Symbol63.Name = "btnS3_Symbol63"
        Me.btnS3_Symbol63.ShowImage = True
        Me.btnS3_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol64, "btnS3_Symbol64")
        Me.btnS3_Symbol64.Image = Nothing
        Me.btnS3_Symbol64.Name = "btnS3_Symbol64"
        Me.btnS3_Symbol64.ShowImage = True
        Me.btnS3_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol65, "btnS3_Symbol65")
        Me.btnS3_Symbol65.Image = Nothing
        Me.btnS3_Symbol65.Name = "btnS3_Symbol65"
        Me.btnS3_Symbol65.ShowImage = True
        Me.btnS3_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol66, "btnS3_Symbol66")
        Me.btnS3_Symbol66.Image = Nothing
        Me.btnS3_Symbol66.Name = "btnS3_Symbol66"
        Me.btnS3_Symbol66.ShowImage = True
        Me.btnS3_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol67, "btnS3_Symbol67")
        Me.btnS3_Symbol67.Image = Nothing
        Me.btnS3_Symbol67.Name = "btnS3_Symbol67"
        Me.btnS3_Symbol67.ShowImage = True
        Me.btnS3_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol68, "btnS3_Symbol68")
        Me.btnS3_Symbol68.Image = Nothing
        Me.btnS3_Symbol68.Name = "btnS3_Symbol68"
        Me.btnS3_Symbol68.ShowImage = True
        Me.btnS3_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol69, "btnS3_Symbol69")
        Me.btnS3_Symbol69.Image = Nothing
        Me.btnS3_Symbol69.Name = "btnS3_Symbol69"
        Me.btnS3_Symbol69.ShowImage = True
        Me.btnS3_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol70, "btnS3_Symbol70")
        Me.btnS3_Symbol70.Image = Nothing
        Me.btnS3_Symbol70.Name = "btnS3_Symbol70"
        Me.btnS3_Symbol70.ShowImage = True
        Me.btnS3_Symbol70.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol71, "btnS3_Symbol71")
        Me.btnS3_Symbol71.Image = Nothing
        Me.btnS3_Symbol71.Name = "btnS3_Symbol71"
        Me.btnS3_Symbol71.ShowImage = True
        Me.btnS3_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol72, "btnS3_Symbol72")
        Me.btnS3_Symbol72.Image = Nothing
        Me.btnS3_Symbol72.Name = "btnS3_Symbol72"
        Me.btnS3_Symbol72.ShowImage = True
        Me.btnS3_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol73, "btnS3_Symbol73")
        Me.btnS3_Symbol73.Image = Nothing
        Me.btnS3_Symbol73.Name = "btnS3_Symbol73"
        Me.btnS3_Symbol73.ShowImage = True
        Me.btnS3_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol74, "btnS3_Symbol74")
        Me.btnS3_Symbol74.Image = Nothing
        Me.btnS3_Symbol74.Name = "btnS3_Symbol74"
        Me.btnS3_Symbol74.ShowImage = True
        Me.btnS3_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol75, "btnS3_Symbol75")
        Me.btnS3_Symbol75.Image = Nothing
        Me.btnS3_Symbol75.Name = "btnS3_Symbol75"
        Me.btnS3_Symbol75.ShowImage = True
        Me.btnS3_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol76, "btnS3_Symbol76")
        Me.btnS3_Symbol76.Image = Nothing
        Me.btnS3_Symbol76.Name = "btnS3_Symbol76"
        Me.btnS3_Symbol76.ShowImage = True
        Me.btnS3_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol77, "btnS3_Symbol77")
        Me.btnS3_Symbol77.Image = Nothing
        Me.btnS3_Symbol77.Name = "btnS3_Symbol77"
        Me.btnS3_Symbol77.ShowImage = True
        Me.btnS3_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol78, "btnS3_Symbol78")
        Me.btnS3_Symbol78.Image = Nothing
        Me.btnS3_Symbol78.Name = "btnS3_Symbol78"
        Me.btnS3_Symbol78.ShowImage = True
        Me.btnS3_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol79, "btnS3_Symbol79")
        Me.btnS3_Symbol79.Image = Nothing
        Me.btnS3_Symbol79.Name = "btnS3_Symbol79"
        Me.btnS3_Symbol79.ShowImage = True
        Me.btnS3_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol80, "btnS3_Symbol80")
        Me.btnS3_Symbol80.Image = Nothing
        Me.btnS3_Symbol80.Name = "btnS3_Symbol80"
        Me.btnS3_Symbol80.ShowImage = True
        Me.btnS3_Symbol80.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol81, "btnS3_Symbol81")
        Me.btnS3_Symbol81.Image = Nothing
        Me.btnS3_Symbol81.Name = "btnS3_Symbol81"
        Me.btnS3_Symbol81.ShowImage = True
        Me.btnS3_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol82, "btnS3_Symbol82")
        Me.btnS3_Symbol82.Image = Nothing
        Me.btnS3_Symbol82.Name = "btnS3_Symbol82"
        Me.btnS3_Symbol82.ShowImage = True
        Me.btnS3_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol83, "btnS3_Symbol83")
        Me.btnS3_Symbol83.Image = Nothing
        Me.btnS3_Symbol83.Name = "btnS3_Symbol83"
        Me.btnS3_Symbol83.ShowImage = True
        Me.btnS3_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol84, "btnS3_Symbol84")
        Me.btnS3_Symbol84.Image = Nothing
        Me.btnS3_Symbol84.Name = "btnS3_Symbol84"
        Me.btnS3_Symbol84.ShowImage = True
        Me.btnS3_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol85, "btnS3_Symbol85")
        Me.btnS3_Symbol85.Image = Nothing
        Me.btnS3_Symbol85.Name = "btnS3_Symbol85"
        Me.btnS3_Symbol85.ShowImage = True
        Me.btnS3_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol86, "btnS3_Symbol86")
        Me.btnS3_Symbol86.Image = Nothing
        Me.btnS3_Symbol86.Name = "btnS3_Symbol86"
        Me.btnS3_Symbol86.ShowImage = True
        Me.btnS3_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol87, "btnS3_Symbol87")
        Me.btnS3_Symbol87.Image = Nothing
        Me.btnS3_Symbol87.Name = "btnS3_Symbol87"
        Me.btnS3_Symbol87.ShowImage = True
        Me.btnS3_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol88, "btnS3_Symbol88")
        Me.btnS3_Symbol88.Image = Nothing
        Me.btnS3_Symbol88.Name = "btnS3_Symbol88"
        Me.btnS3_Symbol88.ShowImage = True
        Me.btnS3_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol89, "btnS3_Symbol89")
        Me.btnS3_Symbol89.Image = Nothing
        Me.btnS3_Symbol89.Name = "btnS3_Symbol89"
        Me.btnS3_Symbol89.ShowImage = True
        Me.btnS3_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol90, "btnS3_Symbol90")
        Me.btnS3_Symbol90.Image = Nothing
        Me.btnS3_Symbol90.Name = "btnS3_Symbol90"
        Me.btnS3_Symbol90.ShowImage = True
        Me.btnS3_Symbol90.Tag = Nothing
        resources.ApplyResources(Me.mnSymbols4, "mnSymbols4")
        Me.mnSymbols4.Image = Nothing
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol1)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol2)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol3)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol4)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol5)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol6)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol7)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol8)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol9)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol10)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol11)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol12)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol13)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol14)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol15)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol16)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol17)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol18)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol19)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol20)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol21)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol22)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol23)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol24)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol25)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol26)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol27)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol28)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol29)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol30)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol31)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol32)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol33)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol34)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol35)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol36)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol37)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol38)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol39)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol40)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol41)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol42)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol43)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol44)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol45)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol46)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol47)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol48)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol49)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol50)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol51)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol52)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol53)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol54)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol55)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol56)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol57)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol58)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol59)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol60)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol61)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol62)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol63)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol64)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol65)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol66)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol67)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol68)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol69)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol70)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol71)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol72)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol73)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol74)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol75)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol76)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol77)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol78)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol79)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol80)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol81)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol82)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol83)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol84)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol85)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol86)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol87)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol88)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol89)
        Me.mnSymbols4.Items.Add(Me.btnS4_Symbol90)
        Me.mnSymbols4.Name = "mnSymbols4"
        Me.mnSymbols4.OfficeImageId = "SymbolsDialog"
        Me.mnSymbols4.ShowImage = True
        Me.mnSymbols4.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol1, "btnS4_Symbol1")
        Me.btnS4_Symbol1.Image = Nothing
        Me.btnS4_Symbol1.Name = "btnS4_Symbol1"
        Me.btnS4_Symbol1.ShowImage = True
        Me.btnS4_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol2, "btnS4_Symbol2")
        Me.btnS4_Symbol2.Image = Nothing
        Me.btnS4_Symbol2.Name = "btnS4_Symbol2"
        Me.btnS4_Symbol2.ShowImage = True
        Me.btnS4_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol3, "btnS4_Symbol3")
        Me.btnS4_Symbol3.Image = Nothing
        Me.btnS4_Symbol3.Name = "btnS4_Symbol3"
        Me.btnS4_Symbol3.ShowImage = True
        Me.btnS4_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol4, "btnS4_Symbol4")
        Me.btnS4_Symbol4.Image = Nothing
        Me.btnS4_Symbol4.Name = "btnS4_Symbol4"
        Me.btnS4_Symbol4.ShowImage = True
        Me.btnS4_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol5, "btnS4_Symbol5")
        Me.btnS4_Symbol5.Image = Nothing
        Me.btnS4_Symbol5.Name = "btnS4_Symbol5"
        Me.btnS4_Symbol5.ShowImage = True
        Me.btnS4_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol6, "btnS4_Symbol6")
        Me.btnS4_Symbol6.Image = Nothing
        Me.btnS4_Symbol6.Name = "btnS4_Symbol6"
        Me.btnS4_Symbol6.ShowImage = True
        Me.btnS4_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol7, "btnS4_Symbol7")
        Me.btnS4_Symbol7.Image = Nothing
        Me.btnS4_Symbol7.Name = "btnS4_Symbol7"
        Me.btnS4_Symbol7.ShowImage = True
        Me.btnS4_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol8, "btnS4_Symbol8")
        Me.btnS4_Symbol8.Image = Nothing
        Me.btnS4_Symbol8.Name = "btnS4_Symbol8"
        Me.btnS4_Symbol8.ShowImage = True
        Me.btnS4_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol9, "btnS4_Symbol9")
        Me.btnS4_Symbol9.Image = Nothing
        Me.btnS4_Symbol9.Name = "btnS4_Symbol9"
        Me.btnS4_Symbol9.ShowImage = True
        Me.btnS4_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol10, "btnS4_Symbol10")
        Me.btnS4_Symbol10.Image = Nothing
        Me.btnS4_Symbol10.Name = "btnS4_Symbol10"
        Me.btnS4_Symbol10.ShowImage = True
        Me.btnS4_Symbol10.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol11, "btnS4_Symbol11")
        Me.btnS4_Symbol11.Image = Nothing
        Me.btnS4_Symbol11.Name = "btnS4_Symbol11"
        Me.btnS4_Symbol11.ShowImage = True
        Me.btnS4_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol12, "btnS4_Symbol12")
        Me.btnS4_Symbol12.Image = Nothing
        Me.btnS4_Symbol12.Name = "btnS4_Symbol12"
        Me.btnS4_Symbol12.ShowImage = True
        Me.btnS4_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol13, "btnS4_Symbol13")
        Me.btnS4_Symbol13.Image = Nothing
        Me.btnS4_Symbol13.Name = "btnS4_Symbol13"
        Me.btnS4_Symbol13.ShowImage = True
        Me.btnS4_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol14, "btnS4_Symbol14")
        Me.btnS4_Symbol14.Image = Nothing
        Me.btnS4_Symbol14.Name = "btnS4_Symbol14"
        Me.btnS4_Symbol14.ShowImage = True
        Me.btnS4_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol15, "btnS4_Symbol15")
        Me.btnS4_Symbol15.Image = Nothing
        Me.btnS4_Symbol15.Name = "btnS4_Symbol15"
        Me.btnS4_Symbol15.ShowImage = True
        Me.btnS4_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol16, "btnS4_Symbol16")
        Me.btnS4_Symbol16.Image = Nothing
        Me.btnS4_Symbol16.Name = "btnS4_Symbol16"
        Me.btnS4_Symbol16.ShowImage = True
        Me.btnS4_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol17, "btnS4_Symbol17")
        Me.btnS4_Symbol17.Image = Nothing
        Me.btnS4_Symbol17.Name = "btnS4_Symbol17"
        Me.btnS4_Symbol17.ShowImage = True
        Me.btnS4_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol18, "btnS4_Symbol18")
        Me.btnS4_Symbol18.Image = Nothing
        Me.btnS4_Symbol18.Name = "btnS4_Symbol18"
        Me.btnS4_Symbol18.ShowImage = True
        Me.btnS4_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol19, "btnS4_Symbol19")
        Me.btnS4_Symbol19.Image = Nothing
        Me.btnS4_Symbol19.Name = "btnS4_Symbol19"
        Me.btnS4_Symbol19.ShowImage = True
        Me.btnS4_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol20, "btnS4_Symbol20")
        Me.btnS4_Symbol20.Image = Nothing
        Me.btnS4_Symbol20.Name = "btnS4_Symbol20"
        Me.btnS4_Symbol20.ShowImage = True
        Me.btnS4_Symbol20.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol21, "btnS4_Symbol21")
        Me.btnS4_Symbol21.Image = Nothing
        Me.btnS4_Symbol21.Name = "btnS4_Symbol21"
        Me.btnS4_Symbol21.ShowImage = True
        Me.btnS4_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol22, "btnS4_Symbol22")
        Me.btnS4_Symbol22.Image = Nothing
        Me.btnS4_Symbol22.Name = "btnS4_Symbol22"
        Me.btnS4_Symbol22.ShowImage = True
        Me.btnS4_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol23, "btnS4_Symbol23")
        Me.btnS4_Symbol23.Image = Nothing
        Me.btnS4_Symbol23.Name = "btnS4_Symbol23"
        Me.btnS4_Symbol23.ShowImage = True
        Me.btnS4_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol24, "btnS4_Symbol24")
        Me.btnS4_Symbol24.Image = Nothing
        Me.btnS4_Symbol24.Name = "btnS4_Symbol24"
        Me.btnS4_Symbol24.ShowImage = True
        Me.btnS4_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol25, "btnS4_Symbol25")
        Me.btnS4_Symbol25.Image = Nothing
        Me.btnS4_Symbol25.Name = "btnS4_Symbol25"
        Me.btnS4_Symbol25.ShowImage = True
        Me.btnS4_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol26, "btnS4_Symbol26")
        Me.btnS4_Symbol26.Image = Nothing
        Me.btnS4_Symbol26.Name = "btnS4_Symbol26"
        Me.btnS4_Symbol26.ShowImage = True
        Me.btnS4_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol27, "btnS4_Symbol27")
        Me.btnS4_Symbol27.Image = Nothing
        Me.btnS4_Symbol27.Name = "btnS4_Symbol27"
        Me.btnS4_Symbol27.ShowImage = True
        Me.btnS4_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol28, "btnS4_Symbol28")
        Me.btnS4_Symbol28.Image = Nothing
        Me.btnS4_Symbol28.Name = "btnS4_Symbol28"
        Me.btnS4_Symbol28.ShowImage = True
        Me.btnS4_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol29, "btnS4_Symbol29")
        Me.btnS4_Symbol29.Image = Nothing
        Me.btnS4_Symbol29.Name = "btnS4_Symbol29"
        Me.btnS4_Symbol29.ShowImage = True
        Me.btnS4_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol30, "btnS4_Symbol30")
        Me.btnS4_Symbol30.Image = Nothing
        Me.btnS4_Symbol30.Name = "btnS4_Symbol30"
        Me.btnS4_Symbol30.ShowImage = True
        Me.btnS4_Symbol30.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol31, "btnS4_Symbol31")
        Me.btnS4_Symbol31.Image = Nothing
        Me.btnS4_Symbol31.Name = "btnS4_Symbol31"
        Me.btnS4_Symbol31.ShowImage = True
        Me.btnS4_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol32, "btnS4_Symbol32")
        Me.btnS4_Symbol32.Image = Nothing
        Me.btnS4_Symbol32.Name = "btnS4_Symbol32"
        Me.btnS4_Symbol32.ShowImage = True
        Me.btnS4_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol33, "btnS4_Symbol33")
        Me.btnS4_Symbol33.Image = Nothing
        Me.btnS4_Symbol33.Name = "btnS4_Symbol33"
        Me.btnS4_Symbol33.ShowImage = True
        Me.btnS4_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol34, "btnS4_Symbol34")
        Me.btnS4_Symbol34.Image = Nothing
        Me.btnS4_Symbol34.Name = "btnS4_Symbol34"
        Me.btnS4_Symbol34.ShowImage = True
        Me.btnS4_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol35, "btnS4_Symbol35")
        Me.btnS4_Symbol35.Image = Nothing
        Me.btnS4_Symbol35.Name = "btnS4_Symbol35"
        Me.btnS4_Symbol35.ShowImage = True
        Me.btnS4_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol36, "btnS4_Symbol36")
        Me.btnS4_Symbol36.Image = Nothing
        Me.btnS4_Symbol36.Name = "btnS4_Symbol36"
        Me.btnS4_Symbol36.ShowImage = True
        Me.btnS4_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol37, "btnS4_Symbol37")
        Me.btnS4_Symbol37.Image = Nothing
        Me.btnS4_Symbol37.Name = "btnS4_Symbol37"
        Me.btnS4_Symbol37.ShowImage = True
        Me.btnS4_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol38, "btnS4_Symbol38")
        Me.btnS4_Symbol38.Image = Nothing
        Me.btnS4_Symbol38.Name = "btnS4_Symbol38"
        Me.btnS4_Symbol38.ShowImage = True
        Me.btnS4_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol39, "btnS4_Symbol39")
        Me.btnS4_Symbol39.Image = Nothing
        Me.btnS4_Symbol39.Name = "btnS4_Symbol39"
        Me.btnS4_Symbol39.ShowImage = True
        Me.btnS4_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol40, "btnS4_Symbol40")
        Me.btnS4_Symbol40.Image = Nothing
        Me.btnS4_Symbol40.Name = "btnS4_Symbol40"
        Me.btnS4_Symbol40.ShowImage = True
        Me.btnS4_Symbol40.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol41, "btnS4_Symbol41")
        Me.btnS4_Symbol41.Image = Nothing
        Me.btnS4_Symbol41.Name = "btnS4_Symbol41"
        Me.btnS4_Symbol41.ShowImage = True
        Me.btnS4_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol42, "btnS4_Symbol42")
        Me.btnS4_Symbol42.Image = Nothing
        Me.btnS4_Symbol42.Name = "btnS4_Symbol42"
        Me.btnS4_Symbol42.ShowImage = True
        Me.btnS4_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol43, "btnS4_Symbol43")
        Me.btnS4_Symbol43.Image = Nothing
        Me.btnS4_Symbol43.Name = "btnS4_Symbol43"
        Me.btnS4_Symbol43.ShowImage = True
        Me.btnS4_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol44, "btnS4_Symbol44")
        Me.btnS4_Symbol44.Image = Nothing
        Me.btnS4_Symbol44.Name = "btnS4_Symbol44"
        Me.btnS4_Symbol44.ShowImage = True
        Me.btnS4_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS4_Symbol45, "btnS4_Symbol45")
        Me.btnS4_Symbol45.Image = Nothing
        Me.btnS4_Symbol45.Name = "btnS4_Symbol45"
    End Sub

End Class
