<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemplateEditor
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
        Me.tabTemplate = New System.Windows.Forms.TabControl
        Me.pnlParameterError = New System.Windows.Forms.Panel
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tabTemplate
        '
        Me.tabTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabTemplate.Name = "tabTemplate"
        '
        'pnlParameterError
        '
        Me.pnlParameterError.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlParameterError.Name = "pnlParameterError"
        Me.pnlParameterError.Size = New System.Drawing.Size(900, 150)
        Me.pnlParameterError.Visible = False
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnImport)
        Me.pnlButtons.Controls.Add(Me.btnSave)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(900, 40)
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(12, 8)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(90, 25)
        Me.btnImport.Text = "Import..."
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.Location = New System.Drawing.Point(732, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(813, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.Text = "Close"
        '
        'frmTemplateEditor
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Controls.Add(Me.tabTemplate)
        Me.Controls.Add(Me.pnlParameterError)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "frmTemplateEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Template settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabTemplate As System.Windows.Forms.TabControl
    Friend WithEvents pnlParameterError As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
