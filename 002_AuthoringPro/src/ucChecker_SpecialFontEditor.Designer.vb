<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_SpecialFontEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE:  The following procedure is required by the Windows Form Designer
    'You can modify it using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_SpecialFontEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.llblReadTemplateStyle = New System.Windows.Forms.LinkLabel
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel
        Me.tlpFigure = New System.Windows.Forms.TableLayoutPanel
        Me.cmbShading = New System.Windows.Forms.ComboBox
        Me.cmbHighlightColor = New System.Windows.Forms.ComboBox
        Me.cmbAnimation = New System.Windows.Forms.ComboBox
        Me.cmbModifyEnclosure = New System.Windows.Forms.ComboBox
        Me.cmbBorder = New System.Windows.Forms.ComboBox
        Me.cmbPhoneticGuide = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tlpFigure.SuspendLayout()
        Me.SuspendLayout()
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 30000
        Me.Hint.InitialDelay = 500
        Me.Hint.IsBalloon = True
        Me.Hint.ReshowDelay = 100
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Hint.ToolTipTitle = "ヒント"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.Hint.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        Me.Hint.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.Hint.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.Hint.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblReadTemplateStyle, 2, 1)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'ComboBox1
        '
        Me.ComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.DropDownWidth = 30
        Me.ComboBox1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'llblReadTemplateStyle
        '
        resources.ApplyResources(Me.llblReadTemplateStyle, "llblReadTemplateStyle")
        Me.llblReadTemplateStyle.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblReadTemplateStyle.Name = "llblReadTemplateStyle"
        Me.llblReadTemplateStyle.TabStop = True
        '
        'llblDelStyle
        '
        resources.ApplyResources(Me.llblDelStyle, "llblDelStyle")
        Me.llblDelStyle.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblDelStyle.Name = "llblDelStyle"
        Me.llblDelStyle.TabStop = True
        '
        'tlpFigure
        '
        Me.tlpFigure.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tlpFigure, "tlpFigure")
        Me.tlpFigure.Controls.Add(Me.cmbShading, 0, 1)
        Me.tlpFigure.Controls.Add(Me.Label1, 1, 0)
        Me.tlpFigure.Controls.Add(Me.cmbHighlightColor, 0, 0)
        Me.tlpFigure.Controls.Add(Me.cmbAnimation, 0, 5)
        Me.tlpFigure.Controls.Add(Me.Label6, 1, 5)
        Me.tlpFigure.Controls.Add(Me.Label4, 1, 4)
        Me.tlpFigure.Controls.Add(Me.cmbModifyEnclosure, 0, 4)
        Me.tlpFigure.Controls.Add(Me.cmbBorder, 0, 3)
        Me.tlpFigure.Controls.Add(Me.Label3, 1, 3)
        Me.tlpFigure.Controls.Add(Me.cmbPhoneticGuide, 0, 2)
        Me.tlpFigure.Controls.Add(Me.Label2, 1, 2)
        Me.tlpFigure.Controls.Add(Me.Label5, 1, 1)
        Me.tlpFigure.Name = "tlpFigure"
        '
        'cmbShading
        '
        Me.cmbShading.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbShading.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShading.DropDownWidth = 30
        Me.cmbShading.FormattingEnabled = True
        resources.ApplyResources(Me.cmbShading, "cmbShading")
        Me.cmbShading.Items.AddRange(New Object() {resources.GetString("cmbShading.Items"), resources.GetString("cmbShading.Items1"), resources.GetString("cmbShading.Items2"), resources.GetString("cmbShading.Items3")})
        Me.cmbShading.Name = "cmbShading"
        '
        'cmbHighlightColor
        '
        Me.cmbHighlightColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHighlightColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHighlightColor.DropDownWidth = 30
        Me.cmbHighlightColor.FormattingEnabled = True
        resources.ApplyResources(Me.cmbHighlightColor, "cmbHighlightColor")
        Me.cmbHighlightColor.Items.AddRange(New Object() {resources.GetString("cmbHighlightColor.Items"), resources.GetString("cmbHighlightColor.Items1"), resources.GetString("cmbHighlightColor.Items2"), resources.GetString("cmbHighlightColor.Items3")})
        Me.cmbHighlightColor.Name = "cmbHighlightColor"
        '
        'cmbAnimation
        '
        Me.cmbAnimation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAnimation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnimation.DropDownWidth = 30
        Me.cmbAnimation.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAnimation, "cmbAnimation")
        Me.cmbAnimation.Items.AddRange(New Object() {resources.GetString("cmbAnimation.Items"), resources.GetString("cmbAnimation.Items1"), resources.GetString("cmbAnimation.Items2"), resources.GetString("cmbAnimation.Items3")})
        Me.cmbAnimation.Name = "cmbAnimation"
        '
        'cmbModifyEnclosure
        '
        Me.cmbModifyEnclosure.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbModifyEnclosure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModifyEnclosure.DropDownWidth = 30
        Me.cmbModifyEnclosure.FormattingEnabled = True
        resources.ApplyResources(Me.cmbModifyEnclosure, "cmbModifyEnclosure")
        Me.cmbModifyEnclosure.Items.AddRange(New Object() {resources.GetString("cmbModifyEnclosure.Items"), resources.GetString("cmbModifyEnclosure.Items1"), resources.GetString("cmbModifyEnclosure.Items2"), resources.GetString("cmbModifyEnclosure.Items3")})
        Me.cmbModifyEnclosure.Name = "cmbModifyEnclosure"
        '
        'cmbBorder
        '
        Me.cmbBorder.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBorder.DropDownWidth = 30
        Me.cmbBorder.FormattingEnabled = True
        resources.ApplyResources(Me.cmbBorder, "cmbBorder")
        Me.cmbBorder.Items.AddRange(New Object() {resources.GetString("cmbBorder.Items"), resources.GetString("cmbBorder.Items1"), resources.GetString("cmbBorder.Items2"), resources.GetString("cmbBorder.Items3")})
        Me.cmbBorder.Name = "cmbBorder"
        '
        'cmbPhoneticGuide
        '
        Me.cmbPhoneticGuide.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPhoneticGuide.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPhoneticGuide.DropDownWidth = 30
        Me.cmbPhoneticGuide.FormattingEnabled = True
        resources.ApplyResources(Me.cmbPhoneticGuide, "cmbPhoneticGuide")
        Me.cmbPhoneticGuide.Items.AddRange(New Object() {resources.GetString("cmbPhoneticGuide.Items"), resources.GetString("cmbPhoneticGuide.Items1"), resources.GetString("cmbPhoneticGuide.Items2"), resources.GetString("cmbPhoneticGuide.Items3")})
        Me.cmbPhoneticGuide.Name = "cmbPhoneticGuide"
        '
        'ucChecker_SpecialFontEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpFigure)
        Me.Name = "ucChecker_SpecialFontEditor"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tlpFigure.ResumeLayout(False)
        Me.tlpFigure.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents llblReadTemplateStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDelStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents tlpFigure As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbShading As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbHighlightColor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAnimation As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbModifyEnclosure As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBorder As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbPhoneticGuide As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
