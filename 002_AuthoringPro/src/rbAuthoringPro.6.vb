Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rbAuthoringPro))
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading8)
        Me.bgrpHeadingStyle.Items.Add(Me.btnHeading9)
        Me.bgrpHeadingStyle.Name = "bgrpHeadingStyle"
        Me.bgrpHeadingStyle.Tag = Nothing
        resources.ApplyResources(Me.btnHeading1, "btnHeading1")
        Me.btnHeading1.Image = Nothing
        Me.btnHeading1.Name = "btnHeading1"
        Me.btnHeading1.ShowImage = True
        Me.btnHeading1.ShowLabel = False
        Me.btnHeading1.Tag = Nothing
        resources.ApplyResources(Me.btnHeading2, "btnHeading2")
        Me.btnHeading2.Image = Nothing
        Me.btnHeading2.Name = "btnHeading2"
        Me.btnHeading2.ShowImage = True
        Me.btnHeading2.ShowLabel = False
        Me.btnHeading2.Tag = Nothing
        resources.ApplyResources(Me.btnHeading3, "btnHeading3")
        Me.btnHeading3.Image = Nothing
        Me.btnHeading3.Name = "btnHeading3"
        Me.btnHeading3.ShowImage = True
        Me.btnHeading3.ShowLabel = False
        Me.btnHeading3.Tag = Nothing
        resources.ApplyResources(Me.btnHeading4, "btnHeading4")
        Me.btnHeading4.Image = Nothing
        Me.btnHeading4.Name = "btnHeading4"
        Me.btnHeading4.ShowImage = True
        Me.btnHeading4.ShowLabel = False
        Me.btnHeading4.Tag = Nothing
        resources.ApplyResources(Me.btnHeading5, "btnHeading5")
        Me.btnHeading5.Image = Nothing
        Me.btnHeading5.Name = "btnHeading5"
        Me.btnHeading5.ShowImage = True
        Me.btnHeading5.ShowLabel = False
        Me.btnHeading5.Tag = Nothing
        resources.ApplyResources(Me.btnHeading6, "btnHeading6")
        Me.btnHeading6.Image = Nothing
        Me.btnHeading6.Name = "btnHeading6"
        Me.btnHeading6.ShowImage = True
        Me.btnHeading6.ShowLabel = False
        Me.btnHeading6.Tag = Nothing
        resources.ApplyResources(Me.btnHeading7, "btnHeading7")
        Me.btnHeading7.Image = Nothing
        Me.btnHeading7.Name = "btnHeading7"
        Me.btnHeading7.ShowImage = True
        Me.btnHeading7.ShowLabel = False
        Me.btnHeading7.Tag = Nothing
        resources.ApplyResources(Me.btnHeading8, "btnHeading8")
        Me.btnHeading8.Image = Nothing
        Me.btnHeading8.Name = "btnHeading8"
        Me.btnHeading8.ShowImage = True
        Me.btnHeading8.ShowLabel = False
        Me.btnHeading8.Tag = Nothing
        resources.ApplyResources(Me.btnHeading9, "btnHeading9")
        Me.btnHeading9.Image = Nothing
        Me.btnHeading9.Name = "btnHeading9"
        Me.btnHeading9.ShowImage = True
        Me.btnHeading9.ShowLabel = False
        Me.btnHeading9.Tag = Nothing
        Me.Box1.Items.Add(Me.bgrpFigureHeadingStyle)
        Me.Box1.Items.Add(Me.bgrpTableHeadingStyle)
        Me.Box1.Items.Add(Me.bgrpAppendixHeadingStyle)
        Me.Box1.Name = "Box1"
        Me.Box1.Tag = Nothing
        Me.bgrpFigureHeadingStyle.Items.Add(Me.btnFigureHeading1)
        Me.bgrpFigureHeadingStyle.Items.Add(Me.btnFigureHeading2)
        Me.bgrpFigureHeadingStyle.Items.Add(Me.btnFigureHeading3)
        Me.bgrpFigureHeadingStyle.Items.Add(Me.btnFigureHeading4)
        Me.bgrpFigureHeadingStyle.Name = "bgrpFigureHeadingStyle"
        Me.bgrpFigureHeadingStyle.Tag = Nothing
        resources.ApplyResources(Me.btnFigureHeading1, "btnFigureHeading1")
        Me.btnFigureHeading1.Image = Nothing
        Me.btnFigureHeading1.Name = "btnFigureHeading1"
        Me.btnFigureHeading1.ShowImage = True
        Me.btnFigureHeading1.ShowLabel = False
        Me.btnFigureHeading1.Tag = Nothing
        resources.ApplyResources(Me.btnFigureHeading2, "btnFigureHeading2")
        Me.btnFigureHeading2.Image = Nothing
        Me.btnFigureHeading2.Name = "btnFigureHeading2"
        Me.btnFigureHeading2.ShowImage = True
        Me.btnFigureHeading2.ShowLabel = False
        Me.btnFigureHeading2.Tag = Nothing
        resources.ApplyResources(Me.btnFigureHeading3, "btnFigureHeading3")
        Me.btnFigureHeading3.Image = Nothing
        Me.btnFigureHeading3.Name = "btnFigureHeading3"
        Me.btnFigureHeading3.ShowImage = True
        Me.btnFigureHeading3.ShowLabel = False
        Me.btnFigureHeading3.Tag = Nothing
        resources.ApplyResources(Me.btnFigureHeading4, "btnFigureHeading4")
        Me.btnFigureHeading4.Image = Nothing
        Me.btnFigureHeading4.Name = "btnFigureHeading4"
        Me.btnFigureHeading4.ShowImage = True
        Me.btnFigureHeading4.ShowLabel = False
        Me.btnFigureHeading4.Tag = Nothing
        Me.bgrpTableHeadingStyle.Items.Add(Me.btnTableHeading1)
        Me.bgrpTableHeadingStyle.Items.Add(Me.btnTableHeading2)
        Me.bgrpTableHeadingStyle.Items.Add(Me.btnTableHeading3)
        Me.bgrpTableHeadingStyle.Items.Add(Me.btnTableHeading4)
        Me.bgrpTableHeadingStyle.Name = "bgrpTableHeadingStyle"
        Me.bgrpTableHeadingStyle.Tag = Nothing
        resources.ApplyResources(Me.btnTableHeading1, "btnTableHeading1")
        Me.btnTableHeading1.Image = Nothing
        Me.btnTableHeading1.Name = "btnTableHeading1"
        Me.btnTableHeading1.ShowImage = True
        Me.btnTableHeading1.ShowLabel = False
        Me.btnTableHeading1.Tag = Nothing
        resources.ApplyResources(Me.btnTableHeading2, "btnTableHeading2")
        Me.btnTableHeading2.Image = Nothing
        Me.btnTableHeading2.Name = "btnTableHeading2"
        Me.btnTableHeading2.ShowImage = True
        Me.btnTableHeading2.ShowLabel = False
        Me.btnTableHeading2.Tag = Nothing
        resources.ApplyResources(Me.btnTableHeading3, "btnTableHeading3")
        Me.btnTableHeading3.Image = Nothing
        Me.btnTableHeading3.Name = "btnTableHeading3"
        Me.btnTableHeading3.ShowImage = True
        Me.btnTableHeading3.ShowLabel = False
        Me.btnTableHeading3.Tag = Nothing
        resources.ApplyResources(Me.btnTableHeading4, "btnTableHeading4")
        Me.btnTableHeading4.Image = Nothing
        Me.btnTableHeading4.Name = "btnTableHeading4"
        Me.btnTableHeading4.ShowImage = True
        Me.btnTableHeading4.ShowLabel = False
        Me.btnTableHeading4.Tag = Nothing
        Me.bgrpAppendixHeadingStyle.Items.Add(Me.btnAppendixHeading1)
        Me.bgrpAppendixHeadingStyle.Items.Add(Me.btnAppendixHeading2)
        Me.bgrpAppendixHeadingStyle.Items.Add(Me.btnAppendixHeading3)
        Me.bgrpAppendixHeadingStyle.Items.Add(Me.btnAppendixHeading4)
        Me.bgrpAppendixHeadingStyle.Name = "bgrpAppendixHeadingStyle"
        Me.bgrpAppendixHeadingStyle.Tag = Nothing
        resources.ApplyResources(Me.btnAppendixHeading1, "btnAppendixHeading1")
        Me.btnAppendixHeading1.Image = Nothing
        Me.btnAppendixHeading1.Name = "btnAppendixHeading1"
        Me.btnAppendixHeading1.ShowImage = True
        Me.btnAppendixHeading1.ShowLabel = False
        Me.btnAppendixHeading1.Tag = Nothing
        resources.ApplyResources(Me.btnAppendixHeading2, "btnAppendixHeading2")
        Me.btnAppendixHeading2.Image = Nothing
        Me.btnAppendixHeading2.Name = "btnAppendixHeading2"
        Me.btnAppendixHeading2.ShowImage = True
        Me.btnAppendixHeading2.ShowLabel = False
        Me.btnAppendixHeading2.Tag = Nothing
        resources.ApplyResources(Me.btnAppendixHeading3, "btnAppendixHeading3")
        Me.btnAppendixHeading3.Image = Nothing
        Me.btnAppendixHeading3.Name = "btnAppendixHeading3"
        Me.btnAppendixHeading3.ShowImage = True
        Me.btnAppendixHeading3.ShowLabel = False
        Me.btnAppendixHeading3.Tag = Nothing
        resources.ApplyResources(Me.btnAppendixHeading4, "btnAppendixHeading4")
        Me.btnAppendixHeading4.Image = Nothing
        Me.btnAppendixHeading4.Name = "btnAppendixHeading4"
        Me.btnAppendixHeading4.ShowImage = True
        Me.btnAppendixHeading4.ShowLabel = False
        Me.btnAppendixHeading4.Tag = Nothing
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading1)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading2)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading3)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading4)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading5)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading6)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading7)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading8)
        Me.bgrpEtcHeadingStyle.Items.Add(Me.btnEtcHeading9)
        Me.bgrpEtcHeadingStyle.Name = "bgrpEtcHeadingStyle"
        Me.bgrpEtcHeadingStyle.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading1, "btnEtcHeading1")
        Me.btnEtcHeading1.Image = Nothing
        Me.btnEtcHeading1.Name = "btnEtcHeading1"
        Me.btnEtcHeading1.ShowImage = True
        Me.btnEtcHeading1.ShowLabel = False
        Me.btnEtcHeading1.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading2, "btnEtcHeading2")
        Me.btnEtcHeading2.Image = Nothing
        Me.btnEtcHeading2.Name = "btnEtcHeading2"
        Me.btnEtcHeading2.ShowImage = True
        Me.btnEtcHeading2.ShowLabel = False
        Me.btnEtcHeading2.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading3, "btnEtcHeading3")
        Me.btnEtcHeading3.Image = Nothing
        Me.btnEtcHeading3.Name = "btnEtcHeading3"
        Me.btnEtcHeading3.ShowImage = True
        Me.btnEtcHeading3.ShowLabel = False
        Me.btnEtcHeading3.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading4, "btnEtcHeading4")
        Me.btnEtcHeading4.Image = Nothing
        Me.btnEtcHeading4.Name = "btnEtcHeading4"
        Me.btnEtcHeading4.ShowImage = True
        Me.btnEtcHeading4.ShowLabel = False
        Me.btnEtcHeading4.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading5, "btnEtcHeading5")
        Me.btnEtcHeading5.Image = Nothing
        Me.btnEtcHeading5.Name = "btnEtcHeading5"
        Me.btnEtcHeading5.ShowImage = True
        Me.btnEtcHeading5.ShowLabel = False
        Me.btnEtcHeading5.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading6, "btnEtcHeading6")
        Me.btnEtcHeading6.Image = Nothing
        Me.btnEtcHeading6.Name = "btnEtcHeading6"
        Me.btnEtcHeading6.ShowImage = True
        Me.btnEtcHeading6.ShowLabel = False
        Me.btnEtcHeading6.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading7, "btnEtcHeading7")
        Me.btnEtcHeading7.Image = Nothing
        Me.btnEtcHeading7.Name = "btnEtcHeading7"
        Me.btnEtcHeading7.ShowImage = True
        Me.btnEtcHeading7.ShowLabel = False
        Me.btnEtcHeading7.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading8, "btnEtcHeading8")
        Me.btnEtcHeading8.Image = Nothing
        Me.btnEtcHeading8.Name = "btnEtcHeading8"
        Me.btnEtcHeading8.ShowImage = True
        Me.btnEtcHeading8.ShowLabel = False
        Me.btnEtcHeading8.Tag = Nothing
        resources.ApplyResources(Me.btnEtcHeading9, "btnEtcHeading9")
        Me.btnEtcHeading9.Image = Nothing
        Me.btnEtcHeading9.Name = "btnEtcHeading9"
        Me.btnEtcHeading9.ShowImage = True
        Me.btnEtcHeading9.ShowLabel = False
        Me.btnEtcHeading9.Tag = Nothing
        Me.tgrpBody.Items.Add(Me.bxBody)
        resources.ApplyResources(Me.tgrpBody, "tgrpBody")
        Me.tgrpBody.Name = "tgrpBody"
        Me.tgrpBody.Tag = Nothing
        Me.bxBody.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.bxBody.Items.Add(Me.Box2)
        Me.bxBody.Items.Add(Me.Box3)
        Me.bxBody.Items.Add(Me.Box4)
        Me.bxBody.Name = "bxBody"
        Me.bxBody.Tag = Nothing
        Me.Box2.Items.Add(Me.bgrpBodyStyle)
        Me.Box2.Items.Add(Me.bgrpTableStyle)
        Me.Box2.Items.Add(Me.bgrpLegendStyle)
        Me.Box2.Name = "Box2"
        Me.Box2.Tag = Nothing
        Me.bgrpBodyStyle.Items.Add(Me.btnBody1)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody2)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody3)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody4)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody5)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody6)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody7)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody8)
        Me.bgrpBodyStyle.Items.Add(Me.btnBody9)
        Me.bgrpBodyStyle.Name = "bgrpBodyStyle"
        Me.bgrpBodyStyle.Tag = Nothing
        resources.ApplyResources(Me.btnBody1, "btnBody1")
        Me.btnBody1.Image = Nothing
        Me.btnBody1.Name = "btnBody1"
        Me.btnBody1.ShowImage = True
        Me.btnBody1.ShowLabel = False
        Me.btnBody1.Tag = Nothing
        resources.ApplyResources(Me.btnBody2, "btnBody2")
        Me.btnBody2.Image = Nothing
        Me.btnBody2.Name = "btnBody2"
        Me.btnBody2.ShowImage = True
        Me.btnBody2.ShowLabel = False
        Me.btnBody2.Tag = Nothing
        resources.ApplyResources(Me.btnBody3, "btnBody3")
        Me.btnBody3.Image = Nothing
        Me.btnBody3.Name = "btnBody3"
        Me.btnBody3.ShowImage = True
        Me.btnBody3.ShowLabel = False
        Me.btnBody3.Tag = Nothing
        resources.ApplyResources(Me.btnBody4, "btnBody4")
        Me.btnBody4.Image = Nothing
        Me.btnBody4.Name = "btnBody4"
        Me.btnBody4.ShowImage = True
        Me.btnBody4.ShowLabel = False
        Me.btnBody4.Tag = Nothing
        resources.ApplyResources(Me.btnBody5, "btnBody5")
        Me.btnBody5.Image = Nothing
        Me.btnBody5.Name = "btnBody5"
        Me.btnBody5.ShowImage = True
        Me.btnBody5.ShowLabel = False
        Me.btnBody5.Tag = Nothing
        resources.ApplyResources(Me.btnBody6, "btnBody6")
        Me.btnBody6.Image = Nothing
        Me.btnBody6.Name = "btnBody6"
        Me.btnBody6.ShowImage = True
        Me.btnBody6.ShowLabel = False
        Me.btnBody6.Tag = Nothing
        resources.ApplyResources(Me.btnBody7, "btnBody7")
        Me.btnBody7.Image = Nothing
        Me.btnBody7.Name = "btnBody7"
        Me.btnBody7.ShowImage = True
        Me.btnBody7.ShowLabel = False
        Me.btnBody7.Tag = Nothing
        resources.ApplyResources(Me.btnBody8, "btnBody8")
        Me.btnBody8.Image = Nothing
        Me.btnBody8.Name = "btnBody8"
        Me.btnBody8.ShowImage = True
        Me.btnBody8.ShowLabel = False
        Me.btnBody8.Tag = Nothing
        resources.ApplyResources(Me.btnBody9, "btnBody9")
        Me.btnBody9.Image = Nothing
        Me.btnBody9.Name = "btnBody9"
        Me.btnBody9.ShowImage = True
        Me.btnBody9.ShowLabel = False
        Me.btnBody9.Tag = Nothing
        Me.bgrpTableStyle.Items.Add(Me.btnTableStyle1)
        Me.bgrpTableStyle.Items.Add(Me.btnTableStyle2)
        Me.bgrpTableStyle.Items.Add(Me.btnTableStyle3)
        Me.bgrpTableStyle.Items.Add(Me.btnTableStyle4)
        Me.bgrpTableStyle.Name = "bgrpTableStyle"
        Me.bgrpTableStyle.Tag = Nothing
        resources.ApplyResources(Me.btnTableStyle1, "btnTableStyle1")
        Me.btnTableStyle1.Image = Nothing
        Me.btnTableStyle1.Name = "btnTableStyle1"
        Me.btnTableStyle1.ShowImage = True
        Me.btnTableStyle1.ShowLabel = False
        Me.btnTableStyle1.Tag = Nothing
        resources.ApplyResources(Me.btnTableStyle2, "btnTableStyle2")
        Me.btnTableStyle2.Image = Nothing
        Me.btnTableStyle2.Name = "btnTableStyle2"
        Me.btnTableStyle2.ShowImage = True
        Me.btnTableStyle2.ShowLabel = False
        Me.btnTableStyle2.Tag = Nothing
        resources.ApplyResources(Me.btnTableStyle3, "btnTableStyle3")
        Me.btnTableStyle3.Image = Nothing
        Me.btnTableStyle3.Name = "btnTableStyle3"
        Me.btnTableStyle3.ShowImage = True
        Me.btnTableStyle3.ShowLabel = False
        Me.btnTableStyle3.Tag = Nothing
        resources.ApplyResources(Me.btnTableStyle4, "btnTableStyle4")
        Me.btnTableStyle4.Image = Nothing
        Me.btnTableStyle4.Name = "btnTableStyle4"
        Me.btnTableStyle4.ShowImage = True
        Me.btnTableStyle4.ShowLabel = False
        Me.btnTableStyle4.Tag = Nothing
        Me.bgrpLegendStyle.Items.Add(Me.btnLegendStyle1)
        Me.bgrpLegendStyle.Items.Add(Me.btnLegendStyle2)
        Me.bgrpLegendStyle.Name = "bgrpLegendStyle"
        Me.bgrpLegendStyle.Tag = Nothing
        resources.ApplyResources(Me.btnLegendStyle1, "btnLegendStyle1")
        Me.btnLegendStyle1.Image = Nothing
        Me.btnLegendStyle1.Name = "btnLegendStyle1"
        Me.btnLegendStyle1.ShowImage = True
        Me.btnLegendStyle1.ShowLabel = False
        Me.btnLegendStyle1.Tag = Nothing
        resources.ApplyResources(Me.btnLegendStyle2, "btnLegendStyle2")
        Me.btnLegendStyle2.Image = Nothing
        Me.btnLegendStyle2.Name = "btnLegendStyle2"
        Me.btnLegendStyle2.ShowImage = True
        Me.btnLegendStyle2.ShowLabel = False
        Me.btnLegendStyle2.Tag = Nothing
        Me.Box3.Items.Add(Me.bgrpEtcBodyStyle1)
        Me.Box3.Name = "Box3"
        Me.Box3.Tag = Nothing
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle1)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle2)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle3)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle4)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle5)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle6)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle7)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle8)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle9)
        Me.bgrpEtcBodyStyle1.Items.Add(Me.btnEtcBodyStyle10)
        Me.bgrpEtcBodyStyle1.Name = "bgrpEtcBodyStyle1"
        Me.bgrpEtcBodyStyle1.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle1, "btnEtcBodyStyle1")
        Me.btnEtcBodyStyle1.Image = Nothing
        Me.btnEtcBodyStyle1.Name = "btnEtcBodyStyle1"
        Me.btnEtcBodyStyle1.ShowImage = True
        Me.btnEtcBodyStyle1.ShowLabel = False
        Me.btnEtcBodyStyle1.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle2, "btnEtcBodyStyle2")
        Me.btnEtcBodyStyle2.Image = Nothing
        Me.btnEtcBodyStyle2.Name = "btnEtcBodyStyle2"
        Me.btnEtcBodyStyle2.ShowImage = True
        Me.btnEtcBodyStyle2.ShowLabel = False
        Me.btnEtcBodyStyle2.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle3, "btnEtcBodyStyle3")
        Me.btnEtcBodyStyle3.Image = Nothing
        Me.btnEtcBodyStyle3.Name = "btnEtcBodyStyle3"
        Me.btnEtcBodyStyle3.ShowImage = True
        Me.btnEtcBodyStyle3.ShowLabel = False
        Me.btnEtcBodyStyle3.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle4, "btnEtcBodyStyle4")
        Me.btnEtcBodyStyle4.Image = Nothing
        Me.btnEtcBodyStyle4.Name = "btnEtcBodyStyle4"
        Me.btnEtcBodyStyle4.ShowImage = True
        Me.btnEtcBodyStyle4.ShowLabel = False
        Me.btnEtcBodyStyle4.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle5, "btnEtcBodyStyle5")
        Me.btnEtcBodyStyle5.Image = Nothing
        Me.btnEtcBodyStyle5.Name = "btnEtcBodyStyle5"
        Me.btnEtcBodyStyle5.ShowImage = True
        Me.btnEtcBodyStyle5.ShowLabel = False
        Me.btnEtcBodyStyle5.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle6, "btnEtcBodyStyle6")
        Me.btnEtcBodyStyle6.Image = Nothing
        Me.btnEtcBodyStyle6.Name = "btnEtcBodyStyle6"
        Me.btnEtcBodyStyle6.ShowImage = True
        Me.btnEtcBodyStyle6.ShowLabel = False
        Me.btnEtcBodyStyle6.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle7, "btnEtcBodyStyle7")
        Me.btnEtcBodyStyle7.Image = Nothing
        Me.btnEtcBodyStyle7.Name = "btnEtcBodyStyle7"
        Me.btnEtcBodyStyle7.ShowImage = True
        Me.btnEtcBodyStyle7.ShowLabel = False
        Me.btnEtcBodyStyle7.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle8, "btnEtcBodyStyle8")
        Me.btnEtcBodyStyle8.Image = Nothing
        Me.btnEtcBodyStyle8.Name = "btnEtcBodyStyle8"
        Me.btnEtcBodyStyle8.ShowImage = True
        Me.btnEtcBodyStyle8.ShowLabel = False
        Me.btnEtcBodyStyle8.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle9, "btnEtcBodyStyle9")
        Me.btnEtcBodyStyle9.Image = Nothing
        Me.btnEtcBodyStyle9.Name = "btnEtcBodyStyle9"
        Me.btnEtcBodyStyle9.ShowImage = True
        Me.btnEtcBodyStyle9.ShowLabel = False
        Me.btnEtcBodyStyle9.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle10, "btnEtcBodyStyle10")
        Me.btnEtcBodyStyle10.Image = Nothing
        Me.btnEtcBodyStyle10.Name = "btnEtcBodyStyle10"
        Me.btnEtcBodyStyle10.ShowImage = True
        Me.btnEtcBodyStyle10.ShowLabel = False
        Me.btnEtcBodyStyle10.Tag = Nothing
        Me.Box4.Items.Add(Me.bgrpEtcBodyStyle2)
        Me.Box4.Name = "Box4"
        Me.Box4.Tag = Nothing
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle11)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle12)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle13)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle14)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle15)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle16)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle17)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle18)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle19)
        Me.bgrpEtcBodyStyle2.Items.Add(Me.btnEtcBodyStyle20)
        Me.bgrpEtcBodyStyle2.Name = "bgrpEtcBodyStyle2"
        Me.bgrpEtcBodyStyle2.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle11, "btnEtcBodyStyle11")
        Me.btnEtcBodyStyle11.Image = Nothing
        Me.btnEtcBodyStyle11.Name = "btnEtcBodyStyle11"
        Me.btnEtcBodyStyle11.ShowImage = True
        Me.btnEtcBodyStyle11.ShowLabel = False
        Me.btnEtcBodyStyle11.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle12, "btnEtcBodyStyle12")
        Me.btnEtcBodyStyle12.Image = Nothing
        Me.btnEtcBodyStyle12.Name = "btnEtcBodyStyle12"
        Me.btnEtcBodyStyle12.ShowImage = True
        Me.btnEtcBodyStyle12.ShowLabel = False
        Me.btnEtcBodyStyle12.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle13, "btnEtcBodyStyle13")
        Me.btnEtcBodyStyle13.Image = Nothing
        Me.btnEtcBodyStyle13.Name = "btnEtcBodyStyle13"
        Me.btnEtcBodyStyle13.ShowImage = True
        Me.btnEtcBodyStyle13.ShowLabel = False
        Me.btnEtcBodyStyle13.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle14, "btnEtcBodyStyle14")
        Me.btnEtcBodyStyle14.Image = Nothing
        Me.btnEtcBodyStyle14.Name = "btnEtcBodyStyle14"
        Me.btnEtcBodyStyle14.ShowImage = True
        Me.btnEtcBodyStyle14.ShowLabel = False
        Me.btnEtcBodyStyle14.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle15, "btnEtcBodyStyle15")
        Me.btnEtcBodyStyle15.Image = Nothing
        Me.btnEtcBodyStyle15.Name = "btnEtcBodyStyle15"
        Me.btnEtcBodyStyle15.ShowImage = True
        Me.btnEtcBodyStyle15.ShowLabel = False
        Me.btnEtcBodyStyle15.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle16, "btnEtcBodyStyle16")
        Me.btnEtcBodyStyle16.Image = Nothing
        Me.btnEtcBodyStyle16.Name = "btnEtcBodyStyle16"
        Me.btnEtcBodyStyle16.ShowImage = True
        Me.btnEtcBodyStyle16.ShowLabel = False
        Me.btnEtcBodyStyle16.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle17, "btnEtcBodyStyle17")
        Me.btnEtcBodyStyle17.Image = Nothing
        Me.btnEtcBodyStyle17.Name = "btnEtcBodyStyle17"
        Me.btnEtcBodyStyle17.ShowImage = True
        Me.btnEtcBodyStyle17.ShowLabel = False
        Me.btnEtcBodyStyle17.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle18, "btnEtcBodyStyle18")
        Me.btnEtcBodyStyle18.Image = Nothing
        Me.btnEtcBodyStyle18.Name = "btnEtcBodyStyle18"
        Me.btnEtcBodyStyle18.ShowImage = True
        Me.btnEtcBodyStyle18.ShowLabel = False
        Me.btnEtcBodyStyle18.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle19, "btnEtcBodyStyle19")
        Me.btnEtcBodyStyle19.Image = Nothing
        Me.btnEtcBodyStyle19.Name = "btnEtcBodyStyle19"
        Me.btnEtcBodyStyle19.ShowImage = True
        Me.btnEtcBodyStyle19.ShowLabel = False
        Me.btnEtcBodyStyle19.Tag = Nothing
        resources.ApplyResources(Me.btnEtcBodyStyle20, "btnEtcBodyStyle20")
        Me.btnEtcBodyStyle20.Image = Nothing
        Me.btnEtcBodyStyle20.Name = "btnEtcBodyStyle20"
        Me.btnEtcBodyStyle20.ShowImage = True
        Me.btnEtcBodyStyle20.ShowLabel = False
        Me.btnEtcBodyStyle20.Tag = Nothing
        Me.tgrpBullet.Items.Add(Me.Box7)
        Me.tgrpBullet.Items.Add(Me.Box6)
        Me.tgrpBullet.Items.Add(Me.Box5)
        resources.ApplyResources(Me.tgrpBullet, "tgrpBullet")
        Me.tgrpBullet.Name = "tgrpBullet"
        Me.tgrpBullet.Tag = Nothing
        Me.Box7.Items.Add(Me.bgrpParagraphNumberStyle)
        Me.Box7.Name = "Box7"
        Me.Box7.Tag = Nothing
        Me.bgrpParagraphNumberStyle.Items.Add(Me.btnParagraphNumberStyle1)
        Me.bgrpParagraphNumberStyle.Items.Add(Me.btnParagraphNumberStyle2)
        Me.bgrpParagraphNumberStyle.Items.Add(Me.btnParagraphNumberStyle3)
        Me.bgrpParagraphNumberStyle.Items.Add(Me.btnParagraphNumberStyle4)
        Me.bgrpParagraphNumberStyle.Items.Add(Me.btnParagraphNumberStyle5)
        Me.bgrpParagraphNumberStyle.Items.Add(Me.btnParagraphNumberStyle6)
        Me.bgrpParagraphNumberStyle.Name = "bgrpParagraphNumberStyle"
        Me.bgrpParagraphNumberStyle.Tag = Nothing
        resources.ApplyResources(Me.btnParagraphNumberStyle1, "btnParagraphNumberStyle1")
        Me.btnParagraphNumberStyle1.Image = Nothing
        Me.btnParagraphNumberStyle1.Name = "btnParagraphNumberStyle1"
        Me.btnParagraphNumberStyle1.ShowImage = True
        Me.btnParagraphNumberStyle1.ShowLabel = False
        Me.btnParagraphNumberStyle1.Tag = Nothing
        resources.ApplyResources(Me.btnParagraphNumberStyle2, "btnParagraphNumberStyle2")
        Me.btnParagraphNumberStyle2.Image = Nothing
        Me.btnParagraphNumberStyle2.Name = "btnParagraphNumberStyle2"
        Me.btnParagraphNumberStyle2.ShowImage = True
        Me.btnParagraphNumberStyle2.ShowLabel = False
        Me.btnParagraphNumberStyle2.Tag = Nothing
        resources.ApplyResources(Me.btnParagraphNumberStyle3, "btnParagraphNumberStyle3")
        Me.btnParagraphNumberStyle3.Image = Nothing
        Me.btnParagraphNumberStyle3.Name = "btnParagraphNumberStyle3"
        Me.btnParagraphNumberStyle3.ShowImage = True
        Me.btnParagraphNumberStyle3.ShowLabel = False
        Me.btnParagraphNumberStyle3.Tag = Nothing
        resources.ApplyResources(Me.btnParagraphNumberStyle4, "btnParagraphNumberStyle4")
        Me.btnParagraphNumberStyle4.Image = Nothing
        Me.btnParagraphNumberStyle4.Name = "btnParagraphNumberStyle4"
        Me.btnParagraphNumberStyle4.ShowImage = True
        Me.btnParagraphNumberStyle4.ShowLabel = False
        Me.btnParagraphNumberStyle4.Tag = Nothing
        resources.ApplyResources(Me.btnParagraphNumberStyle5, "btnParagraphNumberStyle5")
        Me.btnParagraphNumberStyle5.Image = Nothing
        Me.btnParagraphNumberStyle5.Name = "btnParagraphNumberStyle5"
        Me.btnParagraphNumberStyle5.ShowImage = True
        Me.btnParagraphNumberStyle5.ShowLabel = False
        Me.btnParagraphNumberStyle5.Tag = Nothing
        resources.ApplyResources(Me.btnParagraphNumberStyle6, "btnParagraphNumberStyle6")
        Me.btnParagraphNumberStyle6.Image = Nothing
        Me.btnParagraphNumberStyle6.Name = "btnParagraphNumberStyle6"
        Me.btnParagraphNumberStyle6.ShowImage = True
        Me.btnParagraphNumberStyle6.ShowLabel = False
        Me.btnParagraphNumberStyle6.Tag = Nothing
        Me.Box6.Items.Add(Me.bgrpBulletStyle)
        Me.Box6.Name = "Box6"
        Me.Box6.Tag = Nothing
        Me.bgrpBulletStyle.Items.Add(Me.btnBulletStyle1)
        Me.bgrpBulletStyle.Items.Add(Me.btnBulletStyle2)
        Me.bgrpBulletStyle.Items.Add(Me.btnBulletStyle3)
        Me.bgrpBulletStyle.Items.Add(Me.btnBulletStyle4)
        Me.bgrpBulletStyle.Items.Add(Me.btnBulletStyle5)
        Me.bgrpBulletStyle.Items.Add(Me.btnBulletStyle6)
        Me.bgrpBulletStyle.Name = "bgrpBulletStyle"
        Me.bgrpBulletStyle.Tag = Nothing
        resources.ApplyResources(Me.btnBulletStyle1, "btnBulletStyle1")
        Me.btnBulletStyle1.Image = Nothing
        Me.btnBulletStyle1.Name = "btnBulletStyle1"
        Me.btnBulletStyle1.ShowImage = True
        Me.btnBulletStyle1.ShowLabel = False
        Me.btnBulletStyle1.Tag = Nothing
        resources.ApplyResources(Me.btnBulletStyle2, "btnBulletStyle2")
        Me.btnBulletStyle2.Image = Nothing
        Me.btnBulletStyle2.Name = "btnBulletStyle2"
        Me.btnBulletStyle2.ShowImage = True
        Me.btnBulletStyle2.ShowLabel = False
        Me.btnBulletStyle2.Tag = Nothing
        resources.ApplyResources(Me.btnBulletStyle3, "btnBulletStyle3")
        Me.btnBulletStyle3.Image = Nothing
        Me.btnBulletStyle3.Name = "btnBulletStyle3"
        Me.btnBulletStyle3.ShowImage = True
        Me.btnBulletStyle3.ShowLabel = False
        Me.btnBulletStyle3.Tag = Nothing
        resources.ApplyResources(Me.btnBulletStyle4, "btnBulletStyle4")
        Me.btnBulletStyle4.Image = Nothing
        Me.btnBulletStyle4.Name = "btnBulletStyle4"
        Me.btnBulletStyle4.ShowImage = True
        Me.btnBulletStyle4.ShowLabel = False
        Me.btnBulletStyle4.Tag = Nothing
        resources.ApplyResources(Me.btnBulletStyle5, "btnBulletStyle5")
        Me.btnBulletStyle5.Image = Nothing
    End Sub

End Class
