<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigImporter
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigImporter))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tvImportName = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.llblAllUnChecked = New System.Windows.Forms.LinkLabel
        Me.llblAllChecked = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tvImportName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 2)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.cmdCancel, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdOK, 1, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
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
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = Nothing
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'tvImportName
        '
        Me.tvImportName.AccessibleDescription = Nothing
        Me.tvImportName.AccessibleName = Nothing
        Me.tvImportName.AllowDrop = True
        resources.ApplyResources(Me.tvImportName, "tvImportName")
        Me.tvImportName.BackgroundImage = Nothing
        Me.tvImportName.CheckBoxes = True
        Me.tvImportName.Font = Nothing
        Me.tvImportName.FullRowSelect = True
        Me.tvImportName.Name = "tvImportName"
        Me.tvImportName.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("tvImportName.Nodes"), System.Windows.Forms.TreeNode), CType(resources.GetObject("tvImportName.Nodes1"), System.Windows.Forms.TreeNode), CType(resources.GetObject("tvImportName.Nodes2"), System.Windows.Forms.TreeNode), CType(resources.GetObject("tvImportName.Nodes3"), System.Windows.Forms.TreeNode), CType(resources.GetObject("tvImportName.Nodes4"), System.Windows.Forms.TreeNode), CType(resources.GetObject("tvImportName.Nodes5"), System.Windows.Forms.TreeNode), CType(resources.GetObject("tvImportName.Nodes6"), System.Windows.Forms.TreeNode)})
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel3.Controls.Add(Me.llblAllUnChecked, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.llblAllChecked, 0, 0)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'llblAllUnChecked
        '
        Me.llblAllUnChecked.AccessibleDescription = Nothing
        Me.llblAllUnChecked.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAllUnChecked, "llblAllUnChecked")
        Me.llblAllUnChecked.Font = Nothing
        Me.llblAllUnChecked.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblAllUnChecked.Name = "llblAllUnChecked"
        Me.llblAllUnChecked.TabStop = True
        '
        'llblAllChecked
        '
        Me.llblAllChecked.AccessibleDescription = Nothing
        Me.llblAllChecked.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAllChecked, "llblAllChecked")
        Me.llblAllChecked.Font = Nothing
        Me.llblAllChecked.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblAllChecked.Name = "llblAllChecked"
        Me.llblAllChecked.TabStop = True
        '
        'frmConfigImporter
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = Nothing
        Me.Name = "frmConfigImporter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvImportName As System.Windows.Forms.TreeView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblAllUnChecked As System.Windows.Forms.LinkLabel
    Friend WithEvents llblAllChecked As System.Windows.Forms.LinkLabel
End Class
