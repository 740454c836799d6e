<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectIcon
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectIcon))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tlpSelectIcon = New System.Windows.Forms.TableLayoutPanel
        Me.optImageNone = New System.Windows.Forms.RadioButton
        Me.picOfficeImageIDIcon = New System.Windows.Forms.PictureBox
        Me.txtOfficeImageID = New System.Windows.Forms.TextBox
        Me.optImageFile = New System.Windows.Forms.RadioButton
        Me.optOfficeID = New System.Windows.Forms.RadioButton
        Me.txtImageFileName = New System.Windows.Forms.TextBox
        Me.cmdFileOpen = New System.Windows.Forms.Button
        Me.picImageFileIcon = New System.Windows.Forms.PictureBox
        Me.cmdIconsOpen = New System.Windows.Forms.Button
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpSelectIcon.SuspendLayout()
        CType(Me.picOfficeImageIDIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImageFileIcon, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'tlpSelectIcon
        '
        Me.tlpSelectIcon.AccessibleDescription = Nothing
        Me.tlpSelectIcon.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpSelectIcon, "tlpSelectIcon")
        Me.tlpSelectIcon.BackgroundImage = Nothing
        Me.tlpSelectIcon.Controls.Add(Me.optImageNone, 0, 2)
        Me.tlpSelectIcon.Controls.Add(Me.picOfficeImageIDIcon, 3, 0)
        Me.tlpSelectIcon.Controls.Add(Me.txtOfficeImageID, 1, 0)
        Me.tlpSelectIcon.Controls.Add(Me.optImageFile, 0, 1)
        Me.tlpSelectIcon.Controls.Add(Me.optOfficeID, 0, 0)
        Me.tlpSelectIcon.Controls.Add(Me.txtImageFileName, 1, 1)
        Me.tlpSelectIcon.Controls.Add(Me.cmdFileOpen, 2, 1)
        Me.tlpSelectIcon.Controls.Add(Me.picImageFileIcon, 3, 1)
        Me.tlpSelectIcon.Font = Nothing
        Me.tlpSelectIcon.Name = "tlpSelectIcon"
        Me.Hint.SetToolTip(Me.tlpSelectIcon, resources.GetString("tlpSelectIcon.ToolTip"))
        '
        'optImageNone
        '
        Me.optImageNone.AccessibleDescription = Nothing
        Me.optImageNone.AccessibleName = Nothing
        resources.ApplyResources(Me.optImageNone, "optImageNone")
        Me.optImageNone.BackgroundImage = Nothing
        Me.optImageNone.Font = Nothing
        Me.optImageNone.Name = "optImageNone"
        Me.Hint.SetToolTip(Me.optImageNone, resources.GetString("optImageNone.ToolTip"))
        Me.optImageNone.UseVisualStyleBackColor = True
        '
        'picOfficeImageIDIcon
        '
        Me.picOfficeImageIDIcon.AccessibleDescription = Nothing
        Me.picOfficeImageIDIcon.AccessibleName = Nothing
        resources.ApplyResources(Me.picOfficeImageIDIcon, "picOfficeImageIDIcon")
        Me.picOfficeImageIDIcon.BackgroundImage = Nothing
        Me.picOfficeImageIDIcon.Font = Nothing
        Me.picOfficeImageIDIcon.ImageLocation = Nothing
        Me.picOfficeImageIDIcon.Name = "picOfficeImageIDIcon"
        Me.picOfficeImageIDIcon.TabStop = False
        Me.Hint.SetToolTip(Me.picOfficeImageIDIcon, resources.GetString("picOfficeImageIDIcon.ToolTip"))
        '
        'txtOfficeImageID
        '
        Me.txtOfficeImageID.AccessibleDescription = Nothing
        Me.txtOfficeImageID.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOfficeImageID, "txtOfficeImageID")
        Me.txtOfficeImageID.BackgroundImage = Nothing
        Me.tlpSelectIcon.SetColumnSpan(Me.txtOfficeImageID, 2)
        Me.txtOfficeImageID.Font = Nothing
        Me.txtOfficeImageID.Name = "txtOfficeImageID"
        Me.Hint.SetToolTip(Me.txtOfficeImageID, resources.GetString("txtOfficeImageID.ToolTip"))
        '
        'optImageFile
        '
        Me.optImageFile.AccessibleDescription = Nothing
        Me.optImageFile.AccessibleName = Nothing
        resources.ApplyResources(Me.optImageFile, "optImageFile")
        Me.optImageFile.BackgroundImage = Nothing
        Me.optImageFile.Font = Nothing
        Me.optImageFile.Name = "optImageFile"
        Me.Hint.SetToolTip(Me.optImageFile, resources.GetString("optImageFile.ToolTip"))
        Me.optImageFile.UseVisualStyleBackColor = True
        '
        'optOfficeID
        '
        Me.optOfficeID.AccessibleDescription = Nothing
        Me.optOfficeID.AccessibleName = Nothing
        resources.ApplyResources(Me.optOfficeID, "optOfficeID")
        Me.optOfficeID.BackgroundImage = Nothing
        Me.optOfficeID.Checked = True
        Me.optOfficeID.Font = Nothing
        Me.optOfficeID.Name = "optOfficeID"
        Me.optOfficeID.TabStop = True
        Me.Hint.SetToolTip(Me.optOfficeID, resources.GetString("optOfficeID.ToolTip"))
        Me.optOfficeID.UseVisualStyleBackColor = True
        '
        'txtImageFileName
        '
        Me.txtImageFileName.AccessibleDescription = Nothing
        Me.txtImageFileName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtImageFileName, "txtImageFileName")
        Me.txtImageFileName.BackgroundImage = Nothing
        Me.txtImageFileName.Font = Nothing
        Me.txtImageFileName.Name = "txtImageFileName"
        Me.Hint.SetToolTip(Me.txtImageFileName, resources.GetString("txtImageFileName.ToolTip"))
        '
        'cmdFileOpen
        '
        Me.cmdFileOpen.AccessibleDescription = Nothing
        Me.cmdFileOpen.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdFileOpen, "cmdFileOpen")
        Me.cmdFileOpen.BackgroundImage = Nothing
        Me.cmdFileOpen.Font = Nothing
        Me.cmdFileOpen.Name = "cmdFileOpen"
        Me.Hint.SetToolTip(Me.cmdFileOpen, resources.GetString("cmdFileOpen.ToolTip"))
        Me.cmdFileOpen.UseVisualStyleBackColor = True
        '
        'picImageFileIcon
        '
        Me.picImageFileIcon.AccessibleDescription = Nothing
        Me.picImageFileIcon.AccessibleName = Nothing
        resources.ApplyResources(Me.picImageFileIcon, "picImageFileIcon")
        Me.picImageFileIcon.BackgroundImage = Nothing
        Me.picImageFileIcon.Font = Nothing
        Me.picImageFileIcon.ImageLocation = Nothing
        Me.picImageFileIcon.Name = "picImageFileIcon"
        Me.picImageFileIcon.TabStop = False
        Me.Hint.SetToolTip(Me.picImageFileIcon, resources.GetString("picImageFileIcon.ToolTip"))
        '
        'cmdIconsOpen
        '
        Me.cmdIconsOpen.AccessibleDescription = Nothing
        Me.cmdIconsOpen.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdIconsOpen, "cmdIconsOpen")
        Me.cmdIconsOpen.BackgroundImage = Nothing
        Me.cmdIconsOpen.Font = Nothing
        Me.cmdIconsOpen.Name = "cmdIconsOpen"
        Me.Hint.SetToolTip(Me.cmdIconsOpen, resources.GetString("cmdIconsOpen.ToolTip"))
        Me.cmdIconsOpen.UseVisualStyleBackColor = True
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
        'frmSelectIcon
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.cmdIconsOpen)
        Me.Controls.Add(Me.tlpSelectIcon)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = Nothing
        Me.MinimizeBox = False
        Me.Name = "frmSelectIcon"
        Me.ShowInTaskbar = False
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpSelectIcon.ResumeLayout(False)
        Me.tlpSelectIcon.PerformLayout()
        CType(Me.picOfficeImageIDIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImageFileIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tlpSelectIcon As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtImageFileName As System.Windows.Forms.TextBox
    Friend WithEvents optOfficeID As System.Windows.Forms.RadioButton
    Friend WithEvents optImageFile As System.Windows.Forms.RadioButton
    Friend WithEvents txtOfficeImageID As System.Windows.Forms.TextBox
    Friend WithEvents cmdFileOpen As System.Windows.Forms.Button
    Friend WithEvents picImageFileIcon As System.Windows.Forms.PictureBox
    Friend WithEvents picOfficeImageIDIcon As System.Windows.Forms.PictureBox
    Friend WithEvents cmdIconsOpen As System.Windows.Forms.Button
    Friend WithEvents optImageNone As System.Windows.Forms.RadioButton
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
End Class
