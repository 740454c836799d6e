<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_ChartHeadingEditor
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_ChartHeadingEditor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.cmbErrorLevel = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.txtOrientation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmFirstText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmCreateChartHeadingNumberType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmBaseHeadingStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmSeparateSymbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmLastText = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.EditorDataGridView.AccessibleDescription = Nothing
        Me.EditorDataGridView.AccessibleName = Nothing
        Me.EditorDataGridView.AllowUserToAddRows = False
        Me.EditorDataGridView.AllowUserToDeleteRows = False
        Me.EditorDataGridView.AllowUserToResizeRows = False
        resources.ApplyResources(Me.EditorDataGridView, "EditorDataGridView")
        Me.EditorDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.EditorDataGridView.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.EditorDataGridView.BackgroundImage = Nothing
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
        Me.EditorDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cmbErrorLevel, Me.txtOrientation, Me.clmFirstText, Me.clmCreateChartHeadingNumberType, Me.clmBaseHeadingStyle, Me.clmSeparateSymbol, Me.clmLastText})
        Me.EditorDataGridView.Font = Nothing
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Hint.SetToolTip(Me.EditorDataGridView, resources.GetString("EditorDataGridView.ToolTip"))
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.EditorDataGridView, 0, 1)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmbErrorLevel
        '
        resources.ApplyResources(Me.cmbErrorLevel, "cmbErrorLevel")
        Me.cmbErrorLevel.Name = "cmbErrorLevel"
        Me.cmbErrorLevel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'txtOrientation
        '
        resources.ApplyResources(Me.txtOrientation, "txtOrientation")
        Me.txtOrientation.Name = "txtOrientation"
        Me.txtOrientation.ReadOnly = True
        Me.txtOrientation.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtOrientation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmFirstText
        '
        resources.ApplyResources(Me.clmFirstText, "clmFirstText")
        Me.clmFirstText.Name = "clmFirstText"
        Me.clmFirstText.ReadOnly = True
        Me.clmFirstText.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmFirstText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmCreateChartHeadingNumberType
        '
        resources.ApplyResources(Me.clmCreateChartHeadingNumberType, "clmCreateChartHeadingNumberType")
        Me.clmCreateChartHeadingNumberType.Name = "clmCreateChartHeadingNumberType"
        Me.clmCreateChartHeadingNumberType.ReadOnly = True
        Me.clmCreateChartHeadingNumberType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmBaseHeadingStyle
        '
        resources.ApplyResources(Me.clmBaseHeadingStyle, "clmBaseHeadingStyle")
        Me.clmBaseHeadingStyle.Name = "clmBaseHeadingStyle"
        Me.clmBaseHeadingStyle.ReadOnly = True
        Me.clmBaseHeadingStyle.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmSeparateSymbol
        '
        resources.ApplyResources(Me.clmSeparateSymbol, "clmSeparateSymbol")
        Me.clmSeparateSymbol.Name = "clmSeparateSymbol"
        Me.clmSeparateSymbol.ReadOnly = True
        Me.clmSeparateSymbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmLastText
        '
        resources.ApplyResources(Me.clmLastText, "clmLastText")
        Me.clmLastText.Name = "clmLastText"
        Me.clmLastText.ReadOnly = True
        Me.clmLastText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ucChecker_ChartHeadingEditor
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.Name = "ucChecker_ChartHeadingEditor"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents cmbErrorLevel As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents txtOrientation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmFirstText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmCreateChartHeadingNumberType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmBaseHeadingStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmSeparateSymbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmLastText As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
