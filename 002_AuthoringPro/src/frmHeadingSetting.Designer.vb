<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeadingSetting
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
        Me.lblHeadingHeadString = New System.Windows.Forms.Label
        Me.txtHeadingHeadString = New System.Windows.Forms.TextBox
        Me.lblHeadingStartNumber = New System.Windows.Forms.Label
        Me.nudHeadingStartNumber = New System.Windows.Forms.NumericUpDown
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.nudHeadingStartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeadingHeadString
        '
        Me.lblHeadingHeadString.Location = New System.Drawing.Point(12, 15)
        Me.lblHeadingHeadString.Name = "lblHeadingHeadString"
        Me.lblHeadingHeadString.Size = New System.Drawing.Size(130, 18)
        Me.lblHeadingHeadString.Text = "Text before number"
        '
        'txtHeadingHeadString
        '
        Me.txtHeadingHeadString.Location = New System.Drawing.Point(150, 12)
        Me.txtHeadingHeadString.Name = "txtHeadingHeadString"
        Me.txtHeadingHeadString.Size = New System.Drawing.Size(150, 20)
        '
        'lblHeadingStartNumber
        '
        Me.lblHeadingStartNumber.Location = New System.Drawing.Point(12, 45)
        Me.lblHeadingStartNumber.Name = "lblHeadingStartNumber"
        Me.lblHeadingStartNumber.Size = New System.Drawing.Size(130, 18)
        Me.lblHeadingStartNumber.Text = "Start number"
        '
        'nudHeadingStartNumber
        '
        Me.nudHeadingStartNumber.Location = New System.Drawing.Point(150, 42)
        Me.nudHeadingStartNumber.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudHeadingStartNumber.Name = "nudHeadingStartNumber"
        Me.nudHeadingStartNumber.Size = New System.Drawing.Size(80, 20)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(144, 78)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(225, 78)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        CType(Me.nudHeadingStartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'frmHeadingSetting
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(312, 115)
        Me.Controls.Add(Me.lblHeadingHeadString)
        Me.Controls.Add(Me.txtHeadingHeadString)
        Me.Controls.Add(Me.lblHeadingStartNumber)
        Me.Controls.Add(Me.nudHeadingStartNumber)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHeadingSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Heading setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeadingHeadString As System.Windows.Forms.Label
    Friend WithEvents txtHeadingHeadString As System.Windows.Forms.TextBox
    Friend WithEvents lblHeadingStartNumber As System.Windows.Forms.Label
    Friend WithEvents nudHeadingStartNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
