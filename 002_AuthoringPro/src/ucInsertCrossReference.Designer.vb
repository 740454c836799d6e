<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucInsertCrossReference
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucInsertCrossReference))
        Me.tlpInsertCrossReference = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkSubscript = New System.Windows.Forms.CheckBox()
        Me.chkSuperscript = New System.Windows.Forms.CheckBox()
        Me.llblUpdate = New System.Windows.Forms.LinkLabel()
        Me.lstReferenceItem = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSeparateNumbers = New System.Windows.Forms.TextBox()
        Me.chkSeparateNumbers = New System.Windows.Forms.CheckBox()
        Me.chkIncludePosition = New System.Windows.Forms.CheckBox()
        Me.chkInsertAsHyperlink = New System.Windows.Forms.CheckBox()
        Me.lstReferenceKind = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstReferenceType = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.llblInsertCrossReference = New System.Windows.Forms.LinkLabel()
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlpInsertCrossReference.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpInsertCrossReference
        '
        resources.ApplyResources(Me.tlpInsertCrossReference, "tlpInsertCrossReference")
        Me.tlpInsertCrossReference.Controls.Add(Me.GroupBox1, 0, 0)
        Me.tlpInsertCrossReference.Controls.Add(Me.llblInsertCrossReference, 0, 1)
        Me.tlpInsertCrossReference.Name = "tlpInsertCrossReference"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSubscript)
        Me.GroupBox1.Controls.Add(Me.chkSuperscript)
        Me.GroupBox1.Controls.Add(Me.llblUpdate)
        Me.GroupBox1.Controls.Add(Me.lstReferenceItem)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSeparateNumbers)
        Me.GroupBox1.Controls.Add(Me.chkSeparateNumbers)
        Me.GroupBox1.Controls.Add(Me.chkIncludePosition)
        Me.GroupBox1.Controls.Add(Me.chkInsertAsHyperlink)
        Me.GroupBox1.Controls.Add(Me.lstReferenceKind)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lstReferenceType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkSubscript
        '
        resources.ApplyResources(Me.chkSubscript, "chkSubscript")
        Me.chkSubscript.Name = "chkSubscript"
        Me.Hint.SetToolTip(Me.chkSubscript, resources.GetString("chkSubscript.ToolTip"))
        Me.chkSubscript.UseVisualStyleBackColor = True
        '
        'chkSuperscript
        '
        resources.ApplyResources(Me.chkSuperscript, "chkSuperscript")
        Me.chkSuperscript.Name = "chkSuperscript"
        Me.Hint.SetToolTip(Me.chkSuperscript, resources.GetString("chkSuperscript.ToolTip"))
        Me.chkSuperscript.UseVisualStyleBackColor = True
        '
        'llblUpdate
        '
        resources.ApplyResources(Me.llblUpdate, "llblUpdate")
        Me.llblUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblUpdate.Name = "llblUpdate"
        Me.llblUpdate.TabStop = True
        Me.Hint.SetToolTip(Me.llblUpdate, resources.GetString("llblUpdate.ToolTip"))
        '
        'lstReferenceItem
        '
        resources.ApplyResources(Me.lstReferenceItem, "lstReferenceItem")
        Me.lstReferenceItem.FormattingEnabled = True
        Me.lstReferenceItem.Name = "lstReferenceItem"
        Me.lstReferenceItem.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'txtSeparateNumbers
        '
        resources.ApplyResources(Me.txtSeparateNumbers, "txtSeparateNumbers")
        Me.txtSeparateNumbers.Name = "txtSeparateNumbers"
        '
        'chkSeparateNumbers
        '
        resources.ApplyResources(Me.chkSeparateNumbers, "chkSeparateNumbers")
        Me.chkSeparateNumbers.Name = "chkSeparateNumbers"
        Me.Hint.SetToolTip(Me.chkSeparateNumbers, resources.GetString("chkSeparateNumbers.ToolTip"))
        Me.chkSeparateNumbers.UseVisualStyleBackColor = True
        '
        'chkIncludePosition
        '
        resources.ApplyResources(Me.chkIncludePosition, "chkIncludePosition")
        Me.chkIncludePosition.Name = "chkIncludePosition"
        Me.Hint.SetToolTip(Me.chkIncludePosition, resources.GetString("chkIncludePosition.ToolTip"))
        Me.chkIncludePosition.UseVisualStyleBackColor = True
        '
        'chkInsertAsHyperlink
        '
        resources.ApplyResources(Me.chkInsertAsHyperlink, "chkInsertAsHyperlink")
        Me.chkInsertAsHyperlink.Name = "chkInsertAsHyperlink"
        Me.Hint.SetToolTip(Me.chkInsertAsHyperlink, resources.GetString("chkInsertAsHyperlink.ToolTip"))
        Me.chkInsertAsHyperlink.UseVisualStyleBackColor = True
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
        'llblInsertCrossReference
        '
        resources.ApplyResources(Me.llblInsertCrossReference, "llblInsertCrossReference")
        Me.llblInsertCrossReference.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblInsertCrossReference.Name = "llblInsertCrossReference"
        Me.llblInsertCrossReference.TabStop = True
        '
        'Hint
        '
        Me.Hint.AutoPopDelay = 5000
        Me.Hint.InitialDelay = 1000
        Me.Hint.ReshowDelay = 1000
        Me.Hint.ShowAlways = True
        Me.Hint.ToolTipTitle = "Hint"
        '
        'ucInsertCrossReference
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpInsertCrossReference)
        Me.Name = "ucInsertCrossReference"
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
    Friend WithEvents chkSeparateNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludePosition As System.Windows.Forms.CheckBox
    Friend WithEvents chkInsertAsHyperlink As System.Windows.Forms.CheckBox
    Friend WithEvents lstReferenceItem As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSeparateNumbers As System.Windows.Forms.TextBox
    Friend WithEvents lstReferenceKind As System.Windows.Forms.ListBox
    Friend WithEvents llblInsertCrossReference As System.Windows.Forms.LinkLabel
    Friend WithEvents llblUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents chkSuperscript As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubscript As System.Windows.Forms.CheckBox

End Class
