<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPasteChart
    Inherits System.Windows.Forms.UserControl

    'UserControl is overriding Dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPasteChart))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.grpInsertSetting = New System.Windows.Forms.GroupBox
        Me.tlpAlignment = New System.Windows.Forms.TableLayoutPanel
        Me.lblAligment = New System.Windows.Forms.Label
        Me.optAligment_Center = New System.Windows.Forms.RadioButton
        Me.optAligment_Left = New System.Windows.Forms.RadioButton
        Me.optAligment_Right = New System.Windows.Forms.RadioButton
        Me.optAligment_None = New System.Windows.Forms.RadioButton
        Me.cmbPasteStyle = New System.Windows.Forms.ComboBox
        Me.lblPasteStyle = New System.Windows.Forms.Label
        Me.chkPasteLink = New System.Windows.Forms.CheckBox
        Me.tlpPlacement = New System.Windows.Forms.TableLayoutPanel
        Me.optFloatOverText = New System.Windows.Forms.RadioButton
        Me.optInLine = New System.Windows.Forms.RadioButton
        Me.lblPlacement = New System.Windows.Forms.Label
        Me.lstPasteType = New System.Windows.Forms.ListBox
        Me.lblPasteType = New System.Windows.Forms.Label
        Me.grpInsertTitle = New System.Windows.Forms.GroupBox
        Me.cmbTitleStyle = New System.Windows.Forms.ComboBox
        Me.lblTitleStyle = New System.Windows.Forms.Label
        Me.tlpPosition = New System.Windows.Forms.TableLayoutPanel
        Me.optPosition_Buttom = New System.Windows.Forms.RadioButton
        Me.optPosition_Top = New System.Windows.Forms.RadioButton
        Me.lblPosition = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.chkInsertTitle = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.llblPaste = New System.Windows.Forms.LinkLabel
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpInsertSetting.SuspendLayout()
        Me.tlpAlignment.SuspendLayout()
        Me.tlpPlacement.SuspendLayout()
        Me.grpInsertTitle.SuspendLayout()
        Me.tlpPosition.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.grpInsertSetting, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.grpInsertTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'grpInsertSetting
        '
        Me.grpInsertSetting.AccessibleDescription = Nothing
        Me.grpInsertSetting.AccessibleName = Nothing
        resources.ApplyResources(Me.grpInsertSetting, "grpInsertSetting")
        Me.grpInsertSetting.BackgroundImage = Nothing
        Me.grpInsertSetting.Controls.Add(Me.tlpAlignment)
        Me.grpInsertSetting.Controls.Add(Me.cmbPasteStyle)
        Me.grpInsertSetting.Controls.Add(Me.lblPasteStyle)
        Me.grpInsertSetting.Controls.Add(Me.chkPasteLink)
        Me.grpInsertSetting.Controls.Add(Me.tlpPlacement)
        Me.grpInsertSetting.Controls.Add(Me.lstPasteType)
        Me.grpInsertSetting.Controls.Add(Me.lblPasteType)
        Me.grpInsertSetting.Font = Nothing
        Me.grpInsertSetting.Name = "grpInsertSetting"
        Me.grpInsertSetting.TabStop = False
        Me.Hint.SetToolTip(Me.grpInsertSetting, resources.GetString("grpInsertSetting.ToolTip"))
        '
        'tlpAlignment
        '
        Me.tlpAlignment.AccessibleDescription = Nothing
        Me.tlpAlignment.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpAlignment, "tlpAlignment")
        Me.tlpAlignment.BackgroundImage = Nothing
        Me.tlpAlignment.Controls.Add(Me.lblAligment, 0, 0)
        Me.tlpAlignment.Controls.Add(Me.optAligment_Center, 1, 1)
        Me.tlpAlignment.Controls.Add(Me.optAligment_Left, 0, 1)
        Me.tlpAlignment.Controls.Add(Me.optAligment_Right, 2, 1)
        Me.tlpAlignment.Controls.Add(Me.optAligment_None, 3, 1)
        Me.tlpAlignment.Font = Nothing
        Me.tlpAlignment.Name = "tlpAlignment"
        Me.Hint.SetToolTip(Me.tlpAlignment, resources.GetString("tlpAlignment.ToolTip"))
        '
        'lblAligment
        '
        Me.lblAligment.AccessibleDescription = Nothing
        Me.lblAligment.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAligment, "lblAligment")
        Me.lblAligment.Font = Nothing
        Me.lblAligment.Name = "lblAligment"
        Me.Hint.SetToolTip(Me.lblAligment, resources.GetString("lblAligment.ToolTip"))
        '
        'optAligment_Center
        '
        Me.optAligment_Center.AccessibleDescription = Nothing
        Me.optAligment_Center.AccessibleName = Nothing
        resources.ApplyResources(Me.optAligment_Center, "optAligment_Center")
        Me.optAligment_Center.BackgroundImage = Nothing
        Me.optAligment_Center.Font = Nothing
        Me.optAligment_Center.Name = "optAligment_Center"
        Me.optAligment_Center.TabStop = True
        Me.Hint.SetToolTip(Me.optAligment_Center, resources.GetString("optAligment_Center.ToolTip"))
        Me.optAligment_Center.UseVisualStyleBackColor = True
        '
        'optAligment_Left
        '
        Me.optAligment_Left.AccessibleDescription = Nothing
        Me.optAligment_Left.AccessibleName = Nothing
        resources.ApplyResources(Me.optAligment_Left, "optAligment_Left")
        Me.optAligment_Left.BackgroundImage = Nothing
        Me.optAligment_Left.Font = Nothing
        Me.optAligment_Left.Name = "optAligment_Left"
        Me.optAligment_Left.TabStop = True
        Me.Hint.SetToolTip(Me.optAligment_Left, resources.GetString("optAligment_Left.ToolTip"))
        Me.optAligment_Left.UseVisualStyleBackColor = True
        '
        'optAligment_Right
        '
        Me.optAligment_Right.AccessibleDescription = Nothing
        Me.optAligment_Right.AccessibleName = Nothing
        resources.ApplyResources(Me.optAligment_Right, "optAligment_Right")
        Me.optAligment_Right.BackgroundImage = Nothing
        Me.optAligment_Right.Font = Nothing
        Me.optAligment_Right.Name = "optAligment_Right"
        Me.optAligment_Right.TabStop = True
        Me.Hint.SetToolTip(Me.optAligment_Right, resources.GetString("optAligment_Right.ToolTip"))
        Me.optAligment_Right.UseVisualStyleBackColor = True
        '
        'optAligment_None
        '
        Me.optAligment_None.AccessibleDescription = Nothing
        Me.optAligment_None.AccessibleName = Nothing
        resources.ApplyResources(Me.optAligment_None, "optAligment_None")
        Me.optAligment_None.BackgroundImage = Nothing
        Me.optAligment_None.Font = Nothing
        Me.optAligment_None.Name = "optAligment_None"
        Me.optAligment_None.TabStop = True
        Me.Hint.SetToolTip(Me.optAligment_None, resources.GetString("optAligment_None.ToolTip"))
        Me.optAligment_None.UseVisualStyleBackColor = True
        '
        'cmbPasteStyle
        '
        Me.cmbPasteStyle.AccessibleDescription = Nothing
        Me.cmbPasteStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbPasteStyle, "cmbPasteStyle")
        Me.cmbPasteStyle.BackgroundImage = Nothing
        Me.cmbPasteStyle.Font = Nothing
        Me.cmbPasteStyle.FormattingEnabled = True
        Me.cmbPasteStyle.Name = "cmbPasteStyle"
        Me.Hint.SetToolTip(Me.cmbPasteStyle, resources.GetString("cmbPasteStyle.ToolTip"))
        '
        'lblPasteStyle
        '
        Me.lblPasteStyle.AccessibleDescription = Nothing
        Me.lblPasteStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPasteStyle, "lblPasteStyle")
        Me.lblPasteStyle.Font = Nothing
        Me.lblPasteStyle.Name = "lblPasteStyle"
        Me.Hint.SetToolTip(Me.lblPasteStyle, resources.GetString("lblPasteStyle.ToolTip"))
        '
        'chkPasteLink
        '
        Me.chkPasteLink.AccessibleDescription = Nothing
        Me.chkPasteLink.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPasteLink, "chkPasteLink")
        Me.chkPasteLink.BackgroundImage = Nothing
        Me.chkPasteLink.Font = Nothing
        Me.chkPasteLink.Name = "chkPasteLink"
        Me.Hint.SetToolTip(Me.chkPasteLink, resources.GetString("chkPasteLink.ToolTip"))
        Me.chkPasteLink.UseVisualStyleBackColor = True
        '
        'tlpPlacement
        '
        Me.tlpPlacement.AccessibleDescription = Nothing
        Me.tlpPlacement.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpPlacement, "tlpPlacement")
        Me.tlpPlacement.BackgroundImage = Nothing
        Me.tlpPlacement.Controls.Add(Me.optFloatOverText, 1, 0)
        Me.tlpPlacement.Controls.Add(Me.optInLine, 2, 0)
        Me.tlpPlacement.Controls.Add(Me.lblPlacement, 0, 0)
        Me.tlpPlacement.Font = Nothing
        Me.tlpPlacement.Name = "tlpPlacement"
        Me.Hint.SetToolTip(Me.tlpPlacement, resources.GetString("tlpPlacement.ToolTip"))
        '
        'optFloatOverText
        '
        Me.optFloatOverText.AccessibleDescription = Nothing
        Me.optFloatOverText.AccessibleName = Nothing
        resources.ApplyResources(Me.optFloatOverText, "optFloatOverText")
        Me.optFloatOverText.BackgroundImage = Nothing
        Me.optFloatOverText.Font = Nothing
        Me.optFloatOverText.Name = "optFloatOverText"
        Me.optFloatOverText.TabStop = True
        Me.Hint.SetToolTip(Me.optFloatOverText, resources.GetString("optFloatOverText.ToolTip"))
        Me.optFloatOverText.UseVisualStyleBackColor = True
        '
        'optInLine
        '
        Me.optInLine.AccessibleDescription = Nothing
        Me.optInLine.AccessibleName = Nothing
        resources.ApplyResources(Me.optInLine, "optInLine")
        Me.optInLine.BackgroundImage = Nothing
        Me.optInLine.Font = Nothing
        Me.optInLine.Name = "optInLine"
        Me.optInLine.TabStop = True
        Me.Hint.SetToolTip(Me.optInLine, resources.GetString("optInLine.ToolTip"))
        Me.optInLine.UseVisualStyleBackColor = True
        '
        'lblPlacement
        '
        Me.lblPlacement.AccessibleDescription = Nothing
        Me.lblPlacement.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPlacement, "lblPlacement")
        Me.lblPlacement.Font = Nothing
        Me.lblPlacement.Name = "lblPlacement"
        Me.tlpPlacement.SetRowSpan(Me.lblPlacement, 2)
        Me.Hint.SetToolTip(Me.lblPlacement, resources.GetString("lblPlacement.ToolTip"))
        '
        'lstPasteType
        '
        Me.lstPasteType.AccessibleDescription = Nothing
        Me.lstPasteType.AccessibleName = Nothing
        resources.ApplyResources(Me.lstPasteType, "lstPasteType")
        Me.lstPasteType.BackgroundImage = Nothing
        Me.lstPasteType.Font = Nothing
        Me.lstPasteType.FormattingEnabled = True
        Me.lstPasteType.Name = "lstPasteType"
        Me.Hint.SetToolTip(Me.lstPasteType, resources.GetString("lstPasteType.ToolTip"))
        '
        'lblPasteType
        '
        Me.lblPasteType.AccessibleDescription = Nothing
        Me.lblPasteType.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPasteType, "lblPasteType")
        Me.lblPasteType.Font = Nothing
        Me.lblPasteType.Name = "lblPasteType"
        Me.Hint.SetToolTip(Me.lblPasteType, resources.GetString("lblPasteType.ToolTip"))
        '
        'grpInsertTitle
        '
        Me.grpInsertTitle.AccessibleDescription = Nothing
        Me.grpInsertTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.grpInsertTitle, "grpInsertTitle")
        Me.grpInsertTitle.BackgroundImage = Nothing
        Me.grpInsertTitle.Controls.Add(Me.cmbTitleStyle)
        Me.grpInsertTitle.Controls.Add(Me.lblTitleStyle)
        Me.grpInsertTitle.Controls.Add(Me.tlpPosition)
        Me.grpInsertTitle.Controls.Add(Me.txtTitle)
        Me.grpInsertTitle.Controls.Add(Me.lblTitle)
        Me.grpInsertTitle.Controls.Add(Me.chkInsertTitle)
        Me.grpInsertTitle.Font = Nothing
        Me.grpInsertTitle.Name = "grpInsertTitle"
        Me.grpInsertTitle.TabStop = False
        Me.Hint.SetToolTip(Me.grpInsertTitle, resources.GetString("grpInsertTitle.ToolTip"))
        '
        'cmbTitleStyle
        '
        Me.cmbTitleStyle.AccessibleDescription = Nothing
        Me.cmbTitleStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbTitleStyle, "cmbTitleStyle")
        Me.cmbTitleStyle.BackgroundImage = Nothing
        Me.cmbTitleStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitleStyle.Font = Nothing
        Me.cmbTitleStyle.FormattingEnabled = True
        Me.cmbTitleStyle.Name = "cmbTitleStyle"
        Me.Hint.SetToolTip(Me.cmbTitleStyle, resources.GetString("cmbTitleStyle.ToolTip"))
        '
        'lblTitleStyle
        '
        Me.lblTitleStyle.AccessibleDescription = Nothing
        Me.lblTitleStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTitleStyle, "lblTitleStyle")
        Me.lblTitleStyle.Font = Nothing
        Me.lblTitleStyle.Name = "lblTitleStyle"
        Me.Hint.SetToolTip(Me.lblTitleStyle, resources.GetString("lblTitleStyle.ToolTip"))
        '
        'tlpPosition
        '
        Me.tlpPosition.AccessibleDescription = Nothing
        Me.tlpPosition.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpPosition, "tlpPosition")
        Me.tlpPosition.BackgroundImage = Nothing
        Me.tlpPosition.Controls.Add(Me.optPosition_Buttom, 2, 0)
        Me.tlpPosition.Controls.Add(Me.optPosition_Top, 1, 0)
        Me.tlpPosition.Controls.Add(Me.lblPosition, 0, 0)
        Me.tlpPosition.Font = Nothing
        Me.tlpPosition.Name = "tlpPosition"
        Me.Hint.SetToolTip(Me.tlpPosition, resources.GetString("tlpPosition.ToolTip"))
        '
        'optPosition_Buttom
        '
        Me.optPosition_Buttom.AccessibleDescription = Nothing
        Me.optPosition_Buttom.AccessibleName = Nothing
        resources.ApplyResources(Me.optPosition_Buttom, "optPosition_Buttom")
        Me.optPosition_Buttom.BackgroundImage = Nothing
        Me.optPosition_Buttom.Font = Nothing
        Me.optPosition_Buttom.Name = "optPosition_Buttom"
        Me.optPosition_Buttom.TabStop = True
        Me.Hint.SetToolTip(Me.optPosition_Buttom, resources.GetString("optPosition_Buttom.ToolTip"))
        Me.optPosition_Buttom.UseVisualStyleBackColor = True
        '
        'optPosition_Top
        '
        Me.optPosition_Top.AccessibleDescription = Nothing
        Me.optPosition_Top.AccessibleName = Nothing
        resources.ApplyResources(Me.optPosition_Top, "optPosition_Top")
        Me.optPosition_Top.BackgroundImage = Nothing
        Me.optPosition_Top.Font = Nothing
        Me.optPosition_Top.Name = "optPosition_Top"
        Me.optPosition_Top.TabStop = True
        Me.Hint.SetToolTip(Me.optPosition_Top, resources.GetString("optPosition_Top.ToolTip"))
        Me.optPosition_Top.UseVisualStyleBackColor = True
        '
        'lblPosition
        '
        Me.lblPosition.AccessibleDescription = Nothing
        Me.lblPosition.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPosition, "lblPosition")
        Me.lblPosition.Font = Nothing
        Me.lblPosition.Name = "lblPosition"
        Me.Hint.SetToolTip(Me.lblPosition, resources.GetString("lblPosition.ToolTip"))
        '
        'txtTitle
        '
        Me.txtTitle.AccessibleDescription = Nothing
        Me.txtTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTitle, "txtTitle")
        Me.txtTitle.BackgroundImage = Nothing
        Me.txtTitle.Font = Nothing
        Me.txtTitle.Name = "txtTitle"
        Me.Hint.SetToolTip(Me.txtTitle, resources.GetString("txtTitle.ToolTip"))
        '
        'lblTitle
        '
        Me.lblTitle.AccessibleDescription = Nothing
        Me.lblTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTitle, "lblTitle")
        Me.lblTitle.Font = Nothing
        Me.lblTitle.Name = "lblTitle"
        Me.Hint.SetToolTip(Me.lblTitle, resources.GetString("lblTitle.ToolTip"))
        '
        'chkInsertTitle
        '
        Me.chkInsertTitle.AccessibleDescription = Nothing
        Me.chkInsertTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.chkInsertTitle, "chkInsertTitle")
        Me.chkInsertTitle.BackgroundImage = Nothing
        Me.chkInsertTitle.Font = Nothing
        Me.chkInsertTitle.Name = "chkInsertTitle"
        Me.Hint.SetToolTip(Me.chkInsertTitle, resources.GetString("chkInsertTitle.ToolTip"))
        Me.chkInsertTitle.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AccessibleDescription = Nothing
        Me.TableLayoutPanel5.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.BackgroundImage = Nothing
        Me.TableLayoutPanel5.Controls.Add(Me.llblPaste, 0, 0)
        Me.TableLayoutPanel5.Font = Nothing
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.Hint.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'llblPaste
        '
        Me.llblPaste.AccessibleDescription = Nothing
        Me.llblPaste.AccessibleName = Nothing
        resources.ApplyResources(Me.llblPaste, "llblPaste")
        Me.llblPaste.Font = Nothing
        Me.llblPaste.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblPaste.Name = "llblPaste"
        Me.llblPaste.TabStop = True
        Me.Hint.SetToolTip(Me.llblPaste, resources.GetString("llblPaste.ToolTip"))
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 10000
        Me.Hint.InitialDelay = 500
        Me.Hint.IsBalloon = True
        Me.Hint.ReshowDelay = 100
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Hint.ToolTipTitle = "Hint"
        '
        'ucPasteChart
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.Name = "ucPasteChart"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpInsertSetting.ResumeLayout(False)
        Me.grpInsertSetting.PerformLayout()
        Me.tlpAlignment.ResumeLayout(False)
        Me.tlpAlignment.PerformLayout()
        Me.tlpPlacement.ResumeLayout(False)
        Me.tlpPlacement.PerformLayout()
        Me.grpInsertTitle.ResumeLayout(False)
        Me.grpInsertTitle.PerformLayout()
        Me.tlpPosition.ResumeLayout(False)
        Me.tlpPosition.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grpInsertTitle As System.Windows.Forms.GroupBox
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents chkInsertTitle As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitleStyle As System.Windows.Forms.Label
    Friend WithEvents tlpPosition As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optPosition_Buttom As System.Windows.Forms.RadioButton
    Friend WithEvents optPosition_Top As System.Windows.Forms.RadioButton
    Friend WithEvents cmbTitleStyle As System.Windows.Forms.ComboBox
    Friend WithEvents grpInsertSetting As System.Windows.Forms.GroupBox
    Friend WithEvents tlpAlignment As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optAligment_None As System.Windows.Forms.RadioButton
    Friend WithEvents lblAligment As System.Windows.Forms.Label
    Friend WithEvents optAligment_Right As System.Windows.Forms.RadioButton
    Friend WithEvents optAligment_Center As System.Windows.Forms.RadioButton
    Friend WithEvents optAligment_Left As System.Windows.Forms.RadioButton
    Friend WithEvents cmbPasteStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblPasteStyle As System.Windows.Forms.Label
    Friend WithEvents chkPasteLink As System.Windows.Forms.CheckBox
    Friend WithEvents tlpPlacement As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optFloatOverText As System.Windows.Forms.RadioButton
    Friend WithEvents lblPlacement As System.Windows.Forms.Label
    Friend WithEvents lstPasteType As System.Windows.Forms.ListBox
    Friend WithEvents lblPasteType As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblPaste As System.Windows.Forms.LinkLabel
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents optInLine As System.Windows.Forms.RadioButton

End Class
