<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucParameterError
    Inherits System.Windows.Forms.UserControl

    'UserControl は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナによる必要なコンポーネントです。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucParameterError))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView()
        Me.txtErrorFunctionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtErrorRow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtErrorDetail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EditorDataGridView
        '
        Me.EditorDataGridView.AllowUserToAddRows = False
        Me.EditorDataGridView.AllowUserToDeleteRows = False
        Me.EditorDataGridView.AllowUserToResizeColumns = False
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
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.txtErrorFunctionName, Me.txtErrorRow, Me.txtErrorDetail})
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'txtErrorFunctionName
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.txtErrorFunctionName.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.txtErrorFunctionName, "txtErrorFunctionName")
        Me.txtErrorFunctionName.Name = "txtErrorFunctionName"
        Me.txtErrorFunctionName.ReadOnly = True
        Me.txtErrorFunctionName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtErrorFunctionName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtErrorRow
        '
        resources.ApplyResources(Me.txtErrorRow, "txtErrorRow")
        Me.txtErrorRow.Name = "txtErrorRow"
        Me.txtErrorRow.ReadOnly = True
        Me.txtErrorRow.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtErrorRow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtErrorDetail
        '
        resources.ApplyResources(Me.txtErrorDetail, "txtErrorDetail")
        Me.txtErrorDetail.Name = "txtErrorDetail"
        Me.txtErrorDetail.ReadOnly = True
        Me.txtErrorDetail.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtErrorDetail.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ucParameterError
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EditorDataGridView)
        Me.Name = "ucParameterError"
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents txtErrorFunctionName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtErrorRow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtErrorDetail As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
