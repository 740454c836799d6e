<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectTableSetting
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
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtDetected = New System.Windows.Forms.TextBox
        Me.lstItems = New System.Windows.Forms.ListBox
        Me.btnAndSoOn = New System.Windows.Forms.Button
        Me.btnAllConvert = New System.Windows.Forms.Button
        Me.btnDoNothing = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(12, 9)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(360, 30)
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(12, 42)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(360, 18)
        '
        'txtDetected
        '
        Me.txtDetected.Location = New System.Drawing.Point(12, 63)
        Me.txtDetected.Name = "txtDetected"
        Me.txtDetected.ReadOnly = True
        Me.txtDetected.Size = New System.Drawing.Size(360, 20)
        '
        'lstItems
        '
        Me.lstItems.Location = New System.Drawing.Point(12, 90)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(360, 108)
        '
        'btnAndSoOn
        '
        Me.btnAndSoOn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAndSoOn.Location = New System.Drawing.Point(12, 208)
        Me.btnAndSoOn.Name = "btnAndSoOn"
        Me.btnAndSoOn.Size = New System.Drawing.Size(84, 25)
        Me.btnAndSoOn.Text = "Same again"
        '
        'btnAllConvert
        '
        Me.btnAllConvert.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAllConvert.Location = New System.Drawing.Point(104, 208)
        Me.btnAllConvert.Name = "btnAllConvert"
        Me.btnAllConvert.Size = New System.Drawing.Size(84, 25)
        Me.btnAllConvert.Text = "All"
        '
        'btnDoNothing
        '
        Me.btnDoNothing.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnDoNothing.Location = New System.Drawing.Point(196, 208)
        Me.btnDoNothing.Name = "btnDoNothing"
        Me.btnDoNothing.Size = New System.Drawing.Size(84, 25)
        Me.btnDoNothing.Text = "Skip"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(288, 208)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 25)
        Me.btnCancel.Text = "Cancel"
        '
        'frmSelectTableSetting
        '
        Me.AcceptButton = Me.btnAndSoOn
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 245)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtDetected)
        Me.Controls.Add(Me.lstItems)
        Me.Controls.Add(Me.btnAndSoOn)
        Me.Controls.Add(Me.btnAllConvert)
        Me.Controls.Add(Me.btnDoNothing)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectTableSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Table border"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtDetected As System.Windows.Forms.TextBox
    Friend WithEvents lstItems As System.Windows.Forms.ListBox
    Friend WithEvents btnAndSoOn As System.Windows.Forms.Button
    Friend WithEvents btnAllConvert As System.Windows.Forms.Button
    Friend WithEvents btnDoNothing As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
