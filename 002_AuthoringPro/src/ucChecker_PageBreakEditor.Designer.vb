<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_PageBreakEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_PageBreakEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.llblReadTemplateStyle = New System.Windows.Forms.LinkLabel
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel
        Me.tlpFigure = New System.Windows.Forms.TableLayoutPanel
        Me.cmbColumnBreak = New System.Windows.Forms.ComboBox
        Me.cmbPageBreak = New System.Windows.Forms.ComboBox
        Me.cmbSectionBreak = New System.Windows.Forms.ComboBox
        Me.cmbSequenceLineBreak = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.numSequenceLineBreakCount = New System.Windows.Forms.NumericUpDown
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tlpFigure.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numSequenceLineBreakCount, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlpFigure.Controls.Add(Me.cmbColumnBreak, 0, 1)
        Me.tlpFigure.Controls.Add(Me.Label1, 1, 0)
        Me.tlpFigure.Controls.Add(Me.cmbPageBreak, 0, 0)
        Me.tlpFigure.Controls.Add(Me.Label2, 1, 2)
        Me.tlpFigure.Controls.Add(Me.Label5, 1, 1)
        Me.tlpFigure.Controls.Add(Me.cmbSectionBreak, 0, 2)
        Me.tlpFigure.Controls.Add(Me.cmbSequenceLineBreak, 0, 3)
        Me.tlpFigure.Controls.Add(Me.Label4, 1, 3)
        Me.tlpFigure.Controls.Add(Me.TableLayoutPanel1, 1, 5)
        Me.tlpFigure.Name = "tlpFigure"
        '
        'cmbColumnBreak
        '
        Me.cmbColumnBreak.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbColumnBreak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColumnBreak.DropDownWidth = 30
        Me.cmbColumnBreak.FormattingEnabled = True
        resources.ApplyResources(Me.cmbColumnBreak, "cmbColumnBreak")
        Me.cmbColumnBreak.Items.AddRange(New Object() {resources.GetString("cmbColumnBreak.Items"), resources.GetString("cmbColumnBreak.Items1"), resources.GetString("cmbColumnBreak.Items2"), resources.GetString("cmbColumnBreak.Items3")})
        Me.cmbColumnBreak.Name = "cmbColumnBreak"
        '
        'cmbPageBreak
        '
        Me.cmbPageBreak.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPageBreak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPageBreak.DropDownWidth = 30
        Me.cmbPageBreak.FormattingEnabled = True
        resources.ApplyResources(Me.cmbPageBreak, "cmbPageBreak")
        Me.cmbPageBreak.Items.AddRange(New Object() {resources.GetString("cmbPageBreak.Items"), resources.GetString("cmbPageBreak.Items1"), resources.GetString("cmbPageBreak.Items2"), resources.GetString("cmbPageBreak.Items3")})
        Me.cmbPageBreak.Name = "cmbPageBreak"
        '
        'cmbSectionBreak
        '
        Me.cmbSectionBreak.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSectionBreak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSectionBreak.DropDownWidth = 30
        Me.cmbSectionBreak.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSectionBreak, "cmbSectionBreak")
        Me.cmbSectionBreak.Items.AddRange(New Object() {resources.GetString("cmbSectionBreak.Items"), resources.GetString("cmbSectionBreak.Items1"), resources.GetString("cmbSectionBreak.Items2"), resources.GetString("cmbSectionBreak.Items3")})
        Me.cmbSectionBreak.Name = "cmbSectionBreak"
        '
        'cmbSequenceLineBreak
        '
        Me.cmbSequenceLineBreak.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSequenceLineBreak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSequenceLineBreak.DropDownWidth = 30
        Me.cmbSequenceLineBreak.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSequenceLineBreak, "cmbSequenceLineBreak")
        Me.cmbSequenceLineBreak.Items.AddRange(New Object() {resources.GetString("cmbSequenceLineBreak.Items"), resources.GetString("cmbSequenceLineBreak.Items1"), resources.GetString("cmbSequenceLineBreak.Items2"), resources.GetString("cmbSequenceLineBreak.Items3")})
        Me.cmbSequenceLineBreak.Name = "cmbSequenceLineBreak"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.numSequenceLineBreakCount, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'numSequenceLineBreakCount
        '
        resources.ApplyResources(Me.numSequenceLineBreakCount, "numSequenceLineBreakCount")
        Me.numSequenceLineBreakCount.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numSequenceLineBreakCount.Name = "numSequenceLineBreakCount"
        Me.numSequenceLineBreakCount.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucChecker_PageBreakEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpFigure)
        Me.Name = "ucChecker_PageBreakEditor"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tlpFigure.ResumeLayout(False)
        Me.tlpFigure.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.numSequenceLineBreakCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents llblReadTemplateStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDelStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents tlpFigure As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbColumnBreak As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPageBreak As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSequenceLineBreak As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbSectionBreak As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numSequenceLineBreakCount As System.Windows.Forms.NumericUpDown

End Class
