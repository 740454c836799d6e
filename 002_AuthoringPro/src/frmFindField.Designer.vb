<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindField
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindField))
        Me.cmdReference = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.lblDisplayMessage = New System.Windows.Forms.Label()
        Me.lblFieldCount = New System.Windows.Forms.Label()
        Me.lblDisplayField = New System.Windows.Forms.Label()
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'cmdReference
        '
        Me.cmdReference.AccessibleDescription = Nothing
        Me.cmdReference.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdReference, "cmdReference")
        Me.cmdReference.BackgroundImage = Nothing
        Me.cmdReference.Font = Nothing
        Me.cmdReference.Name = "cmdReference"
        Me.Hint.SetToolTip(Me.cmdReference, resources.GetString("cmdReference.ToolTip"))
        Me.cmdReference.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.AccessibleDescription = Nothing
        Me.cmdNext.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdNext, "cmdNext")
        Me.cmdNext.BackgroundImage = Nothing
        Me.cmdNext.Font = Nothing
        Me.cmdNext.Name = "cmdNext"
        Me.Hint.SetToolTip(Me.cmdNext, resources.GetString("cmdNext.ToolTip"))
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.AccessibleDescription = Nothing
        Me.cmdPrev.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdPrev, "cmdPrev")
        Me.cmdPrev.BackgroundImage = Nothing
        Me.cmdPrev.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrev.Font = Nothing
        Me.cmdPrev.Name = "cmdPrev"
        Me.Hint.SetToolTip(Me.cmdPrev, resources.GetString("cmdPrev.ToolTip"))
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'lblDisplayMessage
        '
        Me.lblDisplayMessage.AccessibleDescription = Nothing
        Me.lblDisplayMessage.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDisplayMessage, "lblDisplayMessage")
        Me.lblDisplayMessage.Font = Nothing
        Me.lblDisplayMessage.Name = "lblDisplayMessage"
        Me.Hint.SetToolTip(Me.lblDisplayMessage, resources.GetString("lblDisplayMessage.ToolTip"))
        '
        'lblFieldCount
        '
        Me.lblFieldCount.AccessibleDescription = Nothing
        Me.lblFieldCount.AccessibleName = Nothing
        resources.ApplyResources(Me.lblFieldCount, "lblFieldCount")
        Me.lblFieldCount.Font = Nothing
        Me.lblFieldCount.Name = "lblFieldCount"
        Me.Hint.SetToolTip(Me.lblFieldCount, resources.GetString("lblFieldCount.ToolTip"))
        '
        'lblDisplayField
        '
        Me.lblDisplayField.AccessibleDescription = Nothing
        Me.lblDisplayField.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDisplayField, "lblDisplayField")
        Me.lblDisplayField.Font = Nothing
        Me.lblDisplayField.Name = "lblDisplayField"
        Me.Hint.SetToolTip(Me.lblDisplayField, resources.GetString("lblDisplayField.ToolTip"))
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 10000
        Me.Hint.InitialDelay = 500
        Me.Hint.IsBalloon = True
        Me.Hint.ReshowDelay = 100
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Hint.ToolTipTitle = "Hint"
        '
        'frmFindField
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.cmdReference)
        Me.Controls.Add(Me.lblDisplayField)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.lblDisplayMessage)
        Me.Controls.Add(Me.lblFieldCount)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = Nothing
        Me.Name = "frmFindField"
        Me.ShowInTaskbar = False
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
   Friend WithEvents cmdPrev As System.Windows.Forms.Button
   Friend WithEvents cmdNext As System.Windows.Forms.Button
   Friend WithEvents cmdReference As System.Windows.Forms.Button
   Friend WithEvents lblDisplayMessage As System.Windows.Forms.Label
   Friend WithEvents lblFieldCount As System.Windows.Forms.Label
   Friend WithEvents lblDisplayField As System.Windows.Forms.Label
   Friend WithEvents Hint As System.Windows.Forms.ToolTip
End Class
