<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucChecker_FindReplaceEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker_FindReplaceEditor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.EditorDataGridView = New System.Windows.Forms.DataGridView
        Me.llblExport = New System.Windows.Forms.LinkLabel
        Me.llblImport = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.llblSelectedCopy = New System.Windows.Forms.LinkLabel
        Me.llblSelectedAdd = New System.Windows.Forms.LinkLabel
        Me.chkDoubleCheck = New System.Windows.Forms.CheckBox
        Me.llblDown = New System.Windows.Forms.LinkLabel
        Me.llblAddFindReplace = New System.Windows.Forms.LinkLabel
        Me.llblFirst = New System.Windows.Forms.LinkLabel
        Me.llblLast = New System.Windows.Forms.LinkLabel
        Me.llblUp = New System.Windows.Forms.LinkLabel
        Me.llblDelFindReplace = New System.Windows.Forms.LinkLabel
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.cmbErrorLevel = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.txtFindString = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtReplaceString = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.llblFindReplacePattern = New System.Windows.Forms.DataGridViewLinkColumn
        Me.txtDetailMessage = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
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
        Me.EditorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cmbErrorLevel, Me.txtFindString, Me.txtReplaceString, Me.llblFindReplacePattern, Me.txtDetailMessage})
        Me.EditorDataGridView.Font = Nothing
        Me.EditorDataGridView.MultiSelect = False
        Me.EditorDataGridView.Name = "EditorDataGridView"
        Me.EditorDataGridView.RowHeadersVisible = False
        Me.EditorDataGridView.RowTemplate.Height = 30
        Me.EditorDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Hint.SetToolTip(Me.EditorDataGridView, resources.GetString("EditorDataGridView.ToolTip"))
        '
        'llblExport
        '
        Me.llblExport.AccessibleDescription = Nothing
        Me.llblExport.AccessibleName = Nothing
        resources.ApplyResources(Me.llblExport, "llblExport")
        Me.llblExport.Font = Nothing
        Me.llblExport.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblExport.Name = "llblExport"
        Me.llblExport.TabStop = True
        Me.Hint.SetToolTip(Me.llblExport, resources.GetString("llblExport.ToolTip"))
        '
        'llblImport
        '
        Me.llblImport.AccessibleDescription = Nothing
        Me.llblImport.AccessibleName = Nothing
        resources.ApplyResources(Me.llblImport, "llblImport")
        Me.llblImport.Font = Nothing
        Me.llblImport.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblImport.Name = "llblImport"
        Me.llblImport.TabStop = True
        Me.Hint.SetToolTip(Me.llblImport, resources.GetString("llblImport.ToolTip"))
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
        Me.TableLayoutPanel2.Controls.Add(Me.llblSelectedCopy, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblSelectedAdd, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkDoubleCheck, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.llblDown, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblAddFindReplace, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblFirst, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblImport, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblExport, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblLast, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblUp, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llblDelFindReplace, 3, 1)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'llblSelectedCopy
        '
        Me.llblSelectedCopy.AccessibleDescription = Nothing
        Me.llblSelectedCopy.AccessibleName = Nothing
        resources.ApplyResources(Me.llblSelectedCopy, "llblSelectedCopy")
        Me.llblSelectedCopy.Font = Nothing
        Me.llblSelectedCopy.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblSelectedCopy.Name = "llblSelectedCopy"
        Me.llblSelectedCopy.TabStop = True
        Me.Hint.SetToolTip(Me.llblSelectedCopy, resources.GetString("llblSelectedCopy.ToolTip"))
        '
        'llblSelectedAdd
        '
        Me.llblSelectedAdd.AccessibleDescription = Nothing
        Me.llblSelectedAdd.AccessibleName = Nothing
        resources.ApplyResources(Me.llblSelectedAdd, "llblSelectedAdd")
        Me.llblSelectedAdd.Font = Nothing
        Me.llblSelectedAdd.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblSelectedAdd.Name = "llblSelectedAdd"
        Me.llblSelectedAdd.TabStop = True
        Me.Hint.SetToolTip(Me.llblSelectedAdd, resources.GetString("llblSelectedAdd.ToolTip"))
        '
        'chkDoubleCheck
        '
        Me.chkDoubleCheck.AccessibleDescription = Nothing
        Me.chkDoubleCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDoubleCheck, "chkDoubleCheck")
        Me.chkDoubleCheck.BackgroundImage = Nothing
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkDoubleCheck, 8)
        Me.chkDoubleCheck.Font = Nothing
        Me.chkDoubleCheck.Name = "chkDoubleCheck"
        Me.Hint.SetToolTip(Me.chkDoubleCheck, resources.GetString("chkDoubleCheck.ToolTip"))
        Me.chkDoubleCheck.UseVisualStyleBackColor = True
        '
        'llblDown
        '
        Me.llblDown.AccessibleDescription = Nothing
        Me.llblDown.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDown, "llblDown")
        Me.llblDown.Font = Nothing
        Me.llblDown.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblDown.Name = "llblDown"
        Me.llblDown.TabStop = True
        Me.Hint.SetToolTip(Me.llblDown, resources.GetString("llblDown.ToolTip"))
        '
        'llblAddFindReplace
        '
        Me.llblAddFindReplace.AccessibleDescription = Nothing
        Me.llblAddFindReplace.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAddFindReplace, "llblAddFindReplace")
        Me.llblAddFindReplace.Font = Nothing
        Me.llblAddFindReplace.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblAddFindReplace.Name = "llblAddFindReplace"
        Me.llblAddFindReplace.TabStop = True
        Me.Hint.SetToolTip(Me.llblAddFindReplace, resources.GetString("llblAddFindReplace.ToolTip"))
        '
        'llblFirst
        '
        Me.llblFirst.AccessibleDescription = Nothing
        Me.llblFirst.AccessibleName = Nothing
        resources.ApplyResources(Me.llblFirst, "llblFirst")
        Me.llblFirst.Font = Nothing
        Me.llblFirst.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblFirst.Name = "llblFirst"
        Me.llblFirst.TabStop = True
        Me.Hint.SetToolTip(Me.llblFirst, resources.GetString("llblFirst.ToolTip"))
        '
        'llblLast
        '
        Me.llblLast.AccessibleDescription = Nothing
        Me.llblLast.AccessibleName = Nothing
        resources.ApplyResources(Me.llblLast, "llblLast")
        Me.llblLast.Font = Nothing
        Me.llblLast.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblLast.Name = "llblLast"
        Me.llblLast.TabStop = True
        Me.Hint.SetToolTip(Me.llblLast, resources.GetString("llblLast.ToolTip"))
        '
        'llblUp
        '
        Me.llblUp.AccessibleDescription = Nothing
        Me.llblUp.AccessibleName = Nothing
        resources.ApplyResources(Me.llblUp, "llblUp")
        Me.llblUp.Font = Nothing
        Me.llblUp.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblUp.Name = "llblUp"
        Me.llblUp.TabStop = True
        Me.Hint.SetToolTip(Me.llblUp, resources.GetString("llblUp.ToolTip"))
        '
        'llblDelFindReplace
        '
        Me.llblDelFindReplace.AccessibleDescription = Nothing
        Me.llblDelFindReplace.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDelFindReplace, "llblDelFindReplace")
        Me.llblDelFindReplace.Font = Nothing
        Me.llblDelFindReplace.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblDelFindReplace.Name = "llblDelFindReplace"
        Me.llblDelFindReplace.TabStop = True
        Me.Hint.SetToolTip(Me.llblDelFindReplace, resources.GetString("llblDelFindReplace.ToolTip"))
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
        'txtFindString
        '
        resources.ApplyResources(Me.txtFindString, "txtFindString")
        Me.txtFindString.Name = "txtFindString"
        Me.txtFindString.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtFindString.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtReplaceString
        '
        resources.ApplyResources(Me.txtReplaceString, "txtReplaceString")
        Me.txtReplaceString.Name = "txtReplaceString"
        Me.txtReplaceString.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtReplaceString.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'llblFindReplacePattern
        '
        resources.ApplyResources(Me.llblFindReplacePattern, "llblFindReplacePattern")
        Me.llblFindReplacePattern.Name = "llblFindReplacePattern"
        Me.llblFindReplacePattern.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.llblFindReplacePattern.Text = "設定"
        Me.llblFindReplacePattern.UseColumnTextForLinkValue = True
        '
        'txtDetailMessage
        '
        resources.ApplyResources(Me.txtDetailMessage, "txtDetailMessage")
        Me.txtDetailMessage.Name = "txtDetailMessage"
        Me.txtDetailMessage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.txtDetailMessage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ucChecker_FindReplaceEditor
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.Name = "ucChecker_FindReplaceEditor"
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.EditorDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EditorDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblAddFindReplace As System.Windows.Forms.LinkLabel
    Friend WithEvents imgErrorLevel As System.Windows.Forms.ImageList
    Friend WithEvents llblDelFindReplace As System.Windows.Forms.LinkLabel
    Friend WithEvents llblExport As System.Windows.Forms.LinkLabel
    Friend WithEvents llblImport As System.Windows.Forms.LinkLabel
    Friend WithEvents chkDoubleCheck As System.Windows.Forms.CheckBox
    Friend WithEvents llblFirst As System.Windows.Forms.LinkLabel
    Friend WithEvents llblDown As System.Windows.Forms.LinkLabel
    Friend WithEvents llblLast As System.Windows.Forms.LinkLabel
    Friend WithEvents llblUp As System.Windows.Forms.LinkLabel
    Friend WithEvents llblSelectedAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents llblSelectedCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbErrorLevel As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents txtFindString As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtReplaceString As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents llblFindReplacePattern As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents txtDetailMessage As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
