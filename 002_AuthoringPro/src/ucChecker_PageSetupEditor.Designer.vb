<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_PageSetupEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_PageSetupEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView
        Me.chkValid = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.txtOrientation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmSettingPageSetup = New System.Windows.Forms.DataGridViewLinkColumn
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 30000
        Me.Hint.InitialDelay = 500
        Me.Hint.IsBalloon = True
        Me.Hint.ReshowDelay = 100
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Hint.ToolTipTitle = "ヒント"
        '
        'EditorDataGridView
        '
        Me.EditorDataGridView.AllowUserToAddRows = False
        Me.EditorDataGridView.AllowUserToDeleteRows = False
        Me.EditorDataGridView.AllowUserToResizeRows = False
        Me.EditorDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.EditorDataGridView.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.EditorDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EditorDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EditorDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.EditorDataGridView, "EditorDataGridView")
        Me.EditorDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkValid, Me.txtOrientation, Me.clmSettingPageSetup})
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Hint.SetToolTip(Me.EditorDataGridView, resources.GetString("EditorDataGridView.ToolTip"))
        '
        'chkValid
        '
        resources.ApplyResources(Me.chkValid, "chkValid")
        Me.chkValid.Name = "chkValid"
        Me.chkValid.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'txtOrientation
        '
        resources.ApplyResources(Me.txtOrientation, "txtOrientation")
        Me.txtOrientation.Name = "txtOrientation"
        Me.txtOrientation.ReadOnly = True
        Me.txtOrientation.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtOrientation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmSettingPageSetup
        '
        resources.ApplyResources(Me.clmSettingPageSetup, "clmSettingPageSetup")
        Me.clmSettingPageSetup.Name = "clmSettingPageSetup"
        Me.clmSettingPageSetup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmSettingPageSetup.Text = "設定"
        Me.clmSettingPageSetup.UseColumnTextForLinkValue = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.EditorDataGridView, 0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucChecker_PageSetupEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucChecker_PageSetupEditor"
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents chkValid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents txtOrientation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmSettingPageSetup As System.Windows.Forms.DataGridViewLinkColumn

End Class
