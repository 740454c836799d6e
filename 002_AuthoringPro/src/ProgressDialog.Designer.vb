<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressDialog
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
        Me.pbProgress = New System.Windows.Forms.ProgressBar
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.bgwWork = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'pbProgress
        '
        Me.pbProgress.Location = New System.Drawing.Point(12, 12)
        Me.pbProgress.MarqueeAnimationSpeed = 30
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(300, 20)
        Me.pbProgress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(237, 42)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        '
        'ProgressDialog
        '
        Me.ClientSize = New System.Drawing.Size(324, 79)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbProgress)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProgressDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reading"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents bgwWork As System.ComponentModel.BackgroundWorker
End Class
