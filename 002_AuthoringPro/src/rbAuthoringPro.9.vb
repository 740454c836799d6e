Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.btnS3_T_Symbol16.Name = "btnS3_T_Symbol16"
        Me.btnS3_T_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol17, "btnS3_T_Symbol17")
        Me.btnS3_T_Symbol17.Image = Nothing
        Me.btnS3_T_Symbol17.Name = "btnS3_T_Symbol17"
        Me.btnS3_T_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol18, "btnS3_T_Symbol18")
        Me.btnS3_T_Symbol18.Image = Nothing
        Me.btnS3_T_Symbol18.Name = "btnS3_T_Symbol18"
        Me.btnS3_T_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol19, "btnS3_T_Symbol19")
        Me.btnS3_T_Symbol19.Image = Nothing
        Me.btnS3_T_Symbol19.Name = "btnS3_T_Symbol19"
        Me.btnS3_T_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol20, "btnS3_T_Symbol20")
        Me.btnS3_T_Symbol20.Image = Nothing
        Me.btnS3_T_Symbol20.Name = "btnS3_T_Symbol20"
        Me.btnS3_T_Symbol20.Tag = Nothing
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol21)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol22)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol23)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol24)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol25)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol26)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol27)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol28)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol29)
        Me.ButtonGroup27.Items.Add(Me.btnS3_T_Symbol30)
        Me.ButtonGroup27.Name = "ButtonGroup27"
        Me.ButtonGroup27.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol21, "btnS3_T_Symbol21")
        Me.btnS3_T_Symbol21.Image = Nothing
        Me.btnS3_T_Symbol21.Name = "btnS3_T_Symbol21"
        Me.btnS3_T_Symbol21.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol22, "btnS3_T_Symbol22")
        Me.btnS3_T_Symbol22.Image = Nothing
        Me.btnS3_T_Symbol22.Name = "btnS3_T_Symbol22"
        Me.btnS3_T_Symbol22.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol23, "btnS3_T_Symbol23")
        Me.btnS3_T_Symbol23.Image = Nothing
        Me.btnS3_T_Symbol23.Name = "btnS3_T_Symbol23"
        Me.btnS3_T_Symbol23.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol24, "btnS3_T_Symbol24")
        Me.btnS3_T_Symbol24.Image = Nothing
        Me.btnS3_T_Symbol24.Name = "btnS3_T_Symbol24"
        Me.btnS3_T_Symbol24.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol25, "btnS3_T_Symbol25")
        Me.btnS3_T_Symbol25.Image = Nothing
        Me.btnS3_T_Symbol25.Name = "btnS3_T_Symbol25"
        Me.btnS3_T_Symbol25.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol26, "btnS3_T_Symbol26")
        Me.btnS3_T_Symbol26.Image = Nothing
        Me.btnS3_T_Symbol26.Name = "btnS3_T_Symbol26"
        Me.btnS3_T_Symbol26.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol27, "btnS3_T_Symbol27")
        Me.btnS3_T_Symbol27.Image = Nothing
        Me.btnS3_T_Symbol27.Name = "btnS3_T_Symbol27"
        Me.btnS3_T_Symbol27.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol28, "btnS3_T_Symbol28")
        Me.btnS3_T_Symbol28.Image = Nothing
        Me.btnS3_T_Symbol28.Name = "btnS3_T_Symbol28"
        Me.btnS3_T_Symbol28.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol29, "btnS3_T_Symbol29")
        Me.btnS3_T_Symbol29.Image = Nothing
        Me.btnS3_T_Symbol29.Name = "btnS3_T_Symbol29"
        Me.btnS3_T_Symbol29.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol30, "btnS3_T_Symbol30")
        Me.btnS3_T_Symbol30.Image = Nothing
        Me.btnS3_T_Symbol30.Name = "btnS3_T_Symbol30"
        Me.btnS3_T_Symbol30.Tag = Nothing
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol31)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol32)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol33)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol34)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol35)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol36)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol37)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol38)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol39)
        Me.ButtonGroup28.Items.Add(Me.btnS3_T_Symbol40)
        Me.ButtonGroup28.Name = "ButtonGroup28"
        Me.ButtonGroup28.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol31, "btnS3_T_Symbol31")
        Me.btnS3_T_Symbol31.Image = Nothing
        Me.btnS3_T_Symbol31.Name = "btnS3_T_Symbol31"
        Me.btnS3_T_Symbol31.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol32, "btnS3_T_Symbol32")
        Me.btnS3_T_Symbol32.Image = Nothing
        Me.btnS3_T_Symbol32.Name = "btnS3_T_Symbol32"
        Me.btnS3_T_Symbol32.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol33, "btnS3_T_Symbol33")
        Me.btnS3_T_Symbol33.Image = Nothing
        Me.btnS3_T_Symbol33.Name = "btnS3_T_Symbol33"
        Me.btnS3_T_Symbol33.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol34, "btnS3_T_Symbol34")
        Me.btnS3_T_Symbol34.Image = Nothing
        Me.btnS3_T_Symbol34.Name = "btnS3_T_Symbol34"
        Me.btnS3_T_Symbol34.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol35, "btnS3_T_Symbol35")
        Me.btnS3_T_Symbol35.Image = Nothing
        Me.btnS3_T_Symbol35.Name = "btnS3_T_Symbol35"
        Me.btnS3_T_Symbol35.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol36, "btnS3_T_Symbol36")
        Me.btnS3_T_Symbol36.Image = Nothing
        Me.btnS3_T_Symbol36.Name = "btnS3_T_Symbol36"
        Me.btnS3_T_Symbol36.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol37, "btnS3_T_Symbol37")
        Me.btnS3_T_Symbol37.Image = Nothing
        Me.btnS3_T_Symbol37.Name = "btnS3_T_Symbol37"
        Me.btnS3_T_Symbol37.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol38, "btnS3_T_Symbol38")
        Me.btnS3_T_Symbol38.Image = Nothing
        Me.btnS3_T_Symbol38.Name = "btnS3_T_Symbol38"
        Me.btnS3_T_Symbol38.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol39, "btnS3_T_Symbol39")
        Me.btnS3_T_Symbol39.Image = Nothing
        Me.btnS3_T_Symbol39.Name = "btnS3_T_Symbol39"
        Me.btnS3_T_Symbol39.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol40, "btnS3_T_Symbol40")
        Me.btnS3_T_Symbol40.Image = Nothing
        Me.btnS3_T_Symbol40.Name = "btnS3_T_Symbol40"
        Me.btnS3_T_Symbol40.Tag = Nothing
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol41)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol42)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol43)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol44)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol45)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol46)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol47)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol48)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol49)
        Me.ButtonGroup29.Items.Add(Me.btnS3_T_Symbol50)
        Me.ButtonGroup29.Name = "ButtonGroup29"
        Me.ButtonGroup29.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol41, "btnS3_T_Symbol41")
        Me.btnS3_T_Symbol41.Image = Nothing
        Me.btnS3_T_Symbol41.Name = "btnS3_T_Symbol41"
        Me.btnS3_T_Symbol41.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol42, "btnS3_T_Symbol42")
        Me.btnS3_T_Symbol42.Image = Nothing
        Me.btnS3_T_Symbol42.Name = "btnS3_T_Symbol42"
        Me.btnS3_T_Symbol42.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol43, "btnS3_T_Symbol43")
        Me.btnS3_T_Symbol43.Image = Nothing
        Me.btnS3_T_Symbol43.Name = "btnS3_T_Symbol43"
        Me.btnS3_T_Symbol43.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol44, "btnS3_T_Symbol44")
        Me.btnS3_T_Symbol44.Image = Nothing
        Me.btnS3_T_Symbol44.Name = "btnS3_T_Symbol44"
        Me.btnS3_T_Symbol44.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol45, "btnS3_T_Symbol45")
        Me.btnS3_T_Symbol45.Image = Nothing
        Me.btnS3_T_Symbol45.Name = "btnS3_T_Symbol45"
        Me.btnS3_T_Symbol45.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol46, "btnS3_T_Symbol46")
        Me.btnS3_T_Symbol46.Image = Nothing
        Me.btnS3_T_Symbol46.Name = "btnS3_T_Symbol46"
        Me.btnS3_T_Symbol46.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol47, "btnS3_T_Symbol47")
        Me.btnS3_T_Symbol47.Image = Nothing
        Me.btnS3_T_Symbol47.Name = "btnS3_T_Symbol47"
        Me.btnS3_T_Symbol47.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol48, "btnS3_T_Symbol48")
        Me.btnS3_T_Symbol48.Image = Nothing
        Me.btnS3_T_Symbol48.Name = "btnS3_T_Symbol48"
        Me.btnS3_T_Symbol48.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol49, "btnS3_T_Symbol49")
        Me.btnS3_T_Symbol49.Image = Nothing
        Me.btnS3_T_Symbol49.Name = "btnS3_T_Symbol49"
        Me.btnS3_T_Symbol49.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol50, "btnS3_T_Symbol50")
        Me.btnS3_T_Symbol50.Image = Nothing
        Me.btnS3_T_Symbol50.Name = "btnS3_T_Symbol50"
        Me.btnS3_T_Symbol50.Tag = Nothing
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol51)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol52)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol53)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol54)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol55)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol56)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol57)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol58)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol59)
        Me.ButtonGroup30.Items.Add(Me.btnS3_T_Symbol60)
        Me.ButtonGroup30.Name = "ButtonGroup30"
        Me.ButtonGroup30.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol51, "btnS3_T_Symbol51")
        Me.btnS3_T_Symbol51.Image = Nothing
        Me.btnS3_T_Symbol51.Name = "btnS3_T_Symbol51"
        Me.btnS3_T_Symbol51.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol52, "btnS3_T_Symbol52")
        Me.btnS3_T_Symbol52.Image = Nothing
        Me.btnS3_T_Symbol52.Name = "btnS3_T_Symbol52"
        Me.btnS3_T_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol53, "btnS3_T_Symbol53")
        Me.btnS3_T_Symbol53.Image = Nothing
        Me.btnS3_T_Symbol53.Name = "btnS3_T_Symbol53"
        Me.btnS3_T_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol54, "btnS3_T_Symbol54")
        Me.btnS3_T_Symbol54.Image = Nothing
        Me.btnS3_T_Symbol54.Name = "btnS3_T_Symbol54"
        Me.btnS3_T_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol55, "btnS3_T_Symbol55")
        Me.btnS3_T_Symbol55.Image = Nothing
        Me.btnS3_T_Symbol55.Name = "btnS3_T_Symbol55"
        Me.btnS3_T_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol56, "btnS3_T_Symbol56")
        Me.btnS3_T_Symbol56.Image = Nothing
        Me.btnS3_T_Symbol56.Name = "btnS3_T_Symbol56"
        Me.btnS3_T_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol57, "btnS3_T_Symbol57")
        Me.btnS3_T_Symbol57.Image = Nothing
        Me.btnS3_T_Symbol57.Name = "btnS3_T_Symbol57"
        Me.btnS3_T_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol58, "btnS3_T_Symbol58")
        Me.btnS3_T_Symbol58.Image = Nothing
        Me.btnS3_T_Symbol58.Name = "btnS3_T_Symbol58"
        Me.btnS3_T_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol59, "btnS3_T_Symbol59")
        Me.btnS3_T_Symbol59.Image = Nothing
        Me.btnS3_T_Symbol59.Name = "btnS3_T_Symbol59"
        Me.btnS3_T_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol60, "btnS3_T_Symbol60")
        Me.btnS3_T_Symbol60.Image = Nothing
        Me.btnS3_T_Symbol60.Name = "btnS3_T_Symbol60"
        Me.btnS3_T_Symbol60.Tag = Nothing
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol61)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol62)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol63)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol64)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol65)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol66)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol67)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol68)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol69)
        Me.ButtonGroup31.Items.Add(Me.btnS3_T_Symbol70)
        Me.ButtonGroup31.Name = "ButtonGroup31"
        Me.ButtonGroup31.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol61, "btnS3_T_Symbol61")
        Me.btnS3_T_Symbol61.Image = Nothing
        Me.btnS3_T_Symbol61.Name = "btnS3_T_Symbol61"
        Me.btnS3_T_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol62, "btnS3_T_Symbol62")
        Me.btnS3_T_Symbol62.Image = Nothing
        Me.btnS3_T_Symbol62.Name = "btnS3_T_Symbol62"
        Me.btnS3_T_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol63, "btnS3_T_Symbol63")
        Me.btnS3_T_Symbol63.Image = Nothing
        Me.btnS3_T_Symbol63.Name = "btnS3_T_Symbol63"
        Me.btnS3_T_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol64, "btnS3_T_Symbol64")
        Me.btnS3_T_Symbol64.Image = Nothing
        Me.btnS3_T_Symbol64.Name = "btnS3_T_Symbol64"
        Me.btnS3_T_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol65, "btnS3_T_Symbol65")
        Me.btnS3_T_Symbol65.Image = Nothing
        Me.btnS3_T_Symbol65.Name = "btnS3_T_Symbol65"
        Me.btnS3_T_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol66, "btnS3_T_Symbol66")
        Me.btnS3_T_Symbol66.Image = Nothing
        Me.btnS3_T_Symbol66.Name = "btnS3_T_Symbol66"
        Me.btnS3_T_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol67, "btnS3_T_Symbol67")
        Me.btnS3_T_Symbol67.Image = Nothing
        Me.btnS3_T_Symbol67.Name = "btnS3_T_Symbol67"
        Me.btnS3_T_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol68, "btnS3_T_Symbol68")
        Me.btnS3_T_Symbol68.Image = Nothing
        Me.btnS3_T_Symbol68.Name = "btnS3_T_Symbol68"
        Me.btnS3_T_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol69, "btnS3_T_Symbol69")
        Me.btnS3_T_Symbol69.Image = Nothing
        Me.btnS3_T_Symbol69.Name = "btnS3_T_Symbol69"
        Me.btnS3_T_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol70, "btnS3_T_Symbol70")
        Me.btnS3_T_Symbol70.Image = Nothing
        Me.btnS3_T_Symbol70.Name = "btnS3_T_Symbol70"
        Me.btnS3_T_Symbol70.Tag = Nothing
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol71)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol72)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol73)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol74)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol75)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol76)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol77)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol78)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol79)
        Me.ButtonGroup32.Items.Add(Me.btnS3_T_Symbol80)
        Me.ButtonGroup32.Name = "ButtonGroup32"
        Me.ButtonGroup32.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol71, "btnS3_T_Symbol71")
        Me.btnS3_T_Symbol71.Image = Nothing
        Me.btnS3_T_Symbol71.Name = "btnS3_T_Symbol71"
        Me.btnS3_T_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol72, "btnS3_T_Symbol72")
        Me.btnS3_T_Symbol72.Image = Nothing
        Me.btnS3_T_Symbol72.Name = "btnS3_T_Symbol72"
        Me.btnS3_T_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol73, "btnS3_T_Symbol73")
        Me.btnS3_T_Symbol73.Image = Nothing
        Me.btnS3_T_Symbol73.Name = "btnS3_T_Symbol73"
        Me.btnS3_T_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol74, "btnS3_T_Symbol74")
        Me.btnS3_T_Symbol74.Image = Nothing
        Me.btnS3_T_Symbol74.Name = "btnS3_T_Symbol74"
        Me.btnS3_T_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol75, "btnS3_T_Symbol75")
        Me.btnS3_T_Symbol75.Image = Nothing
        Me.btnS3_T_Symbol75.Name = "btnS3_T_Symbol75"
        Me.btnS3_T_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol76, "btnS3_T_Symbol76")
        Me.btnS3_T_Symbol76.Image = Nothing
        Me.btnS3_T_Symbol76.Name = "btnS3_T_Symbol76"
        Me.btnS3_T_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol77, "btnS3_T_Symbol77")
        Me.btnS3_T_Symbol77.Image = Nothing
        Me.btnS3_T_Symbol77.Name = "btnS3_T_Symbol77"
        Me.btnS3_T_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol78, "btnS3_T_Symbol78")
        Me.btnS3_T_Symbol78.Image = Nothing
        Me.btnS3_T_Symbol78.Name = "btnS3_T_Symbol78"
        Me.btnS3_T_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol79, "btnS3_T_Symbol79")
        Me.btnS3_T_Symbol79.Image = Nothing
        Me.btnS3_T_Symbol79.Name = "btnS3_T_Symbol79"
        Me.btnS3_T_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol80, "btnS3_T_Symbol80")
        Me.btnS3_T_Symbol80.Image = Nothing
        Me.btnS3_T_Symbol80.Name = "btnS3_T_Symbol80"
        Me.btnS3_T_Symbol80.Tag = Nothing
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol81)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol82)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol83)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol84)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol85)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol86)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol87)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol88)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol89)
        Me.ButtonGroup33.Items.Add(Me.btnS3_T_Symbol90)
        Me.ButtonGroup33.Name = "ButtonGroup33"
        Me.ButtonGroup33.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol81, "btnS3_T_Symbol81")
        Me.btnS3_T_Symbol81.Image = Nothing
        Me.btnS3_T_Symbol81.Name = "btnS3_T_Symbol81"
        Me.btnS3_T_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol82, "btnS3_T_Symbol82")
        Me.btnS3_T_Symbol82.Image = Nothing
        Me.btnS3_T_Symbol82.Name = "btnS3_T_Symbol82"
        Me.btnS3_T_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol83, "btnS3_T_Symbol83")
        Me.btnS3_T_Symbol83.Image = Nothing
        Me.btnS3_T_Symbol83.Name = "btnS3_T_Symbol83"
        Me.btnS3_T_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol84, "btnS3_T_Symbol84")
        Me.btnS3_T_Symbol84.Image = Nothing
        Me.btnS3_T_Symbol84.Name = "btnS3_T_Symbol84"
        Me.btnS3_T_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol85, "btnS3_T_Symbol85")
        Me.btnS3_T_Symbol85.Image = Nothing
        Me.btnS3_T_Symbol85.Name = "btnS3_T_Symbol85"
        Me.btnS3_T_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol86, "btnS3_T_Symbol86")
        Me.btnS3_T_Symbol86.Image = Nothing
        Me.btnS3_T_Symbol86.Name = "btnS3_T_Symbol86"
        Me.btnS3_T_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol87, "btnS3_T_Symbol87")
        Me.btnS3_T_Symbol87.Image = Nothing
        Me.btnS3_T_Symbol87.Name = "btnS3_T_Symbol87"
        Me.btnS3_T_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol88, "btnS3_T_Symbol88")
        Me.btnS3_T_Symbol88.Image = Nothing
        Me.btnS3_T_Symbol88.Name = "btnS3_T_Symbol88"
        Me.btnS3_T_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol89, "btnS3_T_Symbol89")
        Me.btnS3_T_Symbol89.Image = Nothing
        Me.btnS3_T_Symbol89.Name = "btnS3_T_Symbol89"
        Me.btnS3_T_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS3_T_Symbol90, "btnS3_T_Symbol90")
        Me.btnS3_T_Symbol90.Image = Nothing
        Me.btnS3_T_Symbol90.Name = "btnS3_T_Symbol90"
        Me.btnS3_T_Symbol90.Tag = Nothing
        Me.grpSymbols4.Items.Add(Me.ButtonGroup34)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup35)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup36)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup37)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup38)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup39)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup40)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup41)
        Me.grpSymbols4.Items.Add(Me.ButtonGroup42)
        resources.ApplyResources(Me.grpSymbols4, "grpSymbols4")
        Me.grpSymbols4.Name = "grpSymbols4"
        Me.grpSymbols4.Tag = Nothing
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol1)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol2)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol3)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol4)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol5)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol6)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol7)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol8)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol9)
        Me.ButtonGroup34.Items.Add(Me.btnS4_T_Symbol10)
        Me.ButtonGroup34.Name = "ButtonGroup34"
        Me.ButtonGroup34.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol1, "btnS4_T_Symbol1")
        Me.btnS4_T_Symbol1.Image = Nothing
        Me.btnS4_T_Symbol1.Name = "btnS4_T_Symbol1"
        Me.btnS4_T_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol2, "btnS4_T_Symbol2")
        Me.btnS4_T_Symbol2.Image = Nothing
        Me.btnS4_T_Symbol2.Name = "btnS4_T_Symbol2"
        Me.btnS4_T_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol3, "btnS4_T_Symbol3")
        Me.btnS4_T_Symbol3.Image = Nothing
        Me.btnS4_T_Symbol3.Name = "btnS4_T_Symbol3"
        Me.btnS4_T_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol4, "btnS4_T_Symbol4")
        Me.btnS4_T_Symbol4.Image = Nothing
        Me.btnS4_T_Symbol4.Name = "btnS4_T_Symbol4"
        Me.btnS4_T_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol5, "btnS4_T_Symbol5")
        Me.btnS4_T_Symbol5.Image = Nothing
        Me.btnS4_T_Symbol5.Name = "btnS4_T_Symbol5"
        Me.btnS4_T_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol6, "btnS4_T_Symbol6")
        Me.btnS4_T_Symbol6.Image = Nothing
        Me.btnS4_T_Symbol6.Name = "btnS4_T_Symbol6"
        Me.btnS4_T_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol7, "btnS4_T_Symbol7")
        Me.btnS4_T_Symbol7.Image = Nothing
        Me.btnS4_T_Symbol7.Name = "btnS4_T_Symbol7"
        Me.btnS4_T_Symbol7.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol8, "btnS4_T_Symbol8")
        Me.btnS4_T_Symbol8.Image = Nothing
        Me.btnS4_T_Symbol8.Name = "btnS4_T_Symbol8"
        Me.btnS4_T_Symbol8.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol9, "btnS4_T_Symbol9")
        Me.btnS4_T_Symbol9.Image = Nothing
        Me.btnS4_T_Symbol9.Name = "btnS4_T_Symbol9"
        Me.btnS4_T_Symbol9.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol10, "btnS4_T_Symbol10")
        Me.btnS4_T_Symbol10.Image = Nothing
        Me.btnS4_T_Symbol10.Name = "btnS4_T_Symbol10"
        Me.btnS4_T_Symbol10.Tag = Nothing
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol11)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol12)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol13)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol14)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol15)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol16)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol17)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol18)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol19)
        Me.ButtonGroup35.Items.Add(Me.btnS4_T_Symbol20)
        Me.ButtonGroup35.Name = "ButtonGroup35"
        Me.ButtonGroup35.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol11, "btnS4_T_Symbol11")
        Me.btnS4_T_Symbol11.Image = Nothing
        Me.btnS4_T_Symbol11.Name = "btnS4_T_Symbol11"
        Me.btnS4_T_Symbol11.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol12, "btnS4_T_Symbol12")
        Me.btnS4_T_Symbol12.Image = Nothing
        Me.btnS4_T_Symbol12.Name = "btnS4_T_Symbol12"
        Me.btnS4_T_Symbol12.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol13, "btnS4_T_Symbol13")
        Me.btnS4_T_Symbol13.Image = Nothing
        Me.btnS4_T_Symbol13.Name = "btnS4_T_Symbol13"
        Me.btnS4_T_Symbol13.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol14, "btnS4_T_Symbol14")
        Me.btnS4_T_Symbol14.Image = Nothing
        Me.btnS4_T_Symbol14.Name = "btnS4_T_Symbol14"
        Me.btnS4_T_Symbol14.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol15, "btnS4_T_Symbol15")
        Me.btnS4_T_Symbol15.Image = Nothing
        Me.btnS4_T_Symbol15.Name = "btnS4_T_Symbol15"
        Me.btnS4_T_Symbol15.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol16, "btnS4_T_Symbol16")
        Me.btnS4_T_Symbol16.Image = Nothing
        Me.btnS4_T_Symbol16.Name = "btnS4_T_Symbol16"
        Me.btnS4_T_Symbol16.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol17, "btnS4_T_Symbol17")
        Me.btnS4_T_Symbol17.Image = Nothing
        Me.btnS4_T_Symbol17.Name = "btnS4_T_Symbol17"
        Me.btnS4_T_Symbol17.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol18, "btnS4_T_Symbol18")
        Me.btnS4_T_Symbol18.Image = Nothing
        Me.btnS4_T_Symbol18.Name = "btnS4_T_Symbol18"
        Me.btnS4_T_Symbol18.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol19, "btnS4_T_Symbol19")
        Me.btnS4_T_Symbol19.Image = Nothing
        Me.btnS4_T_Symbol19.Name = "btnS4_T_Symbol19"
        Me.btnS4_T_Symbol19.Tag = Nothing
        resources.ApplyResources(Me.btnS4_T_Symbol20, "btnS4_T_Symbol20")
        Me.btnS4_T_Symbol20.Image = Nothing
        Me.btnS4_T_Symbol20.Name = "btnS4_T_Symbol20"
        Me.btnS4_T_Symbol20.Tag = Nothing
        Me.ButtonGroup36.Items.Add(Me.btnS4_T_Symbol21)
    End Sub

End Class
