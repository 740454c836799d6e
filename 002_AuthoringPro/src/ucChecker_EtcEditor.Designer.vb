<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_EtcEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_EtcEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.llblReadTemplateStyle = New System.Windows.Forms.LinkLabel
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel
        Me.tlpFigure = New System.Windows.Forms.TableLayoutPanel
        Me.cmbDoubleByteCheck = New System.Windows.Forms.ComboBox
        Me.cmbBlankPage = New System.Windows.Forms.ComboBox
        Me.cmbHeadingLevel = New System.Windows.Forms.ComboBox
        Me.cmbTocUpdate = New System.Windows.Forms.ComboBox
        Me.cmbGrammaticalError = New System.Windows.Forms.ComboBox
        Me.cmbSpellCheck = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbUnCheckedOutLineLevel = New System.Windows.Forms.ComboBox
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tlpFigure.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        Me.Hint.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.tlpFigure.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        Me.Hint.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.tlpFigure.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.Hint.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.tlpFigure.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.tlpFigure.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.tlpFigure.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.Hint.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        Me.Hint.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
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
        'tlpFigure
        '
        Me.tlpFigure.AccessibleDescription = Nothing
        Me.tlpFigure.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpFigure, "tlpFigure")
        Me.tlpFigure.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tlpFigure.BackgroundImage = Nothing
        Me.tlpFigure.Controls.Add(Me.Label6, 1, 4)
        Me.tlpFigure.Controls.Add(Me.cmbDoubleByteCheck, 0, 4)
        Me.tlpFigure.Controls.Add(Me.cmbBlankPage, 0, 1)
        Me.tlpFigure.Controls.Add(Me.Label1, 1, 0)
        Me.tlpFigure.Controls.Add(Me.cmbHeadingLevel, 0, 0)
        Me.tlpFigure.Controls.Add(Me.Label2, 1, 2)
        Me.tlpFigure.Controls.Add(Me.Label5, 1, 1)
        Me.tlpFigure.Controls.Add(Me.cmbTocUpdate, 0, 5)
        Me.tlpFigure.Controls.Add(Me.cmbGrammaticalError, 0, 2)
        Me.tlpFigure.Controls.Add(Me.Label3, 1, 5)
        Me.tlpFigure.Controls.Add(Me.cmbSpellCheck, 0, 3)
        Me.tlpFigure.Controls.Add(Me.Label4, 1, 3)
        Me.tlpFigure.Controls.Add(Me.TableLayoutPanel1, 2, 0)
        Me.tlpFigure.Font = Nothing
        Me.tlpFigure.Name = "tlpFigure"
        Me.Hint.SetToolTip(Me.tlpFigure, resources.GetString("tlpFigure.ToolTip"))
        '
        'cmbDoubleByteCheck
        '
        Me.cmbDoubleByteCheck.AccessibleDescription = Nothing
        Me.cmbDoubleByteCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbDoubleByteCheck, "cmbDoubleByteCheck")
        Me.cmbDoubleByteCheck.BackgroundImage = Nothing
        Me.cmbDoubleByteCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDoubleByteCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoubleByteCheck.DropDownWidth = 30
        Me.cmbDoubleByteCheck.Font = Nothing
        Me.cmbDoubleByteCheck.FormattingEnabled = True
        Me.cmbDoubleByteCheck.Items.AddRange(New Object() {resources.GetString("cmbDoubleByteCheck.Items"), resources.GetString("cmbDoubleByteCheck.Items1"), resources.GetString("cmbDoubleByteCheck.Items2"), resources.GetString("cmbDoubleByteCheck.Items3")})
        Me.cmbDoubleByteCheck.Name = "cmbDoubleByteCheck"
        Me.Hint.SetToolTip(Me.cmbDoubleByteCheck, resources.GetString("cmbDoubleByteCheck.ToolTip"))
        '
        'cmbBlankPage
        '
        Me.cmbBlankPage.AccessibleDescription = Nothing
        Me.cmbBlankPage.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbBlankPage, "cmbBlankPage")
        Me.cmbBlankPage.BackgroundImage = Nothing
        Me.cmbBlankPage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBlankPage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBlankPage.DropDownWidth = 30
        Me.cmbBlankPage.Font = Nothing
        Me.cmbBlankPage.FormattingEnabled = True
        Me.cmbBlankPage.Items.AddRange(New Object() {resources.GetString("cmbBlankPage.Items"), resources.GetString("cmbBlankPage.Items1"), resources.GetString("cmbBlankPage.Items2"), resources.GetString("cmbBlankPage.Items3")})
        Me.cmbBlankPage.Name = "cmbBlankPage"
        Me.Hint.SetToolTip(Me.cmbBlankPage, resources.GetString("cmbBlankPage.ToolTip"))
        '
        'cmbHeadingLevel
        '
        Me.cmbHeadingLevel.AccessibleDescription = Nothing
        Me.cmbHeadingLevel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbHeadingLevel, "cmbHeadingLevel")
        Me.cmbHeadingLevel.BackgroundImage = Nothing
        Me.cmbHeadingLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHeadingLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHeadingLevel.DropDownWidth = 30
        Me.cmbHeadingLevel.Font = Nothing
        Me.cmbHeadingLevel.FormattingEnabled = True
        Me.cmbHeadingLevel.Items.AddRange(New Object() {resources.GetString("cmbHeadingLevel.Items"), resources.GetString("cmbHeadingLevel.Items1"), resources.GetString("cmbHeadingLevel.Items2"), resources.GetString("cmbHeadingLevel.Items3")})
        Me.cmbHeadingLevel.Name = "cmbHeadingLevel"
        Me.Hint.SetToolTip(Me.cmbHeadingLevel, resources.GetString("cmbHeadingLevel.ToolTip"))
        '
        'cmbTocUpdate
        '
        Me.cmbTocUpdate.AccessibleDescription = Nothing
        Me.cmbTocUpdate.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbTocUpdate, "cmbTocUpdate")
        Me.cmbTocUpdate.BackgroundImage = Nothing
        Me.cmbTocUpdate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTocUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTocUpdate.DropDownWidth = 30
        Me.cmbTocUpdate.Font = Nothing
        Me.cmbTocUpdate.FormattingEnabled = True
        Me.cmbTocUpdate.Items.AddRange(New Object() {resources.GetString("cmbTocUpdate.Items"), resources.GetString("cmbTocUpdate.Items1"), resources.GetString("cmbTocUpdate.Items2"), resources.GetString("cmbTocUpdate.Items3")})
        Me.cmbTocUpdate.Name = "cmbTocUpdate"
        Me.Hint.SetToolTip(Me.cmbTocUpdate, resources.GetString("cmbTocUpdate.ToolTip"))
        '
        'cmbGrammaticalError
        '
        Me.cmbGrammaticalError.AccessibleDescription = Nothing
        Me.cmbGrammaticalError.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbGrammaticalError, "cmbGrammaticalError")
        Me.cmbGrammaticalError.BackgroundImage = Nothing
        Me.cmbGrammaticalError.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGrammaticalError.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrammaticalError.DropDownWidth = 30
        Me.cmbGrammaticalError.Font = Nothing
        Me.cmbGrammaticalError.FormattingEnabled = True
        Me.cmbGrammaticalError.Items.AddRange(New Object() {resources.GetString("cmbGrammaticalError.Items"), resources.GetString("cmbGrammaticalError.Items1"), resources.GetString("cmbGrammaticalError.Items2"), resources.GetString("cmbGrammaticalError.Items3")})
        Me.cmbGrammaticalError.Name = "cmbGrammaticalError"
        Me.Hint.SetToolTip(Me.cmbGrammaticalError, resources.GetString("cmbGrammaticalError.ToolTip"))
        '
        'cmbSpellCheck
        '
        Me.cmbSpellCheck.AccessibleDescription = Nothing
        Me.cmbSpellCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbSpellCheck, "cmbSpellCheck")
        Me.cmbSpellCheck.BackgroundImage = Nothing
        Me.cmbSpellCheck.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSpellCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpellCheck.DropDownWidth = 30
        Me.cmbSpellCheck.Font = Nothing
        Me.cmbSpellCheck.FormattingEnabled = True
        Me.cmbSpellCheck.Items.AddRange(New Object() {resources.GetString("cmbSpellCheck.Items"), resources.GetString("cmbSpellCheck.Items1"), resources.GetString("cmbSpellCheck.Items2"), resources.GetString("cmbSpellCheck.Items3")})
        Me.cmbSpellCheck.Name = "cmbSpellCheck"
        Me.Hint.SetToolTip(Me.cmbSpellCheck, resources.GetString("cmbSpellCheck.ToolTip"))
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbUnCheckedOutLineLevel, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'cmbUnCheckedOutLineLevel
        '
        Me.cmbUnCheckedOutLineLevel.AccessibleDescription = Nothing
        Me.cmbUnCheckedOutLineLevel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbUnCheckedOutLineLevel, "cmbUnCheckedOutLineLevel")
        Me.cmbUnCheckedOutLineLevel.BackgroundImage = Nothing
        Me.cmbUnCheckedOutLineLevel.Font = Nothing
        Me.cmbUnCheckedOutLineLevel.FormattingEnabled = True
        Me.cmbUnCheckedOutLineLevel.Items.AddRange(New Object() {resources.GetString("cmbUnCheckedOutLineLevel.Items"), resources.GetString("cmbUnCheckedOutLineLevel.Items1"), resources.GetString("cmbUnCheckedOutLineLevel.Items2"), resources.GetString("cmbUnCheckedOutLineLevel.Items3"), resources.GetString("cmbUnCheckedOutLineLevel.Items4"), resources.GetString("cmbUnCheckedOutLineLevel.Items5"), resources.GetString("cmbUnCheckedOutLineLevel.Items6"), resources.GetString("cmbUnCheckedOutLineLevel.Items7"), resources.GetString("cmbUnCheckedOutLineLevel.Items8"), resources.GetString("cmbUnCheckedOutLineLevel.Items9")})
        Me.cmbUnCheckedOutLineLevel.Name = "cmbUnCheckedOutLineLevel"
        Me.Hint.SetToolTip(Me.cmbUnCheckedOutLineLevel, resources.GetString("cmbUnCheckedOutLineLevel.ToolTip"))
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucChecker_EtcEditor
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.tlpFigure)
        Me.Font = Nothing
        Me.Name = "ucChecker_EtcEditor"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tlpFigure.ResumeLayout(False)
        Me.tlpFigure.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents llblReadTemplateStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDelStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents tlpFigure As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbBlankPage As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbHeadingLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTocUpdate As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSpellCheck As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbGrammaticalError As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbDoubleByteCheck As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbUnCheckedOutLineLevel As System.Windows.Forms.ComboBox
End Class
