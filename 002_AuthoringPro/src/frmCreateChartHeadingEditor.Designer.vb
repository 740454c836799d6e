<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateChartHeadingEditor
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
        Me.lblFirstText = New System.Windows.Forms.Label
        Me.txtFirstText = New System.Windows.Forms.TextBox
        Me.lblCreateChartHeadingNumberType = New System.Windows.Forms.Label
        Me.cmbCreateChartHeadingNumberType = New System.Windows.Forms.ComboBox
        Me.lblBaseHeadingStyle = New System.Windows.Forms.Label
        Me.cmbBaseHeadingStyle = New System.Windows.Forms.ComboBox
        Me.lblSeparateSymbol = New System.Windows.Forms.Label
        Me.txtSeparateSymbol = New System.Windows.Forms.TextBox
        Me.lblLastText = New System.Windows.Forms.Label
        Me.txtLastText = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFirstText
        '
        Me.lblFirstText.Location = New System.Drawing.Point(12, 15)
        Me.lblFirstText.Name = "lblFirstText"
        Me.lblFirstText.Size = New System.Drawing.Size(130, 18)
        Me.lblFirstText.Text = "Text before"
        '
        'txtFirstText
        '
        Me.txtFirstText.Location = New System.Drawing.Point(150, 12)
        Me.txtFirstText.Name = "txtFirstText"
        Me.txtFirstText.Size = New System.Drawing.Size(200, 21)
        '
        'lblCreateChartHeadingNumberType
        '
        Me.lblCreateChartHeadingNumberType.Location = New System.Drawing.Point(12, 43)
        Me.lblCreateChartHeadingNumberType.Name = "lblCreateChartHeadingNumberType"
        Me.lblCreateChartHeadingNumberType.Size = New System.Drawing.Size(130, 18)
        Me.lblCreateChartHeadingNumberType.Text = "Number"
        '
        'cmbCreateChartHeadingNumberType
        '
        Me.cmbCreateChartHeadingNumberType.Location = New System.Drawing.Point(150, 40)
        Me.cmbCreateChartHeadingNumberType.Name = "cmbCreateChartHeadingNumberType"
        Me.cmbCreateChartHeadingNumberType.Size = New System.Drawing.Size(200, 21)
        Me.cmbCreateChartHeadingNumberType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblBaseHeadingStyle
        '
        Me.lblBaseHeadingStyle.Location = New System.Drawing.Point(12, 71)
        Me.lblBaseHeadingStyle.Name = "lblBaseHeadingStyle"
        Me.lblBaseHeadingStyle.Size = New System.Drawing.Size(130, 18)
        Me.lblBaseHeadingStyle.Text = "Heading style"
        '
        'cmbBaseHeadingStyle
        '
        Me.cmbBaseHeadingStyle.Location = New System.Drawing.Point(150, 68)
        Me.cmbBaseHeadingStyle.Name = "cmbBaseHeadingStyle"
        Me.cmbBaseHeadingStyle.Size = New System.Drawing.Size(200, 21)
        '
        'lblSeparateSymbol
        '
        Me.lblSeparateSymbol.Location = New System.Drawing.Point(12, 99)
        Me.lblSeparateSymbol.Name = "lblSeparateSymbol"
        Me.lblSeparateSymbol.Size = New System.Drawing.Size(130, 18)
        Me.lblSeparateSymbol.Text = "Separator"
        '
        'txtSeparateSymbol
        '
        Me.txtSeparateSymbol.Location = New System.Drawing.Point(150, 96)
        Me.txtSeparateSymbol.Name = "txtSeparateSymbol"
        Me.txtSeparateSymbol.Size = New System.Drawing.Size(200, 21)
        '
        'lblLastText
        '
        Me.lblLastText.Location = New System.Drawing.Point(12, 127)
        Me.lblLastText.Name = "lblLastText"
        Me.lblLastText.Size = New System.Drawing.Size(130, 18)
        Me.lblLastText.Text = "Text after"
        '
        'txtLastText
        '
        Me.txtLastText.Location = New System.Drawing.Point(150, 124)
        Me.txtLastText.Name = "txtLastText"
        Me.txtLastText.Size = New System.Drawing.Size(200, 21)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(194, 160)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(275, 160)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        '
        'frmCreateChartHeadingEditor
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(362, 197)
        Me.Controls.Add(Me.lblFirstText)
        Me.Controls.Add(Me.txtFirstText)
        Me.Controls.Add(Me.lblCreateChartHeadingNumberType)
        Me.Controls.Add(Me.cmbCreateChartHeadingNumberType)
        Me.Controls.Add(Me.lblBaseHeadingStyle)
        Me.Controls.Add(Me.cmbBaseHeadingStyle)
        Me.Controls.Add(Me.lblSeparateSymbol)
        Me.Controls.Add(Me.txtSeparateSymbol)
        Me.Controls.Add(Me.lblLastText)
        Me.Controls.Add(Me.txtLastText)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreateChartHeadingEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " - heading"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFirstText As System.Windows.Forms.Label
    Friend WithEvents txtFirstText As System.Windows.Forms.TextBox
    Friend WithEvents lblCreateChartHeadingNumberType As System.Windows.Forms.Label
    Friend WithEvents cmbCreateChartHeadingNumberType As System.Windows.Forms.ComboBox
    Friend WithEvents lblBaseHeadingStyle As System.Windows.Forms.Label
    Friend WithEvents cmbBaseHeadingStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblSeparateSymbol As System.Windows.Forms.Label
    Friend WithEvents txtSeparateSymbol As System.Windows.Forms.TextBox
    Friend WithEvents lblLastText As System.Windows.Forms.Label
    Friend WithEvents txtLastText As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
