<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucExternalReference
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucExternalReference))
        Me.tlpInsertCrossReference = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblAddStringToFoot = New System.Windows.Forms.Label
        Me.lblAddStringToHead = New System.Windows.Forms.Label
        Me.chkBlueFont = New System.Windows.Forms.CheckBox
        Me.cmbOpenFileName = New System.Windows.Forms.ComboBox
        Me.txtPreview = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lvReferenceItem = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.llblOpenFile = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAddStringToFoot = New System.Windows.Forms.TextBox
        Me.txtAddStringToHead = New System.Windows.Forms.TextBox
        Me.llblUpdate = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.lstReferenceKind = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lstReferenceType = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.llblInsertExternalReference = New System.Windows.Forms.LinkLabel
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.ChangeComboBoxDrawMode = New System.Windows.Forms.Timer(Me.components)
        Me.tlpInsertCrossReference.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpInsertCrossReference
        '
        resources.ApplyResources(Me.tlpInsertCrossReference, "tlpInsertCrossReference")
        Me.tlpInsertCrossReference.Controls.Add(Me.GroupBox1, 0, 0)
        Me.tlpInsertCrossReference.Controls.Add(Me.llblInsertExternalReference, 0, 1)
        Me.tlpInsertCrossReference.MinimumSize = New System.Drawing.Size(150, 400)
        Me.tlpInsertCrossReference.Name = "tlpInsertCrossReference"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAddStringToFoot)
        Me.GroupBox1.Controls.Add(Me.lblAddStringToHead)
        Me.GroupBox1.Controls.Add(Me.chkBlueFont)
        Me.GroupBox1.Controls.Add(Me.cmbOpenFileName)
        Me.GroupBox1.Controls.Add(Me.txtPreview)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lvReferenceItem)
        Me.GroupBox1.Controls.Add(Me.llblOpenFile)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtAddStringToFoot)
        Me.GroupBox1.Controls.Add(Me.txtAddStringToHead)
        Me.GroupBox1.Controls.Add(Me.llblUpdate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lstReferenceKind)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lstReferenceType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'lblAddStringToFoot
        '
        resources.ApplyResources(Me.lblAddStringToFoot, "lblAddStringToFoot")
        Me.lblAddStringToFoot.Name = "lblAddStringToFoot"
        Me.Hint.SetToolTip(Me.lblAddStringToFoot, resources.GetString("lblAddStringToFoot.ToolTip"))
        '
        'lblAddStringToHead
        '
        resources.ApplyResources(Me.lblAddStringToHead, "lblAddStringToHead")
        Me.lblAddStringToHead.Name = "lblAddStringToHead"
        Me.Hint.SetToolTip(Me.lblAddStringToHead, resources.GetString("lblAddStringToHead.ToolTip"))
        '
        'chkBlueFont
        '
        resources.ApplyResources(Me.chkBlueFont, "chkBlueFont")
        Me.chkBlueFont.Name = "chkBlueFont"
        Me.Hint.SetToolTip(Me.chkBlueFont, resources.GetString("chkBlueFont.ToolTip"))
        Me.chkBlueFont.UseVisualStyleBackColor = True
        '
        'cmbOpenFileName
        '
        resources.ApplyResources(Me.cmbOpenFileName, "cmbOpenFileName")
        Me.cmbOpenFileName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOpenFileName.FormattingEnabled = True
        Me.cmbOpenFileName.Name = "cmbOpenFileName"
        '
        'txtPreview
        '
        resources.ApplyResources(Me.txtPreview, "txtPreview")
        Me.txtPreview.BackColor = System.Drawing.SystemColors.Control
        Me.txtPreview.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.ReadOnly = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'lvReferenceItem
        '
        resources.ApplyResources(Me.lvReferenceItem, "lvReferenceItem")
        Me.lvReferenceItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvReferenceItem.FullRowSelect = True
        Me.lvReferenceItem.HideSelection = False
        Me.lvReferenceItem.MultiSelect = False
        Me.lvReferenceItem.Name = "lvReferenceItem"
        Me.lvReferenceItem.ShowItemToolTips = True
        Me.lvReferenceItem.UseCompatibleStateImageBehavior = False
        Me.lvReferenceItem.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'llblOpenFile
        '
        resources.ApplyResources(Me.llblOpenFile, "llblOpenFile")
        Me.llblOpenFile.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblOpenFile.Name = "llblOpenFile"
        Me.llblOpenFile.TabStop = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'txtAddStringToFoot
        '
        resources.ApplyResources(Me.txtAddStringToFoot, "txtAddStringToFoot")
        Me.txtAddStringToFoot.Name = "txtAddStringToFoot"
        '
        'txtAddStringToHead
        '
        resources.ApplyResources(Me.txtAddStringToHead, "txtAddStringToHead")
        Me.txtAddStringToHead.Name = "txtAddStringToHead"
        '
        'llblUpdate
        '
        resources.ApplyResources(Me.llblUpdate, "llblUpdate")
        Me.llblUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblUpdate.Name = "llblUpdate"
        Me.llblUpdate.TabStop = True
        Me.Hint.SetToolTip(Me.llblUpdate, resources.GetString("llblUpdate.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'lstReferenceKind
        '
        resources.ApplyResources(Me.lstReferenceKind, "lstReferenceKind")
        Me.lstReferenceKind.FormattingEnabled = True
        Me.lstReferenceKind.Name = "lstReferenceKind"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.Hint.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'lstReferenceType
        '
        resources.ApplyResources(Me.lstReferenceType, "lstReferenceType")
        Me.lstReferenceType.FormattingEnabled = True
        Me.lstReferenceType.Name = "lstReferenceType"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.Hint.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'llblInsertExternalReference
        '
        resources.ApplyResources(Me.llblInsertExternalReference, "llblInsertExternalReference")
        Me.llblInsertExternalReference.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblInsertExternalReference.Name = "llblInsertExternalReference"
        Me.llblInsertExternalReference.TabStop = True
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 5000
        Me.Hint.InitialDelay = 1000
        Me.Hint.ReshowDelay = 1000
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipTitle = "参照先"
        '
        'ChangeComboBoxDrawMode
        '
        '
        'ucExternalReference
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpInsertCrossReference)
        Me.Name = "ucExternalReference"
        Me.tlpInsertCrossReference.ResumeLayout(False)
        Me.tlpInsertCrossReference.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpInsertCrossReference As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstReferenceType As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lstReferenceKind As System.Windows.Forms.ListBox
    Friend WithEvents llblInsertExternalReference As System.Windows.Forms.LinkLabel
    Friend WithEvents llblUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAddStringToFoot As System.Windows.Forms.TextBox
    Friend WithEvents txtAddStringToHead As System.Windows.Forms.TextBox
    Friend WithEvents llblOpenFile As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbOpenFileName As System.Windows.Forms.ComboBox
    Friend WithEvents lvReferenceItem As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtPreview As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChangeComboBoxDrawMode As System.Windows.Forms.Timer
    Friend WithEvents chkBlueFont As System.Windows.Forms.CheckBox
    Friend WithEvents lblAddStringToFoot As System.Windows.Forms.Label
    Friend WithEvents lblAddStringToHead As System.Windows.Forms.Label

End Class
