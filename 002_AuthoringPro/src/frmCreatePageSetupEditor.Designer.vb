<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreatePageSetupEditor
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
        Me.clbPageSetupSetting = New System.Windows.Forms.CheckedListBox
        Me.rdoAllSection = New System.Windows.Forms.RadioButton
        Me.rdoSelectionsSection = New System.Windows.Forms.RadioButton
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'clbPageSetupSetting
        '
        Me.clbPageSetupSetting.CheckOnClick = True
        Me.clbPageSetupSetting.Location = New System.Drawing.Point(12, 12)
        Me.clbPageSetupSetting.Name = "clbPageSetupSetting"
        Me.clbPageSetupSetting.Size = New System.Drawing.Size(220, 214)
        '
        'rdoAllSection
        '
        Me.rdoAllSection.Checked = True
        Me.rdoAllSection.Location = New System.Drawing.Point(12, 232)
        Me.rdoAllSection.Name = "rdoAllSection"
        Me.rdoAllSection.Size = New System.Drawing.Size(220, 20)
        Me.rdoAllSection.Text = "All sections"
        '
        'rdoSelectionsSection
        '
        Me.rdoSelectionsSection.Location = New System.Drawing.Point(12, 254)
        Me.rdoSelectionsSection.Name = "rdoSelectionsSection"
        Me.rdoSelectionsSection.Size = New System.Drawing.Size(220, 20)
        Me.rdoSelectionsSection.Text = "Section of the selection"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(76, 284)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(157, 284)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        '
        'frmCreatePageSetupEditor
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(244, 321)
        Me.Controls.Add(Me.clbPageSetupSetting)
        Me.Controls.Add(Me.rdoAllSection)
        Me.Controls.Add(Me.rdoSelectionsSection)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreatePageSetupEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " - page setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents clbPageSetupSetting As System.Windows.Forms.CheckedListBox
    Friend WithEvents rdoAllSection As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSelectionsSection As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
