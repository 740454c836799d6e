Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        'Me.btnS4_Symbol45
        btnS4_Symbol45.ShowImage = True
        btnS4_Symbol45.Tag = Nothing
        'Me.btnS4_Symbol46
        resources.ApplyResources(Me.btnS4_Symbol46, "btnS4_Symbol46")
        btnS4_Symbol46.Image = Nothing
        btnS4_Symbol46.Name = "btnS4_Symbol46"
        btnS4_Symbol46.ShowImage = True
        btnS4_Symbol46.Tag = Nothing
        'Me.btnS4_Symbol47
        resources.ApplyResources(Me.btnS4_Symbol47, "btnS4_Symbol47")
        btnS4_Symbol47.Image = Nothing
        btnS4_Symbol47.Name = "btnS4_Symbol47"
        btnS4_Symbol47.ShowImage = True
        btnS4_Symbol47.Tag = Nothing
        'Me.btnS4_Symbol48
        resources.ApplyResources(Me.btnS4_Symbol48, "btnS4_Symbol48")
        btnS4_Symbol48.Image = Nothing
        btnS4_Symbol48.Name = "btnS4_Symbol48"
        btnS4_Symbol48.ShowImage = True
        btnS4_Symbol48.Tag = Nothing
        'Me.btnS4_Symbol49
        resources.ApplyResources(Me.btnS4_Symbol49, "btnS4_Symbol49")
        btnS4_Symbol49.Image = Nothing
        btnS4_Symbol49.Name = "btnS4_Symbol49"
        btnS4_Symbol49.ShowImage = True
        btnS4_Symbol49.Tag = Nothing
        'Me.btnS4_Symbol50
        resources.ApplyResources(Me.btnS4_Symbol50, "btnS4_Symbol50")
        btnS4_Symbol50.Image = Nothing
        btnS4_Symbol50.Name = "btnS4_Symbol50"
        btnS4_Symbol50.ShowImage = True
        btnS4_Symbol50.Tag = Nothing
        'Me.btnS4_Symbol51
        resources.ApplyResources(Me.btnS4_Symbol51, "btnS4_Symbol51")
        btnS4_Symbol51.Image = Nothing
        btnS4_Symbol51.Name = "btnS4_Symbol51"
        btnS4_Symbol51.ShowImage = True
        btnS4_Symbol51.Tag = Nothing
        'Me.btnS4_Symbol52
        resources.ApplyResources(Me.btnS4_Symbol52, "btnS4_Symbol52")
        btnS4_Symbol52.Image = Nothing
        btnS4_Symbol52.Name = "btnS4_Symbol52"
        btnS4_Symbol52.ShowImage = True
        btnS4_Symbol52.Tag = Nothing
        'Me.btnS4_Symbol53
        resources.ApplyResources(Me.btnS4_Symbol53, "btnS4_Symbol53")
        btnS4_Symbol53.Image = Nothing
        btnS4_Symbol53.Name = "btnS4_Symbol53"
        btnS4_Symbol53.ShowImage = True
        btnS4_Symbol53.Tag = Nothing
        'Me.btnS4_Symbol54
        resources.ApplyResources(Me.btnS4_Symbol54, "btnS4_Symbol54")
        btnS4_Symbol54.Image = Nothing
        btnS4_Symbol54.Name = "btnS4_Symbol54"
        btnS4_Symbol54.ShowImage = True
        btnS4_Symbol54.Tag = Nothing
        'Me.btnS4_Symbol55
        resources.ApplyResources(Me.btnS4_Symbol55, "btnS4_Symbol55")
        btnS4_Symbol55.Image = Nothing
        btnS4_Symbol55.Name = "btnS4_Symbol55"
        btnS4_Symbol55.ShowImage = True
        btnS4_Symbol55.Tag = Nothing
        'Me.btnS4_Symbol56
        resources.ApplyResources(Me.btnS4_Symbol56, "btnS4_Symbol56")
        btnS4_Symbol56.Image = Nothing
        btnS4_Symbol56.Name = "btnS4_Symbol56"
        btnS4_Symbol56.ShowImage = True
        btnS4_Symbol56.Tag = Nothing
        'Me.btnS4_Symbol57
        resources.ApplyResources(Me.btnS4_Symbol57, "btnS4_Symbol57")
        btnS4_Symbol57.Image = Nothing
        btnS4_Symbol57.Name = "btnS4_Symbol57"
        btnS4_Symbol57.ShowImage = True
        btnS4_Symbol57.Tag = Nothing
        'Me.btnS4_Symbol58
        resources.ApplyResources(Me.btnS4_Symbol58, "btnS4_Symbol58")
        btnS4_Symbol58.Image = Nothing
        btnS4_Symbol58.Name = "btnS4_Symbol58"
        btnS4_Symbol58.ShowImage = True
        btnS4_Symbol58.Tag = Nothing
        'Me.btnS4_Symbol59
        resources.ApplyResources(Me.btnS4_Symbol59, "btnS4_Symbol59")
        btnS4_Symbol59.Image = Nothing
        btnS4_Symbol59.Name = "btnS4_Symbol59"
        btnS4_Symbol59.ShowImage = True
        btnS4_Symbol59.Tag = Nothing
        'Me.btnS4_Symbol60
        resources.ApplyResources(Me.btnS4_Symbol60, "btnS4_Symbol60")
        btnS4_Symbol60.Image = Nothing
        btnS4_Symbol60.Name = "btnS4_Symbol60"
        btnS4_Symbol60.ShowImage = True
        btnS4_Symbol60.Tag = Nothing
        'Me.btnS4_Symbol61
        resources.ApplyResources(Me.btnS4_Symbol61, "btnS4_Symbol61")
        btnS4_Symbol61.Image = Nothing
        btnS4_Symbol61.Name = "btnS4_Symbol61"
        btnS4_Symbol61.ShowImage = True
        btnS4_Symbol61.Tag = Nothing
        'Me.btnS4_Symbol62
        resources.ApplyResources(Me.btnS4_Symbol62, "btnS4_Symbol62")
        btnS4_Symbol62.Image = Nothing
        btnS4_Symbol62.Name = "btnS4_Symbol62"
        btnS4_Symbol62.ShowImage = True
        btnS4_Symbol62.Tag = Nothing
        'Me.btnS4_Symbol63
        resources.ApplyResources(Me.btnS4_Symbol63, "btnS4_Symbol63")
        btnS4_Symbol63.Image = Nothing
        btnS4_Symbol63.Name = "btnS4_Symbol63"
        btnS4_Symbol63.ShowImage = True
        btnS4_Symbol63.Tag = Nothing
        'Me.btnS4_Symbol64
        resources.ApplyResources(Me.btnS4_Symbol64, "btnS4_Symbol64")
        btnS4_Symbol64.Image = Nothing
        btnS4_Symbol64.Name = "btnS4_Symbol64"
        btnS4_Symbol64.ShowImage = True
        btnS4_Symbol64.Tag = Nothing
        'Me.btnS4_Symbol65
        resources.ApplyResources(Me.btnS4_Symbol65, "btnS4_Symbol65")
        btnS4_Symbol65.Image = Nothing
        btnS4_Symbol65.Name = "btnS4_Symbol65"
        btnS4_Symbol65.ShowImage = True
        btnS4_Symbol65.Tag = Nothing
        'Me.btnS4_Symbol66
        resources.ApplyResources(Me.btnS4_Symbol66, "btnS4_Symbol66")
        btnS4_Symbol66.Image = Nothing
        btnS4_Symbol66.Name = "btnS4_Symbol66"
        btnS4_Symbol66.ShowImage = True
        btnS4_Symbol66.Tag = Nothing
        'Me.btnS4_Symbol67
        resources.ApplyResources(Me.btnS4_Symbol67, "btnS4_Symbol67")
        btnS4_Symbol67.Image = Nothing
        btnS4_Symbol67.Name = "btnS4_Symbol67"
        btnS4_Symbol67.ShowImage = True
        btnS4_Symbol67.Tag = Nothing
        'Me.btnS4_Symbol68
        resources.ApplyResources(Me.btnS4_Symbol68, "btnS4_Symbol68")
        btnS4_Symbol68.Image = Nothing
        btnS4_Symbol68.Name = "btnS4_Symbol68"
        btnS4_Symbol68.ShowImage = True
        btnS4_Symbol68.Tag = Nothing
        'Me.btnS4_Symbol69
        resources.ApplyResources(Me.btnS4_Symbol69, "btnS4_Symbol69")
        btnS4_Symbol69.Image = Nothing
        btnS4_Symbol69.Name = "btnS4_Symbol69"
        btnS4_Symbol69.ShowImage = True
        btnS4_Symbol69.Tag = Nothing
        'Me.btnS4_Symbol70
        resources.ApplyResources(Me.btnS4_Symbol70, "btnS4_Symbol70")
        btnS4_Symbol70.Image = Nothing
        btnS4_Symbol70.Name = "btnS4_Symbol70"
        btnS4_Symbol70.ShowImage = True
        btnS4_Symbol70.Tag = Nothing
        'Me.btnS4_Symbol71
        resources.ApplyResources(Me.btnS4_Symbol71, "btnS4_Symbol71")
        btnS4_Symbol71.Image = Nothing
        btnS4_Symbol71.Name = "btnS4_Symbol71"
        btnS4_Symbol71.ShowImage = True
        btnS4_Symbol71.Tag = Nothing
        'Me.btnS4_Symbol72
        resources.ApplyResources(Me.btnS4_Symbol72, "btnS4_Symbol72")
        btnS4_Symbol72.Image = Nothing
        btnS4_Symbol72.Name = "btnS4_Symbol72"
        btnS4_Symbol72.ShowImage = True
        btnS4_Symbol72.Tag = Nothing
        'Me.btnS4_Symbol73
        resources.ApplyResources(Me.btnS4_Symbol73, "btnS4_Symbol73")
        btnS4_Symbol73.Image = Nothing
        btnS4_Symbol73.Name = "btnS4_Symbol73"
        btnS4_Symbol73.ShowImage = True
        btnS4_Symbol73.Tag = Nothing
        'Me.btnS4_Symbol74
        resources.ApplyResources(Me.btnS4_Symbol74, "btnS4_Symbol74")
        btnS4_Symbol74.Image = Nothing
        btnS4_Symbol74.Name = "btnS4_Symbol74"
        btnS4_Symbol74.ShowImage = True
        btnS4_Symbol74.Tag = Nothing
        'Me.btnS4_Symbol75
        resources.ApplyResources(Me.btnS4_Symbol75, "btnS4_Symbol75")
        btnS4_Symbol75.Image = Nothing
        btnS4_Symbol75.Name = "btnS4_Symbol75"
        btnS4_Symbol75.ShowImage = True
        btnS4_Symbol75.Tag = Nothing
        'Me.btnS4_Symbol76
        resources.ApplyResources(Me.btnS4_Symbol76, "btnS4_Symbol76")
        btnS4_Symbol76.Image = Nothing
        btnS4_Symbol76.Name = "btnS4_Symbol76"
        btnS4_Symbol76.ShowImage = True
        btnS4_Symbol76.Tag = Nothing
        'Me.btnS4_Symbol77
        resources.ApplyResources(Me.btnS4_Symbol77, "btnS4_Symbol77")
        btnS4_Symbol77.Image = Nothing
        btnS4_Symbol77.Name = "btnS4_Symbol77"
        btnS4_Symbol77.ShowImage = True
        btnS4_Symbol77.Tag = Nothing
        'Me.btnS4_Symbol78
        resources.ApplyResources(Me.btnS4_Symbol78, "btnS4_Symbol78")
        btnS4_Symbol78.Image = Nothing
        btnS4_Symbol78.Name = "btnS4_Symbol78"
        btnS4_Symbol78.ShowImage = True
        btnS4_Symbol78.Tag = Nothing
        'Me.btnS4_Symbol79
        resources.ApplyResources(Me.btnS4_Symbol79, "btnS4_Symbol79")
        btnS4_Symbol79.Image = Nothing
        btnS4_Symbol79.Name = "btnS4_Symbol79"
        btnS4_Symbol79.ShowImage = True
        btnS4_Symbol79.Tag = Nothing
        'Me.btnS4_Symbol80
        resources.ApplyResources(Me.btnS4_Symbol80, "btnS4_Symbol80")
        btnS4_Symbol80.Image = Nothing
        btnS4_Symbol80.Name = "btnS4_Symbol80"
        btnS4_Symbol80.ShowImage = True
        btnS4_Symbol80.Tag = Nothing
        'Me.btnS4_Symbol81
        resources.ApplyResources(Me.btnS4_Symbol81, "btnS4_Symbol81")
        btnS4_Symbol81.Image = Nothing
        btnS4_Symbol81.Name = "btnS4_Symbol81"
        btnS4_Symbol81.ShowImage = True
        btnS4_Symbol81.Tag = Nothing
        'Me.btnS4_Symbol82
        resources.ApplyResources(Me.btnS4_Symbol82, "btnS4_Symbol82")
        btnS4_Symbol82.Image = Nothing
        btnS4_Symbol82.Name = "btnS4_Symbol82"
        btnS4_Symbol82.ShowImage = True
        btnS4_Symbol82.Tag = Nothing
        'Me.btnS4_Symbol83
        resources.ApplyResources(Me.btnS4_Symbol83, "btnS4_Symbol83")
        btnS4_Symbol83.Image = Nothing
        btnS4_Symbol83.Name = "btnS4_Symbol83"
        btnS4_Symbol83.ShowImage = True
        btnS4_Symbol83.Tag = Nothing
        'Me.btnS4_Symbol84
        resources.ApplyResources(Me.btnS4_Symbol84, "btnS4_Symbol84")
        btnS4_Symbol84.Image = Nothing
        btnS4_Symbol84.Name = "btnS4_Symbol84"
        btnS4_Symbol84.ShowImage = True
        btnS4_Symbol84.Tag = Nothing
        'Me.btnS4_Symbol85
        resources.ApplyResources(Me.btnS4_Symbol85, "btnS4_Symbol85")
        btnS4_Symbol85.Image = Nothing
        btnS4_Symbol85.Name = "btnS4_Symbol85"
        btnS4_Symbol85.ShowImage = True
        btnS4_Symbol85.Tag = Nothing
        'Me.btnS4_Symbol86
        resources.ApplyResources(Me.btnS4_Symbol86, "btnS4_Symbol86")
        btnS4_Symbol86.Image = Nothing
        btnS4_Symbol86.Name = "btnS4_Symbol86"
        btnS4_Symbol86.ShowImage = True
        btnS4_Symbol86.Tag = Nothing
        'Me.btnS4_Symbol87
        resources.ApplyResources(Me.btnS4_Symbol87, "btnS4_Symbol87")
        btnS4_Symbol87.Image = Nothing
        btnS4_Symbol87.Name = "btnS4_Symbol87"
        btnS4_Symbol87.ShowImage = True
        btnS4_Symbol87.Tag = Nothing
        'Me.btnS4_Symbol88
        resources.ApplyResources(Me.btnS4_Symbol88, "btnS4_Symbol88")
        btnS4_Symbol88.Image = Nothing
        btnS4_Symbol88.Name = "btnS4_Symbol88"
        btnS4_Symbol88.ShowImage = True
        btnS4_Symbol88.Tag = Nothing
        'Me.btnS4_Symbol89
        resources.ApplyResources(Me.btnS4_Symbol89, "btnS4_Symbol89")
        btnS4_Symbol89.Image = Nothing
        btnS4_Symbol89.Name = "btnS4_Symbol89"
        btnS4_Symbol89.ShowImage = True
        btnS4_Symbol89.Tag = Nothing
        'Me.btnS4_Symbol90
        resources.ApplyResources(Me.btnS4_Symbol90, "btnS4_Symbol90")
        btnS4_Symbol90.Image = Nothing
        btnS4_Symbol90.Name = "btnS4_Symbol90"
        btnS4_Symbol90.ShowImage = True
        btnS4_Symbol90.Tag = Nothing
        'Me.mnSymbols5
        resources.ApplyResources(Me.mnSymbols5, "mnSymbols5")
        mnSymbols5.Image = Nothing
        mnSymbols5.Items.Add(Me.btnS5_Symbol1)
        mnSymbols5.Items.Add(Me.btnS5_Symbol2)
        mnSymbols5.Items.Add(Me.btnS5_Symbol3)
        mnSymbols5.Items.Add(Me.btnS5_Symbol4)
        mnSymbols5.Items.Add(Me.btnS5_Symbol5)
        mnSymbols5.Items.Add(Me.btnS5_Symbol6)
        mnSymbols5.Items.Add(Me.btnS5_Symbol7)
        mnSymbols5.Items.Add(Me.btnS5_Symbol8)
        mnSymbols5.Items.Add(Me.btnS5_Symbol9)
        mnSymbols5.Items.Add(Me.btnS5_Symbol10)
        mnSymbols5.Items.Add(Me.btnS5_Symbol11)
        mnSymbols5.Items.Add(Me.btnS5_Symbol12)
        mnSymbols5.Items.Add(Me.btnS5_Symbol13)
        mnSymbols5.Items.Add(Me.btnS5_Symbol14)
        mnSymbols5.Items.Add(Me.btnS5_Symbol15)
        mnSymbols5.Items.Add(Me.btnS5_Symbol16)
        mnSymbols5.Items.Add(Me.btnS5_Symbol17)
        mnSymbols5.Items.Add(Me.btnS5_Symbol18)
        mnSymbols5.Items.Add(Me.btnS5_Symbol19)
        mnSymbols5.Items.Add(Me.btnS5_Symbol20)
        mnSymbols5.Items.Add(Me.btnS5_Symbol21)
        mnSymbols5.Items.Add(Me.btnS5_Symbol22)
        mnSymbols5.Items.Add(Me.btnS5_Symbol23)
        mnSymbols5.Items.Add(Me.btnS5_Symbol24)
        mnSymbols5.Items.Add(Me.btnS5_Symbol25)
        mnSymbols5.Items.Add(Me.btnS5_Symbol26)
        mnSymbols5.Items.Add(Me.btnS5_Symbol27)
        mnSymbols5.Items.Add(Me.btnS5_Symbol28)
        mnSymbols5.Items.Add(Me.btnS5_Symbol29)
        mnSymbols5.Items.Add(Me.btnS5_Symbol30)
        mnSymbols5.Items.Add(Me.btnS5_Symbol31)
        mnSymbols5.Items.Add(Me.btnS5_Symbol32)
        mnSymbols5.Items.Add(Me.btnS5_Symbol33)
        mnSymbols5.Items.Add(Me.btnS5_Symbol34)
        mnSymbols5.Items.Add(Me.btnS5_Symbol35)
        mnSymbols5.Items.Add(Me.btnS5_Symbol36)
        mnSymbols5.Items.Add(Me.btnS5_Symbol37)
        mnSymbols5.Items.Add(Me.btnS5_Symbol38)
        mnSymbols5.Items.Add(Me.btnS5_Symbol39)
        mnSymbols5.Items.Add(Me.btnS5_Symbol40)
        mnSymbols5.Items.Add(Me.btnS5_Symbol41)
        mnSymbols5.Items.Add(Me.btnS5_Symbol42)
        mnSymbols5.Items.Add(Me.btnS5_Symbol43)
        mnSymbols5.Items.Add(Me.btnS5_Symbol44)
        mnSymbols5.Items.Add(Me.btnS5_Symbol45)
        mnSymbols5.Items.Add(Me.btnS5_Symbol46)
        mnSymbols5.Items.Add(Me.btnS5_Symbol47)
        mnSymbols5.Items.Add(Me.btnS5_Symbol48)
        mnSymbols5.Items.Add(Me.btnS5_Symbol49)
        mnSymbols5.Items.Add(Me.btnS5_Symbol50)
        mnSymbols5.Items.Add(Me.btnS5_Symbol51)
        mnSymbols5.Items.Add(Me.btnS5_Symbol52)
        mnSymbols5.Items.Add(Me.btnS5_Symbol53)
        mnSymbols5.Items.Add(Me.btnS5_Symbol54)
        mnSymbols5.Items.Add(Me.btnS5_Symbol55)
        mnSymbols5.Items.Add(Me.btnS5_Symbol56)
        mnSymbols5.Items.Add(Me.btnS5_Symbol57)
        mnSymbols5.Items.Add(Me.btnS5_Symbol58)
        mnSymbols5.Items.Add(Me.btnS5_Symbol59)
        mnSymbols5.Items.Add(Me.btnS5_Symbol60)
        mnSymbols5.Items.Add(Me.btnS5_Symbol61)
        mnSymbols5.Items.Add(Me.btnS5_Symbol62)
        mnSymbols5.Items.Add(Me.btnS5_Symbol63)
        mnSymbols5.Items.Add(Me.btnS5_Symbol64)
        mnSymbols5.Items.Add(Me.btnS5_Symbol65)
        mnSymbols5.Items.Add(Me.btnS5_Symbol66)
        mnSymbols5.Items.Add(Me.btnS5_Symbol67)
        mnSymbols5.Items.Add(Me.btnS5_Symbol68)
        mnSymbols5.Items.Add(Me.btnS5_Symbol69)
        mnSymbols5.Items.Add(Me.btnS5_Symbol70)
        mnSymbols5.Items.Add(Me.btnS5_Symbol71)
        mnSymbols5.Items.Add(Me.btnS5_Symbol72)
        mnSymbols5.Items.Add(Me.btnS5_Symbol73)
        mnSymbols5.Items.Add(Me.btnS5_Symbol74)
        mnSymbols5.Items.Add(Me.btnS5_Symbol75)
        mnSymbols5.Items.Add(Me.btnS5_Symbol76)
        mnSymbols5.Items.Add(Me.btnS5_Symbol77)
        mnSymbols5.Items.Add(Me.btnS5_Symbol78)
        mnSymbols5.Items.Add(Me.btnS5_Symbol79)
        mnSymbols5.Items.Add(Me.btnS5_Symbol80)
        mnSymbols5.Items.Add(Me.btnS5_Symbol81)
        mnSymbols5.Items.Add(Me.btnS5_Symbol82)
        mnSymbols5.Items.Add(Me.btnS5_Symbol83)
        mnSymbols5.Items.Add(Me.btnS5_Symbol84)
        mnSymbols5.Items.Add(Me.btnS5_Symbol85)
        mnSymbols5.Items.Add(Me.btnS5_Symbol86)
        mnSymbols5.Items.Add(Me.btnS5_Symbol87)
        mnSymbols5.Items.Add(Me.btnS5_Symbol88)
        mnSymbols5.Items.Add(Me.btnS5_Symbol89)
        mnSymbols5.Items.Add(Me.btnS5_Symbol90)
        mnSymbols5.Name = "mnSymbols5"
        mnSymbols5.OfficeImageId = "SymbolsDialog"
        mnSymbols5.ShowImage = True
        mnSymbols5.Tag = Nothing
        'Me.btnS5_Symbol1
        resources.ApplyResources(Me.btnS5_Symbol1, "btnS5_Symbol1")
        btnS5_Symbol1.Image = Nothing
        btnS5_Symbol1.Name = "btnS5_Symbol1"
        btnS5_Symbol1.ShowImage = True
        btnS5_Symbol1.Tag = Nothing
        'Me.btnS5_Symbol2
        resources.ApplyResources(Me.btnS5_Symbol2, "btnS5_Symbol2")
        btnS5_Symbol2.Image = Nothing
        btnS5_Symbol2.Name = "btnS5_Symbol2"
        btnS5_Symbol2.ShowImage = True
        btnS5_Symbol2.Tag = Nothing
        'Me.btnS5_Symbol3
        resources.ApplyResources(Me.btnS5_Symbol3, "btnS5_Symbol3")
        btnS5_Symbol3.Image = Nothing
        btnS5_Symbol3.Name = "btnS5_Symbol3"
        btnS5_Symbol3.ShowImage = True
        btnS5_Symbol3.Tag = Nothing
        'Me.btnS5_Symbol4
        resources.ApplyResources(Me.btnS5_Symbol4, "btnS5_Symbol4")
        btnS5_Symbol4.Image = Nothing
        btnS5_Symbol4.Name = "btnS5_Symbol4"
        btnS5_Symbol4.ShowImage = True
        btnS5_Symbol4.Tag = Nothing
        'Me.btnS5_Symbol5
        resources.ApplyResources(Me.btnS5_Symbol5, "btnS5_Symbol5")
        btnS5_Symbol5.Image = Nothing
        btnS5_Symbol5.Name = "btnS5_Symbol5"
        btnS5_Symbol5.ShowImage = True
        btnS5_Symbol5.Tag = Nothing
        'Me.btnS5_Symbol6
        resources.ApplyResources(Me.btnS5_Symbol6, "btnS5_Symbol6")
        btnS5_Symbol6.Image = Nothing
        btnS5_Symbol6.Name = "btnS5_Symbol6"
        btnS5_Symbol6.ShowImage = True
        btnS5_Symbol6.Tag = Nothing
        'Me.btnS5_Symbol7
        resources.ApplyResources(Me.btnS5_Symbol7, "btnS5_Symbol7")
        btnS5_Symbol7.Image = Nothing
        btnS5_Symbol7.Name = "btnS5_Symbol7"
        btnS5_Symbol7.ShowImage = True
        btnS5_Symbol7.Tag = Nothing
        'Me.btnS5_Symbol8
        resources.ApplyResources(Me.btnS5_Symbol8, "btnS5_Symbol8")
        btnS5_Symbol8.Image = Nothing
        btnS5_Symbol8.Name = "btnS5_Symbol8"
        btnS5_Symbol8.ShowImage = True
        btnS5_Symbol8.Tag = Nothing
        'Me.btnS5_Symbol9
        resources.ApplyResources(Me.btnS5_Symbol9, "btnS5_Symbol9")
        btnS5_Symbol9.Image = Nothing
        btnS5_Symbol9.Name = "btnS5_Symbol9"
        btnS5_Symbol9.ShowImage = True
        btnS5_Symbol9.Tag = Nothing
        'Me.btnS5_Symbol10
        resources.ApplyResources(Me.btnS5_Symbol10, "btnS5_Symbol10")
        btnS5_Symbol10.Image = Nothing
        btnS5_Symbol10.Name = "btnS5_Symbol10"
        btnS5_Symbol10.ShowImage = True
        btnS5_Symbol10.Tag = Nothing
        'Me.btnS5_Symbol11
        resources.ApplyResources(Me.btnS5_Symbol11, "btnS5_Symbol11")
        btnS5_Symbol11.Image = Nothing
        btnS5_Symbol11.Name = "btnS5_Symbol11"
        btnS5_Symbol11.ShowImage = True
        btnS5_Symbol11.Tag = Nothing
        'Me.btnS5_Symbol12
        resources.ApplyResources(Me.btnS5_Symbol12, "btnS5_Symbol12")
        btnS5_Symbol12.Image = Nothing
        btnS5_Symbol12.Name = "btnS5_Symbol12"
        btnS5_Symbol12.ShowImage = True
        btnS5_Symbol12.Tag = Nothing
        'Me.btnS5_Symbol13
        resources.ApplyResources(Me.btnS5_Symbol13, "btnS5_Symbol13")
        btnS5_Symbol13.Image = Nothing
        btnS5_Symbol13.Name = "btnS5_Symbol13"
        btnS5_Symbol13.ShowImage = True
        btnS5_Symbol13.Tag = Nothing
        'Me.btnS5_Symbol14
        resources.ApplyResources(Me.btnS5_Symbol14, "btnS5_Symbol14")
        btnS5_Symbol14.Image = Nothing
        btnS5_Symbol14.Name = "btnS5_Symbol14"
        btnS5_Symbol14.ShowImage = True
        btnS5_Symbol14.Tag = Nothing
        'Me.btnS5_Symbol15
        resources.ApplyResources(Me.btnS5_Symbol15, "btnS5_Symbol15")
        btnS5_Symbol15.Image = Nothing
        btnS5_Symbol15.Name = "btnS5_Symbol15"
        btnS5_Symbol15.ShowImage = True
        btnS5_Symbol15.Tag = Nothing
        'Me.btnS5_Symbol16
        resources.ApplyResources(Me.btnS5_Symbol16, "btnS5_Symbol16")
        btnS5_Symbol16.Image = Nothing
        btnS5_Symbol16.Name = "btnS5_Symbol16"
        btnS5_Symbol16.ShowImage = True
        btnS5_Symbol16.Tag = Nothing
        'Me.btnS5_Symbol17
        resources.ApplyResources(Me.btnS5_Symbol17, "btnS5_Symbol17")
        btnS5_Symbol17.Image = Nothing
        btnS5_Symbol17.Name = "btnS5_Symbol17"
        btnS5_Symbol17.ShowImage = True
        btnS5_Symbol17.Tag = Nothing
        'Me.btnS5_Symbol18
        resources.ApplyResources(Me.btnS5_Symbol18, "btnS5_Symbol18")
        btnS5_Symbol18.Image = Nothing
        btnS5_Symbol18.Name = "btnS5_Symbol18"
        btnS5_Symbol18.ShowImage = True
        btnS5_Symbol18.Tag = Nothing
        'Me.btnS5_Symbol19
        resources.ApplyResources(Me.btnS5_Symbol19, "btnS5_Symbol19")
        btnS5_Symbol19.Image = Nothing
        btnS5_Symbol19.Name = "btnS5_Symbol19"
        btnS5_Symbol19.ShowImage = True
        btnS5_Symbol19.Tag = Nothing
        'Me.btnS5_Symbol20
        resources.ApplyResources(Me.btnS5_Symbol20, "btnS5_Symbol20")
        btnS5_Symbol20.Image = Nothing
        btnS5_Symbol20.Name = "btnS5_Symbol20"
        btnS5_Symbol20.ShowImage = True
        btnS5_Symbol20.Tag = Nothing
        'Me.btnS5_Symbol21
        resources.ApplyResources(Me.btnS5_Symbol21, "btnS5_Symbol21")
        btnS5_Symbol21.Image = Nothing
        btnS5_Symbol21.Name = "btnS5_Symbol21"
        btnS5_Symbol21.ShowImage = True
        btnS5_Symbol21.Tag = Nothing
        'Me.btnS5_Symbol22
        resources.ApplyResources(Me.btnS5_Symbol22, "btnS5_Symbol22")
        btnS5_Symbol22.Image = Nothing
        btnS5_Symbol22.Name = "btnS5_Symbol22"
        btnS5_Symbol22.ShowImage = True
        btnS5_Symbol22.Tag = Nothing
        'Me.btnS5_Symbol23
        resources.ApplyResources(Me.btnS5_Symbol23, "btnS5_Symbol23")
        btnS5_Symbol23.Image = Nothing
        btnS5_Symbol23.Name = "btnS5_Symbol23"
        btnS5_Symbol23.ShowImage = True
        btnS5_Symbol23.Tag = Nothing
        'Me.btnS5_Symbol24
        resources.ApplyResources(Me.btnS5_Symbol24, "btnS5_Symbol24")
        btnS5_Symbol24.Image = Nothing
        btnS5_Symbol24.Name = "btnS5_Symbol24"
        btnS5_Symbol24.ShowImage = True
        btnS5_Symbol24.Tag = Nothing
        'Me.btnS5_Symbol25
        resources.ApplyResources(Me.btnS5_Symbol25, "btnS5_Symbol25")
        btnS5_Symbol25.Image = Nothing
        btnS5_Symbol25.Name = "btnS5_Symbol25"
        btnS5_Symbol25.ShowImage = True
        btnS5_Symbol25.Tag = Nothing
        'Me.btnS5_Symbol26
        resources.ApplyResources(Me.btnS5_Symbol26, "btnS5_Symbol26")
        btnS5_Symbol26.Image = Nothing
        btnS5_Symbol26.Name = "btnS5_Symbol26"
        btnS5_Symbol26.ShowImage = True
        btnS5_Symbol26.Tag = Nothing
        'Me.btnS5_Symbol27
        resources.ApplyResources(Me.btnS5_Symbol27, "btnS5_Symbol27")
        btnS5_Symbol27.Image = Nothing
        btnS5_Symbol27.Name = "btnS5_Symbol27"
        btnS5_Symbol27.ShowImage = True
        btnS5_Symbol27.Tag = Nothing
        'Me.btnS5_Symbol28
        resources.ApplyResources(Me.btnS5_Symbol28, "btnS5_Symbol28")
        btnS5_Symbol28.Image = Nothing
        btnS5_Symbol28.Name = "btnS5_Symbol28"
        btnS5_Symbol28.ShowImage = True
        btnS5_Symbol28.Tag = Nothing
        'Me.btnS5_Symbol29
        resources.ApplyResources(Me.btnS5_Symbol29, "btnS5_Symbol29")
        btnS5_Symbol29.Image = Nothing
        btnS5_Symbol29.Name = "btnS5_Symbol29"
        btnS5_Symbol29.ShowImage = True
        btnS5_Symbol29.Tag = Nothing
        'Me.btnS5_Symbol30
        resources.ApplyResources(Me.btnS5_Symbol30, "btnS5_Symbol30")
        btnS5_Symbol30.Image = Nothing
        btnS5_Symbol30.Name = "btnS5_Symbol30"
        btnS5_Symbol30.ShowImage = True
        btnS5_Symbol30.Tag = Nothing
        'Me.btnS5_Symbol31
        resources.ApplyResources(Me.btnS5_Symbol31, "btnS5_Symbol31")
        btnS5_Symbol31.Image = Nothing
        btnS5_Symbol31.Name = "btnS5_Symbol31"
        btnS5_Symbol31.ShowImage = True
        btnS5_Symbol31.Tag = Nothing
        'Me.btnS5_Symbol32
        resources.ApplyResources(Me.btnS5_Symbol32, "btnS5_Symbol32")
        btnS5_Symbol32.Image = Nothing
        btnS5_Symbol32.Name = "btnS5_Symbol32"
        btnS5_Symbol32.ShowImage = True
        btnS5_Symbol32.Tag = Nothing
        'Me.btnS5_Symbol33
        resources.ApplyResources(Me.btnS5_Symbol33, "btnS5_Symbol33")
        btnS5_Symbol33.Image = Nothing
        btnS5_Symbol33.Name = "btnS5_Symbol33"
        btnS5_Symbol33.ShowImage = True
        btnS5_Symbol33.Tag = Nothing
        'Me.btnS5_Symbol34
        resources.ApplyResources(Me.btnS5_Symbol34, "btnS5_Symbol34")
        btnS5_Symbol34.Image = Nothing
        btnS5_Symbol34.Name = "btnS5_Symbol34"
        btnS5_Symbol34.ShowImage = True
        btnS5_Symbol34.Tag = Nothing
        'Me.btnS5_Symbol35
        resources.ApplyResources(Me.btnS5_Symbol35, "btnS5_Symbol35")
        btnS5_Symbol35.Image = Nothing
        btnS5_Symbol35.Name = "btnS5_Symbol35"
        btnS5_Symbol35.ShowImage = True
        btnS5_Symbol35.Tag = Nothing
        'Me.btnS5_Symbol36
        resources.ApplyResources(Me.btnS5_Symbol36, "btnS5_Symbol36")
        btnS5_Symbol36.Image = Nothing
        btnS5_Symbol36.Name = "btnS5_Symbol36"
        btnS5_Symbol36.ShowImage = True
        btnS5_Symbol36.Tag = Nothing
        'Me.btnS5_Symbol37
        resources.ApplyResources(Me.btnS5_Symbol37, "btnS5_Symbol37")
        btnS5_Symbol37.Image = Nothing
        btnS5_Symbol37.Name = "btnS5_Symbol37"
        btnS5_Symbol37.ShowImage = True
        btnS5_Symbol37.Tag = Nothing
        'Me.btnS5_Symbol38
        resources.ApplyResources(Me.btnS5_Symbol38, "btnS5_Symbol38")
        btnS5_Symbol38.Image = Nothing
        btnS5_Symbol38.Name = "btnS5_Symbol38"
        btnS5_Symbol38.ShowImage = True
        btnS5_Symbol38.Tag = Nothing
        'Me.btnS5_Symbol39
        resources.ApplyResources(Me.btnS5_Symbol39, "btnS5_Symbol39")
        btnS5_Symbol39.Image = Nothing
        btnS5_Symbol39.Name = "btnS5_Symbol39"
        btnS5_Symbol39.ShowImage = True
        btnS5_Symbol39.Tag = Nothing
        'Me.btnS5_Symbol40
        resources.ApplyResources(Me.btnS5_Symbol40, "btnS5_Symbol40")
        btnS5_Symbol40.Image = Nothing
        btnS5_Symbol40.Name = "btnS5_Symbol40"
        btnS5_Symbol40.ShowImage = True
        btnS5_Symbol40.Tag = Nothing
        'Me.btnS5_Symbol41
        resources.ApplyResources(Me.btnS5_Symbol41, "btnS5_Symbol41")
        btnS5_Symbol41.Image = Nothing
        btnS5_Symbol41.Name = "btnS5_Symbol41"
        btnS5_Symbol41.ShowImage = True
        btnS5_Symbol41.Tag = Nothing
        'Me.btnS5_Symbol42
        resources.ApplyResources(Me.btnS5_Symbol42, "btnS5_Symbol42")
        btnS5_Symbol42.Image = Nothing
        btnS5_Symbol42.Name = "btnS5_Symbol42"
        btnS5_Symbol42.ShowImage = True
        btnS5_Symbol42.Tag = Nothing
        'Me.btnS5_Symbol43
        resources.ApplyResources(Me.btnS5_Symbol43, "btnS5_Symbol43")
        btnS5_Symbol43.Image = Nothing
        btnS5_Symbol43.Name = "btnS5_Symbol43"
        btnS5_Symbol43.ShowImage = True
        btnS5_Symbol43.Tag = Nothing
        'Me.btnS5_Symbol44
        resources.ApplyResources(Me.btnS5_Symbol44, "btnS5_Symbol44")
        btnS5_Symbol44.Image = Nothing
        btnS5_Symbol44.Name = "btnS5_Symbol44"
        btnS5_Symbol44.ShowImage = True
        btnS5_Symbol44.Tag = Nothing
        'Me.btnS5_Symbol45
        resources.ApplyResources(Me.btnS5_Symbol45, "btnS5_Symbol45")
        btnS5_Symbol45.Image = Nothing
        btnS5_Symbol45.Name = "btnS5_Symbol45"
        btnS5_Symbol45.ShowImage = True
        btnS5_Symbol45.Tag = Nothing
        'Me.btnS5_Symbol46
        resources.ApplyResources(Me.btnS5_Symbol46, "btnS5_Symbol46")
        btnS5_Symbol46.Image = Nothing
        btnS5_Symbol46.Name = "btnS5_Symbol46"
        btnS5_Symbol46.ShowImage = True
        btnS5_Symbol46.Tag = Nothing
        'Me.btnS5_Symbol47
        resources.ApplyResources(Me.btnS5_Symbol47, "btnS5_Symbol47")
        btnS5_Symbol47.Image = Nothing
        btnS5_Symbol47.Name = "btnS5_Symbol47"
        btnS5_Symbol47.ShowImage = True
        btnS5_Symbol47.Tag = Nothing
        'Me.btnS5_Symbol48
        resources.ApplyResources(Me.btnS5_Symbol48, "btnS5_Symbol48")
        btnS5_Symbol48.Image = Nothing
        btnS5_Symbol48.Name = "btnS5_Symbol48"
        btnS5_Symbol48.ShowImage = True
        btnS5_Symbol48.Tag = Nothing
        'Me.btnS5_Symbol49
        resources.ApplyResources(Me.btnS5_Symbol49, "btnS5_Symbol49")
        btnS5_Symbol49.Image = Nothing
        btnS5_Symbol49.Name = "btnS5_Symbol49"
        btnS5_Symbol49.ShowImage = True
        btnS5_Symbol49.Tag = Nothing
        'Me.btnS5_Symbol50
        resources.ApplyResources(Me.btnS5_Symbol50, "btnS5_Symbol50")
        btnS5_Symbol50.Image = Nothing
        btnS5_Symbol50.Name = "btnS5_Symbol50"
        btnS5_Symbol50.ShowImage = True
        btnS5_Symbol50.Tag = Nothing
        'Me.btnS5_Symbol51
        resources.ApplyResources(Me.btnS5_Symbol51, "btnS5_Symbol51")
        btnS5_Symbol51.Image = Nothing
        btnS5_Symbol51.Name = "btnS5_Symbol51"
        btnS5_Symbol51.ShowImage = True
        btnS5_Symbol51.Tag = Nothing
        'Me.btnS5_Symbol52
        resources.ApplyResources(Me.btnS5_Symbol52, "btnS5_Symbol52")
    End Sub

End Class
