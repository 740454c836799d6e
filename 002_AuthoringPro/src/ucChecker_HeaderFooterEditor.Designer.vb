<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_HeaderFooterEditor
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_HeaderFooterEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkUnCheck_DiffOrientation_FooterContents = New System.Windows.Forms.CheckBox
        Me.chkUnCheck_DiffOrientation_HeaderContents = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.llblReadTemplateStyle = New System.Windows.Forms.LinkLabel
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel
        Me.tlpFigure = New System.Windows.Forms.TableLayoutPanel
        Me.cmbExistsFooterCheck = New System.Windows.Forms.ComboBox
        Me.cmbExistsHeaderCheck = New System.Windows.Forms.ComboBox
        Me.cmbFooterContentsCheck = New System.Windows.Forms.ComboBox
        Me.cmbHeaderContentsCheck = New System.Windows.Forms.ComboBox
        Me.cmbSeqPageNumCheck = New System.Windows.Forms.ComboBox
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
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
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'chkUnCheck_DiffOrientation_FooterContents
        '
        resources.ApplyResources(Me.chkUnCheck_DiffOrientation_FooterContents, "chkUnCheck_DiffOrientation_FooterContents")
        Me.chkUnCheck_DiffOrientation_FooterContents.Name = "chkUnCheck_DiffOrientation_FooterContents"
        Me.Hint.SetToolTip(Me.chkUnCheck_DiffOrientation_FooterContents, resources.GetString("chkUnCheck_DiffOrientation_FooterContents.ToolTip"))
        Me.chkUnCheck_DiffOrientation_FooterContents.UseVisualStyleBackColor = True
        '
        'chkUnCheck_DiffOrientation_HeaderContents
        '
        resources.ApplyResources(Me.chkUnCheck_DiffOrientation_HeaderContents, "chkUnCheck_DiffOrientation_HeaderContents")
        Me.chkUnCheck_DiffOrientation_HeaderContents.Name = "chkUnCheck_DiffOrientation_HeaderContents"
        Me.Hint.SetToolTip(Me.chkUnCheck_DiffOrientation_HeaderContents, resources.GetString("chkUnCheck_DiffOrientation_HeaderContents.ToolTip"))
        Me.chkUnCheck_DiffOrientation_HeaderContents.UseVisualStyleBackColor = True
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
        Me.tlpFigure.Controls.Add(Me.chkUnCheck_DiffOrientation_HeaderContents, 1, 1)
        Me.tlpFigure.Controls.Add(Me.chkUnCheck_DiffOrientation_FooterContents, 1, 4)
        Me.tlpFigure.Controls.Add(Me.Label4, 1, 5)
        Me.tlpFigure.Controls.Add(Me.cmbExistsFooterCheck, 0, 5)
        Me.tlpFigure.Controls.Add(Me.cmbExistsHeaderCheck, 0, 2)
        Me.tlpFigure.Controls.Add(Me.cmbFooterContentsCheck, 0, 3)
        Me.tlpFigure.Controls.Add(Me.Label1, 1, 0)
        Me.tlpFigure.Controls.Add(Me.cmbHeaderContentsCheck, 0, 0)
        Me.tlpFigure.Controls.Add(Me.Label2, 1, 6)
        Me.tlpFigure.Controls.Add(Me.Label5, 1, 3)
        Me.tlpFigure.Controls.Add(Me.cmbSeqPageNumCheck, 0, 6)
        Me.tlpFigure.Controls.Add(Me.Label3, 1, 2)
        Me.tlpFigure.Name = "tlpFigure"
        '
        'cmbExistsFooterCheck
        '
        Me.cmbExistsFooterCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbExistsFooterCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExistsFooterCheck.DropDownWidth = 30
        Me.cmbExistsFooterCheck.FormattingEnabled = True
        resources.ApplyResources(Me.cmbExistsFooterCheck, "cmbExistsFooterCheck")
        Me.cmbExistsFooterCheck.Items.AddRange(New Object() {resources.GetString("cmbExistsFooterCheck.Items"), resources.GetString("cmbExistsFooterCheck.Items1"), resources.GetString("cmbExistsFooterCheck.Items2"), resources.GetString("cmbExistsFooterCheck.Items3")})
        Me.cmbExistsFooterCheck.Name = "cmbExistsFooterCheck"
        '
        'cmbExistsHeaderCheck
        '
        Me.cmbExistsHeaderCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbExistsHeaderCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExistsHeaderCheck.DropDownWidth = 30
        Me.cmbExistsHeaderCheck.FormattingEnabled = True
        resources.ApplyResources(Me.cmbExistsHeaderCheck, "cmbExistsHeaderCheck")
        Me.cmbExistsHeaderCheck.Items.AddRange(New Object() {resources.GetString("cmbExistsHeaderCheck.Items"), resources.GetString("cmbExistsHeaderCheck.Items1"), resources.GetString("cmbExistsHeaderCheck.Items2"), resources.GetString("cmbExistsHeaderCheck.Items3")})
        Me.cmbExistsHeaderCheck.Name = "cmbExistsHeaderCheck"
        '
        'cmbFooterContentsCheck
        '
        Me.cmbFooterContentsCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFooterContentsCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFooterContentsCheck.DropDownWidth = 30
        Me.cmbFooterContentsCheck.FormattingEnabled = True
        resources.ApplyResources(Me.cmbFooterContentsCheck, "cmbFooterContentsCheck")
        Me.cmbFooterContentsCheck.Items.AddRange(New Object() {resources.GetString("cmbFooterContentsCheck.Items"), resources.GetString("cmbFooterContentsCheck.Items1"), resources.GetString("cmbFooterContentsCheck.Items2"), resources.GetString("cmbFooterContentsCheck.Items3")})
        Me.cmbFooterContentsCheck.Name = "cmbFooterContentsCheck"
        '
        'cmbHeaderContentsCheck
        '
        Me.cmbHeaderContentsCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHeaderContentsCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHeaderContentsCheck.DropDownWidth = 30
        Me.cmbHeaderContentsCheck.FormattingEnabled = True
        resources.ApplyResources(Me.cmbHeaderContentsCheck, "cmbHeaderContentsCheck")
        Me.cmbHeaderContentsCheck.Items.AddRange(New Object() {resources.GetString("cmbHeaderContentsCheck.Items"), resources.GetString("cmbHeaderContentsCheck.Items1"), resources.GetString("cmbHeaderContentsCheck.Items2"), resources.GetString("cmbHeaderContentsCheck.Items3")})
        Me.cmbHeaderContentsCheck.Name = "cmbHeaderContentsCheck"
        '
        'cmbSeqPageNumCheck
        '
        Me.cmbSeqPageNumCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSeqPageNumCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeqPageNumCheck.DropDownWidth = 30
        Me.cmbSeqPageNumCheck.FormattingEnabled = True
        resources.ApplyResources(Me.cmbSeqPageNumCheck, "cmbSeqPageNumCheck")
        Me.cmbSeqPageNumCheck.Items.AddRange(New Object() {resources.GetString("cmbSeqPageNumCheck.Items"), resources.GetString("cmbSeqPageNumCheck.Items1"), resources.GetString("cmbSeqPageNumCheck.Items2"), resources.GetString("cmbSeqPageNumCheck.Items3")})
        Me.cmbSeqPageNumCheck.Name = "cmbSeqPageNumCheck"
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucChecker_HeaderFooterEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpFigure)
        Me.Name = "ucChecker_HeaderFooterEditor"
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
    Friend WithEvents cmbFooterContentsCheck As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbHeaderContentsCheck As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbSeqPageNumCheck As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbExistsFooterCheck As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExistsHeaderCheck As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkUnCheck_DiffOrientation_FooterContents As System.Windows.Forms.CheckBox
    Friend WithEvents chkUnCheck_DiffOrientation_HeaderContents As System.Windows.Forms.CheckBox

End Class
