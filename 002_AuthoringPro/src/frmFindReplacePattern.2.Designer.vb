Partial Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindReplacePattern))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkMatchMultiLine = New System.Windows.Forms.CheckBox
        Me.chkMatchParagraphFirst = New System.Windows.Forms.CheckBox
        Me.chkUnReplace = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.llblAddReplaceString = New System.Windows.Forms.LinkLabel
        Me.llblDelReplaceString = New System.Windows.Forms.LinkLabel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabFindPattern = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.cmbFindStyleName = New System.Windows.Forms.ComboBox
        Me.txtFindUnderLine = New System.Windows.Forms.TextBox
        Me.chkFindUnderLine = New System.Windows.Forms.CheckBox
        Me.txtFindSuperscript = New System.Windows.Forms.TextBox
        Me.txtFindItalic = New System.Windows.Forms.TextBox
        Me.chkFindItalic = New System.Windows.Forms.CheckBox
        Me.chkFindSuperscript = New System.Windows.Forms.CheckBox
        Me.chkFindSubscript = New System.Windows.Forms.CheckBox
        Me.txtFindSubscript = New System.Windows.Forms.TextBox
        Me.chkFindBold = New System.Windows.Forms.CheckBox
        Me.txtFindBold = New System.Windows.Forms.TextBox
        Me.cmbFindFontName = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.llblExcludeStyleList = New System.Windows.Forms.LinkLabel
        Me.chkExcludeStyle = New System.Windows.Forms.CheckBox
        Me.chkMatchParagraphLast = New System.Windows.Forms.CheckBox
        Me.chkMatchWholeWord = New System.Windows.Forms.CheckBox
        Me.chkMatchCase = New System.Windows.Forms.CheckBox
        Me.chkMatchByte = New System.Windows.Forms.CheckBox
        Me.chkMatchPrefix = New System.Windows.Forms.CheckBox
        Me.chkMatchWildcards = New System.Windows.Forms.CheckBox
        Me.chkMatchSuffix = New System.Windows.Forms.CheckBox
        Me.chkMatchFuzzy = New System.Windows.Forms.CheckBox
        Me.chkMatchSoundsLike = New System.Windows.Forms.CheckBox
        Me.chkMatchAllWordForms = New System.Windows.Forms.CheckBox
        Me.llblExcludeString = New System.Windows.Forms.LinkLabel
        Me.txtFindString = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.chkExcludeTable = New System.Windows.Forms.CheckBox
        Me.chkExcludeEndnote = New System.Windows.Forms.CheckBox
        Me.chkExcludeFootnote = New System.Windows.Forms.CheckBox
        Me.chkExcludeFooter = New System.Windows.Forms.CheckBox
        Me.chkExcludeShape = New System.Windows.Forms.CheckBox
        Me.chkExcludeHeader = New System.Windows.Forms.CheckBox
        Me.chkExcludeBody = New System.Windows.Forms.CheckBox
        Me.tabReplacePattern = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.txtReplaceMessage = New System.Windows.Forms.TextBox
        Me.txtDetailMessage = New System.Windows.Forms.TextBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.tlpReplacePattern = New System.Windows.Forms.TableLayoutPanel
        Me.chkLowerCase = New System.Windows.Forms.CheckBox
        Me.chkWidthHalfWidth = New System.Windows.Forms.CheckBox
        Me.chkWidthFullWidth = New System.Windows.Forms.CheckBox
        Me.chkUpperCase = New System.Windows.Forms.CheckBox
        Me.tlpReplaceFont = New System.Windows.Forms.TableLayoutPanel
        Me.txtReplaceUnderLine = New System.Windows.Forms.TextBox
        Me.chkReplaceUnderLine = New System.Windows.Forms.CheckBox
        Me.txtReplaceSuperscript = New System.Windows.Forms.TextBox
        Me.txtReplaceItalic = New System.Windows.Forms.TextBox
        Me.chkReplaceItalic = New System.Windows.Forms.CheckBox
        Me.chkReplaceSuperscript = New System.Windows.Forms.CheckBox
        Me.chkReplaceSubscript = New System.Windows.Forms.CheckBox
        Me.txtReplaceSubscript = New System.Windows.Forms.TextBox
        Me.chkReplaceBold = New System.Windows.Forms.CheckBox
        Me.txtReplaceBold = New System.Windows.Forms.TextBox
        Me.cmbReplaceFontName = New System.Windows.Forms.ComboBox
        Me.tlpReplaceString = New System.Windows.Forms.TableLayoutPanel
        Me.cmbReplaceString = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabFindPattern.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tabReplacePattern.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tlpReplacePattern.SuspendLayout()
        Me.tlpReplaceFont.SuspendLayout()
        Me.tlpReplaceString.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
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
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        Me.Hint.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        Me.Hint.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.Hint.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.Hint.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        Me.Hint.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.Hint.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        Me.Hint.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        Me.Hint.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'chkMatchMultiLine
        '
        Me.chkMatchMultiLine.AccessibleDescription = Nothing
        Me.chkMatchMultiLine.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchMultiLine, "chkMatchMultiLine")
        Me.chkMatchMultiLine.BackgroundImage = Nothing
        Me.chkMatchMultiLine.Font = Nothing
        Me.chkMatchMultiLine.Name = "chkMatchMultiLine"
        Me.Hint.SetToolTip(Me.chkMatchMultiLine, resources.GetString("chkMatchMultiLine.ToolTip"))
        Me.chkMatchMultiLine.UseVisualStyleBackColor = True
        '
        'chkMatchParagraphFirst
        '
        Me.chkMatchParagraphFirst.AccessibleDescription = Nothing
        Me.chkMatchParagraphFirst.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchParagraphFirst, "chkMatchParagraphFirst")
        Me.chkMatchParagraphFirst.BackgroundImage = Nothing
        Me.chkMatchParagraphFirst.Font = Nothing
        Me.chkMatchParagraphFirst.Name = "chkMatchParagraphFirst"
        Me.Hint.SetToolTip(Me.chkMatchParagraphFirst, resources.GetString("chkMatchParagraphFirst.ToolTip"))
        Me.chkMatchParagraphFirst.UseVisualStyleBackColor = True
        '
        'chkUnReplace
        '
        Me.chkUnReplace.AccessibleDescription = Nothing
        Me.chkUnReplace.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUnReplace, "chkUnReplace")
        Me.chkUnReplace.BackgroundImage = Nothing
        Me.chkUnReplace.Font = Nothing
        Me.chkUnReplace.Name = "chkUnReplace"
        Me.Hint.SetToolTip(Me.chkUnReplace, resources.GetString("chkUnReplace.ToolTip"))
        Me.chkUnReplace.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        Me.Hint.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'llblAddReplaceString
        '
        Me.llblAddReplaceString.AccessibleDescription = Nothing
        Me.llblAddReplaceString.AccessibleName = Nothing
        resources.ApplyResources(Me.llblAddReplaceString, "llblAddReplaceString")
        Me.llblAddReplaceString.Font = Nothing
        Me.llblAddReplaceString.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblAddReplaceString.Name = "llblAddReplaceString"
        Me.llblAddReplaceString.TabStop = True
        Me.Hint.SetToolTip(Me.llblAddReplaceString, resources.GetString("llblAddReplaceString.ToolTip"))
        '
        'llblDelReplaceString
        '
        Me.llblDelReplaceString.AccessibleDescription = Nothing
        Me.llblDelReplaceString.AccessibleName = Nothing
        resources.ApplyResources(Me.llblDelReplaceString, "llblDelReplaceString")
        Me.llblDelReplaceString.Font = Nothing
        Me.llblDelReplaceString.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblDelReplaceString.Name = "llblDelReplaceString"
        Me.llblDelReplaceString.TabStop = True
        Me.Hint.SetToolTip(Me.llblDelReplaceString, resources.GetString("llblDelReplaceString.ToolTip"))
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        Me.Hint.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.Hint.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        Me.Hint.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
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
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        Me.Hint.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        Me.Hint.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        Me.Hint.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        Me.Hint.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.tabFindPattern)
        Me.TabControl1.Controls.Add(Me.tabReplacePattern)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.Hint.SetToolTip(Me.TabControl1, resources.GetString("TabControl1.ToolTip"))
        '
        'tabFindPattern
        '
        Me.tabFindPattern.AccessibleDescription = Nothing
        Me.tabFindPattern.AccessibleName = Nothing
        resources.ApplyResources(Me.tabFindPattern, "tabFindPattern")
        Me.tabFindPattern.BackgroundImage = Nothing
        Me.tabFindPattern.Controls.Add(Me.TableLayoutPanel4)
        Me.tabFindPattern.Font = Nothing
        Me.tabFindPattern.Name = "tabFindPattern"
        Me.Hint.SetToolTip(Me.tabFindPattern, resources.GetString("tabFindPattern.ToolTip"))
        Me.tabFindPattern.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AccessibleDescription = Nothing
        Me.TableLayoutPanel4.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.BackgroundImage = Nothing
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtFindString, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel3, 0, 7)
        Me.TableLayoutPanel4.Font = Nothing
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.Hint.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AccessibleDescription = Nothing
        Me.TableLayoutPanel6.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.BackgroundImage = Nothing
        Me.TableLayoutPanel6.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbFindStyleName, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFindUnderLine, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.chkFindUnderLine, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFindSuperscript, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFindItalic, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.chkFindItalic, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.chkFindSuperscript, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.chkFindSubscript, 0, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFindSubscript, 1, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label8, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.chkFindBold, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFindBold, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbFindFontName, 1, 0)
        Me.TableLayoutPanel6.Font = Nothing
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.Hint.SetToolTip(Me.TableLayoutPanel6, resources.GetString("TableLayoutPanel6.ToolTip"))
        '
        'cmbFindStyleName
        '
        Me.cmbFindStyleName.AccessibleDescription = Nothing
        Me.cmbFindStyleName.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbFindStyleName, "cmbFindStyleName")
        Me.cmbFindStyleName.BackgroundImage = Nothing
        Me.cmbFindStyleName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindStyleName.Font = Nothing
        Me.cmbFindStyleName.FormattingEnabled = True
        Me.cmbFindStyleName.Name = "cmbFindStyleName"
        Me.Hint.SetToolTip(Me.cmbFindStyleName, resources.GetString("cmbFindStyleName.ToolTip"))
        '
        'txtFindUnderLine
        '
        Me.txtFindUnderLine.AccessibleDescription = Nothing
        Me.txtFindUnderLine.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFindUnderLine, "txtFindUnderLine")
        Me.txtFindUnderLine.BackgroundImage = Nothing
        Me.txtFindUnderLine.Name = "txtFindUnderLine"
        Me.txtFindUnderLine.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtFindUnderLine, resources.GetString("txtFindUnderLine.ToolTip"))
        '
        'chkFindUnderLine
        '
        Me.chkFindUnderLine.AccessibleDescription = Nothing
        Me.chkFindUnderLine.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFindUnderLine, "chkFindUnderLine")
        Me.chkFindUnderLine.BackgroundImage = Nothing
        Me.chkFindUnderLine.Checked = True
        Me.chkFindUnderLine.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkFindUnderLine.Font = Nothing
        Me.chkFindUnderLine.Name = "chkFindUnderLine"
        Me.chkFindUnderLine.ThreeState = True
        Me.Hint.SetToolTip(Me.chkFindUnderLine, resources.GetString("chkFindUnderLine.ToolTip"))
        Me.chkFindUnderLine.UseVisualStyleBackColor = True
        '
        'txtFindSuperscript
        '
        Me.txtFindSuperscript.AccessibleDescription = Nothing
        Me.txtFindSuperscript.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFindSuperscript, "txtFindSuperscript")
        Me.txtFindSuperscript.BackgroundImage = Nothing
        Me.txtFindSuperscript.Name = "txtFindSuperscript"
        Me.txtFindSuperscript.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtFindSuperscript, resources.GetString("txtFindSuperscript.ToolTip"))
        '
        'txtFindItalic
        '
        Me.txtFindItalic.AccessibleDescription = Nothing
        Me.txtFindItalic.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFindItalic, "txtFindItalic")
        Me.txtFindItalic.BackgroundImage = Nothing
        Me.txtFindItalic.Name = "txtFindItalic"
        Me.txtFindItalic.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtFindItalic, resources.GetString("txtFindItalic.ToolTip"))
        '
        'chkFindItalic
        '
        Me.chkFindItalic.AccessibleDescription = Nothing
        Me.chkFindItalic.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFindItalic, "chkFindItalic")
        Me.chkFindItalic.BackgroundImage = Nothing
        Me.chkFindItalic.Checked = True
        Me.chkFindItalic.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkFindItalic.Font = Nothing
        Me.chkFindItalic.Name = "chkFindItalic"
        Me.chkFindItalic.ThreeState = True
        Me.Hint.SetToolTip(Me.chkFindItalic, resources.GetString("chkFindItalic.ToolTip"))
        Me.chkFindItalic.UseVisualStyleBackColor = True
        '
        'chkFindSuperscript
        '
        Me.chkFindSuperscript.AccessibleDescription = Nothing
        Me.chkFindSuperscript.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFindSuperscript, "chkFindSuperscript")
        Me.chkFindSuperscript.BackgroundImage = Nothing
        Me.chkFindSuperscript.Checked = True
        Me.chkFindSuperscript.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkFindSuperscript.Font = Nothing
        Me.chkFindSuperscript.Name = "chkFindSuperscript"
        Me.chkFindSuperscript.ThreeState = True
        Me.Hint.SetToolTip(Me.chkFindSuperscript, resources.GetString("chkFindSuperscript.ToolTip"))
        Me.chkFindSuperscript.UseVisualStyleBackColor = True
        '
        'chkFindSubscript
        '
        Me.chkFindSubscript.AccessibleDescription = Nothing
        Me.chkFindSubscript.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFindSubscript, "chkFindSubscript")
        Me.chkFindSubscript.BackgroundImage = Nothing
        Me.chkFindSubscript.Checked = True
        Me.chkFindSubscript.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkFindSubscript.Font = Nothing
        Me.chkFindSubscript.Name = "chkFindSubscript"
        Me.chkFindSubscript.ThreeState = True
        Me.Hint.SetToolTip(Me.chkFindSubscript, resources.GetString("chkFindSubscript.ToolTip"))
        Me.chkFindSubscript.UseVisualStyleBackColor = True
        '
        'txtFindSubscript
        '
        Me.txtFindSubscript.AccessibleDescription = Nothing
        Me.txtFindSubscript.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFindSubscript, "txtFindSubscript")
        Me.txtFindSubscript.BackgroundImage = Nothing
        Me.txtFindSubscript.Name = "txtFindSubscript"
        Me.txtFindSubscript.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtFindSubscript, resources.GetString("txtFindSubscript.ToolTip"))
        '
        'chkFindBold
        '
        Me.chkFindBold.AccessibleDescription = Nothing
        Me.chkFindBold.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFindBold, "chkFindBold")
        Me.chkFindBold.BackgroundImage = Nothing
        Me.chkFindBold.Checked = True
        Me.chkFindBold.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkFindBold.Font = Nothing
        Me.chkFindBold.Name = "chkFindBold"
        Me.chkFindBold.ThreeState = True
        Me.Hint.SetToolTip(Me.chkFindBold, resources.GetString("chkFindBold.ToolTip"))
        Me.chkFindBold.UseVisualStyleBackColor = True
        '
        'txtFindBold
        '
        Me.txtFindBold.AccessibleDescription = Nothing
        Me.txtFindBold.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFindBold, "txtFindBold")
        Me.txtFindBold.BackgroundImage = Nothing
        Me.txtFindBold.Name = "txtFindBold"
        Me.txtFindBold.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtFindBold, resources.GetString("txtFindBold.ToolTip"))
        '
        'cmbFindFontName
        '
        Me.cmbFindFontName.AccessibleDescription = Nothing
        Me.cmbFindFontName.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbFindFontName, "cmbFindFontName")
        Me.cmbFindFontName.BackgroundImage = Nothing
        Me.cmbFindFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFindFontName.Font = Nothing
        Me.cmbFindFontName.FormattingEnabled = True
        Me.cmbFindFontName.Name = "cmbFindFontName"
        Me.Hint.SetToolTip(Me.cmbFindFontName, resources.GetString("cmbFindFontName.ToolTip"))
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AccessibleDescription = Nothing
        Me.TableLayoutPanel5.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.BackgroundImage = Nothing
        Me.TableLayoutPanel5.Controls.Add(Me.llblExcludeStyleList, 2, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.chkExcludeStyle, 1, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchParagraphFirst, 0, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchParagraphLast, 1, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchMultiLine, 0, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchWholeWord, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchCase, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchByte, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchPrefix, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchWildcards, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchSuffix, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchFuzzy, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchSoundsLike, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.chkMatchAllWordForms, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.llblExcludeString, 2, 0)
        Me.TableLayoutPanel5.Font = Nothing
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.Hint.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'llblExcludeStyleList
        '
        Me.llblExcludeStyleList.AccessibleDescription = Nothing
        Me.llblExcludeStyleList.AccessibleName = Nothing
        resources.ApplyResources(Me.llblExcludeStyleList, "llblExcludeStyleList")
        Me.llblExcludeStyleList.Font = Nothing
        Me.llblExcludeStyleList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblExcludeStyleList.Name = "llblExcludeStyleList"
        Me.llblExcludeStyleList.TabStop = True
        Me.Hint.SetToolTip(Me.llblExcludeStyleList, resources.GetString("llblExcludeStyleList.ToolTip"))
        '
        'chkExcludeStyle
        '
        Me.chkExcludeStyle.AccessibleDescription = Nothing
        Me.chkExcludeStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeStyle, "chkExcludeStyle")
        Me.chkExcludeStyle.BackgroundImage = Nothing
        Me.chkExcludeStyle.Font = Nothing
        Me.chkExcludeStyle.Name = "chkExcludeStyle"
        Me.Hint.SetToolTip(Me.chkExcludeStyle, resources.GetString("chkExcludeStyle.ToolTip"))
        Me.chkExcludeStyle.UseVisualStyleBackColor = True
        '
        'chkMatchParagraphLast
        '
        Me.chkMatchParagraphLast.AccessibleDescription = Nothing
        Me.chkMatchParagraphLast.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchParagraphLast, "chkMatchParagraphLast")
        Me.chkMatchParagraphLast.BackgroundImage = Nothing
        Me.TableLayoutPanel5.SetColumnSpan(Me.chkMatchParagraphLast, 2)
        Me.chkMatchParagraphLast.Font = Nothing
        Me.chkMatchParagraphLast.Name = "chkMatchParagraphLast"
        Me.Hint.SetToolTip(Me.chkMatchParagraphLast, resources.GetString("chkMatchParagraphLast.ToolTip"))
        Me.chkMatchParagraphLast.UseVisualStyleBackColor = True
        '
        'chkMatchWholeWord
        '
        Me.chkMatchWholeWord.AccessibleDescription = Nothing
        Me.chkMatchWholeWord.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchWholeWord, "chkMatchWholeWord")
        Me.chkMatchWholeWord.BackgroundImage = Nothing
        Me.TableLayoutPanel5.SetColumnSpan(Me.chkMatchWholeWord, 2)
        Me.chkMatchWholeWord.Font = Nothing
        Me.chkMatchWholeWord.Name = "chkMatchWholeWord"
        Me.Hint.SetToolTip(Me.chkMatchWholeWord, resources.GetString("chkMatchWholeWord.ToolTip"))
        Me.chkMatchWholeWord.UseVisualStyleBackColor = True
        '
        'chkMatchCase
        '
        Me.chkMatchCase.AccessibleDescription = Nothing
        Me.chkMatchCase.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchCase, "chkMatchCase")
        Me.chkMatchCase.BackgroundImage = Nothing
        Me.chkMatchCase.Font = Nothing
        Me.chkMatchCase.Name = "chkMatchCase"
        Me.Hint.SetToolTip(Me.chkMatchCase, resources.GetString("chkMatchCase.ToolTip"))
        Me.chkMatchCase.UseVisualStyleBackColor = True
        '
        'chkMatchByte
        '
        Me.chkMatchByte.AccessibleDescription = Nothing
        Me.chkMatchByte.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchByte, "chkMatchByte")
        Me.chkMatchByte.BackgroundImage = Nothing
        Me.chkMatchByte.Font = Nothing
        Me.chkMatchByte.Name = "chkMatchByte"
        Me.Hint.SetToolTip(Me.chkMatchByte, resources.GetString("chkMatchByte.ToolTip"))
        Me.chkMatchByte.UseVisualStyleBackColor = True
        '
        'chkMatchPrefix
        '
        Me.chkMatchPrefix.AccessibleDescription = Nothing
        Me.chkMatchPrefix.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchPrefix, "chkMatchPrefix")
        Me.chkMatchPrefix.BackgroundImage = Nothing
        Me.chkMatchPrefix.Font = Nothing
        Me.chkMatchPrefix.Name = "chkMatchPrefix"
        Me.Hint.SetToolTip(Me.chkMatchPrefix, resources.GetString("chkMatchPrefix.ToolTip"))
        Me.chkMatchPrefix.UseVisualStyleBackColor = True
        '
        'chkMatchWildcards
        '
        Me.chkMatchWildcards.AccessibleDescription = Nothing
        Me.chkMatchWildcards.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchWildcards, "chkMatchWildcards")
        Me.chkMatchWildcards.BackgroundImage = Nothing
        Me.chkMatchWildcards.Font = Nothing
        Me.chkMatchWildcards.Name = "chkMatchWildcards"
        Me.Hint.SetToolTip(Me.chkMatchWildcards, resources.GetString("chkMatchWildcards.ToolTip"))
        Me.chkMatchWildcards.UseVisualStyleBackColor = True
        '
        'chkMatchSuffix
        '
        Me.chkMatchSuffix.AccessibleDescription = Nothing
        Me.chkMatchSuffix.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchSuffix, "chkMatchSuffix")
        Me.chkMatchSuffix.BackgroundImage = Nothing
        Me.chkMatchSuffix.Font = Nothing
        Me.chkMatchSuffix.Name = "chkMatchSuffix"
        Me.Hint.SetToolTip(Me.chkMatchSuffix, resources.GetString("chkMatchSuffix.ToolTip"))
        Me.chkMatchSuffix.UseVisualStyleBackColor = True
        '
        'chkMatchFuzzy
        '
        Me.chkMatchFuzzy.AccessibleDescription = Nothing
        Me.chkMatchFuzzy.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchFuzzy, "chkMatchFuzzy")
        Me.chkMatchFuzzy.BackgroundImage = Nothing
        Me.TableLayoutPanel5.SetColumnSpan(Me.chkMatchFuzzy, 2)
        Me.chkMatchFuzzy.Font = Nothing
        Me.chkMatchFuzzy.Name = "chkMatchFuzzy"
        Me.Hint.SetToolTip(Me.chkMatchFuzzy, resources.GetString("chkMatchFuzzy.ToolTip"))
        Me.chkMatchFuzzy.UseVisualStyleBackColor = True
        '
        'chkMatchSoundsLike
        '
        Me.chkMatchSoundsLike.AccessibleDescription = Nothing
        Me.chkMatchSoundsLike.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchSoundsLike, "chkMatchSoundsLike")
        Me.chkMatchSoundsLike.BackgroundImage = Nothing
        Me.TableLayoutPanel5.SetColumnSpan(Me.chkMatchSoundsLike, 2)
        Me.chkMatchSoundsLike.Font = Nothing
        Me.chkMatchSoundsLike.Name = "chkMatchSoundsLike"
        Me.Hint.SetToolTip(Me.chkMatchSoundsLike, resources.GetString("chkMatchSoundsLike.ToolTip"))
        Me.chkMatchSoundsLike.UseVisualStyleBackColor = True
        '
        'chkMatchAllWordForms
        '
        Me.chkMatchAllWordForms.AccessibleDescription = Nothing
        Me.chkMatchAllWordForms.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMatchAllWordForms, "chkMatchAllWordForms")
        Me.chkMatchAllWordForms.BackgroundImage = Nothing
        Me.TableLayoutPanel5.SetColumnSpan(Me.chkMatchAllWordForms, 2)
        Me.chkMatchAllWordForms.Font = Nothing
        Me.chkMatchAllWordForms.Name = "chkMatchAllWordForms"
        Me.Hint.SetToolTip(Me.chkMatchAllWordForms, resources.GetString("chkMatchAllWordForms.ToolTip"))
        Me.chkMatchAllWordForms.UseVisualStyleBackColor = True
        '
        'llblExcludeString
        '
        Me.llblExcludeString.AccessibleDescription = Nothing
        Me.llblExcludeString.AccessibleName = Nothing
        resources.ApplyResources(Me.llblExcludeString, "llblExcludeString")
        Me.llblExcludeString.Font = Nothing
        Me.llblExcludeString.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llblExcludeString.Name = "llblExcludeString"
        Me.llblExcludeString.TabStop = True
        Me.Hint.SetToolTip(Me.llblExcludeString, resources.GetString("llblExcludeString.ToolTip"))
        '
        'txtFindString
        '
        Me.txtFindString.AccessibleDescription = Nothing
        Me.txtFindString.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFindString, "txtFindString")
        Me.txtFindString.BackgroundImage = Nothing
        Me.txtFindString.Name = "txtFindString"
        Me.Hint.SetToolTip(Me.txtFindString, resources.GetString("txtFindString.ToolTip"))
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeTable, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeEndnote, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeFootnote, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeFooter, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeShape, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeHeader, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.chkExcludeBody, 0, 0)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Hint.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'chkExcludeTable
        '
        Me.chkExcludeTable.AccessibleDescription = Nothing
        Me.chkExcludeTable.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeTable, "chkExcludeTable")
        Me.chkExcludeTable.BackgroundImage = Nothing
        Me.chkExcludeTable.Font = Nothing
        Me.chkExcludeTable.Name = "chkExcludeTable"
        Me.Hint.SetToolTip(Me.chkExcludeTable, resources.GetString("chkExcludeTable.ToolTip"))
        Me.chkExcludeTable.UseVisualStyleBackColor = True
        '
        'chkExcludeEndnote
        '
        Me.chkExcludeEndnote.AccessibleDescription = Nothing
        Me.chkExcludeEndnote.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeEndnote, "chkExcludeEndnote")
        Me.chkExcludeEndnote.BackgroundImage = Nothing
        Me.chkExcludeEndnote.Font = Nothing
        Me.chkExcludeEndnote.Name = "chkExcludeEndnote"
        Me.Hint.SetToolTip(Me.chkExcludeEndnote, resources.GetString("chkExcludeEndnote.ToolTip"))
        Me.chkExcludeEndnote.UseVisualStyleBackColor = True
        '
        'chkExcludeFootnote
        '
        Me.chkExcludeFootnote.AccessibleDescription = Nothing
        Me.chkExcludeFootnote.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeFootnote, "chkExcludeFootnote")
        Me.chkExcludeFootnote.BackgroundImage = Nothing
        Me.chkExcludeFootnote.Font = Nothing
        Me.chkExcludeFootnote.Name = "chkExcludeFootnote"
        Me.Hint.SetToolTip(Me.chkExcludeFootnote, resources.GetString("chkExcludeFootnote.ToolTip"))
        Me.chkExcludeFootnote.UseVisualStyleBackColor = True
        '
        'chkExcludeFooter
        '
        Me.chkExcludeFooter.AccessibleDescription = Nothing
        Me.chkExcludeFooter.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeFooter, "chkExcludeFooter")
        Me.chkExcludeFooter.BackgroundImage = Nothing
        Me.chkExcludeFooter.Font = Nothing
        Me.chkExcludeFooter.Name = "chkExcludeFooter"
        Me.Hint.SetToolTip(Me.chkExcludeFooter, resources.GetString("chkExcludeFooter.ToolTip"))
        Me.chkExcludeFooter.UseVisualStyleBackColor = True
        '
        'chkExcludeShape
        '
        Me.chkExcludeShape.AccessibleDescription = Nothing
        Me.chkExcludeShape.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeShape, "chkExcludeShape")
        Me.chkExcludeShape.BackgroundImage = Nothing
        Me.chkExcludeShape.Font = Nothing
        Me.chkExcludeShape.Name = "chkExcludeShape"
        Me.Hint.SetToolTip(Me.chkExcludeShape, resources.GetString("chkExcludeShape.ToolTip"))
        Me.chkExcludeShape.UseVisualStyleBackColor = True
        '
        'chkExcludeHeader
        '
        Me.chkExcludeHeader.AccessibleDescription = Nothing
        Me.chkExcludeHeader.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeHeader, "chkExcludeHeader")
        Me.chkExcludeHeader.BackgroundImage = Nothing
        Me.chkExcludeHeader.Font = Nothing
        Me.chkExcludeHeader.Name = "chkExcludeHeader"
        Me.Hint.SetToolTip(Me.chkExcludeHeader, resources.GetString("chkExcludeHeader.ToolTip"))
        Me.chkExcludeHeader.UseVisualStyleBackColor = True
        '
        'chkExcludeBody
        '
        Me.chkExcludeBody.AccessibleDescription = Nothing
        Me.chkExcludeBody.AccessibleName = Nothing
        resources.ApplyResources(Me.chkExcludeBody, "chkExcludeBody")
        Me.chkExcludeBody.BackgroundImage = Nothing
        Me.chkExcludeBody.Font = Nothing
        Me.chkExcludeBody.Name = "chkExcludeBody"
        Me.Hint.SetToolTip(Me.chkExcludeBody, resources.GetString("chkExcludeBody.ToolTip"))
        Me.chkExcludeBody.UseVisualStyleBackColor = True
        '
        'tabReplacePattern
        '
        Me.tabReplacePattern.AccessibleDescription = Nothing
        Me.tabReplacePattern.AccessibleName = Nothing
        resources.ApplyResources(Me.tabReplacePattern, "tabReplacePattern")
        Me.tabReplacePattern.BackgroundImage = Nothing
        Me.tabReplacePattern.Controls.Add(Me.TableLayoutPanel2)
        Me.tabReplacePattern.Font = Nothing
        Me.tabReplacePattern.Name = "tabReplacePattern"
        Me.Hint.SetToolTip(Me.tabReplacePattern, resources.GetString("tabReplacePattern.ToolTip"))
        Me.tabReplacePattern.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.txtReplaceMessage, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDetailMessage, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.txtMessage, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.tlpReplacePattern, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.tlpReplaceFont, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.tlpReplaceString, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'txtReplaceMessage
        '
        Me.txtReplaceMessage.AccessibleDescription = Nothing
        Me.txtReplaceMessage.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReplaceMessage, "txtReplaceMessage")
        Me.txtReplaceMessage.BackgroundImage = Nothing
        Me.txtReplaceMessage.Font = Nothing
        Me.txtReplaceMessage.Name = "txtReplaceMessage"
        Me.Hint.SetToolTip(Me.txtReplaceMessage, resources.GetString("txtReplaceMessage.ToolTip"))
        '
        'txtDetailMessage
        '
        Me.txtDetailMessage.AccessibleDescription = Nothing
        Me.txtDetailMessage.AccessibleName = Nothing
        resources.ApplyResources(Me.txtDetailMessage, "txtDetailMessage")
        Me.txtDetailMessage.BackgroundImage = Nothing
        Me.txtDetailMessage.Font = Nothing
        Me.txtDetailMessage.Name = "txtDetailMessage"
        Me.Hint.SetToolTip(Me.txtDetailMessage, resources.GetString("txtDetailMessage.ToolTip"))
        '
        'txtMessage
        '
        Me.txtMessage.AccessibleDescription = Nothing
        Me.txtMessage.AccessibleName = Nothing
        resources.ApplyResources(Me.txtMessage, "txtMessage")
        Me.txtMessage.BackgroundImage = Nothing
        Me.txtMessage.Font = Nothing
        Me.txtMessage.Name = "txtMessage"
        Me.Hint.SetToolTip(Me.txtMessage, resources.GetString("txtMessage.ToolTip"))
        '
        'tlpReplacePattern
        '
        Me.tlpReplacePattern.AccessibleDescription = Nothing
        Me.tlpReplacePattern.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpReplacePattern, "tlpReplacePattern")
        Me.tlpReplacePattern.BackgroundImage = Nothing
        Me.tlpReplacePattern.Controls.Add(Me.chkLowerCase, 0, 0)
        Me.tlpReplacePattern.Controls.Add(Me.chkWidthHalfWidth, 2, 0)
        Me.tlpReplacePattern.Controls.Add(Me.chkWidthFullWidth, 3, 0)
        Me.tlpReplacePattern.Controls.Add(Me.chkUpperCase, 1, 0)
        Me.tlpReplacePattern.Font = Nothing
        Me.tlpReplacePattern.Name = "tlpReplacePattern"
        Me.Hint.SetToolTip(Me.tlpReplacePattern, resources.GetString("tlpReplacePattern.ToolTip"))
        '
        'chkLowerCase
        '
        Me.chkLowerCase.AccessibleDescription = Nothing
        Me.chkLowerCase.AccessibleName = Nothing
        resources.ApplyResources(Me.chkLowerCase, "chkLowerCase")
        Me.chkLowerCase.BackgroundImage = Nothing
        Me.chkLowerCase.Font = Nothing
        Me.chkLowerCase.Name = "chkLowerCase"
        Me.Hint.SetToolTip(Me.chkLowerCase, resources.GetString("chkLowerCase.ToolTip"))
        Me.chkLowerCase.UseVisualStyleBackColor = True
        '
        'chkWidthHalfWidth
        '
        Me.chkWidthHalfWidth.AccessibleDescription = Nothing
        Me.chkWidthHalfWidth.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWidthHalfWidth, "chkWidthHalfWidth")
        Me.chkWidthHalfWidth.BackgroundImage = Nothing
        Me.chkWidthHalfWidth.Font = Nothing
        Me.chkWidthHalfWidth.Name = "chkWidthHalfWidth"
        Me.Hint.SetToolTip(Me.chkWidthHalfWidth, resources.GetString("chkWidthHalfWidth.ToolTip"))
        Me.chkWidthHalfWidth.UseVisualStyleBackColor = True
        '
        'chkWidthFullWidth
        '
        Me.chkWidthFullWidth.AccessibleDescription = Nothing
        Me.chkWidthFullWidth.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWidthFullWidth, "chkWidthFullWidth")
        Me.chkWidthFullWidth.BackgroundImage = Nothing
        Me.chkWidthFullWidth.Font = Nothing
        Me.chkWidthFullWidth.Name = "chkWidthFullWidth"
        Me.Hint.SetToolTip(Me.chkWidthFullWidth, resources.GetString("chkWidthFullWidth.ToolTip"))
        Me.chkWidthFullWidth.UseVisualStyleBackColor = True
        '
        'chkUpperCase
        '
        Me.chkUpperCase.AccessibleDescription = Nothing
        Me.chkUpperCase.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUpperCase, "chkUpperCase")
        Me.chkUpperCase.BackgroundImage = Nothing
        Me.chkUpperCase.Font = Nothing
        Me.chkUpperCase.Name = "chkUpperCase"
        Me.Hint.SetToolTip(Me.chkUpperCase, resources.GetString("chkUpperCase.ToolTip"))
        Me.chkUpperCase.UseVisualStyleBackColor = True
        '
        'tlpReplaceFont
        '
        Me.tlpReplaceFont.AccessibleDescription = Nothing
        Me.tlpReplaceFont.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpReplaceFont, "tlpReplaceFont")
        Me.tlpReplaceFont.BackgroundImage = Nothing
        Me.tlpReplaceFont.Controls.Add(Me.Label1, 0, 0)
        Me.tlpReplaceFont.Controls.Add(Me.txtReplaceUnderLine, 1, 4)
        Me.tlpReplaceFont.Controls.Add(Me.chkReplaceUnderLine, 0, 4)
        Me.tlpReplaceFont.Controls.Add(Me.Label2, 0, 1)
        Me.tlpReplaceFont.Controls.Add(Me.txtReplaceSuperscript, 1, 5)
        Me.tlpReplaceFont.Controls.Add(Me.txtReplaceItalic, 1, 2)
        Me.tlpReplaceFont.Controls.Add(Me.chkReplaceItalic, 0, 2)
        Me.tlpReplaceFont.Controls.Add(Me.chkReplaceSuperscript, 0, 5)
        Me.tlpReplaceFont.Controls.Add(Me.chkReplaceSubscript, 0, 6)
        Me.tlpReplaceFont.Controls.Add(Me.txtReplaceSubscript, 1, 6)
        Me.tlpReplaceFont.Controls.Add(Me.Label3, 1, 1)
        Me.tlpReplaceFont.Controls.Add(Me.chkReplaceBold, 0, 3)
        Me.tlpReplaceFont.Controls.Add(Me.txtReplaceBold, 1, 3)
        Me.tlpReplaceFont.Controls.Add(Me.cmbReplaceFontName, 1, 0)
        Me.tlpReplaceFont.Font = Nothing
        Me.tlpReplaceFont.Name = "tlpReplaceFont"
        Me.Hint.SetToolTip(Me.tlpReplaceFont, resources.GetString("tlpReplaceFont.ToolTip"))
        '
        'txtReplaceUnderLine
        '
        Me.txtReplaceUnderLine.AccessibleDescription = Nothing
        Me.txtReplaceUnderLine.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReplaceUnderLine, "txtReplaceUnderLine")
        Me.txtReplaceUnderLine.BackgroundImage = Nothing
        Me.txtReplaceUnderLine.Name = "txtReplaceUnderLine"
        Me.txtReplaceUnderLine.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtReplaceUnderLine, resources.GetString("txtReplaceUnderLine.ToolTip"))
        '
        'chkReplaceUnderLine
        '
        Me.chkReplaceUnderLine.AccessibleDescription = Nothing
        Me.chkReplaceUnderLine.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReplaceUnderLine, "chkReplaceUnderLine")
        Me.chkReplaceUnderLine.BackgroundImage = Nothing
        Me.chkReplaceUnderLine.Checked = True
        Me.chkReplaceUnderLine.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReplaceUnderLine.Font = Nothing
        Me.chkReplaceUnderLine.Name = "chkReplaceUnderLine"
        Me.chkReplaceUnderLine.ThreeState = True
        Me.Hint.SetToolTip(Me.chkReplaceUnderLine, resources.GetString("chkReplaceUnderLine.ToolTip"))
        Me.chkReplaceUnderLine.UseVisualStyleBackColor = True
        '
        'txtReplaceSuperscript
        '
        Me.txtReplaceSuperscript.AccessibleDescription = Nothing
        Me.txtReplaceSuperscript.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReplaceSuperscript, "txtReplaceSuperscript")
        Me.txtReplaceSuperscript.BackgroundImage = Nothing
        Me.txtReplaceSuperscript.Name = "txtReplaceSuperscript"
        Me.txtReplaceSuperscript.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtReplaceSuperscript, resources.GetString("txtReplaceSuperscript.ToolTip"))
        '
        'txtReplaceItalic
        '
        Me.txtReplaceItalic.AccessibleDescription = Nothing
        Me.txtReplaceItalic.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReplaceItalic, "txtReplaceItalic")
        Me.txtReplaceItalic.BackgroundImage = Nothing
        Me.txtReplaceItalic.Name = "txtReplaceItalic"
        Me.txtReplaceItalic.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtReplaceItalic, resources.GetString("txtReplaceItalic.ToolTip"))
        '
        'chkReplaceItalic
        '
        Me.chkReplaceItalic.AccessibleDescription = Nothing
        Me.chkReplaceItalic.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReplaceItalic, "chkReplaceItalic")
        Me.chkReplaceItalic.BackgroundImage = Nothing
        Me.chkReplaceItalic.Checked = True
        Me.chkReplaceItalic.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReplaceItalic.Font = Nothing
        Me.chkReplaceItalic.Name = "chkReplaceItalic"
        Me.chkReplaceItalic.ThreeState = True
        Me.Hint.SetToolTip(Me.chkReplaceItalic, resources.GetString("chkReplaceItalic.ToolTip"))
        Me.chkReplaceItalic.UseVisualStyleBackColor = True
        '
        'chkReplaceSuperscript
        '
        Me.chkReplaceSuperscript.AccessibleDescription = Nothing
        Me.chkReplaceSuperscript.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReplaceSuperscript, "chkReplaceSuperscript")
        Me.chkReplaceSuperscript.BackgroundImage = Nothing
        Me.chkReplaceSuperscript.Checked = True
        Me.chkReplaceSuperscript.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReplaceSuperscript.Font = Nothing
        Me.chkReplaceSuperscript.Name = "chkReplaceSuperscript"
        Me.chkReplaceSuperscript.ThreeState = True
        Me.Hint.SetToolTip(Me.chkReplaceSuperscript, resources.GetString("chkReplaceSuperscript.ToolTip"))
        Me.chkReplaceSuperscript.UseVisualStyleBackColor = True
        '
        'chkReplaceSubscript
        '
        Me.chkReplaceSubscript.AccessibleDescription = Nothing
        Me.chkReplaceSubscript.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReplaceSubscript, "chkReplaceSubscript")
        Me.chkReplaceSubscript.BackgroundImage = Nothing
        Me.chkReplaceSubscript.Checked = True
        Me.chkReplaceSubscript.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReplaceSubscript.Font = Nothing
        Me.chkReplaceSubscript.Name = "chkReplaceSubscript"
        Me.chkReplaceSubscript.ThreeState = True
        Me.Hint.SetToolTip(Me.chkReplaceSubscript, resources.GetString("chkReplaceSubscript.ToolTip"))
        Me.chkReplaceSubscript.UseVisualStyleBackColor = True
        '
        'txtReplaceSubscript
        '
        Me.txtReplaceSubscript.AccessibleDescription = Nothing
        Me.txtReplaceSubscript.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReplaceSubscript, "txtReplaceSubscript")
        Me.txtReplaceSubscript.BackgroundImage = Nothing
        Me.txtReplaceSubscript.Name = "txtReplaceSubscript"
        Me.txtReplaceSubscript.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtReplaceSubscript, resources.GetString("txtReplaceSubscript.ToolTip"))
        '
        'chkReplaceBold
        '
        Me.chkReplaceBold.AccessibleDescription = Nothing
        Me.chkReplaceBold.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReplaceBold, "chkReplaceBold")
        Me.chkReplaceBold.BackgroundImage = Nothing
        Me.chkReplaceBold.Checked = True
        Me.chkReplaceBold.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReplaceBold.Font = Nothing
        Me.chkReplaceBold.Name = "chkReplaceBold"
        Me.chkReplaceBold.ThreeState = True
        Me.Hint.SetToolTip(Me.chkReplaceBold, resources.GetString("chkReplaceBold.ToolTip"))
        Me.chkReplaceBold.UseVisualStyleBackColor = True
        '
        'txtReplaceBold
        '
        Me.txtReplaceBold.AccessibleDescription = Nothing
        Me.txtReplaceBold.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReplaceBold, "txtReplaceBold")
        Me.txtReplaceBold.BackgroundImage = Nothing
        Me.txtReplaceBold.Name = "txtReplaceBold"
        Me.txtReplaceBold.ShortcutsEnabled = False
        Me.Hint.SetToolTip(Me.txtReplaceBold, resources.GetString("txtReplaceBold.ToolTip"))
        '
        'cmbReplaceFontName
        '
        Me.cmbReplaceFontName.AccessibleDescription = Nothing
        Me.cmbReplaceFontName.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbReplaceFontName, "cmbReplaceFontName")
        Me.cmbReplaceFontName.BackgroundImage = Nothing
        Me.cmbReplaceFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReplaceFontName.Font = Nothing
        Me.cmbReplaceFontName.FormattingEnabled = True
        Me.cmbReplaceFontName.Name = "cmbReplaceFontName"
        Me.Hint.SetToolTip(Me.cmbReplaceFontName, resources.GetString("cmbReplaceFontName.ToolTip"))
        '
        'tlpReplaceString
        '
        Me.tlpReplaceString.AccessibleDescription = Nothing
        Me.tlpReplaceString.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpReplaceString, "tlpReplaceString")
        Me.tlpReplaceString.BackgroundImage = Nothing
        Me.tlpReplaceString.Controls.Add(Me.llblDelReplaceString, 2, 0)
        Me.tlpReplaceString.Controls.Add(Me.cmbReplaceString, 0, 0)
        Me.tlpReplaceString.Controls.Add(Me.llblAddReplaceString, 1, 0)
        Me.tlpReplaceString.Font = Nothing
        Me.tlpReplaceString.Name = "tlpReplaceString"
        Me.Hint.SetToolTip(Me.tlpReplaceString, resources.GetString("tlpReplaceString.ToolTip"))
        '
        'cmbReplaceString
        '
        Me.cmbReplaceString.AccessibleDescription = Nothing
        Me.cmbReplaceString.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbReplaceString, "cmbReplaceString")
        Me.cmbReplaceString.BackgroundImage = Nothing
        Me.cmbReplaceString.Font = Nothing
        Me.cmbReplaceString.FormattingEnabled = True
        Me.cmbReplaceString.Name = "cmbReplaceString"
        Me.Hint.SetToolTip(Me.cmbReplaceString, resources.GetString("cmbReplaceString.ToolTip"))
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AccessibleDescription = Nothing
        Me.TableLayoutPanel7.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel7, "TableLayoutPanel7")
        Me.TableLayoutPanel7.BackgroundImage = Nothing
        Me.TableLayoutPanel7.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.chkUnReplace, 1, 0)
        Me.TableLayoutPanel7.Font = Nothing
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.Hint.SetToolTip(Me.TableLayoutPanel7, resources.GetString("TableLayoutPanel7.ToolTip"))
        '
        'frmFindReplacePattern
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = Nothing
        Me.MinimizeBox = False
        Me.Name = "frmFindReplacePattern"
        Me.ShowInTaskbar = False
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabFindPattern.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.tabReplacePattern.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tlpReplacePattern.ResumeLayout(False)
        Me.tlpReplacePattern.PerformLayout()
        Me.tlpReplaceFont.ResumeLayout(False)
        Me.tlpReplaceFont.PerformLayout()
        Me.tlpReplaceString.ResumeLayout(False)
        Me.tlpReplaceString.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
