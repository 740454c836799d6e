Partial Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.btnS5_Symbol52.Image = Nothing
        Me.btnS5_Symbol52.Name = "btnS5_Symbol52"
        Me.btnS5_Symbol52.ShowImage = True
        Me.btnS5_Symbol52.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol53, "btnS5_Symbol53")
        Me.btnS5_Symbol53.Image = Nothing
        Me.btnS5_Symbol53.Name = "btnS5_Symbol53"
        Me.btnS5_Symbol53.ShowImage = True
        Me.btnS5_Symbol53.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol54, "btnS5_Symbol54")
        Me.btnS5_Symbol54.Image = Nothing
        Me.btnS5_Symbol54.Name = "btnS5_Symbol54"
        Me.btnS5_Symbol54.ShowImage = True
        Me.btnS5_Symbol54.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol55, "btnS5_Symbol55")
        Me.btnS5_Symbol55.Image = Nothing
        Me.btnS5_Symbol55.Name = "btnS5_Symbol55"
        Me.btnS5_Symbol55.ShowImage = True
        Me.btnS5_Symbol55.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol56, "btnS5_Symbol56")
        Me.btnS5_Symbol56.Image = Nothing
        Me.btnS5_Symbol56.Name = "btnS5_Symbol56"
        Me.btnS5_Symbol56.ShowImage = True
        Me.btnS5_Symbol56.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol57, "btnS5_Symbol57")
        Me.btnS5_Symbol57.Image = Nothing
        Me.btnS5_Symbol57.Name = "btnS5_Symbol57"
        Me.btnS5_Symbol57.ShowImage = True
        Me.btnS5_Symbol57.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol58, "btnS5_Symbol58")
        Me.btnS5_Symbol58.Image = Nothing
        Me.btnS5_Symbol58.Name = "btnS5_Symbol58"
        Me.btnS5_Symbol58.ShowImage = True
        Me.btnS5_Symbol58.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol59, "btnS5_Symbol59")
        Me.btnS5_Symbol59.Image = Nothing
        Me.btnS5_Symbol59.Name = "btnS5_Symbol59"
        Me.btnS5_Symbol59.ShowImage = True
        Me.btnS5_Symbol59.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol60, "btnS5_Symbol60")
        Me.btnS5_Symbol60.Image = Nothing
        Me.btnS5_Symbol60.Name = "btnS5_Symbol60"
        Me.btnS5_Symbol60.ShowImage = True
        Me.btnS5_Symbol60.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol61, "btnS5_Symbol61")
        Me.btnS5_Symbol61.Image = Nothing
        Me.btnS5_Symbol61.Name = "btnS5_Symbol61"
        Me.btnS5_Symbol61.ShowImage = True
        Me.btnS5_Symbol61.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol62, "btnS5_Symbol62")
        Me.btnS5_Symbol62.Image = Nothing
        Me.btnS5_Symbol62.Name = "btnS5_Symbol62"
        Me.btnS5_Symbol62.ShowImage = True
        Me.btnS5_Symbol62.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol63, "btnS5_Symbol63")
        Me.btnS5_Symbol63.Image = Nothing
        Me.btnS5_Symbol63.Name = "btnS5_Symbol63"
        Me.btnS5_Symbol63.ShowImage = True
        Me.btnS5_Symbol63.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol64, "btnS5_Symbol64")
        Me.btnS5_Symbol64.Image = Nothing
        Me.btnS5_Symbol64.Name = "btnS5_Symbol64"
        Me.btnS5_Symbol64.ShowImage = True
        Me.btnS5_Symbol64.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol65, "btnS5_Symbol65")
        Me.btnS5_Symbol65.Image = Nothing
        Me.btnS5_Symbol65.Name = "btnS5_Symbol65"
        Me.btnS5_Symbol65.ShowImage = True
        Me.btnS5_Symbol65.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol66, "btnS5_Symbol66")
        Me.btnS5_Symbol66.Image = Nothing
        Me.btnS5_Symbol66.Name = "btnS5_Symbol66"
        Me.btnS5_Symbol66.ShowImage = True
        Me.btnS5_Symbol66.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol67, "btnS5_Symbol67")
        Me.btnS5_Symbol67.Image = Nothing
        Me.btnS5_Symbol67.Name = "btnS5_Symbol67"
        Me.btnS5_Symbol67.ShowImage = True
        Me.btnS5_Symbol67.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol68, "btnS5_Symbol68")
        Me.btnS5_Symbol68.Image = Nothing
        Me.btnS5_Symbol68.Name = "btnS5_Symbol68"
        Me.btnS5_Symbol68.ShowImage = True
        Me.btnS5_Symbol68.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol69, "btnS5_Symbol69")
        Me.btnS5_Symbol69.Image = Nothing
        Me.btnS5_Symbol69.Name = "btnS5_Symbol69"
        Me.btnS5_Symbol69.ShowImage = True
        Me.btnS5_Symbol69.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol70, "btnS5_Symbol70")
        Me.btnS5_Symbol70.Image = Nothing
        Me.btnS5_Symbol70.Name = "btnS5_Symbol70"
        Me.btnS5_Symbol70.ShowImage = True
        Me.btnS5_Symbol70.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol71, "btnS5_Symbol71")
        Me.btnS5_Symbol71.Image = Nothing
        Me.btnS5_Symbol71.Name = "btnS5_Symbol71"
        Me.btnS5_Symbol71.ShowImage = True
        Me.btnS5_Symbol71.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol72, "btnS5_Symbol72")
        Me.btnS5_Symbol72.Image = Nothing
        Me.btnS5_Symbol72.Name = "btnS5_Symbol72"
        Me.btnS5_Symbol72.ShowImage = True
        Me.btnS5_Symbol72.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol73, "btnS5_Symbol73")
        Me.btnS5_Symbol73.Image = Nothing
        Me.btnS5_Symbol73.Name = "btnS5_Symbol73"
        Me.btnS5_Symbol73.ShowImage = True
        Me.btnS5_Symbol73.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol74, "btnS5_Symbol74")
        Me.btnS5_Symbol74.Image = Nothing
        Me.btnS5_Symbol74.Name = "btnS5_Symbol74"
        Me.btnS5_Symbol74.ShowImage = True
        Me.btnS5_Symbol74.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol75, "btnS5_Symbol75")
        Me.btnS5_Symbol75.Image = Nothing
        Me.btnS5_Symbol75.Name = "btnS5_Symbol75"
        Me.btnS5_Symbol75.ShowImage = True
        Me.btnS5_Symbol75.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol76, "btnS5_Symbol76")
        Me.btnS5_Symbol76.Image = Nothing
        Me.btnS5_Symbol76.Name = "btnS5_Symbol76"
        Me.btnS5_Symbol76.ShowImage = True
        Me.btnS5_Symbol76.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol77, "btnS5_Symbol77")
        Me.btnS5_Symbol77.Image = Nothing
        Me.btnS5_Symbol77.Name = "btnS5_Symbol77"
        Me.btnS5_Symbol77.ShowImage = True
        Me.btnS5_Symbol77.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol78, "btnS5_Symbol78")
        Me.btnS5_Symbol78.Image = Nothing
        Me.btnS5_Symbol78.Name = "btnS5_Symbol78"
        Me.btnS5_Symbol78.ShowImage = True
        Me.btnS5_Symbol78.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol79, "btnS5_Symbol79")
        Me.btnS5_Symbol79.Image = Nothing
        Me.btnS5_Symbol79.Name = "btnS5_Symbol79"
        Me.btnS5_Symbol79.ShowImage = True
        Me.btnS5_Symbol79.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol80, "btnS5_Symbol80")
        Me.btnS5_Symbol80.Image = Nothing
        Me.btnS5_Symbol80.Name = "btnS5_Symbol80"
        Me.btnS5_Symbol80.ShowImage = True
        Me.btnS5_Symbol80.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol81, "btnS5_Symbol81")
        Me.btnS5_Symbol81.Image = Nothing
        Me.btnS5_Symbol81.Name = "btnS5_Symbol81"
        Me.btnS5_Symbol81.ShowImage = True
        Me.btnS5_Symbol81.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol82, "btnS5_Symbol82")
        Me.btnS5_Symbol82.Image = Nothing
        Me.btnS5_Symbol82.Name = "btnS5_Symbol82"
        Me.btnS5_Symbol82.ShowImage = True
        Me.btnS5_Symbol82.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol83, "btnS5_Symbol83")
        Me.btnS5_Symbol83.Image = Nothing
        Me.btnS5_Symbol83.Name = "btnS5_Symbol83"
        Me.btnS5_Symbol83.ShowImage = True
        Me.btnS5_Symbol83.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol84, "btnS5_Symbol84")
        Me.btnS5_Symbol84.Image = Nothing
        Me.btnS5_Symbol84.Name = "btnS5_Symbol84"
        Me.btnS5_Symbol84.ShowImage = True
        Me.btnS5_Symbol84.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol85, "btnS5_Symbol85")
        Me.btnS5_Symbol85.Image = Nothing
        Me.btnS5_Symbol85.Name = "btnS5_Symbol85"
        Me.btnS5_Symbol85.ShowImage = True
        Me.btnS5_Symbol85.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol86, "btnS5_Symbol86")
        Me.btnS5_Symbol86.Image = Nothing
        Me.btnS5_Symbol86.Name = "btnS5_Symbol86"
        Me.btnS5_Symbol86.ShowImage = True
        Me.btnS5_Symbol86.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol87, "btnS5_Symbol87")
        Me.btnS5_Symbol87.Image = Nothing
        Me.btnS5_Symbol87.Name = "btnS5_Symbol87"
        Me.btnS5_Symbol87.ShowImage = True
        Me.btnS5_Symbol87.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol88, "btnS5_Symbol88")
        Me.btnS5_Symbol88.Image = Nothing
        Me.btnS5_Symbol88.Name = "btnS5_Symbol88"
        Me.btnS5_Symbol88.ShowImage = True
        Me.btnS5_Symbol88.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol89, "btnS5_Symbol89")
        Me.btnS5_Symbol89.Image = Nothing
        Me.btnS5_Symbol89.Name = "btnS5_Symbol89"
        Me.btnS5_Symbol89.ShowImage = True
        Me.btnS5_Symbol89.Tag = Nothing
        resources.ApplyResources(Me.btnS5_Symbol90, "btnS5_Symbol90")
        Me.btnS5_Symbol90.Image = Nothing
        Me.btnS5_Symbol90.Name = "btnS5_Symbol90"
        Me.btnS5_Symbol90.ShowImage = True
        Me.btnS5_Symbol90.Tag = Nothing
        resources.ApplyResources(Me.tglSymbol, "tglSymbol")
        Me.tglSymbol.Image = Nothing
        Me.tglSymbol.Name = "tglSymbol"
        Me.tglSymbol.ShowImage = True
        Me.tglSymbol.Tag = Nothing
        Me.tgrpCustom.Items.Add(Me.bxStyle)
        resources.ApplyResources(Me.tgrpCustom, "tgrpCustom")
        Me.tgrpCustom.Name = "tgrpCustom"
        Me.tgrpCustom.Tag = Nothing
        Me.bxStyle.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.bxStyle.Items.Add(Me.Box11)
        Me.bxStyle.Items.Add(Me.Box12)
        Me.bxStyle.Items.Add(Me.Box13)
        Me.bxStyle.Items.Add(Me.Box14)
        Me.bxStyle.Items.Add(Me.Box15)
        Me.bxStyle.Items.Add(Me.Box16)
        Me.bxStyle.Name = "bxStyle"
        Me.bxStyle.Tag = Nothing
        Me.Box11.Items.Add(Me.bgrpCustom1)
        Me.Box11.Name = "Box11"
        Me.Box11.Tag = Nothing
        Me.bgrpCustom1.Items.Add(Me.btnCustom1)
        Me.bgrpCustom1.Items.Add(Me.btnCustom2)
        Me.bgrpCustom1.Items.Add(Me.btnCustom3)
        Me.bgrpCustom1.Items.Add(Me.btnCustom4)
        Me.bgrpCustom1.Items.Add(Me.btnCustom5)
        Me.bgrpCustom1.Name = "bgrpCustom1"
        Me.bgrpCustom1.Tag = Nothing
        resources.ApplyResources(Me.btnCustom1, "btnCustom1")
        Me.btnCustom1.Image = Nothing
        Me.btnCustom1.Name = "btnCustom1"
        Me.btnCustom1.ShowImage = True
        Me.btnCustom1.ShowLabel = False
        Me.btnCustom1.Tag = Nothing
        resources.ApplyResources(Me.btnCustom2, "btnCustom2")
        Me.btnCustom2.Image = Nothing
        Me.btnCustom2.Name = "btnCustom2"
        Me.btnCustom2.ShowImage = True
        Me.btnCustom2.ShowLabel = False
        Me.btnCustom2.Tag = Nothing
        resources.ApplyResources(Me.btnCustom3, "btnCustom3")
        Me.btnCustom3.Image = Nothing
        Me.btnCustom3.Name = "btnCustom3"
        Me.btnCustom3.ShowImage = True
        Me.btnCustom3.ShowLabel = False
        Me.btnCustom3.Tag = Nothing
        resources.ApplyResources(Me.btnCustom4, "btnCustom4")
        Me.btnCustom4.Image = Nothing
        Me.btnCustom4.Name = "btnCustom4"
        Me.btnCustom4.ShowImage = True
        Me.btnCustom4.ShowLabel = False
        Me.btnCustom4.Tag = Nothing
        resources.ApplyResources(Me.btnCustom5, "btnCustom5")
        Me.btnCustom5.Image = Nothing
        Me.btnCustom5.Name = "btnCustom5"
        Me.btnCustom5.ShowImage = True
        Me.btnCustom5.ShowLabel = False
        Me.btnCustom5.Tag = Nothing
        Me.Box12.Items.Add(Me.bgrpCustom2)
        Me.Box12.Name = "Box12"
        Me.Box12.Tag = Nothing
        Me.bgrpCustom2.Items.Add(Me.btnCustom6)
        Me.bgrpCustom2.Items.Add(Me.btnCustom7)
        Me.bgrpCustom2.Items.Add(Me.btnCustom8)
        Me.bgrpCustom2.Items.Add(Me.btnCustom9)
        Me.bgrpCustom2.Items.Add(Me.btnCustom10)
        Me.bgrpCustom2.Name = "bgrpCustom2"
        Me.bgrpCustom2.Tag = Nothing
        resources.ApplyResources(Me.btnCustom6, "btnCustom6")
        Me.btnCustom6.Image = Nothing
        Me.btnCustom6.Name = "btnCustom6"
        Me.btnCustom6.ShowImage = True
        Me.btnCustom6.ShowLabel = False
        Me.btnCustom6.Tag = Nothing
        resources.ApplyResources(Me.btnCustom7, "btnCustom7")
        Me.btnCustom7.Image = Nothing
        Me.btnCustom7.Name = "btnCustom7"
        Me.btnCustom7.ShowImage = True
        Me.btnCustom7.ShowLabel = False
        Me.btnCustom7.Tag = Nothing
        resources.ApplyResources(Me.btnCustom8, "btnCustom8")
        Me.btnCustom8.Image = Nothing
        Me.btnCustom8.Name = "btnCustom8"
        Me.btnCustom8.ShowImage = True
        Me.btnCustom8.ShowLabel = False
        Me.btnCustom8.Tag = Nothing
        resources.ApplyResources(Me.btnCustom9, "btnCustom9")
        Me.btnCustom9.Image = Nothing
        Me.btnCustom9.Name = "btnCustom9"
        Me.btnCustom9.ShowImage = True
        Me.btnCustom9.ShowLabel = False
        Me.btnCustom9.Tag = Nothing
        resources.ApplyResources(Me.btnCustom10, "btnCustom10")
        Me.btnCustom10.Image = Nothing
        Me.btnCustom10.Name = "btnCustom10"
        Me.btnCustom10.ShowImage = True
        Me.btnCustom10.ShowLabel = False
        Me.btnCustom10.Tag = Nothing
        Me.Box13.Items.Add(Me.bgrpCustom3)
        Me.Box13.Name = "Box13"
        Me.Box13.Tag = Nothing
        Me.bgrpCustom3.Items.Add(Me.btnCustom11)
        Me.bgrpCustom3.Items.Add(Me.btnCustom12)
        Me.bgrpCustom3.Items.Add(Me.btnCustom13)
        Me.bgrpCustom3.Items.Add(Me.btnCustom14)
        Me.bgrpCustom3.Items.Add(Me.btnCustom15)
        Me.bgrpCustom3.Name = "bgrpCustom3"
        Me.bgrpCustom3.Tag = Nothing
        resources.ApplyResources(Me.btnCustom11, "btnCustom11")
        Me.btnCustom11.Image = Nothing
        Me.btnCustom11.Name = "btnCustom11"
        Me.btnCustom11.ShowImage = True
        Me.btnCustom11.ShowLabel = False
        Me.btnCustom11.Tag = Nothing
        resources.ApplyResources(Me.btnCustom12, "btnCustom12")
        Me.btnCustom12.Image = Nothing
        Me.btnCustom12.Name = "btnCustom12"
        Me.btnCustom12.ShowImage = True
        Me.btnCustom12.ShowLabel = False
        Me.btnCustom12.Tag = Nothing
        resources.ApplyResources(Me.btnCustom13, "btnCustom13")
        Me.btnCustom13.Image = Nothing
        Me.btnCustom13.Name = "btnCustom13"
        Me.btnCustom13.ShowImage = True
        Me.btnCustom13.ShowLabel = False
        Me.btnCustom13.Tag = Nothing
        resources.ApplyResources(Me.btnCustom14, "btnCustom14")
        Me.btnCustom14.Image = Nothing
        Me.btnCustom14.Name = "btnCustom14"
        Me.btnCustom14.ShowImage = True
        Me.btnCustom14.ShowLabel = False
        Me.btnCustom14.Tag = Nothing
        resources.ApplyResources(Me.btnCustom15, "btnCustom15")
        Me.btnCustom15.Image = Nothing
        Me.btnCustom15.Name = "btnCustom15"
        Me.btnCustom15.ShowImage = True
        Me.btnCustom15.ShowLabel = False
        Me.btnCustom15.Tag = Nothing
        Me.Box14.Items.Add(Me.bgrpCustom4)
        Me.Box14.Name = "Box14"
        Me.Box14.Tag = Nothing
        Me.bgrpCustom4.Items.Add(Me.btnCustom16)
        Me.bgrpCustom4.Items.Add(Me.btnCustom17)
        Me.bgrpCustom4.Items.Add(Me.btnCustom18)
        Me.bgrpCustom4.Items.Add(Me.btnCustom19)
        Me.bgrpCustom4.Items.Add(Me.btnCustom20)
        Me.bgrpCustom4.Name = "bgrpCustom4"
        Me.bgrpCustom4.Tag = Nothing
        resources.ApplyResources(Me.btnCustom16, "btnCustom16")
        Me.btnCustom16.Image = Nothing
        Me.btnCustom16.Name = "btnCustom16"
        Me.btnCustom16.ShowImage = True
        Me.btnCustom16.ShowLabel = False
        Me.btnCustom16.Tag = Nothing
        resources.ApplyResources(Me.btnCustom17, "btnCustom17")
        Me.btnCustom17.Image = Nothing
        Me.btnCustom17.Name = "btnCustom17"
        Me.btnCustom17.ShowImage = True
        Me.btnCustom17.ShowLabel = False
        Me.btnCustom17.Tag = Nothing
        resources.ApplyResources(Me.btnCustom18, "btnCustom18")
        Me.btnCustom18.Image = Nothing
        Me.btnCustom18.Name = "btnCustom18"
        Me.btnCustom18.ShowImage = True
        Me.btnCustom18.ShowLabel = False
        Me.btnCustom18.Tag = Nothing
        resources.ApplyResources(Me.btnCustom19, "btnCustom19")
        Me.btnCustom19.Image = Nothing
        Me.btnCustom19.Name = "btnCustom19"
        Me.btnCustom19.ShowImage = True
        Me.btnCustom19.ShowLabel = False
        Me.btnCustom19.Tag = Nothing
        resources.ApplyResources(Me.btnCustom20, "btnCustom20")
        Me.btnCustom20.Image = Nothing
        Me.btnCustom20.Name = "btnCustom20"
        Me.btnCustom20.ShowImage = True
        Me.btnCustom20.ShowLabel = False
        Me.btnCustom20.Tag = Nothing
        Me.Box15.Items.Add(Me.bgrpCustom5)
        Me.Box15.Name = "Box15"
        Me.Box15.Tag = Nothing
        Me.bgrpCustom5.Items.Add(Me.btnCustom21)
        Me.bgrpCustom5.Items.Add(Me.btnCustom22)
        Me.bgrpCustom5.Items.Add(Me.btnCustom23)
        Me.bgrpCustom5.Items.Add(Me.btnCustom24)
        Me.bgrpCustom5.Items.Add(Me.btnCustom25)
        Me.bgrpCustom5.Name = "bgrpCustom5"
        Me.bgrpCustom5.Tag = Nothing
        resources.ApplyResources(Me.btnCustom21, "btnCustom21")
        Me.btnCustom21.Image = Nothing
        Me.btnCustom21.Name = "btnCustom21"
        Me.btnCustom21.ShowImage = True
        Me.btnCustom21.ShowLabel = False
        Me.btnCustom21.Tag = Nothing
        resources.ApplyResources(Me.btnCustom22, "btnCustom22")
        Me.btnCustom22.Image = Nothing
        Me.btnCustom22.Name = "btnCustom22"
        Me.btnCustom22.ShowImage = True
        Me.btnCustom22.ShowLabel = False
        Me.btnCustom22.Tag = Nothing
        resources.ApplyResources(Me.btnCustom23, "btnCustom23")
        Me.btnCustom23.Image = Nothing
        Me.btnCustom23.Name = "btnCustom23"
        Me.btnCustom23.ShowImage = True
        Me.btnCustom23.ShowLabel = False
        Me.btnCustom23.Tag = Nothing
        resources.ApplyResources(Me.btnCustom24, "btnCustom24")
        Me.btnCustom24.Image = Nothing
        Me.btnCustom24.Name = "btnCustom24"
        Me.btnCustom24.ShowImage = True
        Me.btnCustom24.ShowLabel = False
        Me.btnCustom24.Tag = Nothing
        resources.ApplyResources(Me.btnCustom25, "btnCustom25")
        Me.btnCustom25.Image = Nothing
        Me.btnCustom25.Name = "btnCustom25"
        Me.btnCustom25.ShowImage = True
        Me.btnCustom25.ShowLabel = False
        Me.btnCustom25.Tag = Nothing
        Me.Box16.Items.Add(Me.bgrpCustom6)
        Me.Box16.Name = "Box16"
        Me.Box16.Tag = Nothing
        Me.bgrpCustom6.Items.Add(Me.btnCustom26)
        Me.bgrpCustom6.Items.Add(Me.btnCustom27)
        Me.bgrpCustom6.Items.Add(Me.btnCustom28)
        Me.bgrpCustom6.Items.Add(Me.btnCustom29)
        Me.bgrpCustom6.Items.Add(Me.btnCustom30)
        Me.bgrpCustom6.Name = "bgrpCustom6"
        Me.bgrpCustom6.Tag = Nothing
        resources.ApplyResources(Me.btnCustom26, "btnCustom26")
        Me.btnCustom26.Image = Nothing
        Me.btnCustom26.Name = "btnCustom26"
        Me.btnCustom26.ShowImage = True
        Me.btnCustom26.ShowLabel = False
        Me.btnCustom26.Tag = Nothing
        resources.ApplyResources(Me.btnCustom27, "btnCustom27")
        Me.btnCustom27.Image = Nothing
        Me.btnCustom27.Name = "btnCustom27"
        Me.btnCustom27.ShowImage = True
        Me.btnCustom27.ShowLabel = False
        Me.btnCustom27.Tag = Nothing
        resources.ApplyResources(Me.btnCustom28, "btnCustom28")
        Me.btnCustom28.Image = Nothing
        Me.btnCustom28.Name = "btnCustom28"
        Me.btnCustom28.ShowImage = True
        Me.btnCustom28.ShowLabel = False
        Me.btnCustom28.Tag = Nothing
        resources.ApplyResources(Me.btnCustom29, "btnCustom29")
        Me.btnCustom29.Image = Nothing
        Me.btnCustom29.Name = "btnCustom29"
        Me.btnCustom29.ShowImage = True
        Me.btnCustom29.ShowLabel = False
        Me.btnCustom29.Tag = Nothing
        resources.ApplyResources(Me.btnCustom30, "btnCustom30")
        Me.btnCustom30.Image = Nothing
        Me.btnCustom30.Name = "btnCustom30"
        Me.btnCustom30.ShowImage = True
        Me.btnCustom30.ShowLabel = False
        Me.btnCustom30.Tag = Nothing
        Me.tgrpChecker.Items.Add(Me.btnChecker1)
        Me.tgrpChecker.Items.Add(Me.btnChecker2)
        Me.tgrpChecker.Items.Add(Me.btnChecker3)
        Me.tgrpChecker.Items.Add(Me.btnChecker4)
        Me.tgrpChecker.Items.Add(Me.btnChecker5)
        resources.ApplyResources(Me.tgrpChecker, "tgrpChecker")
        Me.tgrpChecker.Name = "tgrpChecker"
        Me.tgrpChecker.Tag = Nothing
        Me.btnChecker1.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnChecker1, "btnChecker1")
        Me.btnChecker1.Image = Nothing
        Me.btnChecker1.Name = "btnChecker1"
        Me.btnChecker1.ShowImage = True
        Me.btnChecker1.Tag = Nothing
        Me.btnChecker2.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnChecker2, "btnChecker2")
        Me.btnChecker2.Image = Nothing
        Me.btnChecker2.Name = "btnChecker2"
        Me.btnChecker2.ShowImage = True
        Me.btnChecker2.Tag = Nothing
        Me.btnChecker3.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnChecker3, "btnChecker3")
        Me.btnChecker3.Image = Nothing
        Me.btnChecker3.Name = "btnChecker3"
        Me.btnChecker3.ShowImage = True
        Me.btnChecker3.Tag = Nothing
        Me.btnChecker4.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnChecker4, "btnChecker4")
        Me.btnChecker4.Image = Nothing
        Me.btnChecker4.Name = "btnChecker4"
        Me.btnChecker4.ShowImage = True
        Me.btnChecker4.Tag = Nothing
        Me.btnChecker5.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnChecker5, "btnChecker5")
        Me.btnChecker5.Image = Nothing
        Me.btnChecker5.Name = "btnChecker5"
        Me.btnChecker5.ShowImage = True
        Me.btnChecker5.Tag = Nothing
        resources.ApplyResources(Me.mbTemplateAdmin, "mbTemplateAdmin")
        Me.mbTemplateAdmin.Dynamic = True
        Me.mbTemplateAdmin.Image = Nothing
        Me.mbTemplateAdmin.Items.Add(Me.btnNewConfig)
        Me.mbTemplateAdmin.Items.Add(Me.btnEditConfig)
        Me.mbTemplateAdmin.Items.Add(Me.btnViewConfig)
        Me.mbTemplateAdmin.Items.Add(Me.btnUpload)
        Me.mbTemplateAdmin.Items.Add(Me.btnHelp)
        Me.mbTemplateAdmin.Items.Add(Me.btnAbort)
        Me.mbTemplateAdmin.Items.Add(Me.btnLanguage)
        Me.mbTemplateAdmin.Items.Add(Me.btnTest)
        Me.mbTemplateAdmin.ItemSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.mbTemplateAdmin.Name = "mbTemplateAdmin"
        Me.mbTemplateAdmin.OfficeImageId = "ControlsGallery"
        Me.mbTemplateAdmin.ShowImage = True
        Me.mbTemplateAdmin.Tag = Nothing
        Me.btnNewConfig.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnNewConfig, "btnNewConfig")
        Me.btnNewConfig.Image = Nothing
        Me.btnNewConfig.Name = "btnNewConfig"
        Me.btnNewConfig.OfficeImageId = "FormRegionMenu"
        Me.btnNewConfig.ShowImage = True
        Me.btnNewConfig.Tag = Nothing
        Me.btnEditConfig.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnEditConfig, "btnEditConfig")
        Me.btnEditConfig.Image = Nothing
        Me.btnEditConfig.Name = "btnEditConfig"
        Me.btnEditConfig.OfficeImageId = "PageMenu"
        Me.btnEditConfig.ShowImage = True
        Me.btnEditConfig.Tag = Nothing
        Me.btnViewConfig.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnViewConfig, "btnViewConfig")
        Me.btnViewConfig.Image = Nothing
        Me.btnViewConfig.Name = "btnViewConfig"
        Me.btnViewConfig.OfficeImageId = "DocumentPanelTemplate"
        Me.btnViewConfig.ShowImage = True
        Me.btnViewConfig.Tag = Nothing
        Me.btnUpload.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnUpload, "btnUpload")
        Me.btnUpload.Image = Nothing
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.OfficeImageId = "MenuPublish"
        Me.btnUpload.ShowImage = True
        Me.btnUpload.Tag = Nothing
        Me.btnHelp.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Image = Nothing
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.ShowImage = True
        Me.btnHelp.Tag = Nothing
        Me.btnAbort.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnAbort, "btnAbort")
        Me.btnAbort.Image = Nothing
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.OfficeImageId = "Help"
        Me.btnAbort.ShowImage = True
        Me.btnAbort.Tag = Nothing
        Me.btnLanguage.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnLanguage, "btnLanguage")
        Me.btnLanguage.Image = Nothing
        Me.btnLanguage.Name = "btnLanguage"
        Me.btnLanguage.OfficeImageId = "EncodingMenu"
        Me.btnLanguage.ShowImage = True
        Me.btnLanguage.Tag = Nothing
        Me.btnTest.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Image = Nothing
        Me.btnTest.Name = "btnTest"
        Me.btnTest.ShowImage = True
        Me.btnTest.Tag = Nothing
        Me.tabSymbolUnit.Groups.Add(Me.grpSymbols1)
        Me.tabSymbolUnit.Groups.Add(Me.grpSymbols2)
        Me.tabSymbolUnit.Groups.Add(Me.grpSymbols3)
        Me.tabSymbolUnit.Groups.Add(Me.grpSymbols4)
        Me.tabSymbolUnit.Groups.Add(Me.grpSymbols5)
        resources.ApplyResources(Me.tabSymbolUnit, "tabSymbolUnit")
        Me.tabSymbolUnit.Name = "tabSymbolUnit"
        Me.tabSymbolUnit.Tag = Nothing
        Me.grpSymbols1.Items.Add(Me.bgrp1)
        Me.grpSymbols1.Items.Add(Me.bgrp2)
        Me.grpSymbols1.Items.Add(Me.bgrp3)
        Me.grpSymbols1.Items.Add(Me.bgrp4)
        Me.grpSymbols1.Items.Add(Me.bgrp5)
        Me.grpSymbols1.Items.Add(Me.bgrp6)
        Me.grpSymbols1.Items.Add(Me.bgrp7)
        Me.grpSymbols1.Items.Add(Me.bgrp8)
        Me.grpSymbols1.Items.Add(Me.bgrp9)
        resources.ApplyResources(Me.grpSymbols1, "grpSymbols1")
        Me.grpSymbols1.Name = "grpSymbols1"
        Me.grpSymbols1.Tag = Nothing
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol1)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol2)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol3)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol4)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol5)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol6)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol7)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol8)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol9)
        Me.bgrp1.Items.Add(Me.btnS1_T_Symbol10)
        Me.bgrp1.Name = "bgrp1"
        Me.bgrp1.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol1, "btnS1_T_Symbol1")
        Me.btnS1_T_Symbol1.Image = Nothing
        Me.btnS1_T_Symbol1.Name = "btnS1_T_Symbol1"
        Me.btnS1_T_Symbol1.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol2, "btnS1_T_Symbol2")
        Me.btnS1_T_Symbol2.Image = Nothing
        Me.btnS1_T_Symbol2.Name = "btnS1_T_Symbol2"
        Me.btnS1_T_Symbol2.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol3, "btnS1_T_Symbol3")
        Me.btnS1_T_Symbol3.Image = Nothing
        Me.btnS1_T_Symbol3.Name = "btnS1_T_Symbol3"
        Me.btnS1_T_Symbol3.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol4, "btnS1_T_Symbol4")
        Me.btnS1_T_Symbol4.Image = Nothing
        Me.btnS1_T_Symbol4.Name = "btnS1_T_Symbol4"
        Me.btnS1_T_Symbol4.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol5, "btnS1_T_Symbol5")
        Me.btnS1_T_Symbol5.Image = Nothing
        Me.btnS1_T_Symbol5.Name = "btnS1_T_Symbol5"
        Me.btnS1_T_Symbol5.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol6, "btnS1_T_Symbol6")
        Me.btnS1_T_Symbol6.Image = Nothing
        Me.btnS1_T_Symbol6.Name = "btnS1_T_Symbol6"
        Me.btnS1_T_Symbol6.Tag = Nothing
        resources.ApplyResources(Me.btnS1_T_Symbol7, "btnS1_T_Symbol7")
        Me.btnS1_T_Symbol7.Image = Nothing
    End Sub
End Class
