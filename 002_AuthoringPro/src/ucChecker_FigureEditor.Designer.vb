<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_FigureEditor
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_FigureEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkPlacementAutoShape = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.llblReadTemplateStyle = New System.Windows.Forms.LinkLabel()
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpFigure = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.numFigureWidthMargin = New System.Windows.Forms.NumericUpDown()
        Me.cmbFigureWidthErrorLevel = New System.Windows.Forms.ComboBox()
        Me.cmbStyle = New System.Windows.Forms.ComboBox()
        Me.tlpAlignment = New System.Windows.Forms.TableLayoutPanel()
        Me.optAlignRight = New System.Windows.Forms.RadioButton()
        Me.optAlignCenter = New System.Windows.Forms.RadioButton()
        Me.optAlignLeft = New System.Windows.Forms.RadioButton()
        Me.cmbAlignmentErrorLevel = New System.Windows.Forms.ComboBox()
        Me.cmbStyleErrorLevel = New System.Windows.Forms.ComboBox()
        Me.cmbPlacementErrorLevel = New System.Windows.Forms.ComboBox()
        Me.tlpPlacement = New System.Windows.Forms.TableLayoutPanel()
        Me.optFloatOverText = New System.Windows.Forms.RadioButton()
        Me.optInline = New System.Windows.Forms.RadioButton()
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpFigure.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.numFigureWidthMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlignment.SuspendLayout()
        Me.tlpPlacement.SuspendLayout()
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
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.Hint.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'chkPlacementAutoShape
        '
        resources.ApplyResources(Me.chkPlacementAutoShape, "chkPlacementAutoShape")
        Me.tlpFigure.SetColumnSpan(Me.chkPlacementAutoShape, 2)
        Me.chkPlacementAutoShape.Name = "chkPlacementAutoShape"
        Me.Hint.SetToolTip(Me.chkPlacementAutoShape, resources.GetString("chkPlacementAutoShape.ToolTip"))
        Me.chkPlacementAutoShape.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.Hint.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.tlpFigure, 0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'tlpFigure
        '
        Me.tlpFigure.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tlpFigure, "tlpFigure")
        Me.tlpFigure.Controls.Add(Me.TableLayoutPanel3, 2, 0)
        Me.tlpFigure.Controls.Add(Me.Label4, 1, 0)
        Me.tlpFigure.Controls.Add(Me.cmbFigureWidthErrorLevel, 0, 0)
        Me.tlpFigure.Controls.Add(Me.cmbStyle, 2, 3)
        Me.tlpFigure.Controls.Add(Me.tlpAlignment, 2, 4)
        Me.tlpFigure.Controls.Add(Me.Label3, 1, 4)
        Me.tlpFigure.Controls.Add(Me.cmbAlignmentErrorLevel, 0, 4)
        Me.tlpFigure.Controls.Add(Me.cmbStyleErrorLevel, 0, 3)
        Me.tlpFigure.Controls.Add(Me.Label2, 1, 3)
        Me.tlpFigure.Controls.Add(Me.cmbPlacementErrorLevel, 0, 1)
        Me.tlpFigure.Controls.Add(Me.chkPlacementAutoShape, 1, 2)
        Me.tlpFigure.Controls.Add(Me.Label1, 1, 1)
        Me.tlpFigure.Controls.Add(Me.tlpPlacement, 2, 1)
        Me.tlpFigure.Name = "tlpFigure"
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.numFigureWidthMargin, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'numFigureWidthMargin
        '
        Me.numFigureWidthMargin.DecimalPlaces = 1
        Me.numFigureWidthMargin.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numFigureWidthMargin, "numFigureWidthMargin")
        Me.numFigureWidthMargin.Name = "numFigureWidthMargin"
        '
        'cmbFigureWidthErrorLevel
        '
        Me.cmbFigureWidthErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFigureWidthErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFigureWidthErrorLevel.DropDownWidth = 30
        Me.cmbFigureWidthErrorLevel.FormattingEnabled = True
        resources.ApplyResources(Me.cmbFigureWidthErrorLevel, "cmbFigureWidthErrorLevel")
        Me.cmbFigureWidthErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbFigureWidthErrorLevel.Items"), resources.GetString("cmbFigureWidthErrorLevel.Items1"), resources.GetString("cmbFigureWidthErrorLevel.Items2"), resources.GetString("cmbFigureWidthErrorLevel.Items3")})
        Me.cmbFigureWidthErrorLevel.Name = "cmbFigureWidthErrorLevel"
        '
        'cmbStyle
        '
        Me.cmbStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle.FormattingEnabled = True
        resources.ApplyResources(Me.cmbStyle, "cmbStyle")
        Me.cmbStyle.Name = "cmbStyle"
        '
        'tlpAlignment
        '
        resources.ApplyResources(Me.tlpAlignment, "tlpAlignment")
        Me.tlpAlignment.Controls.Add(Me.optAlignRight, 0, 0)
        Me.tlpAlignment.Controls.Add(Me.optAlignCenter, 0, 0)
        Me.tlpAlignment.Controls.Add(Me.optAlignLeft, 0, 0)
        Me.tlpAlignment.Name = "tlpAlignment"
        '
        'optAlignRight
        '
        resources.ApplyResources(Me.optAlignRight, "optAlignRight")
        Me.optAlignRight.Name = "optAlignRight"
        Me.optAlignRight.TabStop = True
        Me.optAlignRight.UseVisualStyleBackColor = True
        '
        'optAlignCenter
        '
        resources.ApplyResources(Me.optAlignCenter, "optAlignCenter")
        Me.optAlignCenter.Name = "optAlignCenter"
        Me.optAlignCenter.TabStop = True
        Me.optAlignCenter.UseVisualStyleBackColor = True
        '
        'optAlignLeft
        '
        resources.ApplyResources(Me.optAlignLeft, "optAlignLeft")
        Me.optAlignLeft.Name = "optAlignLeft"
        Me.optAlignLeft.TabStop = True
        Me.optAlignLeft.UseVisualStyleBackColor = True
        '
        'cmbAlignmentErrorLevel
        '
        Me.cmbAlignmentErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlignmentErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlignmentErrorLevel.DropDownWidth = 30
        Me.cmbAlignmentErrorLevel.FormattingEnabled = True
        resources.ApplyResources(Me.cmbAlignmentErrorLevel, "cmbAlignmentErrorLevel")
        Me.cmbAlignmentErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbAlignmentErrorLevel.Items"), resources.GetString("cmbAlignmentErrorLevel.Items1"), resources.GetString("cmbAlignmentErrorLevel.Items2"), resources.GetString("cmbAlignmentErrorLevel.Items3")})
        Me.cmbAlignmentErrorLevel.Name = "cmbAlignmentErrorLevel"
        '
        'cmbStyleErrorLevel
        '
        Me.cmbStyleErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStyleErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyleErrorLevel.DropDownWidth = 30
        Me.cmbStyleErrorLevel.FormattingEnabled = True
        resources.ApplyResources(Me.cmbStyleErrorLevel, "cmbStyleErrorLevel")
        Me.cmbStyleErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbStyleErrorLevel.Items"), resources.GetString("cmbStyleErrorLevel.Items1"), resources.GetString("cmbStyleErrorLevel.Items2"), resources.GetString("cmbStyleErrorLevel.Items3")})
        Me.cmbStyleErrorLevel.Name = "cmbStyleErrorLevel"
        '
        'cmbPlacementErrorLevel
        '
        Me.cmbPlacementErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPlacementErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlacementErrorLevel.DropDownWidth = 30
        Me.cmbPlacementErrorLevel.FormattingEnabled = True
        resources.ApplyResources(Me.cmbPlacementErrorLevel, "cmbPlacementErrorLevel")
        Me.cmbPlacementErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbPlacementErrorLevel.Items"), resources.GetString("cmbPlacementErrorLevel.Items1"), resources.GetString("cmbPlacementErrorLevel.Items2"), resources.GetString("cmbPlacementErrorLevel.Items3")})
        Me.cmbPlacementErrorLevel.Name = "cmbPlacementErrorLevel"
        '
        'tlpPlacement
        '
        resources.ApplyResources(Me.tlpPlacement, "tlpPlacement")
        Me.tlpPlacement.Controls.Add(Me.optFloatOverText, 1, 0)
        Me.tlpPlacement.Controls.Add(Me.optInline, 0, 0)
        Me.tlpPlacement.Name = "tlpPlacement"
        '
        'optFloatOverText
        '
        resources.ApplyResources(Me.optFloatOverText, "optFloatOverText")
        Me.optFloatOverText.Name = "optFloatOverText"
        Me.optFloatOverText.UseVisualStyleBackColor = True
        '
        'optInline
        '
        resources.ApplyResources(Me.optInline, "optInline")
        Me.optInline.Name = "optInline"
        Me.optInline.UseVisualStyleBackColor = True
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucChecker_FigureEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucChecker_FigureEditor"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpFigure.ResumeLayout(False)
        Me.tlpFigure.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.numFigureWidthMargin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlignment.ResumeLayout(False)
        Me.tlpAlignment.PerformLayout()
        Me.tlpPlacement.ResumeLayout(False)
        Me.tlpPlacement.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents llblReadTemplateStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDelStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpFigure As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbAlignmentErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tlpAlignment As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optAlignRight As System.Windows.Forms.RadioButton
    Friend WithEvents optAlignCenter As System.Windows.Forms.RadioButton
    Friend WithEvents optAlignLeft As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPlacementErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStyleErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tlpPlacement As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optFloatOverText As System.Windows.Forms.RadioButton
    Friend WithEvents optInline As System.Windows.Forms.RadioButton
    Friend WithEvents chkPlacementAutoShape As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbFigureWidthErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numFigureWidthMargin As System.Windows.Forms.NumericUpDown

End Class
