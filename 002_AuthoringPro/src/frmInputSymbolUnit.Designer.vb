<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputSymbolUnit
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
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblSuperTip = New System.Windows.Forms.Label
        Me.txtSuperTip = New System.Windows.Forms.TextBox
        Me.chkItalic = New System.Windows.Forms.CheckBox
        Me.txtItalic = New System.Windows.Forms.TextBox
        Me.chkBold = New System.Windows.Forms.CheckBox
        Me.txtBold = New System.Windows.Forms.TextBox
        Me.chkSuperscript = New System.Windows.Forms.CheckBox
        Me.txtSuperscript = New System.Windows.Forms.TextBox
        Me.chkSubscript = New System.Windows.Forms.CheckBox
        Me.txtSubscript = New System.Windows.Forms.TextBox
        Me.chkMoveRight = New System.Windows.Forms.CheckBox
        Me.nudMoveRight = New System.Windows.Forms.NumericUpDown
        Me.chkMoveLeft = New System.Windows.Forms.CheckBox
        Me.nudMoveLeft = New System.Windows.Forms.NumericUpDown
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.nudMoveRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMoveLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(12, 15)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(130, 18)
        Me.lblCode.Text = "Symbol / unit"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(150, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(200, 21)
        '
        'lblSuperTip
        '
        Me.lblSuperTip.Location = New System.Drawing.Point(12, 43)
        Me.lblSuperTip.Name = "lblSuperTip"
        Me.lblSuperTip.Size = New System.Drawing.Size(130, 18)
        Me.lblSuperTip.Text = "Tip"
        '
        'txtSuperTip
        '
        Me.txtSuperTip.Location = New System.Drawing.Point(150, 40)
        Me.txtSuperTip.Name = "txtSuperTip"
        Me.txtSuperTip.Size = New System.Drawing.Size(200, 21)
        '
        'chkItalic
        '
        Me.chkItalic.Location = New System.Drawing.Point(12, 72)
        Me.chkItalic.Name = "chkItalic"
        Me.chkItalic.Size = New System.Drawing.Size(110, 20)
        Me.chkItalic.Text = "Italic"
        '
        'txtItalic
        '
        Me.txtItalic.Location = New System.Drawing.Point(150, 72)
        Me.txtItalic.Name = "txtItalic"
        Me.txtItalic.Size = New System.Drawing.Size(200, 20)
        '
        'chkBold
        '
        Me.chkBold.Location = New System.Drawing.Point(12, 98)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(110, 20)
        Me.chkBold.Text = "Bold"
        '
        'txtBold
        '
        Me.txtBold.Location = New System.Drawing.Point(150, 98)
        Me.txtBold.Name = "txtBold"
        Me.txtBold.Size = New System.Drawing.Size(200, 20)
        '
        'chkSuperscript
        '
        Me.chkSuperscript.Location = New System.Drawing.Point(12, 124)
        Me.chkSuperscript.Name = "chkSuperscript"
        Me.chkSuperscript.Size = New System.Drawing.Size(110, 20)
        Me.chkSuperscript.Text = "Superscript"
        '
        'txtSuperscript
        '
        Me.txtSuperscript.Location = New System.Drawing.Point(150, 124)
        Me.txtSuperscript.Name = "txtSuperscript"
        Me.txtSuperscript.Size = New System.Drawing.Size(200, 20)
        '
        'chkSubscript
        '
        Me.chkSubscript.Location = New System.Drawing.Point(12, 150)
        Me.chkSubscript.Name = "chkSubscript"
        Me.chkSubscript.Size = New System.Drawing.Size(110, 20)
        Me.chkSubscript.Text = "Subscript"
        '
        'txtSubscript
        '
        Me.txtSubscript.Location = New System.Drawing.Point(150, 150)
        Me.txtSubscript.Name = "txtSubscript"
        Me.txtSubscript.Size = New System.Drawing.Size(200, 20)
        '
        'chkMoveRight
        '
        Me.chkMoveRight.Location = New System.Drawing.Point(12, 182)
        Me.chkMoveRight.Name = "chkMoveRight"
        Me.chkMoveRight.Size = New System.Drawing.Size(130, 20)
        Me.chkMoveRight.Text = "Move cursor right"
        '
        'nudMoveRight
        '
        Me.nudMoveRight.Location = New System.Drawing.Point(150, 182)
        Me.nudMoveRight.Name = "nudMoveRight"
        Me.nudMoveRight.Size = New System.Drawing.Size(60, 20)
        '
        'chkMoveLeft
        '
        Me.chkMoveLeft.Location = New System.Drawing.Point(12, 208)
        Me.chkMoveLeft.Name = "chkMoveLeft"
        Me.chkMoveLeft.Size = New System.Drawing.Size(130, 20)
        Me.chkMoveLeft.Text = "Move cursor left"
        '
        'nudMoveLeft
        '
        Me.nudMoveLeft.Location = New System.Drawing.Point(150, 208)
        Me.nudMoveLeft.Name = "nudMoveLeft"
        Me.nudMoveLeft.Size = New System.Drawing.Size(60, 20)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(194, 244)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(275, 244)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        CType(Me.nudMoveRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMoveLeft, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'frmInputSymbolUnit
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(362, 281)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblSuperTip)
        Me.Controls.Add(Me.txtSuperTip)
        Me.Controls.Add(Me.chkItalic)
        Me.Controls.Add(Me.txtItalic)
        Me.Controls.Add(Me.chkBold)
        Me.Controls.Add(Me.txtBold)
        Me.Controls.Add(Me.chkSuperscript)
        Me.Controls.Add(Me.txtSuperscript)
        Me.Controls.Add(Me.chkSubscript)
        Me.Controls.Add(Me.txtSubscript)
        Me.Controls.Add(Me.chkMoveRight)
        Me.Controls.Add(Me.nudMoveRight)
        Me.Controls.Add(Me.chkMoveLeft)
        Me.Controls.Add(Me.nudMoveLeft)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputSymbolUnit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Symbol"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblSuperTip As System.Windows.Forms.Label
    Friend WithEvents txtSuperTip As System.Windows.Forms.TextBox
    Friend WithEvents chkItalic As System.Windows.Forms.CheckBox
    Friend WithEvents txtItalic As System.Windows.Forms.TextBox
    Friend WithEvents chkBold As System.Windows.Forms.CheckBox
    Friend WithEvents txtBold As System.Windows.Forms.TextBox
    Friend WithEvents chkSuperscript As System.Windows.Forms.CheckBox
    Friend WithEvents txtSuperscript As System.Windows.Forms.TextBox
    Friend WithEvents chkSubscript As System.Windows.Forms.CheckBox
    Friend WithEvents txtSubscript As System.Windows.Forms.TextBox
    Friend WithEvents chkMoveRight As System.Windows.Forms.CheckBox
    Friend WithEvents nudMoveRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMoveLeft As System.Windows.Forms.CheckBox
    Friend WithEvents nudMoveLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
