<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckerEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabChecker = New System.Windows.Forms.TabControl
        Me.tpStyle = New System.Windows.Forms.TabPage
        Me.ucStyle = New Authoring_Pro.ucChecker_StyleEditor
        Me.tpSpecialFont = New System.Windows.Forms.TabPage
        Me.ucSpecialFont = New Authoring_Pro.ucChecker_SpecialFontEditor
        Me.tpTable = New System.Windows.Forms.TabPage
        Me.ucTableStyle = New Authoring_Pro.ucChecker_StyleEditor
        Me.tpChartHeading = New System.Windows.Forms.TabPage
        Me.ucChartHeading = New Authoring_Pro.ucChecker_ChartHeadingEditor
        Me.tpPageSetup = New System.Windows.Forms.TabPage
        Me.ucPageSetup = New Authoring_Pro.ucChecker_PageSetupEditor
        Me.tpFigure = New System.Windows.Forms.TabPage
        Me.ucFigure = New Authoring_Pro.ucChecker_FigureEditor
        Me.tpField = New System.Windows.Forms.TabPage
        Me.ucField = New Authoring_Pro.ucChecker_FieldEditor
        Me.tpFindReplace = New System.Windows.Forms.TabPage
        Me.ucFindReplace = New Authoring_Pro.ucChecker_FindReplaceEditor
        Me.tpPageBreak = New System.Windows.Forms.TabPage
        Me.ucPageBreak = New Authoring_Pro.ucChecker_PageBreakEditor
        Me.tpHeaderFooter = New System.Windows.Forms.TabPage
        Me.ucHeaderFooter = New Authoring_Pro.ucChecker_HeaderFooterEditor
        Me.tpEtc = New System.Windows.Forms.TabPage
        Me.ucEtc = New Authoring_Pro.ucChecker_EtcEditor
        Me.pnlTable = New System.Windows.Forms.Panel
        Me.lblTableWidth = New System.Windows.Forms.Label
        Me.cmbTableWidth = New System.Windows.Forms.ComboBox
        Me.lblTableWidthMargin = New System.Windows.Forms.Label
        Me.nudTableWidthMargin = New System.Windows.Forms.NumericUpDown
        Me.lblTableBorder = New System.Windows.Forms.Label
        Me.cmbTableBorder = New System.Windows.Forms.ComboBox
        Me.llblTableBorderSetting = New System.Windows.Forms.LinkLabel
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.nudTableWidthMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabChecker
        '
        Me.tabChecker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabChecker.Multiline = True
        Me.tabChecker.Name = "tabChecker"
        Me.tabChecker.TabPages.Add(Me.tpStyle)
        Me.tabChecker.TabPages.Add(Me.tpSpecialFont)
        Me.tabChecker.TabPages.Add(Me.tpTable)
        Me.tabChecker.TabPages.Add(Me.tpChartHeading)
        Me.tabChecker.TabPages.Add(Me.tpPageSetup)
        Me.tabChecker.TabPages.Add(Me.tpFigure)
        Me.tabChecker.TabPages.Add(Me.tpField)
        Me.tabChecker.TabPages.Add(Me.tpFindReplace)
        Me.tabChecker.TabPages.Add(Me.tpPageBreak)
        Me.tabChecker.TabPages.Add(Me.tpHeaderFooter)
        Me.tabChecker.TabPages.Add(Me.tpEtc)
        '
        'tpStyle
        '
        Me.tpStyle.Name = "tpStyle"
        Me.tpStyle.Controls.Add(Me.ucStyle)
        Me.ucStyle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucStyle.Name = "ucStyle"
        '
        'tpSpecialFont
        '
        Me.tpSpecialFont.Name = "tpSpecialFont"
        Me.tpSpecialFont.Controls.Add(Me.ucSpecialFont)
        Me.ucSpecialFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucSpecialFont.Name = "ucSpecialFont"
        '
        'tpTable
        '
        Me.tpTable.Name = "tpTable"
        Me.tpTable.Controls.Add(Me.ucTableStyle)
        Me.tpTable.Controls.Add(Me.pnlTable)
        Me.ucTableStyle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucTableStyle.Name = "ucTableStyle"
        '
        'tpChartHeading
        '
        Me.tpChartHeading.Name = "tpChartHeading"
        Me.tpChartHeading.Controls.Add(Me.ucChartHeading)
        Me.ucChartHeading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucChartHeading.Name = "ucChartHeading"
        '
        'tpPageSetup
        '
        Me.tpPageSetup.Name = "tpPageSetup"
        Me.tpPageSetup.Controls.Add(Me.ucPageSetup)
        Me.ucPageSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucPageSetup.Name = "ucPageSetup"
        '
        'tpFigure
        '
        Me.tpFigure.Name = "tpFigure"
        Me.tpFigure.Controls.Add(Me.ucFigure)
        Me.ucFigure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucFigure.Name = "ucFigure"
        '
        'tpField
        '
        Me.tpField.Name = "tpField"
        Me.tpField.Controls.Add(Me.ucField)
        Me.ucField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucField.Name = "ucField"
        '
        'tpFindReplace
        '
        Me.tpFindReplace.Name = "tpFindReplace"
        Me.tpFindReplace.Controls.Add(Me.ucFindReplace)
        Me.ucFindReplace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucFindReplace.Name = "ucFindReplace"
        '
        'tpPageBreak
        '
        Me.tpPageBreak.Name = "tpPageBreak"
        Me.tpPageBreak.Controls.Add(Me.ucPageBreak)
        Me.ucPageBreak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucPageBreak.Name = "ucPageBreak"
        '
        'tpHeaderFooter
        '
        Me.tpHeaderFooter.Name = "tpHeaderFooter"
        Me.tpHeaderFooter.Controls.Add(Me.ucHeaderFooter)
        Me.ucHeaderFooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucHeaderFooter.Name = "ucHeaderFooter"
        '
        'tpEtc
        '
        Me.tpEtc.Name = "tpEtc"
        Me.tpEtc.Controls.Add(Me.ucEtc)
        Me.ucEtc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucEtc.Name = "ucEtc"
        '
        'pnlTable
        '
        Me.pnlTable.Controls.Add(Me.lblTableWidth)
        Me.pnlTable.Controls.Add(Me.cmbTableWidth)
        Me.pnlTable.Controls.Add(Me.lblTableWidthMargin)
        Me.pnlTable.Controls.Add(Me.nudTableWidthMargin)
        Me.pnlTable.Controls.Add(Me.lblTableBorder)
        Me.pnlTable.Controls.Add(Me.cmbTableBorder)
        Me.pnlTable.Controls.Add(Me.llblTableBorderSetting)
        Me.pnlTable.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTable.Name = "pnlTable"
        Me.pnlTable.Size = New System.Drawing.Size(600, 92)
        '
        'lblTableWidth
        '
        Me.lblTableWidth.Location = New System.Drawing.Point(12, 9)
        Me.lblTableWidth.Name = "lblTableWidth"
        Me.lblTableWidth.Size = New System.Drawing.Size(130, 18)
        Me.lblTableWidth.Text = "Table width"
        '
        'cmbTableWidth
        '
        Me.cmbTableWidth.Location = New System.Drawing.Point(150, 6)
        Me.cmbTableWidth.Name = "cmbTableWidth"
        Me.cmbTableWidth.Size = New System.Drawing.Size(200, 21)
        Me.cmbTableWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblTableWidthMargin
        '
        Me.lblTableWidthMargin.Location = New System.Drawing.Point(360, 9)
        Me.lblTableWidthMargin.Name = "lblTableWidthMargin"
        Me.lblTableWidthMargin.Size = New System.Drawing.Size(120, 18)
        Me.lblTableWidthMargin.Text = "Margin (pt)"
        '
        'nudTableWidthMargin
        '
        Me.nudTableWidthMargin.DecimalPlaces = 1
        Me.nudTableWidthMargin.Location = New System.Drawing.Point(480, 6)
        Me.nudTableWidthMargin.Maximum = New Decimal(New Integer() {1584, 0, 0, 0})
        Me.nudTableWidthMargin.Name = "nudTableWidthMargin"
        Me.nudTableWidthMargin.Size = New System.Drawing.Size(70, 20)
        '
        'lblTableBorder
        '
        Me.lblTableBorder.Location = New System.Drawing.Point(12, 37)
        Me.lblTableBorder.Name = "lblTableBorder"
        Me.lblTableBorder.Size = New System.Drawing.Size(130, 18)
        Me.lblTableBorder.Text = "Table border"
        '
        'cmbTableBorder
        '
        Me.cmbTableBorder.Location = New System.Drawing.Point(150, 34)
        Me.cmbTableBorder.Name = "cmbTableBorder"
        Me.cmbTableBorder.Size = New System.Drawing.Size(200, 21)
        Me.cmbTableBorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'llblTableBorderSetting
        '
        Me.llblTableBorderSetting.Location = New System.Drawing.Point(150, 62)
        Me.llblTableBorderSetting.Name = "llblTableBorderSetting"
        Me.llblTableBorderSetting.Size = New System.Drawing.Size(200, 18)
        Me.llblTableBorderSetting.Text = "Allowed borders..."
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.OK_Button)
        Me.pnlButtons.Controls.Add(Me.Cancel_Button)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(800, 40)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(632, 8)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(713, 8)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        CType(Me.nudTableWidthMargin, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'frmCheckerEditor
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.tabChecker)
        Me.Controls.Add(Me.pnlButtons)
        Me.MinimizeBox = False
        Me.Name = "frmCheckerEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " - checker"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabChecker As System.Windows.Forms.TabControl
    Friend WithEvents tpStyle As System.Windows.Forms.TabPage
    Friend WithEvents ucStyle As Authoring_Pro.ucChecker_StyleEditor
    Friend WithEvents tpSpecialFont As System.Windows.Forms.TabPage
    Friend WithEvents ucSpecialFont As Authoring_Pro.ucChecker_SpecialFontEditor
    Friend WithEvents tpTable As System.Windows.Forms.TabPage
    Friend WithEvents ucTableStyle As Authoring_Pro.ucChecker_StyleEditor
    Friend WithEvents tpChartHeading As System.Windows.Forms.TabPage
    Friend WithEvents ucChartHeading As Authoring_Pro.ucChecker_ChartHeadingEditor
    Friend WithEvents tpPageSetup As System.Windows.Forms.TabPage
    Friend WithEvents ucPageSetup As Authoring_Pro.ucChecker_PageSetupEditor
    Friend WithEvents tpFigure As System.Windows.Forms.TabPage
    Friend WithEvents ucFigure As Authoring_Pro.ucChecker_FigureEditor
    Friend WithEvents tpField As System.Windows.Forms.TabPage
    Friend WithEvents ucField As Authoring_Pro.ucChecker_FieldEditor
    Friend WithEvents tpFindReplace As System.Windows.Forms.TabPage
    Friend WithEvents ucFindReplace As Authoring_Pro.ucChecker_FindReplaceEditor
    Friend WithEvents tpPageBreak As System.Windows.Forms.TabPage
    Friend WithEvents ucPageBreak As Authoring_Pro.ucChecker_PageBreakEditor
    Friend WithEvents tpHeaderFooter As System.Windows.Forms.TabPage
    Friend WithEvents ucHeaderFooter As Authoring_Pro.ucChecker_HeaderFooterEditor
    Friend WithEvents tpEtc As System.Windows.Forms.TabPage
    Friend WithEvents ucEtc As Authoring_Pro.ucChecker_EtcEditor
    Friend WithEvents pnlTable As System.Windows.Forms.Panel
    Friend WithEvents lblTableWidth As System.Windows.Forms.Label
    Friend WithEvents cmbTableWidth As System.Windows.Forms.ComboBox
    Friend WithEvents lblTableWidthMargin As System.Windows.Forms.Label
    Friend WithEvents nudTableWidthMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTableBorder As System.Windows.Forms.Label
    Friend WithEvents cmbTableBorder As System.Windows.Forms.ComboBox
    Friend WithEvents llblTableBorderSetting As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
