Imports Word = Microsoft.Office.Interop.Word
Imports Microsoft.Office.Core
Imports System.ComponentModel
Imports Microsoft.VisualStudio.Tools.Applications.Runtime
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon

Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

#Region " InitializeComponent "
    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol22)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol23)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol24)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol25)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol26)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol27)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol28)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol29)
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol30)
        Me.ButtonGroup36.Name = "ButtonGroup36"
        Me.ButtonGroup36.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol21, "btnS4_T_Symbol21")
        Me.btnS4_T_Symbol21.Image = Nothing
        Me.btnS4_T_Symbol21.Name = "btnS4_T_Symbol21"
        Me.btnS4_T_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol22, "btnS4_T_Symbol22")
        Me.btnS4_T_Symbol22.Image = Nothing
        Me.btnS4_T_Symbol22.Name = "btnS4_T_Symbol22"
        Me.btnS4_T_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol23, "btnS4_T_Symbol23")
        Me.btnS4_T_Symbol23.Image = Nothing
        Me.btnS4_T_Symbol23.Name = "btnS4_T_Symbol23"
        Me.btnS4_T_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol24, "btnS4_T_Symbol24")
        Me.btnS4_T_Symbol24.Image = Nothing
        Me.btnS4_T_Symbol24.Name = "btnS4_T_Symbol24"
        Me.btnS4_T_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol25, "btnS4_T_Symbol25")
        Me.btnS4_T_Symbol25.Image = Nothing
        Me.btnS4_T_Symbol25.Name = "btnS4_T_Symbol25"
        Me.btnS4_T_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol26, "btnS4_T_Symbol26")
        Me.btnS4_T_Symbol26.Image = Nothing
        Me.btnS4_T_Symbol26.Name = "btnS4_T_Symbol26"
        Me.btnS4_T_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol27, "btnS4_T_Symbol27")
        Me.btnS4_T_Symbol27.Image = Nothing
        Me.btnS4_T_Symbol27.Name = "btnS4_T_Symbol27"
        Me.btnS4_T_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol28, "btnS4_T_Symbol28")
        Me.btnS4_T_Symbol28.Image = Nothing
        Me.btnS4_T_Symbol28.Name = "btnS4_T_Symbol28"
        Me.btnS4_T_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol29, "btnS4_T_Symbol29")
        Me.btnS4_T_Symbol29.Image = Nothing
        Me.btnS4_T_Symbol29.Name = "btnS4_T_Symbol29"
        Me.btnS4_T_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol30, "btnS4_T_Symbol30")
        Me.btnS4_T_Symbol30.Image = Nothing
        Me.btnS4_T_Symbol30.Name = "btnS4_T_Symbol30"
        Me.btnS4_T_Symbol30.Tag = Nothing
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol31)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol32)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol33)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol34)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol35)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol36)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol37)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol38)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol39)
        Me.ButtonGroup37.Items.Add(Me.btnS4_T_Symbol40)
        Me.ButtonGroup37.Name = "ButtonGroup37"
        Me.ButtonGroup37.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol31, "btnS4_T_Symbol31")
        Me.btnS4_T_Symbol31.Image = Nothing
        Me.btnS4_T_Symbol31.Name = "btnS4_T_Symbol31"
        Me.btnS4_T_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol32, "btnS4_T_Symbol32")
        Me.btnS4_T_Symbol32.Image = Nothing
        Me.btnS4_T_Symbol32.Name = "btnS4_T_Symbol32"
        Me.btnS4_T_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol33, "btnS4_T_Symbol33")
        Me.btnS4_T_Symbol33.Image = Nothing
        Me.btnS4_T_Symbol33.Name = "btnS4_T_Symbol33"
        Me.btnS4_T_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol34, "btnS4_T_Symbol34")
        Me.btnS4_T_Symbol34.Image = Nothing
        Me.btnS4_T_Symbol34.Name = "btnS4_T_Symbol34"
        Me.btnS4_T_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol35, "btnS4_T_Symbol35")
        Me.btnS4_T_Symbol35.Image = Nothing
        Me.btnS4_T_Symbol35.Name = "btnS4_T_Symbol35"
        Me.btnS4_T_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol36, "btnS4_T_Symbol36")
        Me.btnS4_T_Symbol36.Image = Nothing
        Me.btnS4_T_Symbol36.Name = "btnS4_T_Symbol36"
        Me.btnS4_T_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol37, "btnS4_T_Symbol37")
        Me.btnS4_T_Symbol37.Image = Nothing
        Me.btnS4_T_Symbol37.Name = "btnS4_T_Symbol37"
        Me.btnS4_T_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol38, "btnS4_T_Symbol38")
        Me.btnS4_T_Symbol38.Image = Nothing
        Me.btnS4_T_Symbol38.Name = "btnS4_T_Symbol38"
        Me.btnS4_T_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol39, "btnS4_T_Symbol39")
        Me.btnS4_T_Symbol39.Image = Nothing
        Me.btnS4_T_Symbol39.Name = "btnS4_T_Symbol39"
        Me.btnS4_T_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol40, "btnS4_T_Symbol40")
        Me.btnS4_T_Symbol40.Image = Nothing
        Me.btnS4_T_Symbol40.Name = "btnS4_T_Symbol40"
        Me.btnS4_T_Symbol40.Tag = Nothing
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol41)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol42)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol43)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol44)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol45)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol46)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol47)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol48)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol49)
        Me.ButtonGroup38.Items.Add(Me.btnS4_T_Symbol50)
        Me.ButtonGroup38.Name = "ButtonGroup38"
        Me.ButtonGroup38.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol41, "btnS4_T_Symbol41")
        Me.btnS4_T_Symbol41.Image = Nothing
        Me.btnS4_T_Symbol41.Name = "btnS4_T_Symbol41"
        Me.btnS4_T_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol42, "btnS4_T_Symbol42")
        Me.btnS4_T_Symbol42.Image = Nothing
        Me.btnS4_T_Symbol42.Name = "btnS4_T_Symbol42"
        Me.btnS4_T_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol43, "btnS4_T_Symbol43")
        Me.btnS4_T_Symbol43.Image = Nothing
        Me.btnS4_T_Symbol43.Name = "btnS4_T_Symbol43"
        Me.btnS4_T_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol44, "btnS4_T_Symbol44")
        Me.btnS4_T_Symbol44.Image = Nothing
        Me.btnS4_T_Symbol44.Name = "btnS4_T_Symbol44"
        Me.btnS4_T_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol45, "btnS4_T_Symbol45")
        Me.btnS4_T_Symbol45.Image = Nothing
        Me.btnS4_T_Symbol45.Name = "btnS4_T_Symbol45"
        Me.btnS4_T_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol46, "btnS4_T_Symbol46")
        Me.btnS4_T_Symbol46.Image = Nothing
        Me.btnS4_T_Symbol46.Name = "btnS4_T_Symbol46"
        Me.btnS4_T_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol47, "btnS4_T_Symbol47")
        Me.btnS4_T_Symbol47.Image = Nothing
        Me.btnS4_T_Symbol47.Name = "btnS4_T_Symbol47"
        Me.btnS4_T_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol48, "btnS4_T_Symbol48")
        Me.btnS4_T_Symbol48.Image = Nothing
        Me.btnS4_T_Symbol48.Name = "btnS4_T_Symbol48"
        Me.btnS4_T_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol49, "btnS4_T_Symbol49")
        Me.btnS4_T_Symbol49.Image = Nothing
        Me.btnS4_T_Symbol49.Name = "btnS4_T_Symbol49"
        Me.btnS4_T_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol50, "btnS4_T_Symbol50")
        Me.btnS4_T_Symbol50.Image = Nothing
        Me.btnS4_T_Symbol50.Name = "btnS4_T_Symbol50"
        Me.btnS4_T_Symbol50.Tag = Nothing
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol51)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol52)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol53)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol54)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol55)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol56)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol57)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol58)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol59)
        Me.ButtonGroup39.Items.Add(Me.btnS4_T_Symbol60)
        Me.ButtonGroup39.Name = "ButtonGroup39"
        Me.ButtonGroup39.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol51, "btnS4_T_Symbol51")
        Me.btnS4_T_Symbol51.Image = Nothing
        Me.btnS4_T_Symbol51.Name = "btnS4_T_Symbol51"
        Me.btnS4_T_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol52, "btnS4_T_Symbol52")
        Me.btnS4_T_Symbol52.Image = Nothing
        Me.btnS4_T_Symbol52.Name = "btnS4_T_Symbol52"
        Me.btnS4_T_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol53, "btnS4_T_Symbol53")
        Me.btnS4_T_Symbol53.Image = Nothing
        Me.btnS4_T_Symbol53.Name = "btnS4_T_Symbol53"
        Me.btnS4_T_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol54, "btnS4_T_Symbol54")
        Me.btnS4_T_Symbol54.Image = Nothing
        Me.btnS4_T_Symbol54.Name = "btnS4_T_Symbol54"
        Me.btnS4_T_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol55, "btnS4_T_Symbol55")
        Me.btnS4_T_Symbol55.Image = Nothing
        Me.btnS4_T_Symbol55.Name = "btnS4_T_Symbol55"
        Me.btnS4_T_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol56, "btnS4_T_Symbol56")
        Me.btnS4_T_Symbol56.Image = Nothing
        Me.btnS4_T_Symbol56.Name = "btnS4_T_Symbol56"
        Me.btnS4_T_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol57, "btnS4_T_Symbol57")
        Me.btnS4_T_Symbol57.Image = Nothing
        Me.btnS4_T_Symbol57.Name = "btnS4_T_Symbol57"
        Me.btnS4_T_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol58, "btnS4_T_Symbol58")
        Me.btnS4_T_Symbol58.Image = Nothing
        Me.btnS4_T_Symbol58.Name = "btnS4_T_Symbol58"
        Me.btnS4_T_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol59, "btnS4_T_Symbol59")
        Me.btnS4_T_Symbol59.Image = Nothing
        Me.btnS4_T_Symbol59.Name = "btnS4_T_Symbol59"
        Me.btnS4_T_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol60, "btnS4_T_Symbol60")
        Me.btnS4_T_Symbol60.Image = Nothing
        Me.btnS4_T_Symbol60.Name = "btnS4_T_Symbol60"
        Me.btnS4_T_Symbol60.Tag = Nothing
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol61)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol62)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol63)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol64)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol65)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol66)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol67)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol68)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol69)
        Me.ButtonGroup40.Items.Add(Me.btnS4_T_Symbol70)
        Me.ButtonGroup40.Name = "ButtonGroup40"
        Me.ButtonGroup40.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol61, "btnS4_T_Symbol61")
        Me.btnS4_T_Symbol61.Image = Nothing
        Me.btnS4_T_Symbol61.Name = "btnS4_T_Symbol61"
        Me.btnS4_T_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol62, "btnS4_T_Symbol62")
        Me.btnS4_T_Symbol62.Image = Nothing
        Me.btnS4_T_Symbol62.Name = "btnS4_T_Symbol62"
        Me.btnS4_T_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol63, "btnS4_T_Symbol63")
        Me.btnS4_T_Symbol63.Image = Nothing
        Me.btnS4_T_Symbol63.Name = "btnS4_T_Symbol63"
        Me.btnS4_T_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol64, "btnS4_T_Symbol64")
        Me.btnS4_T_Symbol64.Image = Nothing
        Me.btnS4_T_Symbol64.Name = "btnS4_T_Symbol64"
        Me.btnS4_T_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol65, "btnS4_T_Symbol65")
        Me.btnS4_T_Symbol65.Image = Nothing
        Me.btnS4_T_Symbol65.Name = "btnS4_T_Symbol65"
        Me.btnS4_T_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol66, "btnS4_T_Symbol66")
        Me.btnS4_T_Symbol66.Image = Nothing
        Me.btnS4_T_Symbol66.Name = "btnS4_T_Symbol66"
        Me.btnS4_T_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol67, "btnS4_T_Symbol67")
        Me.btnS4_T_Symbol67.Image = Nothing
        Me.btnS4_T_Symbol67.Name = "btnS4_T_Symbol67"
        Me.btnS4_T_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol68, "btnS4_T_Symbol68")
        Me.btnS4_T_Symbol68.Image = Nothing
        Me.btnS4_T_Symbol68.Name = "btnS4_T_Symbol68"
        Me.btnS4_T_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol69, "btnS4_T_Symbol69")
        Me.btnS4_T_Symbol69.Image = Nothing
        Me.btnS4_T_Symbol69.Name = "btnS4_T_Symbol69"
        Me.btnS4_T_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol70, "btnS4_T_Symbol70")
        Me.btnS4_T_Symbol70.Image = Nothing
        Me.btnS4_T_Symbol70.Name = "btnS4_T_Symbol70"
        Me.btnS4_T_Symbol70.Tag = Nothing
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol71)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol72)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol73)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol74)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol75)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol76)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol77)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol78)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol79)
        Me.ButtonGroup41.Items.Add(Me.btnS4_T_Symbol80)
        Me.ButtonGroup41.Name = "ButtonGroup41"
        Me.ButtonGroup41.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol71, "btnS4_T_Symbol71")
        Me.btnS4_T_Symbol71.Image = Nothing
        Me.btnS4_T_Symbol71.Name = "btnS4_T_Symbol71"
        Me.btnS4_T_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol72, "btnS4_T_Symbol72")
        Me.btnS4_T_Symbol72.Image = Nothing
        Me.btnS4_T_Symbol72.Name = "btnS4_T_Symbol72"
        Me.btnS4_T_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol73, "btnS4_T_Symbol73")
        Me.btnS4_T_Symbol73.Image = Nothing
        Me.btnS4_T_Symbol73.Name = "btnS4_T_Symbol73"
        Me.btnS4_T_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol74, "btnS4_T_Symbol74")
        Me.btnS4_T_Symbol74.Image = Nothing
        Me.btnS4_T_Symbol74.Name = "btnS4_T_Symbol74"
        Me.btnS4_T_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol75, "btnS4_T_Symbol75")
        Me.btnS4_T_Symbol75.Image = Nothing
        Me.btnS4_T_Symbol75.Name = "btnS4_T_Symbol75"
        Me.btnS4_T_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol76, "btnS4_T_Symbol76")
        Me.btnS4_T_Symbol76.Image = Nothing
        Me.btnS4_T_Symbol76.Name = "btnS4_T_Symbol76"
        Me.btnS4_T_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol77, "btnS4_T_Symbol77")
        Me.btnS4_T_Symbol77.Image = Nothing
        Me.btnS4_T_Symbol77.Name = "btnS4_T_Symbol77"
        Me.btnS4_T_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol78, "btnS4_T_Symbol78")
        Me.btnS4_T_Symbol78.Image = Nothing
        Me.btnS4_T_Symbol78.Name = "btnS4_T_Symbol78"
        Me.btnS4_T_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol79, "btnS4_T_Symbol79")
        Me.btnS4_T_Symbol79.Image = Nothing
        Me.btnS4_T_Symbol79.Name = "btnS4_T_Symbol79"
        Me.btnS4_T_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol80, "btnS4_T_Symbol80")
        Me.btnS4_T_Symbol80.Image = Nothing
        Me.btnS4_T_Symbol80.Name = "btnS4_T_Symbol80"
        Me.btnS4_T_Symbol80.Tag = Nothing
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol81)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol82)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol83)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol84)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol85)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol86)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol87)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol88)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol89)
        Me.ButtonGroup42.Items.Add(Me.btnS4_T_Symbol90)
        Me.ButtonGroup42.Name = "ButtonGroup42"
        Me.ButtonGroup42.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol81, "btnS4_T_Symbol81")
        Me.btnS4_T_Symbol81.Image = Nothing
        Me.btnS4_T_Symbol81.Name = "btnS4_T_Symbol81"
        Me.btnS4_T_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol82, "btnS4_T_Symbol82")
        Me.btnS4_T_Symbol82.Image = Nothing
        Me.btnS4_T_Symbol82.Name = "btnS4_T_Symbol82"
        Me.btnS4_T_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol83, "btnS4_T_Symbol83")
        Me.btnS4_T_Symbol83.Image = Nothing
        Me.btnS4_T_Symbol83.Name = "btnS4_T_Symbol83"
        Me.btnS4_T_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol84, "btnS4_T_Symbol84")
        Me.btnS4_T_Symbol84.Image = Nothing
        Me.btnS4_T_Symbol84.Name = "btnS4_T_Symbol84"
        Me.btnS4_T_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol85, "btnS4_T_Symbol85")
        Me.btnS4_T_Symbol85.Image = Nothing
        Me.btnS4_T_Symbol85.Name = "btnS4_T_Symbol85"
        Me.btnS4_T_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol86, "btnS4_T_Symbol86")
        Me.btnS4_T_Symbol86.Image = Nothing
        Me.btnS4_T_Symbol86.Name = "btnS4_T_Symbol86"
        Me.btnS4_T_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol87, "btnS4_T_Symbol87")
        Me.btnS4_T_Symbol87.Image = Nothing
        Me.btnS4_T_Symbol87.Name = "btnS4_T_Symbol87"
        Me.btnS4_T_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol88, "btnS4_T_Symbol88")
        Me.btnS4_T_Symbol88.Image = Nothing
        Me.btnS4_T_Symbol88.Name = "btnS4_T_Symbol88"
        Me.btnS4_T_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol89, "btnS4_T_Symbol89")
        Me.btnS4_T_Symbol89.Image = Nothing
        Me.btnS4_T_Symbol89.Name = "btnS4_T_Symbol89"
        Me.btnS4_T_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol90, "btnS4_T_Symbol90")
        Me.btnS4_T_Symbol90.Image = Nothing
        Me.btnS4_T_Symbol90.Name = "btnS4_T_Symbol90"
        Me.btnS4_T_Symbol90.Tag = Nothing
        Me.grpSymbols5.Items.Add(Me.ButtonGroup43)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup44)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup45)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup46)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup47)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup48)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup49)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup50)
        Me.grpSymbols5.Items.Add(Me.ButtonGroup51)
        resources.ApplyResources(Me.grpSymbols5, "grpSymbols5")
        Me.grpSymbols5.Name = "grpSymbols5"
        Me.grpSymbols5.Tag = Nothing
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol1)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol2)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol3)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol4)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol5)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol6)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol7)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol8)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol9)
        Me.ButtonGroup43.Items.Add(Me.btnS5_T_Symbol10)
        Me.ButtonGroup43.Name = "ButtonGroup43"
        Me.ButtonGroup43.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol1, "btnS5_T_Symbol1")
        Me.btnS5_T_Symbol1.Image = Nothing
        Me.btnS5_T_Symbol1.Name = "btnS5_T_Symbol1"
        Me.btnS5_T_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol2, "btnS5_T_Symbol2")
        Me.btnS5_T_Symbol2.Image = Nothing
        Me.btnS5_T_Symbol2.Name = "btnS5_T_Symbol2"
        Me.btnS5_T_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol3, "btnS5_T_Symbol3")
        Me.btnS5_T_Symbol3.Image = Nothing
        Me.btnS5_T_Symbol3.Name = "btnS5_T_Symbol3"
        Me.btnS5_T_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol4, "btnS5_T_Symbol4")
        Me.btnS5_T_Symbol4.Image = Nothing
        Me.btnS5_T_Symbol4.Name = "btnS5_T_Symbol4"
        Me.btnS5_T_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol5, "btnS5_T_Symbol5")
        Me.btnS5_T_Symbol5.Image = Nothing
        Me.btnS5_T_Symbol5.Name = "btnS5_T_Symbol5"
        Me.btnS5_T_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol6, "btnS5_T_Symbol6")
        Me.btnS5_T_Symbol6.Image = Nothing
        Me.btnS5_T_Symbol6.Name = "btnS5_T_Symbol6"
        Me.btnS5_T_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol7, "btnS5_T_Symbol7")
        Me.btnS5_T_Symbol7.Image = Nothing
        Me.btnS5_T_Symbol7.Name = "btnS5_T_Symbol7"
        Me.btnS5_T_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol8, "btnS5_T_Symbol8")
        Me.btnS5_T_Symbol8.Image = Nothing
        Me.btnS5_T_Symbol8.Name = "btnS5_T_Symbol8"
        Me.btnS5_T_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol9, "btnS5_T_Symbol9")
        Me.btnS5_T_Symbol9.Image = Nothing
        Me.btnS5_T_Symbol9.Name = "btnS5_T_Symbol9"
        Me.btnS5_T_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol10, "btnS5_T_Symbol10")
        Me.btnS5_T_Symbol10.Image = Nothing
        Me.btnS5_T_Symbol10.Name = "btnS5_T_Symbol10"
        Me.btnS5_T_Symbol10.Tag = Nothing
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol11)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol12)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol13)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol14)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol15)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol16)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol17)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol18)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol19)
        Me.ButtonGroup44.Items.Add(Me.btnS5_T_Symbol20)
        Me.ButtonGroup44.Name = "ButtonGroup44"
        Me.ButtonGroup44.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol11, "btnS5_T_Symbol11")
        Me.btnS5_T_Symbol11.Image = Nothing
        Me.btnS5_T_Symbol11.Name = "btnS5_T_Symbol11"
        Me.btnS5_T_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol12, "btnS5_T_Symbol12")
        Me.btnS5_T_Symbol12.Image = Nothing
        Me.btnS5_T_Symbol12.Name = "btnS5_T_Symbol12"
        Me.btnS5_T_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol13, "btnS5_T_Symbol13")
        Me.btnS5_T_Symbol13.Image = Nothing
        Me.btnS5_T_Symbol13.Name = "btnS5_T_Symbol13"
        Me.btnS5_T_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol14, "btnS5_T_Symbol14")
        Me.btnS5_T_Symbol14.Image = Nothing
        Me.btnS5_T_Symbol14.Name = "btnS5_T_Symbol14"
        Me.btnS5_T_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol15, "btnS5_T_Symbol15")
        Me.btnS5_T_Symbol15.Image = Nothing
        Me.btnS5_T_Symbol15.Name = "btnS5_T_Symbol15"
        Me.btnS5_T_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol16, "btnS5_T_Symbol16")
        Me.btnS5_T_Symbol16.Image = Nothing
        Me.btnS5_T_Symbol16.Name = "btnS5_T_Symbol16"
        Me.btnS5_T_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol17, "btnS5_T_Symbol17")
        Me.btnS5_T_Symbol17.Image = Nothing
        Me.btnS5_T_Symbol17.Name = "btnS5_T_Symbol17"
        Me.btnS5_T_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol18, "btnS5_T_Symbol18")
        Me.btnS5_T_Symbol18.Image = Nothing
        Me.btnS5_T_Symbol18.Name = "btnS5_T_Symbol18"
        Me.btnS5_T_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol19, "btnS5_T_Symbol19")
        Me.btnS5_T_Symbol19.Image = Nothing
        Me.btnS5_T_Symbol19.Name = "btnS5_T_Symbol19"
        Me.btnS5_T_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol20, "btnS5_T_Symbol20")
        Me.btnS5_T_Symbol20.Image = Nothing
        Me.btnS5_T_Symbol20.Name = "btnS5_T_Symbol20"
        Me.btnS5_T_Symbol20.Tag = Nothing
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol21)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol22)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol23)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol24)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol25)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol26)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol27)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol28)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol29)
        Me.ButtonGroup45.Items.Add(Me.btnS5_T_Symbol30)
    End Sub

#End Region

End Class
