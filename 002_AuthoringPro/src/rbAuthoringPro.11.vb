Imports AP_MessageBar.clsMessageBar
Imports AP_Installation.clsInstallationSetting
Imports AP_User.clsUser
Imports AP_Automation_Client.clsAutomationClient
Imports AP_Automation_HistoryTreeView.clsHistoryTreeView
Imports AP_Array.clsArray
Imports AP_Automation_StyleDictionary.clsStyleDictionary
Imports AP_Automation_Browser.clsBrowserDictionary
Imports AP_Toolbar.clsToolbar
Imports AP_Ribbon
Imports AP_Automation_Setting.clsContentsSettingList

Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.ButtonGroup45.Name = "ButtonGroup45"
        Me.ButtonGroup45.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol21, "btnS5_T_Symbol21")
        Me.btnS5_T_Symbol21.Image = Nothing
        Me.btnS5_T_Symbol21.Name = "btnS5_T_Symbol21"
        Me.btnS5_T_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol22, "btnS5_T_Symbol22")
        Me.btnS5_T_Symbol22.Image = Nothing
        Me.btnS5_T_Symbol22.Name = "btnS5_T_Symbol22"
        Me.btnS5_T_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol23, "btnS5_T_Symbol23")
        Me.btnS5_T_Symbol23.Image = Nothing
        Me.btnS5_T_Symbol23.Name = "btnS5_T_Symbol23"
        Me.btnS5_T_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol24, "btnS5_T_Symbol24")
        Me.btnS5_T_Symbol24.Image = Nothing
        Me.btnS5_T_Symbol24.Name = "btnS5_T_Symbol24"
        Me.btnS5_T_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol25, "btnS5_T_Symbol25")
        Me.btnS5_T_Symbol25.Image = Nothing
        Me.btnS5_T_Symbol25.Name = "btnS5_T_Symbol25"
        Me.btnS5_T_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol26, "btnS5_T_Symbol26")
        Me.btnS5_T_Symbol26.Image = Nothing
        Me.btnS5_T_Symbol26.Name = "btnS5_T_Symbol26"
        Me.btnS5_T_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol27, "btnS5_T_Symbol27")
        Me.btnS5_T_Symbol27.Image = Nothing
        Me.btnS5_T_Symbol27.Name = "btnS5_T_Symbol27"
        Me.btnS5_T_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol28, "btnS5_T_Symbol28")
        Me.btnS5_T_Symbol28.Image = Nothing
        Me.btnS5_T_Symbol28.Name = "btnS5_T_Symbol28"
        Me.btnS5_T_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol29, "btnS5_T_Symbol29")
        Me.btnS5_T_Symbol29.Image = Nothing
        Me.btnS5_T_Symbol29.Name = "btnS5_T_Symbol29"
        Me.btnS5_T_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol30, "btnS5_T_Symbol30")
        Me.btnS5_T_Symbol30.Image = Nothing
        Me.btnS5_T_Symbol30.Name = "btnS5_T_Symbol30"
        Me.btnS5_T_Symbol30.Tag = Nothing
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol31)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol32)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol33)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol34)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol35)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol36)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol37)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol38)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol39)
        Me.ButtonGroup46.Items.Add(Me.btnS5_T_Symbol40)
        Me.ButtonGroup46.Name = "ButtonGroup46"
        Me.ButtonGroup46.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol31, "btnS5_T_Symbol31")
        Me.btnS5_T_Symbol31.Image = Nothing
        Me.btnS5_T_Symbol31.Name = "btnS5_T_Symbol31"
        Me.btnS5_T_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol32, "btnS5_T_Symbol32")
        Me.btnS5_T_Symbol32.Image = Nothing
        Me.btnS5_T_Symbol32.Name = "btnS5_T_Symbol32"
        Me.btnS5_T_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol33, "btnS5_T_Symbol33")
        Me.btnS5_T_Symbol33.Image = Nothing
        Me.btnS5_T_Symbol33.Name = "btnS5_T_Symbol33"
        Me.btnS5_T_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol34, "btnS5_T_Symbol34")
        Me.btnS5_T_Symbol34.Image = Nothing
        Me.btnS5_T_Symbol34.Name = "btnS5_T_Symbol34"
        Me.btnS5_T_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol35, "btnS5_T_Symbol35")
        Me.btnS5_T_Symbol35.Image = Nothing
        Me.btnS5_T_Symbol35.Name = "btnS5_T_Symbol35"
        Me.btnS5_T_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol36, "btnS5_T_Symbol36")
        Me.btnS5_T_Symbol36.Image = Nothing
        Me.btnS5_T_Symbol36.Name = "btnS5_T_Symbol36"
        Me.btnS5_T_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol37, "btnS5_T_Symbol37")
        Me.btnS5_T_Symbol37.Image = Nothing
        Me.btnS5_T_Symbol37.Name = "btnS5_T_Symbol37"
        Me.btnS5_T_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol38, "btnS5_T_Symbol38")
        Me.btnS5_T_Symbol38.Image = Nothing
        Me.btnS5_T_Symbol38.Name = "btnS5_T_Symbol38"
        Me.btnS5_T_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol39, "btnS5_T_Symbol39")
        Me.btnS5_T_Symbol39.Image = Nothing
        Me.btnS5_T_Symbol39.Name = "btnS5_T_Symbol39"
        Me.btnS5_T_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol40, "btnS5_T_Symbol40")
        Me.btnS5_T_Symbol40.Image = Nothing
        Me.btnS5_T_Symbol40.Name = "btnS5_T_Symbol40"
        Me.btnS5_T_Symbol40.Tag = Nothing
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol41)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol42)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol43)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol44)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol45)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol46)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol47)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol48)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol49)
        Me.ButtonGroup47.Items.Add(Me.btnS5_T_Symbol50)
        Me.ButtonGroup47.Name = "ButtonGroup47"
        Me.ButtonGroup47.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol41, "btnS5_T_Symbol41")
        Me.btnS5_T_Symbol41.Image = Nothing
        Me.btnS5_T_Symbol41.Name = "btnS5_T_Symbol41"
        Me.btnS5_T_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol42, "btnS5_T_Symbol42")
        Me.btnS5_T_Symbol42.Image = Nothing
        Me.btnS5_T_Symbol42.Name = "btnS5_T_Symbol42"
        Me.btnS5_T_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol43, "btnS5_T_Symbol43")
        Me.btnS5_T_Symbol43.Image = Nothing
        Me.btnS5_T_Symbol43.Name = "btnS5_T_Symbol43"
        Me.btnS5_T_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol44, "btnS5_T_Symbol44")
        Me.btnS5_T_Symbol44.Image = Nothing
        Me.btnS5_T_Symbol44.Name = "btnS5_T_Symbol44"
        Me.btnS5_T_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol45, "btnS5_T_Symbol45")
        Me.btnS5_T_Symbol45.Image = Nothing
        Me.btnS5_T_Symbol45.Name = "btnS5_T_Symbol45"
        Me.btnS5_T_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol46, "btnS5_T_Symbol46")
        Me.btnS5_T_Symbol46.Image = Nothing
        Me.btnS5_T_Symbol46.Name = "btnS5_T_Symbol46"
        Me.btnS5_T_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol47, "btnS5_T_Symbol47")
        Me.btnS5_T_Symbol47.Image = Nothing
        Me.btnS5_T_Symbol47.Name = "btnS5_T_Symbol47"
        Me.btnS5_T_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol48, "btnS5_T_Symbol48")
        Me.btnS5_T_Symbol48.Image = Nothing
        Me.btnS5_T_Symbol48.Name = "btnS5_T_Symbol48"
        Me.btnS5_T_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol49, "btnS5_T_Symbol49")
        Me.btnS5_T_Symbol49.Image = Nothing
        Me.btnS5_T_Symbol49.Name = "btnS5_T_Symbol49"
        Me.btnS5_T_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol50, "btnS5_T_Symbol50")
        Me.btnS5_T_Symbol50.Image = Nothing
        Me.btnS5_T_Symbol50.Name = "btnS5_T_Symbol50"
        Me.btnS5_T_Symbol50.Tag = Nothing
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol51)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol52)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol53)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol54)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol55)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol56)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol57)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol58)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol59)
        Me.ButtonGroup48.Items.Add(Me.btnS5_T_Symbol60)
        Me.ButtonGroup48.Name = "ButtonGroup48"
        Me.ButtonGroup48.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol51, "btnS5_T_Symbol51")
        Me.btnS5_T_Symbol51.Image = Nothing
        Me.btnS5_T_Symbol51.Name = "btnS5_T_Symbol51"
        Me.btnS5_T_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol52, "btnS5_T_Symbol52")
        Me.btnS5_T_Symbol52.Image = Nothing
        Me.btnS5_T_Symbol52.Name = "btnS5_T_Symbol52"
        Me.btnS5_T_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol53, "btnS5_T_Symbol53")
        Me.btnS5_T_Symbol53.Image = Nothing
        Me.btnS5_T_Symbol53.Name = "btnS5_T_Symbol53"
        Me.btnS5_T_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol54, "btnS5_T_Symbol54")
        Me.btnS5_T_Symbol54.Image = Nothing
        Me.btnS5_T_Symbol54.Name = "btnS5_T_Symbol54"
        Me.btnS5_T_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol55, "btnS5_T_Symbol55")
        Me.btnS5_T_Symbol55.Image = Nothing
        Me.btnS5_T_Symbol55.Name = "btnS5_T_Symbol55"
        Me.btnS5_T_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol56, "btnS5_T_Symbol56")
        Me.btnS5_T_Symbol56.Image = Nothing
        Me.btnS5_T_Symbol56.Name = "btnS5_T_Symbol56"
        Me.btnS5_T_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol57, "btnS5_T_Symbol57")
        Me.btnS5_T_Symbol57.Image = Nothing
        Me.btnS5_T_Symbol57.Name = "btnS5_T_Symbol57"
        Me.btnS5_T_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol58, "btnS5_T_Symbol58")
        Me.btnS5_T_Symbol58.Image = Nothing
        Me.btnS5_T_Symbol58.Name = "btnS5_T_Symbol58"
        Me.btnS5_T_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol59, "btnS5_T_Symbol59")
        Me.btnS5_T_Symbol59.Image = Nothing
        Me.btnS5_T_Symbol59.Name = "btnS5_T_Symbol59"
        Me.btnS5_T_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol60, "btnS5_T_Symbol60")
        Me.btnS5_T_Symbol60.Image = Nothing
        Me.btnS5_T_Symbol60.Name = "btnS5_T_Symbol60"
        Me.btnS5_T_Symbol60.Tag = Nothing
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol61)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol62)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol63)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol64)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol65)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol66)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol67)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol68)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol69)
        Me.ButtonGroup49.Items.Add(Me.btnS5_T_Symbol70)
        Me.ButtonGroup49.Name = "ButtonGroup49"
        Me.ButtonGroup49.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol61, "btnS5_T_Symbol61")
        Me.btnS5_T_Symbol61.Image = Nothing
        Me.btnS5_T_Symbol61.Name = "btnS5_T_Symbol61"
        Me.btnS5_T_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol62, "btnS5_T_Symbol62")
        Me.btnS5_T_Symbol62.Image = Nothing
        Me.btnS5_T_Symbol62.Name = "btnS5_T_Symbol62"
        Me.btnS5_T_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol63, "btnS5_T_Symbol63")
        Me.btnS5_T_Symbol63.Image = Nothing
        Me.btnS5_T_Symbol63.Name = "btnS5_T_Symbol63"
        Me.btnS5_T_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol64, "btnS5_T_Symbol64")
        Me.btnS5_T_Symbol64.Image = Nothing
        Me.btnS5_T_Symbol64.Name = "btnS5_T_Symbol64"
        Me.btnS5_T_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol65, "btnS5_T_Symbol65")
        Me.btnS5_T_Symbol65.Image = Nothing
        Me.btnS5_T_Symbol65.Name = "btnS5_T_Symbol65"
        Me.btnS5_T_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol66, "btnS5_T_Symbol66")
        Me.btnS5_T_Symbol66.Image = Nothing
        Me.btnS5_T_Symbol66.Name = "btnS5_T_Symbol66"
        Me.btnS5_T_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol67, "btnS5_T_Symbol67")
        Me.btnS5_T_Symbol67.Image = Nothing
        Me.btnS5_T_Symbol67.Name = "btnS5_T_Symbol67"
        Me.btnS5_T_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol68, "btnS5_T_Symbol68")
        Me.btnS5_T_Symbol68.Image = Nothing
        Me.btnS5_T_Symbol68.Name = "btnS5_T_Symbol68"
        Me.btnS5_T_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol69, "btnS5_T_Symbol69")
        Me.btnS5_T_Symbol69.Image = Nothing
        Me.btnS5_T_Symbol69.Name = "btnS5_T_Symbol69"
        Me.btnS5_T_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol70, "btnS5_T_Symbol70")
        Me.btnS5_T_Symbol70.Image = Nothing
        Me.btnS5_T_Symbol70.Name = "btnS5_T_Symbol70"
        Me.btnS5_T_Symbol70.Tag = Nothing
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol71)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol72)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol73)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol74)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol75)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol76)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol77)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol78)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol79)
        Me.ButtonGroup50.Items.Add(Me.btnS5_T_Symbol80)
        Me.ButtonGroup50.Name = "ButtonGroup50"
        Me.ButtonGroup50.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol71, "btnS5_T_Symbol71")
        Me.btnS5_T_Symbol71.Image = Nothing
        Me.btnS5_T_Symbol71.Name = "btnS5_T_Symbol71"
        Me.btnS5_T_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol72, "btnS5_T_Symbol72")
        Me.btnS5_T_Symbol72.Image = Nothing
        Me.btnS5_T_Symbol72.Name = "btnS5_T_Symbol72"
        Me.btnS5_T_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol73, "btnS5_T_Symbol73")
        Me.btnS5_T_Symbol73.Image = Nothing
        Me.btnS5_T_Symbol73.Name = "btnS5_T_Symbol73"
        Me.btnS5_T_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol74, "btnS5_T_Symbol74")
        Me.btnS5_T_Symbol74.Image = Nothing
        Me.btnS5_T_Symbol74.Name = "btnS5_T_Symbol74"
        Me.btnS5_T_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol75, "btnS5_T_Symbol75")
        Me.btnS5_T_Symbol75.Image = Nothing
        Me.btnS5_T_Symbol75.Name = "btnS5_T_Symbol75"
        Me.btnS5_T_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol76, "btnS5_T_Symbol76")
        Me.btnS5_T_Symbol76.Image = Nothing
        Me.btnS5_T_Symbol76.Name = "btnS5_T_Symbol76"
        Me.btnS5_T_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol77, "btnS5_T_Symbol77")
        Me.btnS5_T_Symbol77.Image = Nothing
        Me.btnS5_T_Symbol77.Name = "btnS5_T_Symbol77"
        Me.btnS5_T_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol78, "btnS5_T_Symbol78")
        Me.btnS5_T_Symbol78.Image = Nothing
        Me.btnS5_T_Symbol78.Name = "btnS5_T_Symbol78"
        Me.btnS5_T_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol79, "btnS5_T_Symbol79")
        Me.btnS5_T_Symbol79.Image = Nothing
        Me.btnS5_T_Symbol79.Name = "btnS5_T_Symbol79"
        Me.btnS5_T_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol80, "btnS5_T_Symbol80")
        Me.btnS5_T_Symbol80.Image = Nothing
        Me.btnS5_T_Symbol80.Name = "btnS5_T_Symbol80"
        Me.btnS5_T_Symbol80.Tag = Nothing
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol81)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol82)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol83)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol84)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol85)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol86)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol87)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol88)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol89)
        Me.ButtonGroup51.Items.Add(Me.btnS5_T_Symbol90)
        Me.ButtonGroup51.Name = "ButtonGroup51"
        Me.ButtonGroup51.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol81, "btnS5_T_Symbol81")
        Me.btnS5_T_Symbol81.Image = Nothing
        Me.btnS5_T_Symbol81.Name = "btnS5_T_Symbol81"
        Me.btnS5_T_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol82, "btnS5_T_Symbol82")
        Me.btnS5_T_Symbol82.Image = Nothing
        Me.btnS5_T_Symbol82.Name = "btnS5_T_Symbol82"
        Me.btnS5_T_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol83, "btnS5_T_Symbol83")
        Me.btnS5_T_Symbol83.Image = Nothing
        Me.btnS5_T_Symbol83.Name = "btnS5_T_Symbol83"
        Me.btnS5_T_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol84, "btnS5_T_Symbol84")
        Me.btnS5_T_Symbol84.Image = Nothing
        Me.btnS5_T_Symbol84.Name = "btnS5_T_Symbol84"
        Me.btnS5_T_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol85, "btnS5_T_Symbol85")
        Me.btnS5_T_Symbol85.Image = Nothing
        Me.btnS5_T_Symbol85.Name = "btnS5_T_Symbol85"
        Me.btnS5_T_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol86, "btnS5_T_Symbol86")
        Me.btnS5_T_Symbol86.Image = Nothing
        Me.btnS5_T_Symbol86.Name = "btnS5_T_Symbol86"
        Me.btnS5_T_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol87, "btnS5_T_Symbol87")
        Me.btnS5_T_Symbol87.Image = Nothing
        Me.btnS5_T_Symbol87.Name = "btnS5_T_Symbol87"
        Me.btnS5_T_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol88, "btnS5_T_Symbol88")
        Me.btnS5_T_Symbol88.Image = Nothing
        Me.btnS5_T_Symbol88.Name = "btnS5_T_Symbol88"
        Me.btnS5_T_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol89, "btnS5_T_Symbol89")
        Me.btnS5_T_Symbol89.Image = Nothing
        Me.btnS5_T_Symbol89.Name = "btnS5_T_Symbol89"
        Me.btnS5_T_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS5_T_Symbol90, "btnS5_T_Symbol90")
        Me.btnS5_T_Symbol90.Image = Nothing
        Me.btnS5_T_Symbol90.Name = "btnS5_T_Symbol90"
        Me.btnS5_T_Symbol90.Tag = Nothing
        resources.ApplyResources(Me.btnExternalReference, "btnExternalReference")
        Me.btnExternalReference.Image = Nothing
        Me.btnExternalReference.Name = "btnExternalReference"
        Me.btnExternalReference.ShowImage = True
        Me.btnExternalReference.ShowLabel = False
        Me.btnExternalReference.Tag = Nothing
        Me.Name = "rbAuthoringPro"
        Me.OfficeMenu.Items.Add(Me.mbTemplateAdmin)
        Me.RibbonType = "Microsoft.Word.Document"
        Me.Tabs.Add(Me.Tab1)
        Me.Tabs.Add(Me.tabAuthoringPro)
        Me.Tabs.Add(Me.tabSymbolUnit)
        Me.Tag = Nothing
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.tabAuthoringPro.ResumeLayout(False)
        Me.tabAuthoringPro.PerformLayout()
        Me.tgrpHeading.ResumeLayout(False)
        Me.tgrpHeading.PerformLayout()
        Me.bxHeadings.ResumeLayout(False)
        Me.bxHeadings.PerformLayout()
        Me.bgrpHeadingStyle.ResumeLayout(False)
        Me.bgrpHeadingStyle.PerformLayout()
        Me.Box1.ResumeLayout(False)
        Me.Box1.PerformLayout()
        Me.bgrpFigureHeadingStyle.ResumeLayout(False)
        Me.bgrpFigureHeadingStyle.PerformLayout()
        Me.bgrpTableHeadingStyle.ResumeLayout(False)
        Me.bgrpTableHeadingStyle.PerformLayout()
        Me.bgrpAppendixHeadingStyle.ResumeLayout(False)
        Me.bgrpAppendixHeadingStyle.PerformLayout()
        Me.bgrpEtcHeadingStyle.ResumeLayout(False)
        Me.bgrpEtcHeadingStyle.PerformLayout()
        Me.tgrpBody.ResumeLayout(False)
        Me.tgrpBody.PerformLayout()
        Me.bxBody.ResumeLayout(False)
        Me.bxBody.PerformLayout()
        Me.Box2.ResumeLayout(False)
        Me.Box2.PerformLayout()
        Me.bgrpBodyStyle.ResumeLayout(False)
        Me.bgrpBodyStyle.PerformLayout()
        Me.bgrpTableStyle.ResumeLayout(False)
        Me.bgrpTableStyle.PerformLayout()
        Me.bgrpLegendStyle.ResumeLayout(False)
        Me.bgrpLegendStyle.PerformLayout()
        Me.Box3.ResumeLayout(False)
        Me.Box3.PerformLayout()
        Me.bgrpEtcBodyStyle1.ResumeLayout(False)
        Me.bgrpEtcBodyStyle1.PerformLayout()
        Me.Box4.ResumeLayout(False)
        Me.Box4.PerformLayout()
        Me.bgrpEtcBodyStyle2.ResumeLayout(False)
        Me.bgrpEtcBodyStyle2.PerformLayout()
        Me.tgrpBullet.ResumeLayout(False)
        Me.tgrpBullet.PerformLayout()
        Me.Box7.ResumeLayout(False)
        Me.Box7.PerformLayout()
        Me.bgrpParagraphNumberStyle.ResumeLayout(False)
        Me.bgrpParagraphNumberStyle.PerformLayout()
        Me.Box6.ResumeLayout(False)
        Me.Box6.PerformLayout()
        Me.bgrpBulletStyle.ResumeLayout(False)
        Me.bgrpBulletStyle.PerformLayout()
        Me.Box5.ResumeLayout(False)
        Me.Box5.PerformLayout()
        Me.bgrpReference.ResumeLayout(False)
        Me.bgrpReference.PerformLayout()
        Me.tgrpUtility.ResumeLayout(False)
        Me.tgrpUtility.PerformLayout()
        Me.bxUtility.ResumeLayout(False)
        Me.bxUtility.PerformLayout()
        Me.Box10.ResumeLayout(False)
        Me.Box10.PerformLayout()
        Me.bgrpHeaderFooter.ResumeLayout(False)
        Me.bgrpHeaderFooter.PerformLayout()
        Me.bgrpPageBreak.ResumeLayout(False)
        Me.bgrpPageBreak.PerformLayout()
        Me.bgrpRotatePage.ResumeLayout(False)
        Me.bgrpRotatePage.PerformLayout()
        Me.Box8.ResumeLayout(False)
        Me.Box8.PerformLayout()
        Me.bgrpPageSetup.ResumeLayout(False)
        Me.bgrpPageSetup.PerformLayout()

    End Sub

End Class
