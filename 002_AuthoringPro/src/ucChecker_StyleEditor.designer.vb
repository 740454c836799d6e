<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_StyleEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_StyleEditor))
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbExceptionStyle = New System.Windows.Forms.ComboBox
        Me.llblStyleEdit = New System.Windows.Forms.LinkLabel
        Me.llblDelStyle = New System.Windows.Forms.LinkLabel
        Me.llblAddStyle = New System.Windows.Forms.LinkLabel
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.chkValid = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.clmStyleName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.clmSettingStyleFormat = New System.Windows.Forms.DataGridViewLinkColumn
        Me.clmSettingFont = New System.Windows.Forms.DataGridViewLinkColumn
        Me.clmSettingParagraph = New System.Windows.Forms.DataGridViewLinkColumn
        Me.clmSettingTabLeader = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.clmList = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.clmBlankLine = New System.Windows.Forms.DataGridViewComboBoxColumn
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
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
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkValid, Me.clmStyleName, Me.clmSettingStyleFormat, Me.clmSettingFont, Me.clmSettingParagraph, Me.clmSettingTabLeader, Me.clmList, Me.clmBlankLine})
        Me.EditorDataGridView.Font = Nothing
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Hint.SetToolTip(Me.EditorDataGridView, resources.GetString("EditorDataGridView.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        Me.Hint.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.EditorDataGridView, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Hint.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.llblStyleEdit, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblDelStyle, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblAddStyle, 0, 1)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbExceptionStyle, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Hint.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'cmbExceptionStyle
        '
        Me.cmbExceptionStyle.AccessibleDescription = Nothing
        Me.cmbExceptionStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbExceptionStyle, "cmbExceptionStyle")
        Me.cmbExceptionStyle.BackgroundImage = Nothing
        Me.cmbExceptionStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbExceptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExceptionStyle.DropDownWidth = 30
        Me.cmbExceptionStyle.Font = Nothing
        Me.cmbExceptionStyle.FormattingEnabled = True
        Me.cmbExceptionStyle.Items.AddRange(New Object() {resources.GetString("cmbExceptionStyle.Items"), resources.GetString("cmbExceptionStyle.Items1"), resources.GetString("cmbExceptionStyle.Items2"), resources.GetString("cmbExceptionStyle.Items3")})
        Me.cmbExceptionStyle.Name = "cmbExceptionStyle"
        Me.Hint.SetToolTip(Me.cmbExceptionStyle, resources.GetString("cmbExceptionStyle.ToolTip"))
        '
        'llblStyleEdit
        '
        Me.llblStyleEdit.AccessibleDescription = Nothing
        Me.llblStyleEdit.AccessibleName = Nothing
        resources.ApplyResources(Me.llblStyleEdit, "llblStyleEdit")
        Me.llblStyleEdit.Font = Nothing
        Me.llblStyleEdit.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblStyleEdit.Name = "llblStyleEdit"
        Me.llblStyleEdit.TabStop = True
        Me.Hint.SetToolTip(Me.llblStyleEdit, resources.GetString("llblStyleEdit.ToolTip"))
        '
        'llblDelStyle
        '
        Me.llblDelStyle.AccessibleDescription = Nothing
        Me.llblDelStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDelStyle, "llblDelStyle")
        Me.llblDelStyle.Font = Nothing
        Me.llblDelStyle.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblDelStyle.Name = "llblDelStyle"
        Me.llblDelStyle.TabStop = True
        Me.Hint.SetToolTip(Me.llblDelStyle, resources.GetString("llblDelStyle.ToolTip"))
        '
        'llblAddStyle
        '
        Me.llblAddStyle.AccessibleDescription = Nothing
        Me.llblAddStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAddStyle, "llblAddStyle")
        Me.llblAddStyle.Font = Nothing
        Me.llblAddStyle.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblAddStyle.Name = "llblAddStyle"
        Me.llblAddStyle.TabStop = True
        Me.Hint.SetToolTip(Me.llblAddStyle, resources.GetString("llblAddStyle.ToolTip"))
        '
        'imgErrorLevel
        '
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        '
        'chkValid
        '
        resources.ApplyResources(Me.chkValid, "chkValid")
        Me.chkValid.Name = "chkValid"
        Me.chkValid.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'clmStyleName
        '
        Me.clmStyleName.DisplayStyleForCurrentCellOnly = True
        resources.ApplyResources(Me.clmStyleName, "clmStyleName")
        Me.clmStyleName.Name = "clmStyleName"
        Me.clmStyleName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'clmSettingStyleFormat
        '
        resources.ApplyResources(Me.clmSettingStyleFormat, "clmSettingStyleFormat")
        Me.clmSettingStyleFormat.Name = "clmSettingStyleFormat"
        Me.clmSettingStyleFormat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmSettingStyleFormat.Text = "Settings"
        Me.clmSettingStyleFormat.UseColumnTextForLinkValue = True
        '
        'clmSettingFont
        '
        resources.ApplyResources(Me.clmSettingFont, "clmSettingFont")
        Me.clmSettingFont.Name = "clmSettingFont"
        Me.clmSettingFont.Text = "Settings"
        Me.clmSettingFont.UseColumnTextForLinkValue = True
        '
        'clmSettingParagraph
        '
        resources.ApplyResources(Me.clmSettingParagraph, "clmSettingParagraph")
        Me.clmSettingParagraph.Name = "clmSettingParagraph"
        Me.clmSettingParagraph.Text = "Settings"
        Me.clmSettingParagraph.UseColumnTextForLinkValue = True
        '
        'clmSettingTabLeader
        '
        Me.clmSettingTabLeader.DisplayStyleForCurrentCellOnly = True
        resources.ApplyResources(Me.clmSettingTabLeader, "clmSettingTabLeader")
        Me.clmSettingTabLeader.Name = "clmSettingTabLeader"
        Me.clmSettingTabLeader.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmSettingTabLeader.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'clmList
        '
        Me.clmList.DisplayStyleForCurrentCellOnly = True
        resources.ApplyResources(Me.clmList, "clmList")
        Me.clmList.Name = "clmList"
        Me.clmList.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmList.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'clmBlankLine
        '
        Me.clmBlankLine.DisplayStyleForCurrentCellOnly = True
        resources.ApplyResources(Me.clmBlankLine, "clmBlankLine")
        Me.clmBlankLine.Name = "clmBlankLine"
        Me.clmBlankLine.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'ucChecker_StyleEditor
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.Name = "ucChecker_StyleEditor"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblAddStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbExceptionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents llblStyleEdit As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDelStyle As System.Windows.Forms.LinkLabel
    Friend WithEvents chkValid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents clmStyleName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmSettingStyleFormat As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents clmSettingFont As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents clmSettingParagraph As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents clmSettingTabLeader As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmList As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmBlankLine As System.Windows.Forms.DataGridViewComboBoxColumn

End Class
