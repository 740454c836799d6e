<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucInsertChart
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucInsertChart))
        Me.tlpInsertChart = New System.Windows.Forms.TableLayoutPanel
        Me.grpInsertTable = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.llblInsertTable = New System.Windows.Forms.LinkLabel
        Me.lvSelectGallaryName = New System.Windows.Forms.ListView
        Me.clmGallaryName = New System.Windows.Forms.ColumnHeader
        Me.clmDetail = New System.Windows.Forms.ColumnHeader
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
        Me.llblTitleList = New System.Windows.Forms.LinkLabel
        Me.grpInsertFigure = New System.Windows.Forms.GroupBox
        Me.chkPageBreak = New System.Windows.Forms.CheckBox
        Me.tlpAlignment = New System.Windows.Forms.TableLayoutPanel
        Me.lblAligment = New System.Windows.Forms.Label
        Me.optAligment_Center = New System.Windows.Forms.RadioButton
        Me.optAligment_Left = New System.Windows.Forms.RadioButton
        Me.optAligment_Right = New System.Windows.Forms.RadioButton
        Me.optAligment_None = New System.Windows.Forms.RadioButton
        Me.cmbInsertStyle = New System.Windows.Forms.ComboBox
        Me.lblPasteStyle = New System.Windows.Forms.Label
        Me.tlpPlacement = New System.Windows.Forms.TableLayoutPanel
        Me.optInLine = New System.Windows.Forms.RadioButton
        Me.lblPlacement = New System.Windows.Forms.Label
        Me.optFloatOverText = New System.Windows.Forms.RadioButton
        Me.llblInsertFigure = New System.Windows.Forms.LinkLabel
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlpInsertChart.SuspendLayout()
        Me.grpInsertTable.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpInsertTitle.SuspendLayout()
        Me.tlpPosition.SuspendLayout()
        Me.grpInsertFigure.SuspendLayout()
        Me.tlpAlignment.SuspendLayout()
        Me.tlpPlacement.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpInsertChart
        '
        Me.tlpInsertChart.AccessibleDescription = Nothing
        Me.tlpInsertChart.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpInsertChart, "tlpInsertChart")
        Me.tlpInsertChart.BackgroundImage = Nothing
        Me.tlpInsertChart.Controls.Add(Me.grpInsertTable, 0, 2)
        Me.tlpInsertChart.Controls.Add(Me.grpInsertTitle, 0, 0)
        Me.tlpInsertChart.Controls.Add(Me.grpInsertFigure, 0, 1)
        Me.tlpInsertChart.Font = Nothing
        Me.tlpInsertChart.Name = "tlpInsertChart"
        Me.Hint.SetToolTip(Me.tlpInsertChart, resources.GetString("tlpInsertChart.ToolTip"))
        '
        'grpInsertTable
        '
        Me.grpInsertTable.AccessibleDescription = Nothing
        Me.grpInsertTable.AccessibleName = Nothing
        resources.ApplyResources(Me.grpInsertTable, "grpInsertTable")
        Me.grpInsertTable.BackgroundImage = Nothing
        Me.grpInsertTable.Controls.Add(Me.TableLayoutPanel2)
        Me.grpInsertTable.Font = Nothing
        Me.grpInsertTable.Name = "grpInsertTable"
        Me.grpInsertTable.TabStop = False
        Me.Hint.SetToolTip(Me.grpInsertTable, resources.GetString("grpInsertTable.ToolTip"))
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.llblInsertTable, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lvSelectGallaryName, 0, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'llblInsertTable
        '
        Me.llblInsertTable.AccessibleDescription = Nothing
        Me.llblInsertTable.AccessibleName = Nothing
        resources.ApplyResources(Me.llblInsertTable, "llblInsertTable")
        Me.llblInsertTable.Font = Nothing
        Me.llblInsertTable.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblInsertTable.Name = "llblInsertTable"
        Me.llblInsertTable.TabStop = True
        Me.Hint.SetToolTip(Me.llblInsertTable, resources.GetString("llblInsertTable.ToolTip"))
        '
        'lvSelectGallaryName
        '
        Me.lvSelectGallaryName.AccessibleDescription = Nothing
        Me.lvSelectGallaryName.AccessibleName = Nothing
        resources.ApplyResources(Me.lvSelectGallaryName, "lvSelectGallaryName")
        Me.lvSelectGallaryName.BackgroundImage = Nothing
        Me.lvSelectGallaryName.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmGallaryName, Me.clmDetail})
        Me.lvSelectGallaryName.Font = Nothing
        Me.lvSelectGallaryName.FullRowSelect = True
        Me.lvSelectGallaryName.HideSelection = False
        Me.lvSelectGallaryName.MultiSelect = False
        Me.lvSelectGallaryName.Name = "lvSelectGallaryName"
        Me.Hint.SetToolTip(Me.lvSelectGallaryName, resources.GetString("lvSelectGallaryName.ToolTip"))
        Me.lvSelectGallaryName.UseCompatibleStateImageBehavior = False
        Me.lvSelectGallaryName.View = System.Windows.Forms.View.Details
        '
        'clmGallaryName
        '
        resources.ApplyResources(Me.clmGallaryName, "clmGallaryName")
        '
        'clmDetail
        '
        resources.ApplyResources(Me.clmDetail, "clmDetail")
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
        Me.grpInsertTitle.Controls.Add(Me.llblTitleList)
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
        'llblTitleList
        '
        Me.llblTitleList.AccessibleDescription = Nothing
        Me.llblTitleList.AccessibleName = Nothing
        resources.ApplyResources(Me.llblTitleList, "llblTitleList")
        Me.llblTitleList.Font = Nothing
        Me.llblTitleList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblTitleList.Name = "llblTitleList"
        Me.llblTitleList.TabStop = True
        Me.Hint.SetToolTip(Me.llblTitleList, resources.GetString("llblTitleList.ToolTip"))
        '
        'grpInsertFigure
        '
        Me.grpInsertFigure.AccessibleDescription = Nothing
        Me.grpInsertFigure.AccessibleName = Nothing
        resources.ApplyResources(Me.grpInsertFigure, "grpInsertFigure")
        Me.grpInsertFigure.BackgroundImage = Nothing
        Me.grpInsertFigure.Controls.Add(Me.chkPageBreak)
        Me.grpInsertFigure.Controls.Add(Me.tlpAlignment)
        Me.grpInsertFigure.Controls.Add(Me.cmbInsertStyle)
        Me.grpInsertFigure.Controls.Add(Me.lblPasteStyle)
        Me.grpInsertFigure.Controls.Add(Me.tlpPlacement)
        Me.grpInsertFigure.Controls.Add(Me.llblInsertFigure)
        Me.grpInsertFigure.Font = Nothing
        Me.grpInsertFigure.Name = "grpInsertFigure"
        Me.grpInsertFigure.TabStop = False
        Me.Hint.SetToolTip(Me.grpInsertFigure, resources.GetString("grpInsertFigure.ToolTip"))
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AccessibleDescription = Nothing
        Me.chkPageBreak.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPageBreak, "chkPageBreak")
        Me.chkPageBreak.BackgroundImage = Nothing
        Me.chkPageBreak.Font = Nothing
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.Hint.SetToolTip(Me.chkPageBreak, resources.GetString("chkPageBreak.ToolTip"))
        Me.chkPageBreak.UseVisualStyleBackColor = True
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
        'cmbInsertStyle
        '
        Me.cmbInsertStyle.AccessibleDescription = Nothing
        Me.cmbInsertStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbInsertStyle, "cmbInsertStyle")
        Me.cmbInsertStyle.BackgroundImage = Nothing
        Me.cmbInsertStyle.Font = Nothing
        Me.cmbInsertStyle.FormattingEnabled = True
        Me.cmbInsertStyle.Name = "cmbInsertStyle"
        Me.Hint.SetToolTip(Me.cmbInsertStyle, resources.GetString("cmbInsertStyle.ToolTip"))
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
        'tlpPlacement
        '
        Me.tlpPlacement.AccessibleDescription = Nothing
        Me.tlpPlacement.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpPlacement, "tlpPlacement")
        Me.tlpPlacement.BackgroundImage = Nothing
        Me.tlpPlacement.Controls.Add(Me.optInLine, 1, 0)
        Me.tlpPlacement.Controls.Add(Me.lblPlacement, 0, 0)
        Me.tlpPlacement.Controls.Add(Me.optFloatOverText, 2, 0)
        Me.tlpPlacement.Font = Nothing
        Me.tlpPlacement.Name = "tlpPlacement"
        Me.Hint.SetToolTip(Me.tlpPlacement, resources.GetString("tlpPlacement.ToolTip"))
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
        'llblInsertFigure
        '
        Me.llblInsertFigure.AccessibleDescription = Nothing
        Me.llblInsertFigure.AccessibleName = Nothing
        resources.ApplyResources(Me.llblInsertFigure, "llblInsertFigure")
        Me.llblInsertFigure.Font = Nothing
        Me.llblInsertFigure.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblInsertFigure.Name = "llblInsertFigure"
        Me.llblInsertFigure.TabStop = True
        Me.Hint.SetToolTip(Me.llblInsertFigure, resources.GetString("llblInsertFigure.ToolTip"))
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
        'ucInsertChart
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.tlpInsertChart)
        Me.Font = Nothing
        Me.Name = "ucInsertChart"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.tlpInsertChart.ResumeLayout(False)
        Me.grpInsertTable.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.grpInsertTitle.ResumeLayout(False)
        Me.grpInsertTitle.PerformLayout()
        Me.tlpPosition.ResumeLayout(False)
        Me.tlpPosition.PerformLayout()
        Me.grpInsertFigure.ResumeLayout(False)
        Me.grpInsertFigure.PerformLayout()
        Me.tlpAlignment.ResumeLayout(False)
        Me.tlpAlignment.PerformLayout()
        Me.tlpPlacement.ResumeLayout(False)
        Me.tlpPlacement.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpInsertChart As System.Windows.Forms.TableLayoutPanel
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
    Friend WithEvents llblTitleList As System.Windows.Forms.LinkLabel
    Friend WithEvents grpInsertTable As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblInsertTable As System.Windows.Forms.LinkLabel
    Friend WithEvents lvSelectGallaryName As System.Windows.Forms.ListView
    Friend WithEvents clmGallaryName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDetail As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpInsertFigure As System.Windows.Forms.GroupBox
    Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents tlpAlignment As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optAligment_None As System.Windows.Forms.RadioButton
    Friend WithEvents lblAligment As System.Windows.Forms.Label
    Friend WithEvents optAligment_Right As System.Windows.Forms.RadioButton
    Friend WithEvents optAligment_Center As System.Windows.Forms.RadioButton
    Friend WithEvents optAligment_Left As System.Windows.Forms.RadioButton
    Friend WithEvents cmbInsertStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblPasteStyle As System.Windows.Forms.Label
    Friend WithEvents tlpPlacement As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optFloatOverText As System.Windows.Forms.RadioButton
    Friend WithEvents optInLine As System.Windows.Forms.RadioButton
    Friend WithEvents lblPlacement As System.Windows.Forms.Label
    Friend WithEvents llblInsertFigure As System.Windows.Forms.LinkLabel
    Friend WithEvents Hint As System.Windows.Forms.ToolTip

End Class
