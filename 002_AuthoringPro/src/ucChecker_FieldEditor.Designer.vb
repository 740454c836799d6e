<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_FieldEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_FieldEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.llblReadTemplateStyle = New System.Windows.Forms.LinkLabel
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpField = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.lvUnReferenceExcludeStyle = New System.Windows.Forms.ListView
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbHyperLinkErrorLevel = New System.Windows.Forms.ComboBox
        Me.cmbUnReferenceErrorLevel = New System.Windows.Forms.ComboBox
        Me.cmbErrorFieldErrorLevel = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.lvUnReferenceType = New System.Windows.Forms.ListView
        Me.Label4 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpField.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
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
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        Me.Hint.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.tlpField.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        Me.Hint.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.tlpField.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblReadTemplateStyle, 2, 1)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = Nothing
        Me.ComboBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackgroundImage = Nothing
        Me.ComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.DropDownWidth = 30
        Me.ComboBox1.Font = Nothing
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3")})
        Me.ComboBox1.Name = "ComboBox1"
        Me.Hint.SetToolTip(Me.ComboBox1, resources.GetString("ComboBox1.ToolTip"))
        '
        'llblReadTemplateStyle
        '
        Me.llblReadTemplateStyle.AccessibleDescription = Nothing
        Me.llblReadTemplateStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.llblReadTemplateStyle, "llblReadTemplateStyle")
        Me.llblReadTemplateStyle.Font = Nothing
        Me.llblReadTemplateStyle.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblReadTemplateStyle.Name = "llblReadTemplateStyle"
        Me.llblReadTemplateStyle.TabStop = True
        Me.Hint.SetToolTip(Me.llblReadTemplateStyle, resources.GetString("llblReadTemplateStyle.ToolTip"))
        '
        'llblDelStyle
        '
        Me.llblDelStyle.AccessibleDescription = Nothing
        Me.llblDelStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDelStyle, "llblDelStyle")
        Me.llblDelStyle.Font = Nothing
        Me.llblDelStyle.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblDelStyle.Name = "llblDelStyle"
        Me.llblDelStyle.TabStop = True
        Me.Hint.SetToolTip(Me.llblDelStyle, resources.GetString("llblDelStyle.ToolTip"))
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.tlpField, 0, 1)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'tlpField
        '
        Me.tlpField.AccessibleDescription = Nothing
        Me.tlpField.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpField, "tlpField")
        Me.tlpField.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tlpField.BackgroundImage = Nothing
        Me.tlpField.Controls.Add(Me.TableLayoutPanel4, 2, 3)
        Me.tlpField.Controls.Add(Me.cmbHyperLinkErrorLevel, 0, 1)
        Me.tlpField.Controls.Add(Me.Label3, 1, 1)
        Me.tlpField.Controls.Add(Me.Label2, 1, 2)
        Me.tlpField.Controls.Add(Me.Label1, 1, 0)
        Me.tlpField.Controls.Add(Me.cmbUnReferenceErrorLevel, 0, 2)
        Me.tlpField.Controls.Add(Me.cmbErrorFieldErrorLevel, 0, 0)
        Me.tlpField.Controls.Add(Me.TableLayoutPanel3, 1, 3)
        Me.tlpField.Font = Nothing
        Me.tlpField.Name = "tlpField"
        Me.Hint.SetToolTip(Me.tlpField, resources.GetString("tlpField.ToolTip"))
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AccessibleDescription = Nothing
        Me.TableLayoutPanel4.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.BackgroundImage = Nothing
        Me.TableLayoutPanel4.Controls.Add(Me.lvUnReferenceExcludeStyle, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel4.Font = Nothing
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.Hint.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'lvUnReferenceExcludeStyle
        '
        Me.lvUnReferenceExcludeStyle.AccessibleDescription = Nothing
        Me.lvUnReferenceExcludeStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.lvUnReferenceExcludeStyle, "lvUnReferenceExcludeStyle")
        Me.lvUnReferenceExcludeStyle.BackgroundImage = Nothing
        Me.lvUnReferenceExcludeStyle.CheckBoxes = True
        Me.lvUnReferenceExcludeStyle.Font = Nothing
        Me.lvUnReferenceExcludeStyle.Name = "lvUnReferenceExcludeStyle"
        Me.Hint.SetToolTip(Me.lvUnReferenceExcludeStyle, resources.GetString("lvUnReferenceExcludeStyle.ToolTip"))
        Me.lvUnReferenceExcludeStyle.UseCompatibleStateImageBehavior = False
        Me.lvUnReferenceExcludeStyle.View = System.Windows.Forms.View.List
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.Hint.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'cmbHyperLinkErrorLevel
        '
        Me.cmbHyperLinkErrorLevel.AccessibleDescription = Nothing
        Me.cmbHyperLinkErrorLevel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbHyperLinkErrorLevel, "cmbHyperLinkErrorLevel")
        Me.cmbHyperLinkErrorLevel.BackgroundImage = Nothing
        Me.cmbHyperLinkErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHyperLinkErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHyperLinkErrorLevel.DropDownWidth = 30
        Me.cmbHyperLinkErrorLevel.Font = Nothing
        Me.cmbHyperLinkErrorLevel.FormattingEnabled = True
        Me.cmbHyperLinkErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbHyperLinkErrorLevel.Items"), resources.GetString("cmbHyperLinkErrorLevel.Items1"), resources.GetString("cmbHyperLinkErrorLevel.Items2"), resources.GetString("cmbHyperLinkErrorLevel.Items3")})
        Me.cmbHyperLinkErrorLevel.Name = "cmbHyperLinkErrorLevel"
        Me.Hint.SetToolTip(Me.cmbHyperLinkErrorLevel, resources.GetString("cmbHyperLinkErrorLevel.ToolTip"))
        '
        'cmbUnReferenceErrorLevel
        '
        Me.cmbUnReferenceErrorLevel.AccessibleDescription = Nothing
        Me.cmbUnReferenceErrorLevel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbUnReferenceErrorLevel, "cmbUnReferenceErrorLevel")
        Me.cmbUnReferenceErrorLevel.BackgroundImage = Nothing
        Me.cmbUnReferenceErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnReferenceErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnReferenceErrorLevel.DropDownWidth = 30
        Me.cmbUnReferenceErrorLevel.Font = Nothing
        Me.cmbUnReferenceErrorLevel.FormattingEnabled = True
        Me.cmbUnReferenceErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbUnReferenceErrorLevel.Items"), resources.GetString("cmbUnReferenceErrorLevel.Items1"), resources.GetString("cmbUnReferenceErrorLevel.Items2"), resources.GetString("cmbUnReferenceErrorLevel.Items3")})
        Me.cmbUnReferenceErrorLevel.Name = "cmbUnReferenceErrorLevel"
        Me.Hint.SetToolTip(Me.cmbUnReferenceErrorLevel, resources.GetString("cmbUnReferenceErrorLevel.ToolTip"))
        '
        'cmbErrorFieldErrorLevel
        '
        Me.cmbErrorFieldErrorLevel.AccessibleDescription = Nothing
        Me.cmbErrorFieldErrorLevel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbErrorFieldErrorLevel, "cmbErrorFieldErrorLevel")
        Me.cmbErrorFieldErrorLevel.BackgroundImage = Nothing
        Me.cmbErrorFieldErrorLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbErrorFieldErrorLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbErrorFieldErrorLevel.DropDownWidth = 30
        Me.cmbErrorFieldErrorLevel.Font = Nothing
        Me.cmbErrorFieldErrorLevel.FormattingEnabled = True
        Me.cmbErrorFieldErrorLevel.Items.AddRange(New Object() {resources.GetString("cmbErrorFieldErrorLevel.Items"), resources.GetString("cmbErrorFieldErrorLevel.Items1"), resources.GetString("cmbErrorFieldErrorLevel.Items2"), resources.GetString("cmbErrorFieldErrorLevel.Items3")})
        Me.cmbErrorFieldErrorLevel.Name = "cmbErrorFieldErrorLevel"
        Me.Hint.SetToolTip(Me.cmbErrorFieldErrorLevel, resources.GetString("cmbErrorFieldErrorLevel.ToolTip"))
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel3.Controls.Add(Me.lvUnReferenceType, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Hint.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'lvUnReferenceType
        '
        Me.lvUnReferenceType.AccessibleDescription = Nothing
        Me.lvUnReferenceType.AccessibleName = Nothing
        resources.ApplyResources(Me.lvUnReferenceType, "lvUnReferenceType")
        Me.lvUnReferenceType.BackgroundImage = Nothing
        Me.lvUnReferenceType.CheckBoxes = True
        Me.lvUnReferenceType.Font = Nothing
        Me.lvUnReferenceType.Name = "lvUnReferenceType"
        Me.Hint.SetToolTip(Me.lvUnReferenceType, resources.GetString("lvUnReferenceType.ToolTip"))
        Me.lvUnReferenceType.UseCompatibleStateImageBehavior = False
        Me.lvUnReferenceType.View = System.Windows.Forms.View.List
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'ucChecker_FieldEditor
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.Name = "ucChecker_FieldEditor"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpField.ResumeLayout(False)
        Me.tlpField.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents llblReadTemplateStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDelStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpField As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbErrorFieldErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUnReferenceErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lvUnReferenceType As System.Windows.Forms.ListView
    Friend WithEvents cmbHyperLinkErrorLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lvUnReferenceExcludeStyle As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
