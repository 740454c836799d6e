<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectReplacePattern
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
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lvReplacePattern = New System.Windows.Forms.ListView
        Me.clmReplaceString = New System.Windows.Forms.ColumnHeader
        Me.clmMessage = New System.Windows.Forms.ColumnHeader
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Ignore_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(12, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ReadOnly = True
        Me.txtTitle.Size = New System.Drawing.Size(400, 20)
        '
        'lvReplacePattern
        '
        Me.lvReplacePattern.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmReplaceString, Me.clmMessage})
        Me.lvReplacePattern.FullRowSelect = True
        Me.lvReplacePattern.HideSelection = False
        Me.lvReplacePattern.Location = New System.Drawing.Point(12, 40)
        Me.lvReplacePattern.MultiSelect = False
        Me.lvReplacePattern.Name = "lvReplacePattern"
        Me.lvReplacePattern.Size = New System.Drawing.Size(400, 160)
        Me.lvReplacePattern.View = System.Windows.Forms.View.Details
        '
        'clmReplaceString
        '
        Me.clmReplaceString.Text = "Replace with"
        Me.clmReplaceString.Width = 160
        '
        'clmMessage
        '
        Me.clmMessage.Text = "Message"
        Me.clmMessage.Width = 220
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(174, 210)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'Ignore_Button
        '
        Me.Ignore_Button.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.Ignore_Button.Location = New System.Drawing.Point(256, 210)
        Me.Ignore_Button.Name = "Ignore_Button"
        Me.Ignore_Button.Size = New System.Drawing.Size(75, 25)
        Me.Ignore_Button.Text = "Skip"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(337, 210)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        '
        'frmSelectReplacePattern
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(424, 247)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lvReplacePattern)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Ignore_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectReplacePattern"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select replace pattern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lvReplacePattern As System.Windows.Forms.ListView
    Friend WithEvents clmReplaceString As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Ignore_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
