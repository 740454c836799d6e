Imports System.Windows.Forms
Imports System.Drawing
Imports Authoring_Pro.AP_CentralData
Imports Authoring_Pro.AP_SupportFunctions


Partial Public Class rbAuthoringPro

    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.btnS2_Symbol32.Name = "btnS2_Symbol32"
        Me.btnS2_Symbol32.ShowImage = True
        Me.btnS2_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol33, "btnS2_Symbol33")
        Me.btnS2_Symbol33.Image = Nothing
        Me.btnS2_Symbol33.Name = "btnS2_Symbol33"
        Me.btnS2_Symbol33.ShowImage = True
        Me.btnS2_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol34, "btnS2_Symbol34")
        Me.btnS2_Symbol34.Image = Nothing
        Me.btnS2_Symbol34.Name = "btnS2_Symbol34"
        Me.btnS2_Symbol34.ShowImage = True
        Me.btnS2_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol35, "btnS2_Symbol35")
        Me.btnS2_Symbol35.Image = Nothing
        Me.btnS2_Symbol35.Name = "btnS2_Symbol35"
        Me.btnS2_Symbol35.ShowImage = True
        Me.btnS2_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol36, "btnS2_Symbol36")
        Me.btnS2_Symbol36.Image = Nothing
        Me.btnS2_Symbol36.Name = "btnS2_Symbol36"
        Me.btnS2_Symbol36.ShowImage = True
        Me.btnS2_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol37, "btnS2_Symbol37")
        Me.btnS2_Symbol37.Image = Nothing
        Me.btnS2_Symbol37.Name = "btnS2_Symbol37"
        Me.btnS2_Symbol37.ShowImage = True
        Me.btnS2_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol38, "btnS2_Symbol38")
        Me.btnS2_Symbol38.Image = Nothing
        Me.btnS2_Symbol38.Name = "btnS2_Symbol38"
        Me.btnS2_Symbol38.ShowImage = True
        Me.btnS2_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol39, "btnS2_Symbol39")
        Me.btnS2_Symbol39.Image = Nothing
        Me.btnS2_Symbol39.Name = "btnS2_Symbol39"
        Me.btnS2_Symbol39.ShowImage = True
        Me.btnS2_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol40, "btnS2_Symbol40")
        Me.btnS2_Symbol40.Image = Nothing
        Me.btnS2_Symbol40.Name = "btnS2_Symbol40"
        Me.btnS2_Symbol40.ShowImage = True
        Me.btnS2_Symbol40.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol41, "btnS2_Symbol41")
        Me.btnS2_Symbol41.Image = Nothing
        Me.btnS2_Symbol41.Name = "btnS2_Symbol41"
        Me.btnS2_Symbol41.ShowImage = True
        Me.btnS2_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol42, "btnS2_Symbol42")
        Me.btnS2_Symbol42.Image = Nothing
        Me.btnS2_Symbol42.Name = "btnS2_Symbol42"
        Me.btnS2_Symbol42.ShowImage = True
        Me.btnS2_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol43, "btnS2_Symbol43")
        Me.btnS2_Symbol43.Image = Nothing
        Me.btnS2_Symbol43.Name = "btnS2_Symbol43"
        Me.btnS2_Symbol43.ShowImage = True
        Me.btnS2_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol44, "btnS2_Symbol44")
        Me.btnS2_Symbol44.Image = Nothing
        Me.btnS2_Symbol44.Name = "btnS2_Symbol44"
        Me.btnS2_Symbol44.ShowImage = True
        Me.btnS2_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol45, "btnS2_Symbol45")
        Me.btnS2_Symbol45.Image = Nothing
        Me.btnS2_Symbol45.Name = "btnS2_Symbol45"
        Me.btnS2_Symbol45.ShowImage = True
        Me.btnS2_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol46, "btnS2_Symbol46")
        Me.btnS2_Symbol46.Image = Nothing
        Me.btnS2_Symbol46.Name = "btnS2_Symbol46"
        Me.btnS2_Symbol46.ShowImage = True
        Me.btnS2_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol47, "btnS2_Symbol47")
        Me.btnS2_Symbol47.Image = Nothing
        Me.btnS2_Symbol47.Name = "btnS2_Symbol47"
        Me.btnS2_Symbol47.ShowImage = True
        Me.btnS2_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol48, "btnS2_Symbol48")
        Me.btnS2_Symbol48.Image = Nothing
        Me.btnS2_Symbol48.Name = "btnS2_Symbol48"
        Me.btnS2_Symbol48.ShowImage = True
        Me.btnS2_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol49, "btnS2_Symbol49")
        Me.btnS2_Symbol49.Image = Nothing
        Me.btnS2_Symbol49.Name = "btnS2_Symbol49"
        Me.btnS2_Symbol49.ShowImage = True
        Me.btnS2_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol50, "btnS2_Symbol50")
        Me.btnS2_Symbol50.Image = Nothing
        Me.btnS2_Symbol50.Name = "btnS2_Symbol50"
        Me.btnS2_Symbol50.ShowImage = True
        Me.btnS2_Symbol50.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol51, "btnS2_Symbol51")
        Me.btnS2_Symbol51.Image = Nothing
        Me.btnS2_Symbol51.Name = "btnS2_Symbol51"
        Me.btnS2_Symbol51.ShowImage = True
        Me.btnS2_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol52, "btnS2_Symbol52")
        Me.btnS2_Symbol52.Image = Nothing
        Me.btnS2_Symbol52.Name = "btnS2_Symbol52"
        Me.btnS2_Symbol52.ShowImage = True
        Me.btnS2_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol53, "btnS2_Symbol53")
        Me.btnS2_Symbol53.Image = Nothing
        Me.btnS2_Symbol53.Name = "btnS2_Symbol53"
        Me.btnS2_Symbol53.ShowImage = True
        Me.btnS2_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol54, "btnS2_Symbol54")
        Me.btnS2_Symbol54.Image = Nothing
        Me.btnS2_Symbol54.Name = "btnS2_Symbol54"
        Me.btnS2_Symbol54.ShowImage = True
        Me.btnS2_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol55, "btnS2_Symbol55")
        Me.btnS2_Symbol55.Image = Nothing
        Me.btnS2_Symbol55.Name = "btnS2_Symbol55"
        Me.btnS2_Symbol55.ShowImage = True
        Me.btnS2_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol56, "btnS2_Symbol56")
        Me.btnS2_Symbol56.Image = Nothing
        Me.btnS2_Symbol56.Name = "btnS2_Symbol56"
        Me.btnS2_Symbol56.ShowImage = True
        Me.btnS2_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol57, "btnS2_Symbol57")
        Me.btnS2_Symbol57.Image = Nothing
        Me.btnS2_Symbol57.Name = "btnS2_Symbol57"
        Me.btnS2_Symbol57.ShowImage = True
        Me.btnS2_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol58, "btnS2_Symbol58")
        Me.btnS2_Symbol58.Image = Nothing
        Me.btnS2_Symbol58.Name = "btnS2_Symbol58"
        Me.btnS2_Symbol58.ShowImage = True
        Me.btnS2_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol59, "btnS2_Symbol59")
        Me.btnS2_Symbol59.Image = Nothing
        Me.btnS2_Symbol59.Name = "btnS2_Symbol59"
        Me.btnS2_Symbol59.ShowImage = True
        Me.btnS2_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol60, "btnS2_Symbol60")
        Me.btnS2_Symbol60.Image = Nothing
        Me.btnS2_Symbol60.Name = "btnS2_Symbol60"
        Me.btnS2_Symbol60.ShowImage = True
        Me.btnS2_Symbol60.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol61, "btnS2_Symbol61")
        Me.btnS2_Symbol61.Image = Nothing
        Me.btnS2_Symbol61.Name = "btnS2_Symbol61"
        Me.btnS2_Symbol61.ShowImage = True
        Me.btnS2_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol62, "btnS2_Symbol62")
        Me.btnS2_Symbol62.Image = Nothing
        Me.btnS2_Symbol62.Name = "btnS2_Symbol62"
        Me.btnS2_Symbol62.ShowImage = True
        Me.btnS2_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol63, "btnS2_Symbol63")
        Me.btnS2_Symbol63.Image = Nothing
        Me.btnS2_Symbol63.Name = "btnS2_Symbol63"
        Me.btnS2_Symbol63.ShowImage = True
        Me.btnS2_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol64, "btnS2_Symbol64")
        Me.btnS2_Symbol64.Image = Nothing
        Me.btnS2_Symbol64.Name = "btnS2_Symbol64"
        Me.btnS2_Symbol64.ShowImage = True
        Me.btnS2_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol65, "btnS2_Symbol65")
        Me.btnS2_Symbol65.Image = Nothing
        Me.btnS2_Symbol65.Name = "btnS2_Symbol65"
        Me.btnS2_Symbol65.ShowImage = True
        Me.btnS2_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol66, "btnS2_Symbol66")
        Me.btnS2_Symbol66.Image = Nothing
        Me.btnS2_Symbol66.Name = "btnS2_Symbol66"
        Me.btnS2_Symbol66.ShowImage = True
        Me.btnS2_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol67, "btnS2_Symbol67")
        Me.btnS2_Symbol67.Image = Nothing
        Me.btnS2_Symbol67.Name = "btnS2_Symbol67"
        Me.btnS2_Symbol67.ShowImage = True
        Me.btnS2_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol68, "btnS2_Symbol68")
        Me.btnS2_Symbol68.Image = Nothing
        Me.btnS2_Symbol68.Name = "btnS2_Symbol68"
        Me.btnS2_Symbol68.ShowImage = True
        Me.btnS2_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol69, "btnS2_Symbol69")
        Me.btnS2_Symbol69.Image = Nothing
        Me.btnS2_Symbol69.Name = "btnS2_Symbol69"
        Me.btnS2_Symbol69.ShowImage = True
        Me.btnS2_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol70, "btnS2_Symbol70")
        Me.btnS2_Symbol70.Image = Nothing
        Me.btnS2_Symbol70.Name = "btnS2_Symbol70"
        Me.btnS2_Symbol70.ShowImage = True
        Me.btnS2_Symbol70.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol71, "btnS2_Symbol71")
        Me.btnS2_Symbol71.Image = Nothing
        Me.btnS2_Symbol71.Name = "btnS2_Symbol71"
        Me.btnS2_Symbol71.ShowImage = True
        Me.btnS2_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol72, "btnS2_Symbol72")
        Me.btnS2_Symbol72.Image = Nothing
        Me.btnS2_Symbol72.Name = "btnS2_Symbol72"
        Me.btnS2_Symbol72.ShowImage = True
        Me.btnS2_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol73, "btnS2_Symbol73")
        Me.btnS2_Symbol73.Image = Nothing
        Me.btnS2_Symbol73.Name = "btnS2_Symbol73"
        Me.btnS2_Symbol73.ShowImage = True
        Me.btnS2_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol74, "btnS2_Symbol74")
        Me.btnS2_Symbol74.Image = Nothing
        Me.btnS2_Symbol74.Name = "btnS2_Symbol74"
        Me.btnS2_Symbol74.ShowImage = True
        Me.btnS2_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol75, "btnS2_Symbol75")
        Me.btnS2_Symbol75.Image = Nothing
        Me.btnS2_Symbol75.Name = "btnS2_Symbol75"
        Me.btnS2_Symbol75.ShowImage = True
        Me.btnS2_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol76, "btnS2_Symbol76")
        Me.btnS2_Symbol76.Image = Nothing
        Me.btnS2_Symbol76.Name = "btnS2_Symbol76"
        Me.btnS2_Symbol76.ShowImage = True
        Me.btnS2_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol77, "btnS2_Symbol77")
        Me.btnS2_Symbol77.Image = Nothing
        Me.btnS2_Symbol77.Name = "btnS2_Symbol77"
        Me.btnS2_Symbol77.ShowImage = True
        Me.btnS2_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol78, "btnS2_Symbol78")
        Me.btnS2_Symbol78.Image = Nothing
        Me.btnS2_Symbol78.Name = "btnS2_Symbol78"
        Me.btnS2_Symbol78.ShowImage = True
        Me.btnS2_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol79, "btnS2_Symbol79")
        Me.btnS2_Symbol79.Image = Nothing
        Me.btnS2_Symbol79.Name = "btnS2_Symbol79"
        Me.btnS2_Symbol79.ShowImage = True
        Me.btnS2_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol80, "btnS2_Symbol80")
        Me.btnS2_Symbol80.Image = Nothing
        Me.btnS2_Symbol80.Name = "btnS2_Symbol80"
        Me.btnS2_Symbol80.ShowImage = True
        Me.btnS2_Symbol80.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol81, "btnS2_Symbol81")
        Me.btnS2_Symbol81.Image = Nothing
        Me.btnS2_Symbol81.Name = "btnS2_Symbol81"
        Me.btnS2_Symbol81.ShowImage = True
        Me.btnS2_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol82, "btnS2_Symbol82")
        Me.btnS2_Symbol82.Image = Nothing
        Me.btnS2_Symbol82.Name = "btnS2_Symbol82"
        Me.btnS2_Symbol82.ShowImage = True
        Me.btnS2_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol83, "btnS2_Symbol83")
        Me.btnS2_Symbol83.Image = Nothing
        Me.btnS2_Symbol83.Name = "btnS2_Symbol83"
        Me.btnS2_Symbol83.ShowImage = True
        Me.btnS2_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol84, "btnS2_Symbol84")
        Me.btnS2_Symbol84.Image = Nothing
        Me.btnS2_Symbol84.Name = "btnS2_Symbol84"
        Me.btnS2_Symbol84.ShowImage = True
        Me.btnS2_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol85, "btnS2_Symbol85")
        Me.btnS2_Symbol85.Image = Nothing
        Me.btnS2_Symbol85.Name = "btnS2_Symbol85"
        Me.btnS2_Symbol85.ShowImage = True
        Me.btnS2_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol86, "btnS2_Symbol86")
        Me.btnS2_Symbol86.Image = Nothing
        Me.btnS2_Symbol86.Name = "btnS2_Symbol86"
        Me.btnS2_Symbol86.ShowImage = True
        Me.btnS2_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol87, "btnS2_Symbol87")
        Me.btnS2_Symbol87.Image = Nothing
        Me.btnS2_Symbol87.Name = "btnS2_Symbol87"
        Me.btnS2_Symbol87.ShowImage = True
        Me.btnS2_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol88, "btnS2_Symbol88")
        Me.btnS2_Symbol88.Image = Nothing
        Me.btnS2_Symbol88.Name = "btnS2_Symbol88"
        Me.btnS2_Symbol88.ShowImage = True
        Me.btnS2_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol89, "btnS2_Symbol89")
        Me.btnS2_Symbol89.Image = Nothing
        Me.btnS2_Symbol89.Name = "btnS2_Symbol89"
        Me.btnS2_Symbol89.ShowImage = True
        Me.btnS2_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS2_Symbol90, "btnS2_Symbol90")
        Me.btnS2_Symbol90.Image = Nothing
        Me.btnS2_Symbol90.Name = "btnS2_Symbol90"
        Me.btnS2_Symbol90.ShowImage = True
        Me.btnS2_Symbol90.Tag = Nothing
        resources.ApplyResources(Me.mnSymbols3, "mnSymbols3")
        Me.mnSymbols3.Image = Nothing
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol1)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol2)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol3)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol4)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol5)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol6)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol7)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol8)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol9)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol10)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol11)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol12)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol13)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol14)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol15)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol16)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol17)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol18)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol19)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol20)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol21)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol22)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol23)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol24)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol25)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol26)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol27)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol28)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol29)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol30)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol31)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol32)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol33)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol34)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol35)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol36)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol37)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol38)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol39)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol40)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol41)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol42)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol43)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol44)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol45)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol46)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol47)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol48)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol49)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol50)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol51)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol52)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol53)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol54)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol55)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol56)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol57)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol58)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol59)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol60)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol61)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol62)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol63)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol64)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol65)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol66)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol67)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol68)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol69)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol70)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol71)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol72)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol73)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol74)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol75)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol76)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol77)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol78)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol79)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol80)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol81)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol82)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol83)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol84)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol85)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol86)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol87)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol88)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol89)
        Me.mnSymbols3.Items.Add(Me.btnS3_Symbol90)
        Me.mnSymbols3.Name = "mnSymbols3"
        Me.mnSymbols3.OfficeImageId = "SymbolsDialog"
        Me.mnSymbols3.ShowImage = True
        Me.mnSymbols3.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol1, "btnS3_Symbol1")
        Me.btnS3_Symbol1.Image = Nothing
        Me.btnS3_Symbol1.Name = "btnS3_Symbol1"
        Me.btnS3_Symbol1.ShowImage = True
        Me.btnS3_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol2, "btnS3_Symbol2")
        Me.btnS3_Symbol2.Image = Nothing
        Me.btnS3_Symbol2.Name = "btnS3_Symbol2"
        Me.btnS3_Symbol2.ShowImage = True
        Me.btnS3_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol3, "btnS3_Symbol3")
        Me.btnS3_Symbol3.Image = Nothing
        Me.btnS3_Symbol3.Name = "btnS3_Symbol3"
        Me.btnS3_Symbol3.ShowImage = True
        Me.btnS3_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol4, "btnS3_Symbol4")
        Me.btnS3_Symbol4.Image = Nothing
        Me.btnS3_Symbol4.Name = "btnS3_Symbol4"
        Me.btnS3_Symbol4.ShowImage = True
        Me.btnS3_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol5, "btnS3_Symbol5")
        Me.btnS3_Symbol5.Image = Nothing
        Me.btnS3_Symbol5.Name = "btnS3_Symbol5"
        Me.btnS3_Symbol5.ShowImage = True
        Me.btnS3_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol6, "btnS3_Symbol6")
        Me.btnS3_Symbol6.Image = Nothing
        Me.btnS3_Symbol6.Name = "btnS3_Symbol6"
        Me.btnS3_Symbol6.ShowImage = True
        Me.btnS3_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol7, "btnS3_Symbol7")
        Me.btnS3_Symbol7.Image = Nothing
        Me.btnS3_Symbol7.Name = "btnS3_Symbol7"
        Me.btnS3_Symbol7.ShowImage = True
        Me.btnS3_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol8, "btnS3_Symbol8")
        Me.btnS3_Symbol8.Image = Nothing
        Me.btnS3_Symbol8.Name = "btnS3_Symbol8"
        Me.btnS3_Symbol8.ShowImage = True
        Me.btnS3_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol9, "btnS3_Symbol9")
        Me.btnS3_Symbol9.Image = Nothing
        Me.btnS3_Symbol9.Name = "btnS3_Symbol9"
        Me.btnS3_Symbol9.ShowImage = True
        Me.btnS3_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol10, "btnS3_Symbol10")
        Me.btnS3_Symbol10.Image = Nothing
        Me.btnS3_Symbol10.Name = "btnS3_Symbol10"
        Me.btnS3_Symbol10.ShowImage = True
        Me.btnS3_Symbol10.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol11, "btnS3_Symbol11")
        Me.btnS3_Symbol11.Image = Nothing
        Me.btnS3_Symbol11.Name = "btnS3_Symbol11"
        Me.btnS3_Symbol11.ShowImage = True
        Me.btnS3_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol12, "btnS3_Symbol12")
        Me.btnS3_Symbol12.Image = Nothing
        Me.btnS3_Symbol12.Name = "btnS3_Symbol12"
        Me.btnS3_Symbol12.ShowImage = True
        Me.btnS3_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol13, "btnS3_Symbol13")
        Me.btnS3_Symbol13.Image = Nothing
        Me.btnS3_Symbol13.Name = "btnS3_Symbol13"
        Me.btnS3_Symbol13.ShowImage = True
        Me.btnS3_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol14, "btnS3_Symbol14")
        Me.btnS3_Symbol14.Image = Nothing
        Me.btnS3_Symbol14.Name = "btnS3_Symbol14"
        Me.btnS3_Symbol14.ShowImage = True
        Me.btnS3_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol15, "btnS3_Symbol15")
        Me.btnS3_Symbol15.Image = Nothing
        Me.btnS3_Symbol15.Name = "btnS3_Symbol15"
        Me.btnS3_Symbol15.ShowImage = True
        Me.btnS3_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol16, "btnS3_Symbol16")
        Me.btnS3_Symbol16.Image = Nothing
        Me.btnS3_Symbol16.Name = "btnS3_Symbol16"
        Me.btnS3_Symbol16.ShowImage = True
        Me.btnS3_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol17, "btnS3_Symbol17")
        Me.btnS3_Symbol17.Image = Nothing
        Me.btnS3_Symbol17.Name = "btnS3_Symbol17"
        Me.btnS3_Symbol17.ShowImage = True
        Me.btnS3_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol18, "btnS3_Symbol18")
        Me.btnS3_Symbol18.Image = Nothing
        Me.btnS3_Symbol18.Name = "btnS3_Symbol18"
        Me.btnS3_Symbol18.ShowImage = True
        Me.btnS3_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol19, "btnS3_Symbol19")
        Me.btnS3_Symbol19.Image = Nothing
        Me.btnS3_Symbol19.Name = "btnS3_Symbol19"
        Me.btnS3_Symbol19.ShowImage = True
        Me.btnS3_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol20, "btnS3_Symbol20")
        Me.btnS3_Symbol20.Image = Nothing
        Me.btnS3_Symbol20.Name = "btnS3_Symbol20"
        Me.btnS3_Symbol20.ShowImage = True
        Me.btnS3_Symbol20.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol21, "btnS3_Symbol21")
        Me.btnS3_Symbol21.Image = Nothing
        Me.btnS3_Symbol21.Name = "btnS3_Symbol21"
        Me.btnS3_Symbol21.ShowImage = True
        Me.btnS3_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol22, "btnS3_Symbol22")
        Me.btnS3_Symbol22.Image = Nothing
        Me.btnS3_Symbol22.Name = "btnS3_Symbol22"
        Me.btnS3_Symbol22.ShowImage = True
        Me.btnS3_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol23, "btnS3_Symbol23")
        Me.btnS3_Symbol23.Image = Nothing
        Me.btnS3_Symbol23.Name = "btnS3_Symbol23"
        Me.btnS3_Symbol23.ShowImage = True
        Me.btnS3_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol24, "btnS3_Symbol24")
        Me.btnS3_Symbol24.Image = Nothing
        Me.btnS3_Symbol24.Name = "btnS3_Symbol24"
        Me.btnS3_Symbol24.ShowImage = True
        Me.btnS3_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol25, "btnS3_Symbol25")
        Me.btnS3_Symbol25.Image = Nothing
        Me.btnS3_Symbol25.Name = "btnS3_Symbol25"
        Me.btnS3_Symbol25.ShowImage = True
        Me.btnS3_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol26, "btnS3_Symbol26")
        Me.btnS3_Symbol26.Image = Nothing
        Me.btnS3_Symbol26.Name = "btnS3_Symbol26"
        Me.btnS3_Symbol26.ShowImage = True
        Me.btnS3_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol27, "btnS3_Symbol27")
        Me.btnS3_Symbol27.Image = Nothing
        Me.btnS3_Symbol27.Name = "btnS3_Symbol27"
        Me.btnS3_Symbol27.ShowImage = True
        Me.btnS3_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol28, "btnS3_Symbol28")
        Me.btnS3_Symbol28.Image = Nothing
        Me.btnS3_Symbol28.Name = "btnS3_Symbol28"
        Me.btnS3_Symbol28.ShowImage = True
        Me.btnS3_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol29, "btnS3_Symbol29")
        Me.btnS3_Symbol29.Image = Nothing
        Me.btnS3_Symbol29.Name = "btnS3_Symbol29"
        Me.btnS3_Symbol29.ShowImage = True
        Me.btnS3_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol30, "btnS3_Symbol30")
        Me.btnS3_Symbol30.Image = Nothing
        Me.btnS3_Symbol30.Name = "btnS3_Symbol30"
        Me.btnS3_Symbol30.ShowImage = True
        Me.btnS3_Symbol30.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol31, "btnS3_Symbol31")
        Me.btnS3_Symbol31.Image = Nothing
        Me.btnS3_Symbol31.Name = "btnS3_Symbol31"
        Me.btnS3_Symbol31.ShowImage = True
        Me.btnS3_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol32, "btnS3_Symbol32")
        Me.btnS3_Symbol32.Image = Nothing
        Me.btnS3_Symbol32.Name = "btnS3_Symbol32"
        Me.btnS3_Symbol32.ShowImage = True
        Me.btnS3_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol33, "btnS3_Symbol33")
        Me.btnS3_Symbol33.Image = Nothing
        Me.btnS3_Symbol33.Name = "btnS3_Symbol33"
        Me.btnS3_Symbol33.ShowImage = True
        Me.btnS3_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol34, "btnS3_Symbol34")
        Me.btnS3_Symbol34.Image = Nothing
        Me.btnS3_Symbol34.Name = "btnS3_Symbol34"
        Me.btnS3_Symbol34.ShowImage = True
        Me.btnS3_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol35, "btnS3_Symbol35")
        Me.btnS3_Symbol35.Image = Nothing
        Me.btnS3_Symbol35.Name = "btnS3_Symbol35"
        Me.btnS3_Symbol35.ShowImage = True
        Me.btnS3_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol36, "btnS3_Symbol36")
        Me.btnS3_Symbol36.Image = Nothing
        Me.btnS3_Symbol36.Name = "btnS3_Symbol36"
        Me.btnS3_Symbol36.ShowImage = True
        Me.btnS3_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol37, "btnS3_Symbol37")
        Me.btnS3_Symbol37.Image = Nothing
        Me.btnS3_Symbol37.Name = "btnS3_Symbol37"
        Me.btnS3_Symbol37.ShowImage = True
        Me.btnS3_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS3_Symbol38, "btnS3_Symbol38")
        Me.btnS3_Symbol38.Image = Nothing
        Me.btnS3_Symbol38.Name = "btnS3_Symbol38"
        Me.btnS3_Symbol38.ShowImage = True
        Me.btnS3_Symbol38.Tag = Nothing
    End Sub

End Class
