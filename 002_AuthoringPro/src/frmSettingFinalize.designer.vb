<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettingFinalize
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettingFinalize))
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.txtCompany = New System.Windows.Forms.TextBox
		Me.txtManager = New System.Windows.Forms.TextBox
		Me.chkManager = New System.Windows.Forms.CheckBox
		Me.chkCompany = New System.Windows.Forms.CheckBox
		Me.txtComment = New System.Windows.Forms.TextBox
		Me.chkComment = New System.Windows.Forms.CheckBox
		Me.txtStatus = New System.Windows.Forms.TextBox
		Me.txtCategory = New System.Windows.Forms.TextBox
		Me.txtKeyword = New System.Windows.Forms.TextBox
		Me.txtSubject = New System.Windows.Forms.TextBox
		Me.chkSubject = New System.Windows.Forms.CheckBox
		Me.txtTitle = New System.Windows.Forms.TextBox
		Me.chkTitle = New System.Windows.Forms.CheckBox
		Me.chkAuthor = New System.Windows.Forms.CheckBox
		Me.chkUpdateToc = New System.Windows.Forms.CheckBox
		Me.chkUpdateField = New System.Windows.Forms.CheckBox
		Me.chkDeleteLineNumbering = New System.Windows.Forms.CheckBox
		Me.chkDeleteComment = New System.Windows.Forms.CheckBox
		Me.chkAcceptRevision = New System.Windows.Forms.CheckBox
		Me.txtAuthor = New System.Windows.Forms.TextBox
		Me.chkKeyword = New System.Windows.Forms.CheckBox
		Me.chkCategory = New System.Windows.Forms.CheckBox
		Me.chkStatus = New System.Windows.Forms.CheckBox
		Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
		Me.Label2 = New System.Windows.Forms.Label
		Me.numAcceptCheckCount = New System.Windows.Forms.NumericUpDown
		Me.chkFinalize = New System.Windows.Forms.CheckBox
		Me.chkAcceptCheckCount = New System.Windows.Forms.CheckBox
		Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.TableLayoutPanel1.SuspendLayout()
		Me.TableLayoutPanel3.SuspendLayout()
		CType(Me.numAcceptCheckCount, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'TableLayoutPanel1
		'
		resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
		Me.TableLayoutPanel1.Controls.Add(Me.txtCompany, 1, 7)
		Me.TableLayoutPanel1.Controls.Add(Me.txtManager, 1, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.chkManager, 0, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.chkCompany, 0, 7)
		Me.TableLayoutPanel1.Controls.Add(Me.txtComment, 1, 13)
		Me.TableLayoutPanel1.Controls.Add(Me.chkComment, 0, 13)
		Me.TableLayoutPanel1.Controls.Add(Me.txtStatus, 1, 12)
		Me.TableLayoutPanel1.Controls.Add(Me.txtCategory, 1, 11)
		Me.TableLayoutPanel1.Controls.Add(Me.txtKeyword, 1, 10)
		Me.TableLayoutPanel1.Controls.Add(Me.txtSubject, 1, 9)
		Me.TableLayoutPanel1.Controls.Add(Me.chkSubject, 0, 9)
		Me.TableLayoutPanel1.Controls.Add(Me.txtTitle, 1, 8)
		Me.TableLayoutPanel1.Controls.Add(Me.chkTitle, 0, 8)
		Me.TableLayoutPanel1.Controls.Add(Me.chkAuthor, 0, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.chkUpdateToc, 0, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.chkUpdateField, 0, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.chkDeleteLineNumbering, 0, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.chkDeleteComment, 0, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.chkAcceptRevision, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.txtAuthor, 1, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.chkKeyword, 0, 10)
		Me.TableLayoutPanel1.Controls.Add(Me.chkCategory, 0, 11)
		Me.TableLayoutPanel1.Controls.Add(Me.chkStatus, 0, 12)
		Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 14)
		Me.TableLayoutPanel1.Controls.Add(Me.chkFinalize, 0, 15)
		Me.TableLayoutPanel1.Controls.Add(Me.chkAcceptCheckCount, 0, 14)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		'
		'txtCompany
		'
		resources.ApplyResources(Me.txtCompany, "txtCompany")
		Me.txtCompany.Name = "txtCompany"
		'
		'txtManager
		'
		resources.ApplyResources(Me.txtManager, "txtManager")
		Me.txtManager.Name = "txtManager"
		'
		'chkManager
		'
		resources.ApplyResources(Me.chkManager, "chkManager")
		Me.chkManager.Name = "chkManager"
		Me.chkManager.UseVisualStyleBackColor = True
		'
		'chkCompany
		'
		resources.ApplyResources(Me.chkCompany, "chkCompany")
		Me.chkCompany.Name = "chkCompany"
		Me.chkCompany.UseVisualStyleBackColor = True
		'
		'txtComment
		'
		resources.ApplyResources(Me.txtComment, "txtComment")
		Me.txtComment.Name = "txtComment"
		'
		'chkComment
		'
		resources.ApplyResources(Me.chkComment, "chkComment")
		Me.chkComment.Name = "chkComment"
		Me.chkComment.UseVisualStyleBackColor = True
		'
		'txtStatus
		'
		resources.ApplyResources(Me.txtStatus, "txtStatus")
		Me.txtStatus.Name = "txtStatus"
		'
		'txtCategory
		'
		resources.ApplyResources(Me.txtCategory, "txtCategory")
		Me.txtCategory.Name = "txtCategory"
		'
		'txtKeyword
		'
		resources.ApplyResources(Me.txtKeyword, "txtKeyword")
		Me.txtKeyword.Name = "txtKeyword"
		'
		'txtSubject
		'
		resources.ApplyResources(Me.txtSubject, "txtSubject")
		Me.txtSubject.Name = "txtSubject"
		'
		'chkSubject
		'
		resources.ApplyResources(Me.chkSubject, "chkSubject")
		Me.chkSubject.Name = "chkSubject"
		Me.chkSubject.UseVisualStyleBackColor = True
		'
		'txtTitle
		'
		resources.ApplyResources(Me.txtTitle, "txtTitle")
		Me.txtTitle.Name = "txtTitle"
		'
		'chkTitle
		'
		resources.ApplyResources(Me.chkTitle, "chkTitle")
		Me.chkTitle.Name = "chkTitle"
		Me.chkTitle.UseVisualStyleBackColor = True
		'
		'chkAuthor
		'
		resources.ApplyResources(Me.chkAuthor, "chkAuthor")
		Me.chkAuthor.Name = "chkAuthor"
		Me.chkAuthor.UseVisualStyleBackColor = True
		'
		'chkUpdateToc
		'
		resources.ApplyResources(Me.chkUpdateToc, "chkUpdateToc")
		Me.TableLayoutPanel1.SetColumnSpan(Me.chkUpdateToc, 2)
		Me.chkUpdateToc.Name = "chkUpdateToc"
		Me.chkUpdateToc.UseVisualStyleBackColor = True
		'
		'chkUpdateField
		'
		resources.ApplyResources(Me.chkUpdateField, "chkUpdateField")
		Me.TableLayoutPanel1.SetColumnSpan(Me.chkUpdateField, 2)
		Me.chkUpdateField.Name = "chkUpdateField"
		Me.chkUpdateField.UseVisualStyleBackColor = True
		'
		'chkDeleteLineNumbering
		'
		resources.ApplyResources(Me.chkDeleteLineNumbering, "chkDeleteLineNumbering")
		Me.TableLayoutPanel1.SetColumnSpan(Me.chkDeleteLineNumbering, 2)
		Me.chkDeleteLineNumbering.Name = "chkDeleteLineNumbering"
		Me.chkDeleteLineNumbering.UseVisualStyleBackColor = True
		'
		'chkDeleteComment
		'
		resources.ApplyResources(Me.chkDeleteComment, "chkDeleteComment")
		Me.TableLayoutPanel1.SetColumnSpan(Me.chkDeleteComment, 2)
		Me.chkDeleteComment.Name = "chkDeleteComment"
		Me.chkDeleteComment.UseVisualStyleBackColor = True
		'
		'chkAcceptRevision
		'
		resources.ApplyResources(Me.chkAcceptRevision, "chkAcceptRevision")
		Me.TableLayoutPanel1.SetColumnSpan(Me.chkAcceptRevision, 2)
		Me.chkAcceptRevision.Name = "chkAcceptRevision"
		Me.chkAcceptRevision.UseVisualStyleBackColor = True
		'
		'txtAuthor
		'
		resources.ApplyResources(Me.txtAuthor, "txtAuthor")
		Me.txtAuthor.Name = "txtAuthor"
		'
		'chkKeyword
		'
		resources.ApplyResources(Me.chkKeyword, "chkKeyword")
		Me.chkKeyword.Name = "chkKeyword"
		Me.chkKeyword.UseVisualStyleBackColor = True
		'
		'chkCategory
		'
		resources.ApplyResources(Me.chkCategory, "chkCategory")
		Me.chkCategory.Name = "chkCategory"
		Me.chkCategory.UseVisualStyleBackColor = True
		'
		'chkStatus
		'
		resources.ApplyResources(Me.chkStatus, "chkStatus")
		Me.chkStatus.Name = "chkStatus"
		Me.chkStatus.UseVisualStyleBackColor = True
		'
		'TableLayoutPanel3
		'
		resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
		Me.TableLayoutPanel3.Controls.Add(Me.Label2, 1, 0)
		Me.TableLayoutPanel3.Controls.Add(Me.numAcceptCheckCount, 0, 0)
		Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
		'
		'Label2
		'
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.Name = "Label2"
		'
		'numAcceptCheckCount
		'
		resources.ApplyResources(Me.numAcceptCheckCount, "numAcceptCheckCount")
		Me.numAcceptCheckCount.Name = "numAcceptCheckCount"
		'
		'chkFinalize
		'
		resources.ApplyResources(Me.chkFinalize, "chkFinalize")
		Me.TableLayoutPanel1.SetColumnSpan(Me.chkFinalize, 2)
		Me.chkFinalize.Name = "chkFinalize"
		Me.chkFinalize.UseVisualStyleBackColor = True
		'
		'chkAcceptCheckCount
		'
		resources.ApplyResources(Me.chkAcceptCheckCount, "chkAcceptCheckCount")
		Me.chkAcceptCheckCount.Name = "chkAcceptCheckCount"
		Me.chkAcceptCheckCount.UseVisualStyleBackColor = True
		'
		'TableLayoutPanel2
		'
		resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
		Me.TableLayoutPanel2.Controls.Add(Me.cmdCancel, 0, 0)
		Me.TableLayoutPanel2.Controls.Add(Me.cmdOK, 1, 0)
		Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
		'
		'cmdCancel
		'
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		resources.ApplyResources(Me.cmdCancel, "cmdCancel")
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
		resources.ApplyResources(Me.cmdOK, "cmdOK")
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.UseVisualStyleBackColor = True
		'
		'Label1
		'
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.Name = "Label1"
		'
		'frmSettingFinalize
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.TableLayoutPanel2)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "frmSettingFinalize"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		Me.TableLayoutPanel3.ResumeLayout(False)
		Me.TableLayoutPanel3.PerformLayout()
		CType(Me.numAcceptCheckCount, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents chkAcceptRevision As System.Windows.Forms.CheckBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents chkDeleteComment As System.Windows.Forms.CheckBox
	Friend WithEvents chkDeleteLineNumbering As System.Windows.Forms.CheckBox
	Friend WithEvents chkUpdateField As System.Windows.Forms.CheckBox
	Friend WithEvents chkUpdateToc As System.Windows.Forms.CheckBox
	Friend WithEvents chkAuthor As System.Windows.Forms.CheckBox
	Friend WithEvents chkTitle As System.Windows.Forms.CheckBox
	Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
	Friend WithEvents txtSubject As System.Windows.Forms.TextBox
	Friend WithEvents chkSubject As System.Windows.Forms.CheckBox
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
	Friend WithEvents txtCategory As System.Windows.Forms.TextBox
	Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
	Friend WithEvents chkKeyword As System.Windows.Forms.CheckBox
	Friend WithEvents chkCategory As System.Windows.Forms.CheckBox
	Friend WithEvents txtStatus As System.Windows.Forms.TextBox
	Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
	Friend WithEvents chkAcceptCheckCount As System.Windows.Forms.CheckBox
	Friend WithEvents txtComment As System.Windows.Forms.TextBox
	Friend WithEvents chkComment As System.Windows.Forms.CheckBox
	Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents numAcceptCheckCount As System.Windows.Forms.NumericUpDown
	Friend WithEvents chkFinalize As System.Windows.Forms.CheckBox
	Friend WithEvents txtCompany As System.Windows.Forms.TextBox
	Friend WithEvents txtManager As System.Windows.Forms.TextBox
	Friend WithEvents chkManager As System.Windows.Forms.CheckBox
	Friend WithEvents chkCompany As System.Windows.Forms.CheckBox
End Class
