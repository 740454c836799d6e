<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMultiChecker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMultiChecker))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvCheckerFiles = New System.Windows.Forms.ListView()
        Me.clmCheckerFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmPageCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmnListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmniDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSelectAndCheck = New System.Windows.Forms.Button()
        Me.cmdCheck = New System.Windows.Forms.Button()
        Me.mnFile = New System.Windows.Forms.MenuStrip()
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.llblAddOpenDoc = New System.Windows.Forms.LinkLabel()
        Me.tmrBlink = New System.Windows.Forms.Timer(Me.components)
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel2.SuspendLayout()
        Me.cmnListView.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.mnFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.lvCheckerFiles, 0, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'lvCheckerFiles
        '
        Me.lvCheckerFiles.AccessibleDescription = Nothing
        Me.lvCheckerFiles.AccessibleName = Nothing
        resources.ApplyResources(Me.lvCheckerFiles, "lvCheckerFiles")
        Me.lvCheckerFiles.AllowDrop = True
        Me.lvCheckerFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmCheckerFileName, Me.clmPageCount, Me.clmStatus})
        Me.lvCheckerFiles.ContextMenuStrip = Me.cmnListView
        Me.lvCheckerFiles.FullRowSelect = True
        Me.lvCheckerFiles.HideSelection = False
        Me.lvCheckerFiles.Name = "lvCheckerFiles"
        Me.lvCheckerFiles.ShowItemToolTips = True
        Me.Hint.SetToolTip(Me.lvCheckerFiles, resources.GetString("lvCheckerFiles.ToolTip"))
        Me.lvCheckerFiles.UseCompatibleStateImageBehavior = False
        Me.lvCheckerFiles.View = System.Windows.Forms.View.Details
        '
        'clmCheckerFileName
        '
        resources.ApplyResources(Me.clmCheckerFileName, "clmCheckerFileName")
        '
        'clmPageCount
        '
        resources.ApplyResources(Me.clmPageCount, "clmPageCount")
        '
        'clmStatus
        '
        resources.ApplyResources(Me.clmStatus, "clmStatus")
        '
        'cmnListView
        '
        Me.cmnListView.AccessibleDescription = Nothing
        Me.cmnListView.AccessibleName = Nothing
        resources.ApplyResources(Me.cmnListView, "cmnListView")
        Me.cmnListView.BackgroundImage = Nothing
        Me.cmnListView.Font = Nothing
        Me.cmnListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmniDel, Me.ToolStripMenuItem1, Me.mniUp, Me.mniDown})
        Me.cmnListView.Name = "cmnListView"
        Me.Hint.SetToolTip(Me.cmnListView, resources.GetString("cmnListView.ToolTip"))
        '
        'cmniDel
        '
        Me.cmniDel.AccessibleDescription = Nothing
        Me.cmniDel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniDel, "cmniDel")
        Me.cmniDel.BackgroundImage = Nothing
        Me.cmniDel.Name = "cmniDel"
        Me.cmniDel.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AccessibleDescription = Nothing
        Me.ToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'mniUp
        '
        Me.mniUp.AccessibleDescription = Nothing
        Me.mniUp.AccessibleName = Nothing
        resources.ApplyResources(Me.mniUp, "mniUp")
        Me.mniUp.BackgroundImage = Nothing
        Me.mniUp.Name = "mniUp"
        Me.mniUp.ShortcutKeyDisplayString = Nothing
        '
        'mniDown
        '
        Me.mniDown.AccessibleDescription = Nothing
        Me.mniDown.AccessibleName = Nothing
        resources.ApplyResources(Me.mniDown, "mniDown")
        Me.mniDown.BackgroundImage = Nothing
        Me.mniDown.Name = "mniDown"
        Me.mniDown.ShortcutKeyDisplayString = Nothing
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.cmdClose, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSelectAndCheck, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdCheck, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'cmdClose
        '
        Me.cmdClose.AccessibleDescription = Nothing
        Me.cmdClose.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdClose, "cmdClose")
        Me.cmdClose.BackgroundImage = Nothing
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = Nothing
        Me.cmdClose.Name = "cmdClose"
        Me.Hint.SetToolTip(Me.cmdClose, resources.GetString("cmdClose.ToolTip"))
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdSelectAndCheck
        '
        Me.cmdSelectAndCheck.AccessibleDescription = Nothing
        Me.cmdSelectAndCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdSelectAndCheck, "cmdSelectAndCheck")
        Me.cmdSelectAndCheck.BackgroundImage = Nothing
        Me.cmdSelectAndCheck.Font = Nothing
        Me.cmdSelectAndCheck.Name = "cmdSelectAndCheck"
        Me.Hint.SetToolTip(Me.cmdSelectAndCheck, resources.GetString("cmdSelectAndCheck.ToolTip"))
        Me.cmdSelectAndCheck.UseVisualStyleBackColor = True
        '
        'cmdCheck
        '
        Me.cmdCheck.AccessibleDescription = Nothing
        Me.cmdCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdCheck, "cmdCheck")
        Me.cmdCheck.BackgroundImage = Nothing
        Me.cmdCheck.Font = Nothing
        Me.cmdCheck.Name = "cmdCheck"
        Me.Hint.SetToolTip(Me.cmdCheck, resources.GetString("cmdCheck.ToolTip"))
        Me.cmdCheck.UseVisualStyleBackColor = True
        '
        'mnFile
        '
        Me.mnFile.AccessibleDescription = Nothing
        Me.mnFile.AccessibleName = Nothing
        resources.ApplyResources(Me.mnFile, "mnFile")
        Me.mnFile.BackgroundImage = Nothing
        Me.mnFile.Font = Nothing
        Me.mnFile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile})
        Me.mnFile.Name = "mnFile"
        Me.Hint.SetToolTip(Me.mnFile, resources.GetString("mnFile.ToolTip"))
        '
        'miFile
        '
        Me.miFile.AccessibleDescription = Nothing
        Me.miFile.AccessibleName = Nothing
        resources.ApplyResources(Me.miFile, "miFile")
        Me.miFile.BackgroundImage = Nothing
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniAdd, Me.mniDel})
        Me.miFile.Name = "miFile"
        Me.miFile.ShortcutKeyDisplayString = Nothing
        '
        'mniAdd
        '
        Me.mniAdd.AccessibleDescription = Nothing
        Me.mniAdd.AccessibleName = Nothing
        resources.ApplyResources(Me.mniAdd, "mniAdd")
        Me.mniAdd.BackgroundImage = Nothing
        Me.mniAdd.Name = "mniAdd"
        Me.mniAdd.ShortcutKeyDisplayString = Nothing
        '
        'mniDel
        '
        Me.mniDel.AccessibleDescription = Nothing
        Me.mniDel.AccessibleName = Nothing
        resources.ApplyResources(Me.mniDel, "mniDel")
        Me.mniDel.BackgroundImage = Nothing
        Me.mniDel.Name = "mniDel"
        Me.mniDel.ShortcutKeyDisplayString = Nothing
        '
        'llblAddOpenDoc
        '
        Me.llblAddOpenDoc.AccessibleDescription = Nothing
        Me.llblAddOpenDoc.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAddOpenDoc, "llblAddOpenDoc")
        Me.llblAddOpenDoc.Font = Nothing
        Me.llblAddOpenDoc.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblAddOpenDoc.Name = "llblAddOpenDoc"
        Me.llblAddOpenDoc.TabStop = True
        Me.Hint.SetToolTip(Me.llblAddOpenDoc, resources.GetString("llblAddOpenDoc.ToolTip"))
        '
        'tmrBlink
        '
        Me.tmrBlink.Interval = 750
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 30000
        Me.Hint.InitialDelay = 500
        Me.Hint.IsBalloon = True
        Me.Hint.ReshowDelay = 100
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Hint.ToolTipTitle = "Hint"
        '
        'frmMultiChecker
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.llblAddOpenDoc)
        Me.Controls.Add(Me.mnFile)
        Me.MainMenuStrip = Me.mnFile
        Me.Name = "frmMultiChecker"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.cmnListView.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.mnFile.ResumeLayout(False)
        Me.mnFile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lvCheckerFiles As System.Windows.Forms.ListView
    Friend WithEvents clmCheckerFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdCheck As System.Windows.Forms.Button
    Friend WithEvents mnFile As System.Windows.Forms.MenuStrip
    Friend WithEvents miFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnListView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmniDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mniUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents llblAddOpenDoc As System.Windows.Forms.LinkLabel
    Friend WithEvents clmPageCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSelectAndCheck As System.Windows.Forms.Button
    Friend WithEvents tmrBlink As System.Windows.Forms.Timer
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
End Class
