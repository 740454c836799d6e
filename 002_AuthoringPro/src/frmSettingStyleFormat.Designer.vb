<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettingStyleFormat
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettingStyleFormat))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView()
        Me.clmCheckItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmbErrorLevel = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.clmTemplateValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.llblCopyAcceptValue = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.EditorDataGridView)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'EditorDataGridView
        '
        Me.EditorDataGridView.AccessibleDescription = Nothing
        Me.EditorDataGridView.AccessibleName = Nothing
        Me.EditorDataGridView.AllowUserToAddRows = False
        Me.EditorDataGridView.AllowUserToDeleteRows = False
        Me.EditorDataGridView.AllowUserToResizeColumns = False
        Me.EditorDataGridView.AllowUserToResizeRows = False
        resources.ApplyResources(Me.EditorDataGridView, "EditorDataGridView")
        Me.EditorDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.EditorDataGridView.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.EditorDataGridView.BackgroundImage = Nothing
        Me.EditorDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EditorDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle1.Font = New System.Drawing.Font("メイリオ", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EditorDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.EditorDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmCheckItem, Me.cmbErrorLevel, Me.clmTemplateValue})
        Me.EditorDataGridView.Font = Nothing
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'clmCheckItem
        '
        resources.ApplyResources(Me.clmCheckItem, "clmCheckItem")
        Me.clmCheckItem.Name = "clmCheckItem"
        Me.clmCheckItem.ReadOnly = True
        Me.clmCheckItem.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmCheckItem.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cmbErrorLevel
        '
        Me.cmbErrorLevel.DisplayStyleForCurrentCellOnly = True
        resources.ApplyResources(Me.cmbErrorLevel, "cmbErrorLevel")
        Me.cmbErrorLevel.Name = "cmbErrorLevel"
        Me.cmbErrorLevel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'clmTemplateValue
        '
        resources.ApplyResources(Me.clmTemplateValue, "clmTemplateValue")
        Me.clmTemplateValue.Name = "clmTemplateValue"
        Me.clmTemplateValue.ReadOnly = True
        Me.clmTemplateValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmTemplateValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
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
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'llblCopyAcceptValue
        '
        Me.llblCopyAcceptValue.AccessibleDescription = Nothing
        Me.llblCopyAcceptValue.AccessibleName = Nothing
        resources.ApplyResources(Me.llblCopyAcceptValue, "llblCopyAcceptValue")
        Me.llblCopyAcceptValue.Font = Nothing
        Me.llblCopyAcceptValue.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblCopyAcceptValue.Name = "llblCopyAcceptValue"
        Me.llblCopyAcceptValue.TabStop = True
        '
        'frmSettingStyleFormat
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.llblCopyAcceptValue)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettingStyleFormat"
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents llblCopyAcceptValue As System.Windows.Forms.LinkLabel
    Friend WithEvents clmCheckItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbErrorLevel As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmTemplateValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
