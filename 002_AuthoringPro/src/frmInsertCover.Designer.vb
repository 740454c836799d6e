<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertCover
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsertCover))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.optPosition_Selection = New System.Windows.Forms.RadioButton
        Me.optPosition_Top = New System.Windows.Forms.RadioButton
        Me.lvCover = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.cmdCancel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdOK, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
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
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = Nothing
        Me.cmdOK.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.BackgroundImage = Nothing
        Me.cmdOK.Font = Nothing
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox11, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lvCover, 0, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'GroupBox11
        '
        Me.GroupBox11.AccessibleDescription = Nothing
        Me.GroupBox11.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.BackgroundImage = Nothing
        Me.GroupBox11.Controls.Add(Me.optPosition_Selection)
        Me.GroupBox11.Controls.Add(Me.optPosition_Top)
        Me.GroupBox11.Font = Nothing
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'optPosition_Selection
        '
        Me.optPosition_Selection.AccessibleDescription = Nothing
        Me.optPosition_Selection.AccessibleName = Nothing
        resources.ApplyResources(Me.optPosition_Selection, "optPosition_Selection")
        Me.optPosition_Selection.BackgroundImage = Nothing
        Me.optPosition_Selection.Font = Nothing
        Me.optPosition_Selection.Name = "optPosition_Selection"
        Me.optPosition_Selection.TabStop = True
        Me.optPosition_Selection.UseVisualStyleBackColor = True
        '
        'optPosition_Top
        '
        Me.optPosition_Top.AccessibleDescription = Nothing
        Me.optPosition_Top.AccessibleName = Nothing
        resources.ApplyResources(Me.optPosition_Top, "optPosition_Top")
        Me.optPosition_Top.BackgroundImage = Nothing
        Me.optPosition_Top.Font = Nothing
        Me.optPosition_Top.Name = "optPosition_Top"
        Me.optPosition_Top.TabStop = True
        Me.optPosition_Top.UseVisualStyleBackColor = True
        '
        'lvCover
        '
        Me.lvCover.AccessibleDescription = Nothing
        Me.lvCover.AccessibleName = Nothing
        resources.ApplyResources(Me.lvCover, "lvCover")
        Me.lvCover.BackgroundImage = Nothing
        Me.lvCover.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvCover.Font = Nothing
        Me.lvCover.FullRowSelect = True
        Me.lvCover.HideSelection = False
        Me.lvCover.MultiSelect = False
        Me.lvCover.Name = "lvCover"
        Me.lvCover.UseCompatibleStateImageBehavior = False
        Me.lvCover.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'frmInsertCover
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = Nothing
        Me.Name = "frmInsertCover"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents optPosition_Top As System.Windows.Forms.RadioButton
    Friend WithEvents optPosition_Selection As System.Windows.Forms.RadioButton
    Friend WithEvents lvCover As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
