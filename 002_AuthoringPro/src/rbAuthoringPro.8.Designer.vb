Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol19)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol20)
        Me.bgrp11.Name = "bgrp11"
        Me.bgrp11.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol11, "btnS2_T_Symbol11")
        Me.btnS2_T_Symbol11.Image = Nothing
        Me.btnS2_T_Symbol11.Name = "btnS2_T_Symbol11"
        Me.btnS2_T_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol12, "btnS2_T_Symbol12")
        Me.btnS2_T_Symbol12.Image = Nothing
        Me.btnS2_T_Symbol12.Name = "btnS2_T_Symbol12"
        Me.btnS2_T_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol13, "btnS2_T_Symbol13")
        Me.btnS2_T_Symbol13.Image = Nothing
        Me.btnS2_T_Symbol13.Name = "btnS2_T_Symbol13"
        Me.btnS2_T_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol14, "btnS2_T_Symbol14")
        Me.btnS2_T_Symbol14.Image = Nothing
        Me.btnS2_T_Symbol14.Name = "btnS2_T_Symbol14"
        Me.btnS2_T_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol15, "btnS2_T_Symbol15")
        Me.btnS2_T_Symbol15.Image = Nothing
        Me.btnS2_T_Symbol15.Name = "btnS2_T_Symbol15"
        Me.btnS2_T_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol16, "btnS2_T_Symbol16")
        Me.btnS2_T_Symbol16.Image = Nothing
        Me.btnS2_T_Symbol16.Name = "btnS2_T_Symbol16"
        Me.btnS2_T_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol17, "btnS2_T_Symbol17")
        Me.btnS2_T_Symbol17.Image = Nothing
        Me.btnS2_T_Symbol17.Name = "btnS2_T_Symbol17"
        Me.btnS2_T_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol18, "btnS2_T_Symbol18")
        Me.btnS2_T_Symbol18.Image = Nothing
        Me.btnS2_T_Symbol18.Name = "btnS2_T_Symbol18"
        Me.btnS2_T_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol19, "btnS2_T_Symbol19")
        Me.btnS2_T_Symbol19.Image = Nothing
        Me.btnS2_T_Symbol19.Name = "btnS2_T_Symbol19"
        Me.btnS2_T_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol20, "btnS2_T_Symbol20")
        Me.btnS2_T_Symbol20.Image = Nothing
        Me.btnS2_T_Symbol20.Name = "btnS2_T_Symbol20"
        Me.btnS2_T_Symbol20.Tag = Nothing
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol21)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol22)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol23)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol24)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol25)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol26)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol27)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol28)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol29)
        Me.bgrp12.Items.Add(Me.btnS2_T_Symbol30)
        Me.bgrp12.Name = "bgrp12"
        Me.bgrp12.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol21, "btnS2_T_Symbol21")
        Me.btnS2_T_Symbol21.Image = Nothing
        Me.btnS2_T_Symbol21.Name = "btnS2_T_Symbol21"
        Me.btnS2_T_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol22, "btnS2_T_Symbol22")
        Me.btnS2_T_Symbol22.Image = Nothing
        Me.btnS2_T_Symbol22.Name = "btnS2_T_Symbol22"
        Me.btnS2_T_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol23, "btnS2_T_Symbol23")
        Me.btnS2_T_Symbol23.Image = Nothing
        Me.btnS2_T_Symbol23.Name = "btnS2_T_Symbol23"
        Me.btnS2_T_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol24, "btnS2_T_Symbol24")
        Me.btnS2_T_Symbol24.Image = Nothing
        Me.btnS2_T_Symbol24.Name = "btnS2_T_Symbol24"
        Me.btnS2_T_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol25, "btnS2_T_Symbol25")
        Me.btnS2_T_Symbol25.Image = Nothing
        Me.btnS2_T_Symbol25.Name = "btnS2_T_Symbol25"
        Me.btnS2_T_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol26, "btnS2_T_Symbol26")
        Me.btnS2_T_Symbol26.Image = Nothing
        Me.btnS2_T_Symbol26.Name = "btnS2_T_Symbol26"
        Me.btnS2_T_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol27, "btnS2_T_Symbol27")
        Me.btnS2_T_Symbol27.Image = Nothing
        Me.btnS2_T_Symbol27.Name = "btnS2_T_Symbol27"
        Me.btnS2_T_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol28, "btnS2_T_Symbol28")
        Me.btnS2_T_Symbol28.Image = Nothing
        Me.btnS2_T_Symbol28.Name = "btnS2_T_Symbol28"
        Me.btnS2_T_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol29, "btnS2_T_Symbol29")
        Me.btnS2_T_Symbol29.Image = Nothing
        Me.btnS2_T_Symbol29.Name = "btnS2_T_Symbol29"
        Me.btnS2_T_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol30, "btnS2_T_Symbol30")
        Me.btnS2_T_Symbol30.Image = Nothing
        Me.btnS2_T_Symbol30.Name = "btnS2_T_Symbol30"
        Me.btnS2_T_Symbol30.Tag = Nothing
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol31)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol32)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol33)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol34)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol35)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol36)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol37)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol38)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol39)
        Me.bgrp13.Items.Add(Me.btnS2_T_Symbol40)
        Me.bgrp13.Name = "bgrp13"
        Me.bgrp13.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol31, "btnS2_T_Symbol31")
        Me.btnS2_T_Symbol31.Image = Nothing
        Me.btnS2_T_Symbol31.Name = "btnS2_T_Symbol31"
        Me.btnS2_T_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol32, "btnS2_T_Symbol32")
        Me.btnS2_T_Symbol32.Image = Nothing
        Me.btnS2_T_Symbol32.Name = "btnS2_T_Symbol32"
        Me.btnS2_T_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol33, "btnS2_T_Symbol33")
        Me.btnS2_T_Symbol33.Image = Nothing
        Me.btnS2_T_Symbol33.Name = "btnS2_T_Symbol33"
        Me.btnS2_T_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol34, "btnS2_T_Symbol34")
        Me.btnS2_T_Symbol34.Image = Nothing
        Me.btnS2_T_Symbol34.Name = "btnS2_T_Symbol34"
        Me.btnS2_T_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol35, "btnS2_T_Symbol35")
        Me.btnS2_T_Symbol35.Image = Nothing
        Me.btnS2_T_Symbol35.Name = "btnS2_T_Symbol35"
        Me.btnS2_T_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol36, "btnS2_T_Symbol36")
        Me.btnS2_T_Symbol36.Image = Nothing
        Me.btnS2_T_Symbol36.Name = "btnS2_T_Symbol36"
        Me.btnS2_T_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol37, "btnS2_T_Symbol37")
        Me.btnS2_T_Symbol37.Image = Nothing
        Me.btnS2_T_Symbol37.Name = "btnS2_T_Symbol37"
        Me.btnS2_T_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol38, "btnS2_T_Symbol38")
        Me.btnS2_T_Symbol38.Image = Nothing
        Me.btnS2_T_Symbol38.Name = "btnS2_T_Symbol38"
        Me.btnS2_T_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol39, "btnS2_T_Symbol39")
        Me.btnS2_T_Symbol39.Image = Nothing
        Me.btnS2_T_Symbol39.Name = "btnS2_T_Symbol39"
        Me.btnS2_T_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol40, "btnS2_T_Symbol40")
        Me.btnS2_T_Symbol40.Image = Nothing
        Me.btnS2_T_Symbol40.Name = "btnS2_T_Symbol40"
        Me.btnS2_T_Symbol40.Tag = Nothing
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol41)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol42)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol43)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol44)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol45)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol46)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol47)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol48)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol49)
        Me.bgrp14.Items.Add(Me.btnS2_T_Symbol50)
        Me.bgrp14.Name = "bgrp14"
        Me.bgrp14.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol41, "btnS2_T_Symbol41")
        Me.btnS2_T_Symbol41.Image = Nothing
        Me.btnS2_T_Symbol41.Name = "btnS2_T_Symbol41"
        Me.btnS2_T_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol42, "btnS2_T_Symbol42")
        Me.btnS2_T_Symbol42.Image = Nothing
        Me.btnS2_T_Symbol42.Name = "btnS2_T_Symbol42"
        Me.btnS2_T_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol43, "btnS2_T_Symbol43")
        Me.btnS2_T_Symbol43.Image = Nothing
        Me.btnS2_T_Symbol43.Name = "btnS2_T_Symbol43"
        Me.btnS2_T_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol44, "btnS2_T_Symbol44")
        Me.btnS2_T_Symbol44.Image = Nothing
        Me.btnS2_T_Symbol44.Name = "btnS2_T_Symbol44"
        Me.btnS2_T_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol45, "btnS2_T_Symbol45")
        Me.btnS2_T_Symbol45.Image = Nothing
        Me.btnS2_T_Symbol45.Name = "btnS2_T_Symbol45"
        Me.btnS2_T_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol46, "btnS2_T_Symbol46")
        Me.btnS2_T_Symbol46.Image = Nothing
        Me.btnS2_T_Symbol46.Name = "btnS2_T_Symbol46"
        Me.btnS2_T_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol47, "btnS2_T_Symbol47")
        Me.btnS2_T_Symbol47.Image = Nothing
        Me.btnS2_T_Symbol47.Name = "btnS2_T_Symbol47"
        Me.btnS2_T_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol48, "btnS2_T_Symbol48")
        Me.btnS2_T_Symbol48.Image = Nothing
        Me.btnS2_T_Symbol48.Name = "btnS2_T_Symbol48"
        Me.btnS2_T_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol49, "btnS2_T_Symbol49")
        Me.btnS2_T_Symbol49.Image = Nothing
        Me.btnS2_T_Symbol49.Name = "btnS2_T_Symbol49"
        Me.btnS2_T_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol50, "btnS2_T_Symbol50")
        Me.btnS2_T_Symbol50.Image = Nothing
        Me.btnS2_T_Symbol50.Name = "btnS2_T_Symbol50"
        Me.btnS2_T_Symbol50.Tag = Nothing
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol51)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol52)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol53)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol54)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol55)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol56)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol57)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol58)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol59)
        Me.bgrp15.Items.Add(Me.btnS2_T_Symbol60)
        Me.bgrp15.Name = "bgrp15"
        Me.bgrp15.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol51, "btnS2_T_Symbol51")
        Me.btnS2_T_Symbol51.Image = Nothing
        Me.btnS2_T_Symbol51.Name = "btnS2_T_Symbol51"
        Me.btnS2_T_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol52, "btnS2_T_Symbol52")
        Me.btnS2_T_Symbol52.Image = Nothing
        Me.btnS2_T_Symbol52.Name = "btnS2_T_Symbol52"
        Me.btnS2_T_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol53, "btnS2_T_Symbol53")
        Me.btnS2_T_Symbol53.Image = Nothing
        Me.btnS2_T_Symbol53.Name = "btnS2_T_Symbol53"
        Me.btnS2_T_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol54, "btnS2_T_Symbol54")
        Me.btnS2_T_Symbol54.Image = Nothing
        Me.btnS2_T_Symbol54.Name = "btnS2_T_Symbol54"
        Me.btnS2_T_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol55, "btnS2_T_Symbol55")
        Me.btnS2_T_Symbol55.Image = Nothing
        Me.btnS2_T_Symbol55.Name = "btnS2_T_Symbol55"
        Me.btnS2_T_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol56, "btnS2_T_Symbol56")
        Me.btnS2_T_Symbol56.Image = Nothing
        Me.btnS2_T_Symbol56.Name = "btnS2_T_Symbol56"
        Me.btnS2_T_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol57, "btnS2_T_Symbol57")
        Me.btnS2_T_Symbol57.Image = Nothing
        Me.btnS2_T_Symbol57.Name = "btnS2_T_Symbol57"
        Me.btnS2_T_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol58, "btnS2_T_Symbol58")
        Me.btnS2_T_Symbol58.Image = Nothing
        Me.btnS2_T_Symbol58.Name = "btnS2_T_Symbol58"
        Me.btnS2_T_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol59, "btnS2_T_Symbol59")
        Me.btnS2_T_Symbol59.Image = Nothing
        Me.btnS2_T_Symbol59.Name = "btnS2_T_Symbol59"
        Me.btnS2_T_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol60, "btnS2_T_Symbol60")
        Me.btnS2_T_Symbol60.Image = Nothing
        Me.btnS2_T_Symbol60.Name = "btnS2_T_Symbol60"
        Me.btnS2_T_Symbol60.Tag = Nothing
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol61)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol62)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol63)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol64)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol65)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol66)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol67)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol68)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol69)
        Me.bgrp16.Items.Add(Me.btnS2_T_Symbol70)
        Me.bgrp16.Name = "bgrp16"
        Me.bgrp16.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol61, "btnS2_T_Symbol61")
        Me.btnS2_T_Symbol61.Image = Nothing
        Me.btnS2_T_Symbol61.Name = "btnS2_T_Symbol61"
        Me.btnS2_T_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol62, "btnS2_T_Symbol62")
        Me.btnS2_T_Symbol62.Image = Nothing
        Me.btnS2_T_Symbol62.Name = "btnS2_T_Symbol62"
        Me.btnS2_T_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol63, "btnS2_T_Symbol63")
        Me.btnS2_T_Symbol63.Image = Nothing
        Me.btnS2_T_Symbol63.Name = "btnS2_T_Symbol63"
        Me.btnS2_T_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol64, "btnS2_T_Symbol64")
        Me.btnS2_T_Symbol64.Image = Nothing
        Me.btnS2_T_Symbol64.Name = "btnS2_T_Symbol64"
        Me.btnS2_T_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol65, "btnS2_T_Symbol65")
        Me.btnS2_T_Symbol65.Image = Nothing
        Me.btnS2_T_Symbol65.Name = "btnS2_T_Symbol65"
        Me.btnS2_T_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol66, "btnS2_T_Symbol66")
        Me.btnS2_T_Symbol66.Image = Nothing
        Me.btnS2_T_Symbol66.Name = "btnS2_T_Symbol66"
        Me.btnS2_T_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol67, "btnS2_T_Symbol67")
        Me.btnS2_T_Symbol67.Image = Nothing
        Me.btnS2_T_Symbol67.Name = "btnS2_T_Symbol67"
        Me.btnS2_T_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol68, "btnS2_T_Symbol68")
        Me.btnS2_T_Symbol68.Image = Nothing
        Me.btnS2_T_Symbol68.Name = "btnS2_T_Symbol68"
        Me.btnS2_T_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol69, "btnS2_T_Symbol69")
        Me.btnS2_T_Symbol69.Image = Nothing
        Me.btnS2_T_Symbol69.Name = "btnS2_T_Symbol69"
        Me.btnS2_T_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol70, "btnS2_T_Symbol70")
        Me.btnS2_T_Symbol70.Image = Nothing
        Me.btnS2_T_Symbol70.Name = "btnS2_T_Symbol70"
        Me.btnS2_T_Symbol70.Tag = Nothing
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol71)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol72)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol73)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol74)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol75)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol76)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol77)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol78)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol79)
        Me.bgrp17.Items.Add(Me.btnS2_T_Symbol80)
        Me.bgrp17.Name = "bgrp17"
        Me.bgrp17.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol71, "btnS2_T_Symbol71")
        Me.btnS2_T_Symbol71.Image = Nothing
        Me.btnS2_T_Symbol71.Name = "btnS2_T_Symbol71"
        Me.btnS2_T_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol72, "btnS2_T_Symbol72")
        Me.btnS2_T_Symbol72.Image = Nothing
        Me.btnS2_T_Symbol72.Name = "btnS2_T_Symbol72"
        Me.btnS2_T_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol73, "btnS2_T_Symbol73")
        Me.btnS2_T_Symbol73.Image = Nothing
        Me.btnS2_T_Symbol73.Name = "btnS2_T_Symbol73"
        Me.btnS2_T_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol74, "btnS2_T_Symbol74")
        Me.btnS2_T_Symbol74.Image = Nothing
        Me.btnS2_T_Symbol74.Name = "btnS2_T_Symbol74"
        Me.btnS2_T_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol75, "btnS2_T_Symbol75")
        Me.btnS2_T_Symbol75.Image = Nothing
        Me.btnS2_T_Symbol75.Name = "btnS2_T_Symbol75"
        Me.btnS2_T_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol76, "btnS2_T_Symbol76")
        Me.btnS2_T_Symbol76.Image = Nothing
        Me.btnS2_T_Symbol76.Name = "btnS2_T_Symbol76"
        Me.btnS2_T_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol77, "btnS2_T_Symbol77")
        Me.btnS2_T_Symbol77.Image = Nothing
        Me.btnS2_T_Symbol77.Name = "btnS2_T_Symbol77"
        Me.btnS2_T_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol78, "btnS2_T_Symbol78")
        Me.btnS2_T_Symbol78.Image = Nothing
        Me.btnS2_T_Symbol78.Name = "btnS2_T_Symbol78"
        Me.btnS2_T_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol79, "btnS2_T_Symbol79")
        Me.btnS2_T_Symbol79.Image = Nothing
        Me.btnS2_T_Symbol79.Name = "btnS2_T_Symbol79"
        Me.btnS2_T_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol80, "btnS2_T_Symbol80")
        Me.btnS2_T_Symbol80.Image = Nothing
        Me.btnS2_T_Symbol80.Name = "btnS2_T_Symbol80"
        Me.btnS2_T_Symbol80.Tag = Nothing
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol81)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol82)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol83)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol84)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol85)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol86)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol87)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol88)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol89)
        Me.bgrp18.Items.Add(Me.btnS2_T_Symbol90)
        Me.bgrp18.Name = "bgrp18"
        Me.bgrp18.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol81, "btnS2_T_Symbol81")
        Me.btnS2_T_Symbol81.Image = Nothing
        Me.btnS2_T_Symbol81.Name = "btnS2_T_Symbol81"
        Me.btnS2_T_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol82, "btnS2_T_Symbol82")
        Me.btnS2_T_Symbol82.Image = Nothing
        Me.btnS2_T_Symbol82.Name = "btnS2_T_Symbol82"
        Me.btnS2_T_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol83, "btnS2_T_Symbol83")
        Me.btnS2_T_Symbol83.Image = Nothing
        Me.btnS2_T_Symbol83.Name = "btnS2_T_Symbol83"
        Me.btnS2_T_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol84, "btnS2_T_Symbol84")
        Me.btnS2_T_Symbol84.Image = Nothing
        Me.btnS2_T_Symbol84.Name = "btnS2_T_Symbol84"
        Me.btnS2_T_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol85, "btnS2_T_Symbol85")
        Me.btnS2_T_Symbol85.Image = Nothing
        Me.btnS2_T_Symbol85.Name = "btnS2_T_Symbol85"
        Me.btnS2_T_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol86, "btnS2_T_Symbol86")
        Me.btnS2_T_Symbol86.Image = Nothing
        Me.btnS2_T_Symbol86.Name = "btnS2_T_Symbol86"
        Me.btnS2_T_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol87, "btnS2_T_Symbol87")
        Me.btnS2_T_Symbol87.Image = Nothing
        Me.btnS2_T_Symbol87.Name = "btnS2_T_Symbol87"
        Me.btnS2_T_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol88, "btnS2_T_Symbol88")
        Me.btnS2_T_Symbol88.Image = Nothing
        Me.btnS2_T_Symbol88.Name = "btnS2_T_Symbol88"
        Me.btnS2_T_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol89, "btnS2_T_Symbol89")
        Me.btnS2_T_Symbol89.Image = Nothing
        Me.btnS2_T_Symbol89.Name = "btnS2_T_Symbol89"
        Me.btnS2_T_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol90, "btnS2_T_Symbol90")
        Me.btnS2_T_Symbol90.Image = Nothing
        Me.btnS2_T_Symbol90.Name = "btnS2_T_Symbol90"
        Me.btnS2_T_Symbol90.Tag = Nothing
        Me.grpSymbols3.Items.Add(Me.ButtonGroup25)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup26)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup27)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup28)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup29)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup30)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup31)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup32)
        Me.grpSymbols3.Items.Add(Me.ButtonGroup33)
        resources.ApplyResources(Me.grpSymbols3, "grpSymbols3")
        Me.grpSymbols3.Name = "grpSymbols3"
        Me.grpSymbols3.Tag = Nothing
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol1)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol2)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol3)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol4)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol5)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol6)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol7)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol8)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol9)
        Me.ButtonGroup25.Items.Add(Me.btnS3_T_Symbol10)
        Me.ButtonGroup25.Name = "ButtonGroup25"
        Me.ButtonGroup25.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol1, "btnS3_T_Symbol1")
        Me.btnS3_T_Symbol1.Image = Nothing
        Me.btnS3_T_Symbol1.Name = "btnS3_T_Symbol1"
        Me.btnS3_T_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol2, "btnS3_T_Symbol2")
        Me.btnS3_T_Symbol2.Image = Nothing
        Me.btnS3_T_Symbol2.Name = "btnS3_T_Symbol2"
        Me.btnS3_T_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol3, "btnS3_T_Symbol3")
        Me.btnS3_T_Symbol3.Image = Nothing
        Me.btnS3_T_Symbol3.Name = "btnS3_T_Symbol3"
        Me.btnS3_T_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol4, "btnS3_T_Symbol4")
        Me.btnS3_T_Symbol4.Image = Nothing
        Me.btnS3_T_Symbol4.Name = "btnS3_T_Symbol4"
        Me.btnS3_T_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol5, "btnS3_T_Symbol5")
        Me.btnS3_T_Symbol5.Image = Nothing
        Me.btnS3_T_Symbol5.Name = "btnS3_T_Symbol5"
        Me.btnS3_T_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol6, "btnS3_T_Symbol6")
        Me.btnS3_T_Symbol6.Image = Nothing
        Me.btnS3_T_Symbol6.Name = "btnS3_T_Symbol6"
        Me.btnS3_T_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol7, "btnS3_T_Symbol7")
        Me.btnS3_T_Symbol7.Image = Nothing
        Me.btnS3_T_Symbol7.Name = "btnS3_T_Symbol7"
        Me.btnS3_T_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol8, "btnS3_T_Symbol8")
        Me.btnS3_T_Symbol8.Image = Nothing
        Me.btnS3_T_Symbol8.Name = "btnS3_T_Symbol8"
        Me.btnS3_T_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol9, "btnS3_T_Symbol9")
        Me.btnS3_T_Symbol9.Image = Nothing
        Me.btnS3_T_Symbol9.Name = "btnS3_T_Symbol9"
        Me.btnS3_T_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol10, "btnS3_T_Symbol10")
        Me.btnS3_T_Symbol10.Image = Nothing
        Me.btnS3_T_Symbol10.Name = "btnS3_T_Symbol10"
        Me.btnS3_T_Symbol10.Tag = Nothing
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol11)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol12)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol13)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol14)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol15)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol16)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol17)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol18)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol19)
        Me.ButtonGroup26.Items.Add(Me.btnS3_T_Symbol20)
        Me.ButtonGroup26.Name = "ButtonGroup26"
        Me.ButtonGroup26.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol11, "btnS3_T_Symbol11")
        Me.btnS3_T_Symbol11.Image = Nothing
        Me.btnS3_T_Symbol11.Name = "btnS3_T_Symbol11"
        Me.btnS3_T_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol12, "btnS3_T_Symbol12")
        Me.btnS3_T_Symbol12.Image = Nothing
        Me.btnS3_T_Symbol12.Name = "btnS3_T_Symbol12"
        Me.btnS3_T_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol13, "btnS3_T_Symbol13")
        Me.btnS3_T_Symbol13.Image = Nothing
        Me.btnS3_T_Symbol13.Name = "btnS3_T_Symbol13"
        Me.btnS3_T_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol14, "btnS3_T_Symbol14")
        Me.btnS3_T_Symbol14.Image = Nothing
        Me.btnS3_T_Symbol14.Name = "btnS3_T_Symbol14"
        Me.btnS3_T_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol15, "btnS3_T_Symbol15")
        Me.btnS3_T_Symbol15.Image = Nothing
        Me.btnS3_T_Symbol15.Name = "btnS3_T_Symbol15"
        Me.btnS3_T_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol16, "btnS3_T_Symbol16")
        Me.btnS3_T_Symbol16.Image = Nothing

    End Sub

End Class
