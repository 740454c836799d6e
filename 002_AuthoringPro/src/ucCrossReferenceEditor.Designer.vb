<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCrossReferenceEditor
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCrossReferenceEditor))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView
        Me.txtButtonName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkVisible = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.txtLabelName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.imgIcon = New System.Windows.Forms.DataGridViewImageColumn
        Me.llblSetting = New System.Windows.Forms.DataGridViewLinkColumn
        Me.txtKeyTip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmHintText = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.txtButtonName, Me.chkVisible, Me.txtLabelName, Me.imgIcon, Me.llblSetting, Me.txtKeyTip, Me.clmHintText})
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Hint.SetToolTip(Me.EditorDataGridView, resources.GetString("EditorDataGridView.ToolTip"))
        '
        'txtButtonName
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.txtButtonName.DefaultCellStyle = DataGridViewCellStyle2
        Me.txtButtonName.Frozen = True
        resources.ApplyResources(Me.txtButtonName, "txtButtonName")
        Me.txtButtonName.Name = "txtButtonName"
        Me.txtButtonName.ReadOnly = True
        Me.txtButtonName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtButtonName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'chkVisible
        '
        Me.chkVisible.Frozen = True
        resources.ApplyResources(Me.chkVisible, "chkVisible")
        Me.chkVisible.Name = "chkVisible"
        Me.chkVisible.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'txtLabelName
        '
        Me.txtLabelName.Frozen = True
        resources.ApplyResources(Me.txtLabelName, "txtLabelName")
        Me.txtLabelName.Name = "txtLabelName"
        Me.txtLabelName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtLabelName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'imgIcon
        '
        Me.imgIcon.Frozen = True
        resources.ApplyResources(Me.imgIcon, "imgIcon")
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'llblSetting
        '
        Me.llblSetting.Frozen = True
        resources.ApplyResources(Me.llblSetting, "llblSetting")
        Me.llblSetting.Name = "llblSetting"
        Me.llblSetting.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.llblSetting.Text = ""
        '
        'txtKeyTip
        '
        resources.ApplyResources(Me.txtKeyTip, "txtKeyTip")
        Me.txtKeyTip.Name = "txtKeyTip"
        Me.txtKeyTip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmHintText
        '
        resources.ApplyResources(Me.clmHintText, "clmHintText")
        Me.clmHintText.Name = "clmHintText"
        Me.clmHintText.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmHintText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'ucCrossReferenceEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EditorDataGridView)
        Me.Name = "ucCrossReferenceEditor"
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents txtButtonName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkVisible As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents txtLabelName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents imgIcon As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents llblSetting As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents txtKeyTip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmHintText As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
