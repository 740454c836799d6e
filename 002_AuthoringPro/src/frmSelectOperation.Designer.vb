<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectOperation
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectOperation))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblDetail = New System.Windows.Forms.Label
        Me.cmdComment = New System.Windows.Forms.Button
        Me.cmdConvert = New System.Windows.Forms.Button
        Me.cmdExcludeInclude = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdNone = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.lblDetail, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdComment, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdConvert, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdExcludeInclude, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'lblDetail
        '
        Me.lblDetail.AccessibleDescription = Nothing
        Me.lblDetail.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDetail, "lblDetail")
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblDetail, 3)
        Me.lblDetail.Font = Nothing
        Me.lblDetail.Name = "lblDetail"
        Me.Hint.SetToolTip(Me.lblDetail, resources.GetString("lblDetail.ToolTip"))
        '
        'cmdComment
        '
        Me.cmdComment.AccessibleDescription = Nothing
        Me.cmdComment.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdComment, "cmdComment")
        Me.cmdComment.BackgroundImage = Nothing
        Me.cmdComment.Font = Nothing
        Me.cmdComment.Name = "cmdComment"
        Me.Hint.SetToolTip(Me.cmdComment, resources.GetString("cmdComment.ToolTip"))
        Me.cmdComment.UseVisualStyleBackColor = True
        '
        'cmdConvert
        '
        Me.cmdConvert.AccessibleDescription = Nothing
        Me.cmdConvert.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdConvert, "cmdConvert")
        Me.cmdConvert.BackgroundImage = Nothing
        Me.cmdConvert.Font = Nothing
        Me.cmdConvert.Name = "cmdConvert"
        Me.Hint.SetToolTip(Me.cmdConvert, resources.GetString("cmdConvert.ToolTip"))
        Me.cmdConvert.UseVisualStyleBackColor = True
        '
        'cmdExcludeInclude
        '
        Me.cmdExcludeInclude.AccessibleDescription = Nothing
        Me.cmdExcludeInclude.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdExcludeInclude, "cmdExcludeInclude")
        Me.cmdExcludeInclude.BackgroundImage = Nothing
        Me.cmdExcludeInclude.Font = Nothing
        Me.cmdExcludeInclude.Name = "cmdExcludeInclude"
        Me.Hint.SetToolTip(Me.cmdExcludeInclude, resources.GetString("cmdExcludeInclude.ToolTip"))
        Me.cmdExcludeInclude.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdCancel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdNone, 0, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = Nothing
        Me.cmdCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.BackgroundImage = Nothing
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = Nothing
        Me.cmdCancel.Name = "cmdCancel"
        Me.Hint.SetToolTip(Me.cmdCancel, resources.GetString("cmdCancel.ToolTip"))
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdNone
        '
        Me.cmdNone.AccessibleDescription = Nothing
        Me.cmdNone.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdNone, "cmdNone")
        Me.cmdNone.BackgroundImage = Nothing
        Me.cmdNone.Font = Nothing
        Me.cmdNone.Name = "cmdNone"
        Me.Hint.SetToolTip(Me.cmdNone, resources.GetString("cmdNone.ToolTip"))
        Me.cmdNone.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AccessibleDescription = Nothing
        Me.StatusStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.BackgroundImage = Nothing
        Me.StatusStrip1.Font = Nothing
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        Me.Hint.SetToolTip(Me.StatusStrip1, resources.GetString("StatusStrip1.ToolTip"))
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AccessibleDescription = Nothing
        Me.ToolStripStatusLabel1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.BackgroundImage = Nothing
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'frmSelectOperation
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "SelectOperationPoint", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.Location = My.MySettings.Default.SelectOperationPoint
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectOperation"
        Me.ShowInTaskbar = False
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdConvert As System.Windows.Forms.Button
    Friend WithEvents cmdExcludeInclude As System.Windows.Forms.Button
    Friend WithEvents cmdComment As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdNone As System.Windows.Forms.Button
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
End Class
