<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeadingSettingEditor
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
        Me.lblAddIndent = New System.Windows.Forms.Label
        Me.nudAddIndent = New System.Windows.Forms.NumericUpDown
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.nudAddIndent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAddIndent
        '
        Me.lblAddIndent.Location = New System.Drawing.Point(12, 15)
        Me.lblAddIndent.Name = "lblAddIndent"
        Me.lblAddIndent.Size = New System.Drawing.Size(130, 18)
        Me.lblAddIndent.Text = "Added indent (pt)"
        '
        'nudAddIndent
        '
        Me.nudAddIndent.DecimalPlaces = 1
        Me.nudAddIndent.Location = New System.Drawing.Point(150, 12)
        Me.nudAddIndent.Maximum = New Decimal(New Integer() {1584, 0, 0, 0})
        Me.nudAddIndent.Minimum = New Decimal(New Integer() {1584, 0, 0, -2147483648})
        Me.nudAddIndent.Name = "nudAddIndent"
        Me.nudAddIndent.Size = New System.Drawing.Size(80, 20)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(74, 48)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(155, 48)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        CType(Me.nudAddIndent, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'frmHeadingSettingEditor
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(242, 85)
        Me.Controls.Add(Me.lblAddIndent)
        Me.Controls.Add(Me.nudAddIndent)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHeadingSettingEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Heading setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAddIndent As System.Windows.Forms.Label
    Friend WithEvents nudAddIndent As System.Windows.Forms.NumericUpDown
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
