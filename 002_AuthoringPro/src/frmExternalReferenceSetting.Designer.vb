<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExternalReferenceSetting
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
        Me.lblAddStringToHead = New System.Windows.Forms.Label
        Me.txtAddStringToHead = New System.Windows.Forms.TextBox
        Me.chkEnabledAddStringToHead = New System.Windows.Forms.CheckBox
        Me.lblAddStringToFoot = New System.Windows.Forms.Label
        Me.txtAddStringToFoot = New System.Windows.Forms.TextBox
        Me.chkEnabledAddStringToFoot = New System.Windows.Forms.CheckBox
        Me.chkBlueFont = New System.Windows.Forms.CheckBox
        Me.chkEnabledBlueFont = New System.Windows.Forms.CheckBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblAddStringToHead
        '
        Me.lblAddStringToHead.Location = New System.Drawing.Point(12, 15)
        Me.lblAddStringToHead.Name = "lblAddStringToHead"
        Me.lblAddStringToHead.Size = New System.Drawing.Size(130, 18)
        Me.lblAddStringToHead.Text = "Text before"
        '
        'txtAddStringToHead
        '
        Me.txtAddStringToHead.Location = New System.Drawing.Point(150, 12)
        Me.txtAddStringToHead.Name = "txtAddStringToHead"
        Me.txtAddStringToHead.Size = New System.Drawing.Size(200, 21)
        '
        'chkEnabledAddStringToHead
        '
        Me.chkEnabledAddStringToHead.Location = New System.Drawing.Point(360, 12)
        Me.chkEnabledAddStringToHead.Name = "chkEnabledAddStringToHead"
        Me.chkEnabledAddStringToHead.Size = New System.Drawing.Size(130, 20)
        Me.chkEnabledAddStringToHead.Text = "Changeable"
        '
        'lblAddStringToFoot
        '
        Me.lblAddStringToFoot.Location = New System.Drawing.Point(12, 43)
        Me.lblAddStringToFoot.Name = "lblAddStringToFoot"
        Me.lblAddStringToFoot.Size = New System.Drawing.Size(130, 18)
        Me.lblAddStringToFoot.Text = "Text after"
        '
        'txtAddStringToFoot
        '
        Me.txtAddStringToFoot.Location = New System.Drawing.Point(150, 40)
        Me.txtAddStringToFoot.Name = "txtAddStringToFoot"
        Me.txtAddStringToFoot.Size = New System.Drawing.Size(200, 21)
        '
        'chkEnabledAddStringToFoot
        '
        Me.chkEnabledAddStringToFoot.Location = New System.Drawing.Point(360, 40)
        Me.chkEnabledAddStringToFoot.Name = "chkEnabledAddStringToFoot"
        Me.chkEnabledAddStringToFoot.Size = New System.Drawing.Size(130, 20)
        Me.chkEnabledAddStringToFoot.Text = "Changeable"
        '
        'chkBlueFont
        '
        Me.chkBlueFont.Location = New System.Drawing.Point(12, 68)
        Me.chkBlueFont.Name = "chkBlueFont"
        Me.chkBlueFont.Size = New System.Drawing.Size(200, 20)
        Me.chkBlueFont.Text = "Blue font"
        '
        'chkEnabledBlueFont
        '
        Me.chkEnabledBlueFont.Location = New System.Drawing.Point(360, 68)
        Me.chkEnabledBlueFont.Name = "chkEnabledBlueFont"
        Me.chkEnabledBlueFont.Size = New System.Drawing.Size(130, 20)
        Me.chkEnabledBlueFont.Text = "Changeable"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(334, 104)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(415, 104)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        '
        'frmExternalReferenceSetting
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(502, 141)
        Me.Controls.Add(Me.lblAddStringToHead)
        Me.Controls.Add(Me.txtAddStringToHead)
        Me.Controls.Add(Me.chkEnabledAddStringToHead)
        Me.Controls.Add(Me.lblAddStringToFoot)
        Me.Controls.Add(Me.txtAddStringToFoot)
        Me.Controls.Add(Me.chkEnabledAddStringToFoot)
        Me.Controls.Add(Me.chkBlueFont)
        Me.Controls.Add(Me.chkEnabledBlueFont)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExternalReferenceSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "External reference"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAddStringToHead As System.Windows.Forms.Label
    Friend WithEvents txtAddStringToHead As System.Windows.Forms.TextBox
    Friend WithEvents chkEnabledAddStringToHead As System.Windows.Forms.CheckBox
    Friend WithEvents lblAddStringToFoot As System.Windows.Forms.Label
    Friend WithEvents txtAddStringToFoot As System.Windows.Forms.TextBox
    Friend WithEvents chkEnabledAddStringToFoot As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlueFont As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnabledBlueFont As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
