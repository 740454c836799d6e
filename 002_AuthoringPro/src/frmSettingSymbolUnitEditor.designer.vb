<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettingSymbolUnitEditor
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettingSymbolUnitEditor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lvSymbolUnit = New System.Windows.Forms.ListView
        Me.clmSymbolUnit = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmHintText = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.llblUp = New System.Windows.Forms.LinkLabel
        Me.llblDown = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.llblAdd = New System.Windows.Forms.LinkLabel
        Me.llblDel = New System.Windows.Forms.LinkLabel
        Me.llblEdit = New System.Windows.Forms.LinkLabel
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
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
        'cmdOK
        '
        Me.cmdOK.AccessibleDescription = Nothing
        Me.cmdOK.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.BackgroundImage = Nothing
        Me.cmdOK.Font = Nothing
        Me.cmdOK.Name = "cmdOK"
        Me.Hint.SetToolTip(Me.cmdOK, resources.GetString("cmdOK.ToolTip"))
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.lvSymbolUnit, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 0, 1)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'lvSymbolUnit
        '
        Me.lvSymbolUnit.AccessibleDescription = Nothing
        Me.lvSymbolUnit.AccessibleName = Nothing
        resources.ApplyResources(Me.lvSymbolUnit, "lvSymbolUnit")
        Me.lvSymbolUnit.AllowDrop = True
        Me.lvSymbolUnit.BackgroundImage = Nothing
        Me.lvSymbolUnit.CheckBoxes = True
        Me.lvSymbolUnit.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmSymbolUnit, Me.clmHintText})
        Me.lvSymbolUnit.FullRowSelect = True
        Me.lvSymbolUnit.HideSelection = False
        Me.lvSymbolUnit.Name = "lvSymbolUnit"
        Me.Hint.SetToolTip(Me.lvSymbolUnit, resources.GetString("lvSymbolUnit.ToolTip"))
        Me.lvSymbolUnit.UseCompatibleStateImageBehavior = False
        Me.lvSymbolUnit.View = System.Windows.Forms.View.Details
        '
        'clmSymbolUnit
        '
        resources.ApplyResources(Me.clmSymbolUnit, "clmSymbolUnit")
        '
        'clmHintText
        '
        resources.ApplyResources(Me.clmHintText, "clmHintText")
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AccessibleDescription = Nothing
        Me.TableLayoutPanel5.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.BackgroundImage = Nothing
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel5.Font = Nothing
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.Hint.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel3.Controls.Add(Me.llblUp, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.llblDown, 1, 0)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Hint.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'llblUp
        '
        Me.llblUp.AccessibleDescription = Nothing
        Me.llblUp.AccessibleName = Nothing
        resources.ApplyResources(Me.llblUp, "llblUp")
        Me.llblUp.Font = Nothing
        Me.llblUp.Name = "llblUp"
        Me.llblUp.TabStop = True
        Me.Hint.SetToolTip(Me.llblUp, resources.GetString("llblUp.ToolTip"))
        '
        'llblDown
        '
        Me.llblDown.AccessibleDescription = Nothing
        Me.llblDown.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDown, "llblDown")
        Me.llblDown.Font = Nothing
        Me.llblDown.Name = "llblDown"
        Me.llblDown.TabStop = True
        Me.Hint.SetToolTip(Me.llblDown, resources.GetString("llblDown.ToolTip"))
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AccessibleDescription = Nothing
        Me.TableLayoutPanel4.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.BackgroundImage = Nothing
        Me.TableLayoutPanel4.Controls.Add(Me.llblAdd, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.llblDel, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.llblEdit, 1, 0)
        Me.TableLayoutPanel4.Font = Nothing
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.Hint.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'llblAdd
        '
        Me.llblAdd.AccessibleDescription = Nothing
        Me.llblAdd.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAdd, "llblAdd")
        Me.llblAdd.Font = Nothing
        Me.llblAdd.Name = "llblAdd"
        Me.llblAdd.TabStop = True
        Me.Hint.SetToolTip(Me.llblAdd, resources.GetString("llblAdd.ToolTip"))
        '
        'llblDel
        '
        Me.llblDel.AccessibleDescription = Nothing
        Me.llblDel.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDel, "llblDel")
        Me.llblDel.Font = Nothing
        Me.llblDel.Name = "llblDel"
        Me.llblDel.TabStop = True
        Me.Hint.SetToolTip(Me.llblDel, resources.GetString("llblDel.ToolTip"))
        '
        'llblEdit
        '
        Me.llblEdit.AccessibleDescription = Nothing
        Me.llblEdit.AccessibleName = Nothing
        resources.ApplyResources(Me.llblEdit, "llblEdit")
        Me.llblEdit.Font = Nothing
        Me.llblEdit.Name = "llblEdit"
        Me.llblEdit.TabStop = True
        Me.Hint.SetToolTip(Me.llblEdit, resources.GetString("llblEdit.ToolTip"))
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 10000
        Me.Hint.InitialDelay = 500
        Me.Hint.IsBalloon = True
        Me.Hint.ReshowDelay = 100
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Hint.ToolTipTitle = "ヒント"
        '
        'frmSettingSymbolUnitEditor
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
        Me.Name = "frmSettingSymbolUnitEditor"
        Me.ShowInTaskbar = False
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblEdit As System.Windows.Forms.LinkLabel
    Friend WithEvents llblUp As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDel As System.Windows.Forms.LinkLabel
    Friend WithEvents llblAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDown As System.Windows.Forms.LinkLabel
    Friend WithEvents lvSymbolUnit As System.Windows.Forms.ListView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents clmSymbolUnit As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmHintText As System.Windows.Forms.ColumnHeader
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
End Class
