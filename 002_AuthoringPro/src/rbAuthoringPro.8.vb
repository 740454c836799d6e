Imports Microsoft.Office.Tools.Ribbon

Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.btnS1_T_Symbol7.Name = "btnS1_T_Symbol7"
        Me.btnS1_T_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol8, "btnS1_T_Symbol8")
        Me.btnS1_T_Symbol8.Image = Nothing
        Me.btnS1_T_Symbol8.Name = "btnS1_T_Symbol8"
        Me.btnS1_T_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol9, "btnS1_T_Symbol9")
        Me.btnS1_T_Symbol9.Image = Nothing
        Me.btnS1_T_Symbol9.Name = "btnS1_T_Symbol9"
        Me.btnS1_T_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol10, "btnS1_T_Symbol10")
        Me.btnS1_T_Symbol10.Image = Nothing
        Me.btnS1_T_Symbol10.Name = "btnS1_T_Symbol10"
        Me.btnS1_T_Symbol10.Tag = Nothing
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol11)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol12)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol13)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol14)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol15)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol16)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol17)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol18)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol19)
        Me.bgrp2.Items.Add(Me.btnS1_T_Symbol20)
        Me.bgrp2.Name = "bgrp2"
        Me.bgrp2.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol11, "btnS1_T_Symbol11")
        Me.btnS1_T_Symbol11.Image = Nothing
        Me.btnS1_T_Symbol11.Name = "btnS1_T_Symbol11"
        Me.btnS1_T_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol12, "btnS1_T_Symbol12")
        Me.btnS1_T_Symbol12.Image = Nothing
        Me.btnS1_T_Symbol12.Name = "btnS1_T_Symbol12"
        Me.btnS1_T_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol13, "btnS1_T_Symbol13")
        Me.btnS1_T_Symbol13.Image = Nothing
        Me.btnS1_T_Symbol13.Name = "btnS1_T_Symbol13"
        Me.btnS1_T_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol14, "btnS1_T_Symbol14")
        Me.btnS1_T_Symbol14.Image = Nothing
        Me.btnS1_T_Symbol14.Name = "btnS1_T_Symbol14"
        Me.btnS1_T_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol15, "btnS1_T_Symbol15")
        Me.btnS1_T_Symbol15.Image = Nothing
        Me.btnS1_T_Symbol15.Name = "btnS1_T_Symbol15"
        Me.btnS1_T_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol16, "btnS1_T_Symbol16")
        Me.btnS1_T_Symbol16.Image = Nothing
        Me.btnS1_T_Symbol16.Name = "btnS1_T_Symbol16"
        Me.btnS1_T_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol17, "btnS1_T_Symbol17")
        Me.btnS1_T_Symbol17.Image = Nothing
        Me.btnS1_T_Symbol17.Name = "btnS1_T_Symbol17"
        Me.btnS1_T_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol18, "btnS1_T_Symbol18")
        Me.btnS1_T_Symbol18.Image = Nothing
        Me.btnS1_T_Symbol18.Name = "btnS1_T_Symbol18"
        Me.btnS1_T_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol19, "btnS1_T_Symbol19")
        Me.btnS1_T_Symbol19.Image = Nothing
        Me.btnS1_T_Symbol19.Name = "btnS1_T_Symbol19"
        Me.btnS1_T_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol20, "btnS1_T_Symbol20")
        Me.btnS1_T_Symbol20.Image = Nothing
        Me.btnS1_T_Symbol20.Name = "btnS1_T_Symbol20"
        Me.btnS1_T_Symbol20.Tag = Nothing
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol21)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol22)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol23)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol24)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol25)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol26)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol27)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol28)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol29)
        Me.bgrp3.Items.Add(Me.btnS1_T_Symbol30)
        Me.bgrp3.Name = "bgrp3"
        Me.bgrp3.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol21, "btnS1_T_Symbol21")
        Me.btnS1_T_Symbol21.Image = Nothing
        Me.btnS1_T_Symbol21.Name = "btnS1_T_Symbol21"
        Me.btnS1_T_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol22, "btnS1_T_Symbol22")
        Me.btnS1_T_Symbol22.Image = Nothing
        Me.btnS1_T_Symbol22.Name = "btnS1_T_Symbol22"
        Me.btnS1_T_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol23, "btnS1_T_Symbol23")
        Me.btnS1_T_Symbol23.Image = Nothing
        Me.btnS1_T_Symbol23.Name = "btnS1_T_Symbol23"
        Me.btnS1_T_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol24, "btnS1_T_Symbol24")
        Me.btnS1_T_Symbol24.Image = Nothing
        Me.btnS1_T_Symbol24.Name = "btnS1_T_Symbol24"
        Me.btnS1_T_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol25, "btnS1_T_Symbol25")
        Me.btnS1_T_Symbol25.Image = Nothing
        Me.btnS1_T_Symbol25.Name = "btnS1_T_Symbol25"
        Me.btnS1_T_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol26, "btnS1_T_Symbol26")
        Me.btnS1_T_Symbol26.Image = Nothing
        Me.btnS1_T_Symbol26.Name = "btnS1_T_Symbol26"
        Me.btnS1_T_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol27, "btnS1_T_Symbol27")
        Me.btnS1_T_Symbol27.Image = Nothing
        Me.btnS1_T_Symbol27.Name = "btnS1_T_Symbol27"
        Me.btnS1_T_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol28, "btnS1_T_Symbol28")
        Me.btnS1_T_Symbol28.Image = Nothing
        Me.btnS1_T_Symbol28.Name = "btnS1_T_Symbol28"
        Me.btnS1_T_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol29, "btnS1_T_Symbol29")
        Me.btnS1_T_Symbol29.Image = Nothing
        Me.btnS1_T_Symbol29.Name = "btnS1_T_Symbol29"
        Me.btnS1_T_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol30, "btnS1_T_Symbol30")
        Me.btnS1_T_Symbol30.Image = Nothing
        Me.btnS1_T_Symbol30.Name = "btnS1_T_Symbol30"
        Me.btnS1_T_Symbol30.Tag = Nothing
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol31)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol32)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol33)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol34)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol35)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol36)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol37)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol38)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol39)
        Me.bgrp4.Items.Add(Me.btnS1_T_Symbol40)
        Me.bgrp4.Name = "bgrp4"
        Me.bgrp4.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol31, "btnS1_T_Symbol31")
        Me.btnS1_T_Symbol31.Image = Nothing
        Me.btnS1_T_Symbol31.Name = "btnS1_T_Symbol31"
        Me.btnS1_T_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol32, "btnS1_T_Symbol32")
        Me.btnS1_T_Symbol32.Image = Nothing
        Me.btnS1_T_Symbol32.Name = "btnS1_T_Symbol32"
        Me.btnS1_T_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol33, "btnS1_T_Symbol33")
        Me.btnS1_T_Symbol33.Image = Nothing
        Me.btnS1_T_Symbol33.Name = "btnS1_T_Symbol33"
        Me.btnS1_T_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol34, "btnS1_T_Symbol34")
        Me.btnS1_T_Symbol34.Image = Nothing
        Me.btnS1_T_Symbol34.Name = "btnS1_T_Symbol34"
        Me.btnS1_T_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol35, "btnS1_T_Symbol35")
        Me.btnS1_T_Symbol35.Image = Nothing
        Me.btnS1_T_Symbol35.Name = "btnS1_T_Symbol35"
        Me.btnS1_T_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol36, "btnS1_T_Symbol36")
        Me.btnS1_T_Symbol36.Image = Nothing
        Me.btnS1_T_Symbol36.Name = "btnS1_T_Symbol36"
        Me.btnS1_T_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol37, "btnS1_T_Symbol37")
        Me.btnS1_T_Symbol37.Image = Nothing
        Me.btnS1_T_Symbol37.Name = "btnS1_T_Symbol37"
        Me.btnS1_T_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol38, "btnS1_T_Symbol38")
        Me.btnS1_T_Symbol38.Image = Nothing
        Me.btnS1_T_Symbol38.Name = "btnS1_T_Symbol38"
        Me.btnS1_T_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol39, "btnS1_T_Symbol39")
        Me.btnS1_T_Symbol39.Image = Nothing
        Me.btnS1_T_Symbol39.Name = "btnS1_T_Symbol39"
        Me.btnS1_T_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol40, "btnS1_T_Symbol40")
        Me.btnS1_T_Symbol40.Image = Nothing
        Me.btnS1_T_Symbol40.Name = "btnS1_T_Symbol40"
        Me.btnS1_T_Symbol40.Tag = Nothing
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol41)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol42)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol43)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol44)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol45)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol46)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol47)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol48)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol49)
        Me.bgrp5.Items.Add(Me.btnS1_T_Symbol50)
        Me.bgrp5.Name = "bgrp5"
        Me.bgrp5.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol41, "btnS1_T_Symbol41")
        Me.btnS1_T_Symbol41.Image = Nothing
        Me.btnS1_T_Symbol41.Name = "btnS1_T_Symbol41"
        Me.btnS1_T_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol42, "btnS1_T_Symbol42")
        Me.btnS1_T_Symbol42.Image = Nothing
        Me.btnS1_T_Symbol42.Name = "btnS1_T_Symbol42"
        Me.btnS1_T_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol43, "btnS1_T_Symbol43")
        Me.btnS1_T_Symbol43.Image = Nothing
        Me.btnS1_T_Symbol43.Name = "btnS1_T_Symbol43"
        Me.btnS1_T_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol44, "btnS1_T_Symbol44")
        Me.btnS1_T_Symbol44.Image = Nothing
        Me.btnS1_T_Symbol44.Name = "btnS1_T_Symbol44"
        Me.btnS1_T_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol45, "btnS1_T_Symbol45")
        Me.btnS1_T_Symbol45.Image = Nothing
        Me.btnS1_T_Symbol45.Name = "btnS1_T_Symbol45"
        Me.btnS1_T_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol46, "btnS1_T_Symbol46")
        Me.btnS1_T_Symbol46.Image = Nothing
        Me.btnS1_T_Symbol46.Name = "btnS1_T_Symbol46"
        Me.btnS1_T_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol47, "btnS1_T_Symbol47")
        Me.btnS1_T_Symbol47.Image = Nothing
        Me.btnS1_T_Symbol47.Name = "btnS1_T_Symbol47"
        Me.btnS1_T_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol48, "btnS1_T_Symbol48")
        Me.btnS1_T_Symbol48.Image = Nothing
        Me.btnS1_T_Symbol48.Name = "btnS1_T_Symbol48"
        Me.btnS1_T_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol49, "btnS1_T_Symbol49")
        Me.btnS1_T_Symbol49.Image = Nothing
        Me.btnS1_T_Symbol49.Name = "btnS1_T_Symbol49"
        Me.btnS1_T_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol50, "btnS1_T_Symbol50")
        Me.btnS1_T_Symbol50.Image = Nothing
        Me.btnS1_T_Symbol50.Name = "btnS1_T_Symbol50"
        Me.btnS1_T_Symbol50.Tag = Nothing
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol51)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol52)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol53)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol54)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol55)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol56)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol57)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol58)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol59)
        Me.bgrp6.Items.Add(Me.btnS1_T_Symbol60)
        Me.bgrp6.Name = "bgrp6"
        Me.bgrp6.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol51, "btnS1_T_Symbol51")
        Me.btnS1_T_Symbol51.Image = Nothing
        Me.btnS1_T_Symbol51.Name = "btnS1_T_Symbol51"
        Me.btnS1_T_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol52, "btnS1_T_Symbol52")
        Me.btnS1_T_Symbol52.Image = Nothing
        Me.btnS1_T_Symbol52.Name = "btnS1_T_Symbol52"
        Me.btnS1_T_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol53, "btnS1_T_Symbol53")
        Me.btnS1_T_Symbol53.Image = Nothing
        Me.btnS1_T_Symbol53.Name = "btnS1_T_Symbol53"
        Me.btnS1_T_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol54, "btnS1_T_Symbol54")
        Me.btnS1_T_Symbol54.Image = Nothing
        Me.btnS1_T_Symbol54.Name = "btnS1_T_Symbol54"
        Me.btnS1_T_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol55, "btnS1_T_Symbol55")
        Me.btnS1_T_Symbol55.Image = Nothing
        Me.btnS1_T_Symbol55.Name = "btnS1_T_Symbol55"
        Me.btnS1_T_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol56, "btnS1_T_Symbol56")
        Me.btnS1_T_Symbol56.Image = Nothing
        Me.btnS1_T_Symbol56.Name = "btnS1_T_Symbol56"
        Me.btnS1_T_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol57, "btnS1_T_Symbol57")
        Me.btnS1_T_Symbol57.Image = Nothing
        Me.btnS1_T_Symbol57.Name = "btnS1_T_Symbol57"
        Me.btnS1_T_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol58, "btnS1_T_Symbol58")
        Me.btnS1_T_Symbol58.Image = Nothing
        Me.btnS1_T_Symbol58.Name = "btnS1_T_Symbol58"
        Me.btnS1_T_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol59, "btnS1_T_Symbol59")
        Me.btnS1_T_Symbol59.Image = Nothing
        Me.btnS1_T_Symbol59.Name = "btnS1_T_Symbol59"
        Me.btnS1_T_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol60, "btnS1_T_Symbol60")
        Me.btnS1_T_Symbol60.Image = Nothing
        Me.btnS1_T_Symbol60.Name = "btnS1_T_Symbol60"
        Me.btnS1_T_Symbol60.Tag = Nothing
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol61)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol62)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol63)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol64)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol65)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol66)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol67)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol68)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol69)
        Me.bgrp7.Items.Add(Me.btnS1_T_Symbol70)
        Me.bgrp7.Name = "bgrp7"
        Me.bgrp7.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol61, "btnS1_T_Symbol61")
        Me.btnS1_T_Symbol61.Image = Nothing
        Me.btnS1_T_Symbol61.Name = "btnS1_T_Symbol61"
        Me.btnS1_T_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol62, "btnS1_T_Symbol62")
        Me.btnS1_T_Symbol62.Image = Nothing
        Me.btnS1_T_Symbol62.Name = "btnS1_T_Symbol62"
        Me.btnS1_T_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol63, "btnS1_T_Symbol63")
        Me.btnS1_T_Symbol63.Image = Nothing
        Me.btnS1_T_Symbol63.Name = "btnS1_T_Symbol63"
        Me.btnS1_T_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol64, "btnS1_T_Symbol64")
        Me.btnS1_T_Symbol64.Image = Nothing
        Me.btnS1_T_Symbol64.Name = "btnS1_T_Symbol64"
        Me.btnS1_T_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol65, "btnS1_T_Symbol65")
        Me.btnS1_T_Symbol65.Image = Nothing
        Me.btnS1_T_Symbol65.Name = "btnS1_T_Symbol65"
        Me.btnS1_T_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol66, "btnS1_T_Symbol66")
        Me.btnS1_T_Symbol66.Image = Nothing
        Me.btnS1_T_Symbol66.Name = "btnS1_T_Symbol66"
        Me.btnS1_T_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol67, "btnS1_T_Symbol67")
        Me.btnS1_T_Symbol67.Image = Nothing
        Me.btnS1_T_Symbol67.Name = "btnS1_T_Symbol67"
        Me.btnS1_T_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol68, "btnS1_T_Symbol68")
        Me.btnS1_T_Symbol68.Image = Nothing
        Me.btnS1_T_Symbol68.Name = "btnS1_T_Symbol68"
        Me.btnS1_T_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol69, "btnS1_T_Symbol69")
        Me.btnS1_T_Symbol69.Image = Nothing
        Me.btnS1_T_Symbol69.Name = "btnS1_T_Symbol69"
        Me.btnS1_T_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol70, "btnS1_T_Symbol70")
        Me.btnS1_T_Symbol70.Image = Nothing
        Me.btnS1_T_Symbol70.Name = "btnS1_T_Symbol70"
        Me.btnS1_T_Symbol70.Tag = Nothing
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol71)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol72)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol73)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol74)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol75)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol76)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol77)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol78)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol79)
        Me.bgrp8.Items.Add(Me.btnS1_T_Symbol80)
        Me.bgrp8.Name = "bgrp8"
        Me.bgrp8.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol71, "btnS1_T_Symbol71")
        Me.btnS1_T_Symbol71.Image = Nothing
        Me.btnS1_T_Symbol71.Name = "btnS1_T_Symbol71"
        Me.btnS1_T_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol72, "btnS1_T_Symbol72")
        Me.btnS1_T_Symbol72.Image = Nothing
        Me.btnS1_T_Symbol72.Name = "btnS1_T_Symbol72"
        Me.btnS1_T_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol73, "btnS1_T_Symbol73")
        Me.btnS1_T_Symbol73.Image = Nothing
        Me.btnS1_T_Symbol73.Name = "btnS1_T_Symbol73"
        Me.btnS1_T_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol74, "btnS1_T_Symbol74")
        Me.btnS1_T_Symbol74.Image = Nothing
        Me.btnS1_T_Symbol74.Name = "btnS1_T_Symbol74"
        Me.btnS1_T_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol75, "btnS1_T_Symbol75")
        Me.btnS1_T_Symbol75.Image = Nothing
        Me.btnS1_T_Symbol75.Name = "btnS1_T_Symbol75"
        Me.btnS1_T_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol76, "btnS1_T_Symbol76")
        Me.btnS1_T_Symbol76.Image = Nothing
        Me.btnS1_T_Symbol76.Name = "btnS1_T_Symbol76"
        Me.btnS1_T_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol77, "btnS1_T_Symbol77")
        Me.btnS1_T_Symbol77.Image = Nothing
        Me.btnS1_T_Symbol77.Name = "btnS1_T_Symbol77"
        Me.btnS1_T_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol78, "btnS1_T_Symbol78")
        Me.btnS1_T_Symbol78.Image = Nothing
        Me.btnS1_T_Symbol78.Name = "btnS1_T_Symbol78"
        Me.btnS1_T_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol79, "btnS1_T_Symbol79")
        Me.btnS1_T_Symbol79.Image = Nothing
        Me.btnS1_T_Symbol79.Name = "btnS1_T_Symbol79"
        Me.btnS1_T_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol80, "btnS1_T_Symbol80")
        Me.btnS1_T_Symbol80.Image = Nothing
        Me.btnS1_T_Symbol80.Name = "btnS1_T_Symbol80"
        Me.btnS1_T_Symbol80.Tag = Nothing
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol81)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol82)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol83)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol84)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol85)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol86)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol87)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol88)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol89)
        Me.bgrp9.Items.Add(Me.btnS1_T_Symbol90)
        Me.bgrp9.Name = "bgrp9"
        Me.bgrp9.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol81, "btnS1_T_Symbol81")
        Me.btnS1_T_Symbol81.Image = Nothing
        Me.btnS1_T_Symbol81.Name = "btnS1_T_Symbol81"
        Me.btnS1_T_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol82, "btnS1_T_Symbol82")
        Me.btnS1_T_Symbol82.Image = Nothing
        Me.btnS1_T_Symbol82.Name = "btnS1_T_Symbol82"
        Me.btnS1_T_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol83, "btnS1_T_Symbol83")
        Me.btnS1_T_Symbol83.Image = Nothing
        Me.btnS1_T_Symbol83.Name = "btnS1_T_Symbol83"
        Me.btnS1_T_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol84, "btnS1_T_Symbol84")
        Me.btnS1_T_Symbol84.Image = Nothing
        Me.btnS1_T_Symbol84.Name = "btnS1_T_Symbol84"
        Me.btnS1_T_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol85, "btnS1_T_Symbol85")
        Me.btnS1_T_Symbol85.Image = Nothing
        Me.btnS1_T_Symbol85.Name = "btnS1_T_Symbol85"
        Me.btnS1_T_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol86, "btnS1_T_Symbol86")
        Me.btnS1_T_Symbol86.Image = Nothing
        Me.btnS1_T_Symbol86.Name = "btnS1_T_Symbol86"
        Me.btnS1_T_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol87, "btnS1_T_Symbol87")
        Me.btnS1_T_Symbol87.Image = Nothing
        Me.btnS1_T_Symbol87.Name = "btnS1_T_Symbol87"
        Me.btnS1_T_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol88, "btnS1_T_Symbol88")
        Me.btnS1_T_Symbol88.Image = Nothing
        Me.btnS1_T_Symbol88.Name = "btnS1_T_Symbol88"
        Me.btnS1_T_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol89, "btnS1_T_Symbol89")
        Me.btnS1_T_Symbol89.Image = Nothing
        Me.btnS1_T_Symbol89.Name = "btnS1_T_Symbol89"
        Me.btnS1_T_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol90, "btnS1_T_Symbol90")
        Me.btnS1_T_Symbol90.Image = Nothing
        Me.btnS1_T_Symbol90.Name = "btnS1_T_Symbol90"
        Me.btnS1_T_Symbol90.Tag = Nothing

        Me.grpSymbols2.Items.Add(Me.bgrp10)
        Me.grpSymbols2.Items.Add(Me.bgrp11)
        Me.grpSymbols2.Items.Add(Me.bgrp12)
        Me.grpSymbols2.Items.Add(Me.bgrp13)
        Me.grpSymbols2.Items.Add(Me.bgrp14)
        Me.grpSymbols2.Items.Add(Me.bgrp15)
        Me.grpSymbols2.Items.Add(Me.bgrp16)
        Me.grpSymbols2.Items.Add(Me.bgrp17)
        Me.grpSymbols2.Items.Add(Me.bgrp18)
        resources.ApplyResources(Me.grpSymbols2, "grpSymbols2")
        Me.grpSymbols2.Name = "grpSymbols2"
        Me.grpSymbols2.Tag = Nothing
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol1)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol2)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol3)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol4)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol5)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol6)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol7)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol8)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol9)
        Me.bgrp10.Items.Add(Me.btnS2_T_Symbol10)
        Me.bgrp10.Name = "bgrp10"
        Me.bgrp10.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol1, "btnS2_T_Symbol1")
        Me.btnS2_T_Symbol1.Image = Nothing
        Me.btnS2_T_Symbol1.Name = "btnS2_T_Symbol1"
        Me.btnS2_T_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol2, "btnS2_T_Symbol2")
        Me.btnS2_T_Symbol2.Image = Nothing
        Me.btnS2_T_Symbol2.Name = "btnS2_T_Symbol2"
        Me.btnS2_T_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol3, "btnS2_T_Symbol3")
        Me.btnS2_T_Symbol3.Image = Nothing
        Me.btnS2_T_Symbol3.Name = "btnS2_T_Symbol3"
        Me.btnS2_T_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol4, "btnS2_T_Symbol4")
        Me.btnS2_T_Symbol4.Image = Nothing
        Me.btnS2_T_Symbol4.Name = "btnS2_T_Symbol4"
        Me.btnS2_T_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol5, "btnS2_T_Symbol5")
        Me.btnS2_T_Symbol5.Image = Nothing
        Me.btnS2_T_Symbol5.Name = "btnS2_T_Symbol5"
        Me.btnS2_T_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol6, "btnS2_T_Symbol6")
        Me.btnS2_T_Symbol6.Image = Nothing
        Me.btnS2_T_Symbol6.Name = "btnS2_T_Symbol6"
        Me.btnS2_T_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol7, "btnS2_T_Symbol7")
        Me.btnS2_T_Symbol7.Image = Nothing
        Me.btnS2_T_Symbol7.Name = "btnS2_T_Symbol7"
        Me.btnS2_T_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol8, "btnS2_T_Symbol8")
        Me.btnS2_T_Symbol8.Image = Nothing
        Me.btnS2_T_Symbol8.Name = "btnS2_T_Symbol8"
        Me.btnS2_T_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol9, "btnS2_T_Symbol9")
        Me.btnS2_T_Symbol9.Image = Nothing
        Me.btnS2_T_Symbol9.Name = "btnS2_T_Symbol9"
        Me.btnS2_T_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS2_T_Symbol10, "btnS2_T_Symbol10")
        Me.btnS2_T_Symbol10.Image = Nothing
        Me.btnS2_T_Symbol10.Name = "btnS2_T_Symbol10"
        Me.btnS2_T_Symbol10.Tag = Nothing
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol11)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol12)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol13)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol14)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol15)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol16)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol17)
        Me.bgrp11.Items.Add(Me.btnS2_T_Symbol18)
    End Sub

End Class
