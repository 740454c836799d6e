Partial Class ucChecker
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucChecker))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tsChecker = New System.Windows.Forms.ToolStrip()
        Me.btnCheck = New System.Windows.Forms.ToolStripButton()
        Me.btnFind = New System.Windows.Forms.ToolStripButton()
        Me.btnConvert = New System.Windows.Forms.ToolStripButton()
        Me.btnRestore = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExclude = New System.Windows.Forms.ToolStripButton()
        Me.btnInclude = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAddComment = New System.Windows.Forms.ToolStripButton()
        Me.btnDelComment = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRecord = New System.Windows.Forms.ToolStripButton()
        Me.mnChecker = New System.Windows.Forms.MenuStrip()
        Me.mniOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniMultiCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniConvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniExclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniInclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniNotInputExcludeReason = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniAddComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniDelComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniAfterFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniAfterFind_OnlyFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniAfterFind_ShowSelectOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniSelectedItemCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniViewMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniErrorLevel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniParagraphSection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniCheckType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniOperationType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSaveLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniSaveLogAliasUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniOpenLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniOpenLogToHTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniOpenLogToExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniOldLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniAllConvertToSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniCheckCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniLastCheckUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniLastCheckDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniClearCheckCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniWork = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWorkSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWorkRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.lvChecker = New System.Windows.Forms.ListView()
        Me.clmResult = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmnListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmniFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniConvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmniExclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniInclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmniAddComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniDelComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmniAfterFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniAfterFind_OnlyFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniAfterFind_ShowSelectOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmniSelectedItemCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgErrorLevel = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblError = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCoution = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInformation = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblExclude = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblConvert = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tsChecker.SuspendLayout()
        Me.mnChecker.SuspendLayout()
        Me.cmnListView.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        'TableLayoutPanel1
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.tsChecker, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.mnChecker)
        Me.TableLayoutPanel1.Controls.Add(Me.lvChecker, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        'tsChecker
        Me.tsChecker.AccessibleDescription = Nothing
        Me.tsChecker.AccessibleName = Nothing
        resources.ApplyResources(Me.tsChecker, "tsChecker")
        Me.tsChecker.BackColor = System.Drawing.Color.Transparent
        Me.tsChecker.BackgroundImage = Nothing
        Me.tsChecker.Font = Nothing
        Me.tsChecker.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsChecker.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCheck, Me.btnFind, Me.btnConvert, Me.btnRestore, Me.ToolStripSeparator2, Me.btnExclude, Me.btnInclude, Me.ToolStripSeparator3, Me.btnAddComment, Me.btnDelComment, Me.ToolStripSeparator4, Me.btnRecord})
        Me.tsChecker.Name = "tsChecker"
        'btnCheck
        Me.btnCheck.AccessibleDescription = Nothing
        Me.btnCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCheck, "btnCheck")
        Me.btnCheck.BackgroundImage = Nothing
        Me.btnCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCheck.Name = "btnCheck"
        'btnFind
        Me.btnFind.AccessibleDescription = Nothing
        Me.btnFind.AccessibleName = Nothing
        resources.ApplyResources(Me.btnFind, "btnFind")
        Me.btnFind.BackgroundImage = Nothing
        Me.btnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFind.Name = "btnFind"
        'btnConvert
        Me.btnConvert.AccessibleDescription = Nothing
        Me.btnConvert.AccessibleName = Nothing
        resources.ApplyResources(Me.btnConvert, "btnConvert")
        Me.btnConvert.BackgroundImage = Nothing
        Me.btnConvert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnConvert.Name = "btnConvert"
        'btnRestore
        Me.btnRestore.AccessibleDescription = Nothing
        Me.btnRestore.AccessibleName = Nothing
        resources.ApplyResources(Me.btnRestore, "btnRestore")
        Me.btnRestore.BackgroundImage = Nothing
        Me.btnRestore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRestore.Name = "btnRestore"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.AccessibleDescription = Nothing
        Me.ToolStripSeparator2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        'btnExclude
        Me.btnExclude.AccessibleDescription = Nothing
        Me.btnExclude.AccessibleName = Nothing
        resources.ApplyResources(Me.btnExclude, "btnExclude")
        Me.btnExclude.BackgroundImage = Nothing
        Me.btnExclude.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExclude.Name = "btnExclude"
        'btnInclude
        Me.btnInclude.AccessibleDescription = Nothing
        Me.btnInclude.AccessibleName = Nothing
        resources.ApplyResources(Me.btnInclude, "btnInclude")
        Me.btnInclude.BackgroundImage = Nothing
        Me.btnInclude.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInclude.Name = "btnInclude"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.AccessibleDescription = Nothing
        Me.ToolStripSeparator3.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        'btnAddComment
        Me.btnAddComment.AccessibleDescription = Nothing
        Me.btnAddComment.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAddComment, "btnAddComment")
        Me.btnAddComment.BackgroundImage = Nothing
        Me.btnAddComment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddComment.Name = "btnAddComment"
        'btnDelComment
        Me.btnDelComment.AccessibleDescription = Nothing
        Me.btnDelComment.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDelComment, "btnDelComment")
        Me.btnDelComment.BackgroundImage = Nothing
        Me.btnDelComment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelComment.Name = "btnDelComment"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.AccessibleDescription = Nothing
        Me.ToolStripSeparator4.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        'btnRecord
        Me.btnRecord.AccessibleDescription = Nothing
        Me.btnRecord.AccessibleName = Nothing
        resources.ApplyResources(Me.btnRecord, "btnRecord")
        Me.btnRecord.BackgroundImage = Nothing
        Me.btnRecord.CheckOnClick = True
        Me.btnRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRecord.Name = "btnRecord"
        'mnChecker
        Me.mnChecker.AccessibleDescription = Nothing
        Me.mnChecker.AccessibleName = Nothing
        resources.ApplyResources(Me.mnChecker, "mnChecker")
        Me.mnChecker.BackColor = System.Drawing.Color.Transparent
        Me.mnChecker.BackgroundImage = Nothing
        Me.mnChecker.Font = Nothing
        Me.mnChecker.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniOperation, Me.mniViewMode, Me.mniLog, Me.mniWork})
        Me.mnChecker.Name = "mnChecker"
        'mniOperation
        Me.mniOperation.AccessibleDescription = Nothing
        Me.mniOperation.AccessibleName = Nothing
        resources.ApplyResources(Me.mniOperation, "mniOperation")
        Me.mniOperation.BackgroundImage = Nothing
        Me.mniOperation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniCheck, Me.mniMultiCheck, Me.mniFind, Me.mniConvert, Me.mniRestore, Me.ToolStripMenuItem1, Me.mniExclude, Me.mniInclude, Me.mniNotInputExcludeReason, Me.ToolStripMenuItem2, Me.mniAddComment, Me.mniDelComment, Me.ToolStripMenuItem6, Me.mniRecord, Me.ToolStripMenuItem7, Me.mniAfterFind, Me.ToolStripSeparator5, Me.mniSelectedItemCount})
        Me.mniOperation.Name = "mniOperation"
        Me.mniOperation.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.mniOperation.ShortcutKeyDisplayString = Nothing
        'mniCheck
        Me.mniCheck.AccessibleDescription = Nothing
        Me.mniCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.mniCheck, "mniCheck")
        Me.mniCheck.BackgroundImage = Nothing
        Me.mniCheck.Name = "mniCheck"
        Me.mniCheck.ShortcutKeyDisplayString = Nothing
        'mniMultiCheck
        Me.mniMultiCheck.AccessibleDescription = Nothing
        Me.mniMultiCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.mniMultiCheck, "mniMultiCheck")
        Me.mniMultiCheck.BackgroundImage = Nothing
        Me.mniMultiCheck.Name = "mniMultiCheck"
        Me.mniMultiCheck.ShortcutKeyDisplayString = Nothing
        'mniFind
        Me.mniFind.AccessibleDescription = Nothing
        Me.mniFind.AccessibleName = Nothing
        resources.ApplyResources(Me.mniFind, "mniFind")
        Me.mniFind.BackgroundImage = Nothing
        Me.mniFind.Name = "mniFind"
        Me.mniFind.ShortcutKeyDisplayString = Nothing
        'mniConvert
        Me.mniConvert.AccessibleDescription = Nothing
        Me.mniConvert.AccessibleName = Nothing
        resources.ApplyResources(Me.mniConvert, "mniConvert")
        Me.mniConvert.BackgroundImage = Nothing
        Me.mniConvert.Name = "mniConvert"
        Me.mniConvert.ShortcutKeyDisplayString = Nothing
        'mniRestore
        Me.mniRestore.AccessibleDescription = Nothing
        Me.mniRestore.AccessibleName = Nothing
        resources.ApplyResources(Me.mniRestore, "mniRestore")
        Me.mniRestore.BackgroundImage = Nothing
        Me.mniRestore.Name = "mniRestore"
        Me.mniRestore.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.AccessibleDescription = Nothing
        Me.ToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        'mniExclude
        Me.mniExclude.AccessibleDescription = Nothing
        Me.mniExclude.AccessibleName = Nothing
        resources.ApplyResources(Me.mniExclude, "mniExclude")
        Me.mniExclude.BackgroundImage = Nothing
        Me.mniExclude.Name = "mniExclude"
        Me.mniExclude.ShortcutKeyDisplayString = Nothing
        'mniInclude
        Me.mniInclude.AccessibleDescription = Nothing
        Me.mniInclude.AccessibleName = Nothing
        resources.ApplyResources(Me.mniInclude, "mniInclude")
        Me.mniInclude.BackgroundImage = Nothing
        Me.mniInclude.Name = "mniInclude"
        Me.mniInclude.ShortcutKeyDisplayString = Nothing
        'mniNotInputExcludeReason
        Me.mniNotInputExcludeReason.AccessibleDescription = Nothing
        Me.mniNotInputExcludeReason.AccessibleName = Nothing
        resources.ApplyResources(Me.mniNotInputExcludeReason, "mniNotInputExcludeReason")
        Me.mniNotInputExcludeReason.BackgroundImage = Nothing
        Me.mniNotInputExcludeReason.CheckOnClick = True
        Me.mniNotInputExcludeReason.Name = "mniNotInputExcludeReason"
        Me.mniNotInputExcludeReason.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.AccessibleDescription = Nothing
        Me.ToolStripMenuItem2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        'mniAddComment
        Me.mniAddComment.AccessibleDescription = Nothing
        Me.mniAddComment.AccessibleName = Nothing
        resources.ApplyResources(Me.mniAddComment, "mniAddComment")
        Me.mniAddComment.BackgroundImage = Nothing
        Me.mniAddComment.Name = "mniAddComment"
        Me.mniAddComment.ShortcutKeyDisplayString = Nothing
        'mniDelComment
        Me.mniDelComment.AccessibleDescription = Nothing
        Me.mniDelComment.AccessibleName = Nothing
        resources.ApplyResources(Me.mniDelComment, "mniDelComment")
        Me.mniDelComment.BackgroundImage = Nothing
        Me.mniDelComment.Name = "mniDelComment"
        Me.mniDelComment.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem6
        Me.ToolStripMenuItem6.AccessibleDescription = Nothing
        Me.ToolStripMenuItem6.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        'mniRecord
        Me.mniRecord.AccessibleDescription = Nothing
        Me.mniRecord.AccessibleName = Nothing
        resources.ApplyResources(Me.mniRecord, "mniRecord")
        Me.mniRecord.BackgroundImage = Nothing
        Me.mniRecord.CheckOnClick = True
        Me.mniRecord.Name = "mniRecord"
        Me.mniRecord.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem7
        Me.ToolStripMenuItem7.AccessibleDescription = Nothing
        Me.ToolStripMenuItem7.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        'mniAfterFind
        Me.mniAfterFind.AccessibleDescription = Nothing
        Me.mniAfterFind.AccessibleName = Nothing
        resources.ApplyResources(Me.mniAfterFind, "mniAfterFind")
        Me.mniAfterFind.BackgroundImage = Nothing
        Me.mniAfterFind.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniAfterFind_OnlyFind, Me.mniAfterFind_ShowSelectOperation})
        Me.mniAfterFind.Name = "mniAfterFind"
        Me.mniAfterFind.ShortcutKeyDisplayString = Nothing
        'mniAfterFind_OnlyFind
        Me.mniAfterFind_OnlyFind.AccessibleDescription = Nothing
        Me.mniAfterFind_OnlyFind.AccessibleName = Nothing
        resources.ApplyResources(Me.mniAfterFind_OnlyFind, "mniAfterFind_OnlyFind")
        Me.mniAfterFind_OnlyFind.BackgroundImage = Nothing
        Me.mniAfterFind_OnlyFind.CheckOnClick = True
        Me.mniAfterFind_OnlyFind.Name = "mniAfterFind_OnlyFind"
        Me.mniAfterFind_OnlyFind.ShortcutKeyDisplayString = Nothing
        'mniAfterFind_ShowSelectOperation
        Me.mniAfterFind_ShowSelectOperation.AccessibleDescription = Nothing
        Me.mniAfterFind_ShowSelectOperation.AccessibleName = Nothing
        resources.ApplyResources(Me.mniAfterFind_ShowSelectOperation, "mniAfterFind_ShowSelectOperation")
        Me.mniAfterFind_ShowSelectOperation.BackgroundImage = Nothing
        Me.mniAfterFind_ShowSelectOperation.CheckOnClick = True
        Me.mniAfterFind_ShowSelectOperation.Name = "mniAfterFind_ShowSelectOperation"
        Me.mniAfterFind_ShowSelectOperation.ShortcutKeyDisplayString = Nothing
        'ToolStripSeparator5
        Me.ToolStripSeparator5.AccessibleDescription = Nothing
        Me.ToolStripSeparator5.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        'mniSelectedItemCount
        Me.mniSelectedItemCount.AccessibleDescription = Nothing
        Me.mniSelectedItemCount.AccessibleName = Nothing
        resources.ApplyResources(Me.mniSelectedItemCount, "mniSelectedItemCount")
        Me.mniSelectedItemCount.BackgroundImage = Nothing
        Me.mniSelectedItemCount.Name = "mniSelectedItemCount"
        Me.mniSelectedItemCount.ShortcutKeyDisplayString = Nothing
        'mniViewMode
        Me.mniViewMode.AccessibleDescription = Nothing
        Me.mniViewMode.AccessibleName = Nothing
        resources.ApplyResources(Me.mniViewMode, "mniViewMode")
        Me.mniViewMode.BackgroundImage = Nothing
        Me.mniViewMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniErrorLevel, Me.mniParagraphSection, Me.mniCheckType, Me.mniOperationType})
        Me.mniViewMode.Name = "mniViewMode"
        Me.mniViewMode.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.mniViewMode.ShortcutKeyDisplayString = Nothing
        'mniErrorLevel
        Me.mniErrorLevel.AccessibleDescription = Nothing
        Me.mniErrorLevel.AccessibleName = Nothing
        resources.ApplyResources(Me.mniErrorLevel, "mniErrorLevel")
        Me.mniErrorLevel.BackgroundImage = Nothing
        Me.mniErrorLevel.CheckOnClick = True
        Me.mniErrorLevel.Name = "mniErrorLevel"
        Me.mniErrorLevel.ShortcutKeyDisplayString = Nothing
        'mniParagraphSection
        Me.mniParagraphSection.AccessibleDescription = Nothing
        Me.mniParagraphSection.AccessibleName = Nothing
        resources.ApplyResources(Me.mniParagraphSection, "mniParagraphSection")
        Me.mniParagraphSection.BackgroundImage = Nothing
        Me.mniParagraphSection.CheckOnClick = True
        Me.mniParagraphSection.Name = "mniParagraphSection"
        Me.mniParagraphSection.ShortcutKeyDisplayString = Nothing
        'mniCheckType
        Me.mniCheckType.AccessibleDescription = Nothing
        Me.mniCheckType.AccessibleName = Nothing
        resources.ApplyResources(Me.mniCheckType, "mniCheckType")
        Me.mniCheckType.BackgroundImage = Nothing
        Me.mniCheckType.CheckOnClick = True
        Me.mniCheckType.Name = "mniCheckType"
        Me.mniCheckType.ShortcutKeyDisplayString = Nothing
        'mniOperationType
        Me.mniOperationType.AccessibleDescription = Nothing
        Me.mniOperationType.AccessibleName = Nothing
        resources.ApplyResources(Me.mniOperationType, "mniOperationType")
        Me.mniOperationType.BackgroundImage = Nothing
        Me.mniOperationType.CheckOnClick = True
        Me.mniOperationType.Name = "mniOperationType"
        Me.mniOperationType.ShortcutKeyDisplayString = Nothing
        'mniLog
        Me.mniLog.AccessibleDescription = Nothing
        Me.mniLog.AccessibleName = Nothing
        resources.ApplyResources(Me.mniLog, "mniLog")
        Me.mniLog.BackgroundImage = Nothing
        Me.mniLog.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniSaveLog, Me.mniSaveLogAliasUser, Me.mniOpenLog, Me.mniOldLog, Me.ToolStripMenuItem4, Me.mniAllConvertToSave, Me.ToolStripMenuItem9, Me.mniCheckCount, Me.mniLastCheckUser, Me.mniLastCheckDate, Me.mniClearCheckCount})
        Me.mniLog.Name = "mniLog"
        Me.mniLog.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.mniLog.ShortcutKeyDisplayString = Nothing
        'mniSaveLog
        Me.mniSaveLog.AccessibleDescription = Nothing
        Me.mniSaveLog.AccessibleName = Nothing
        resources.ApplyResources(Me.mniSaveLog, "mniSaveLog")
        Me.mniSaveLog.BackgroundImage = Nothing
        Me.mniSaveLog.Name = "mniSaveLog"
        Me.mniSaveLog.ShortcutKeyDisplayString = Nothing
        'mniSaveLogAliasUser
        Me.mniSaveLogAliasUser.AccessibleDescription = Nothing
        Me.mniSaveLogAliasUser.AccessibleName = Nothing
        resources.ApplyResources(Me.mniSaveLogAliasUser, "mniSaveLogAliasUser")
        Me.mniSaveLogAliasUser.BackgroundImage = Nothing
        Me.mniSaveLogAliasUser.Name = "mniSaveLogAliasUser"
        Me.mniSaveLogAliasUser.ShortcutKeyDisplayString = Nothing
        'mniOpenLog
        Me.mniOpenLog.AccessibleDescription = Nothing
        Me.mniOpenLog.AccessibleName = Nothing
        resources.ApplyResources(Me.mniOpenLog, "mniOpenLog")
        Me.mniOpenLog.BackgroundImage = Nothing
        Me.mniOpenLog.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniOpenLogToHTML, Me.mniOpenLogToExcel})
        Me.mniOpenLog.Name = "mniOpenLog"
        Me.mniOpenLog.ShortcutKeyDisplayString = Nothing
        'mniOpenLogToHTML
        Me.mniOpenLogToHTML.AccessibleDescription = Nothing
        Me.mniOpenLogToHTML.AccessibleName = Nothing
        resources.ApplyResources(Me.mniOpenLogToHTML, "mniOpenLogToHTML")
        Me.mniOpenLogToHTML.BackgroundImage = Nothing
        Me.mniOpenLogToHTML.Name = "mniOpenLogToHTML"
        Me.mniOpenLogToHTML.ShortcutKeyDisplayString = Nothing
        'mniOpenLogToExcel
        Me.mniOpenLogToExcel.AccessibleDescription = Nothing
        Me.mniOpenLogToExcel.AccessibleName = Nothing
        resources.ApplyResources(Me.mniOpenLogToExcel, "mniOpenLogToExcel")
        Me.mniOpenLogToExcel.BackgroundImage = Nothing
        Me.mniOpenLogToExcel.Name = "mniOpenLogToExcel"
        Me.mniOpenLogToExcel.ShortcutKeyDisplayString = Nothing
        'mniOldLog
        Me.mniOldLog.AccessibleDescription = Nothing
        Me.mniOldLog.AccessibleName = Nothing
        resources.ApplyResources(Me.mniOldLog, "mniOldLog")
        Me.mniOldLog.BackgroundImage = Nothing
        Me.mniOldLog.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.mniOldLog.Name = "mniOldLog"
        Me.mniOldLog.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.AccessibleDescription = Nothing
        Me.ToolStripMenuItem3.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.AccessibleDescription = Nothing
        Me.ToolStripMenuItem4.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        'mniAllConvertToSave
        Me.mniAllConvertToSave.AccessibleDescription = Nothing
        Me.mniAllConvertToSave.AccessibleName = Nothing
        resources.ApplyResources(Me.mniAllConvertToSave, "mniAllConvertToSave")
        Me.mniAllConvertToSave.BackgroundImage = Nothing
        Me.mniAllConvertToSave.CheckOnClick = True
        Me.mniAllConvertToSave.Name = "mniAllConvertToSave"
        Me.mniAllConvertToSave.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem9
        Me.ToolStripMenuItem9.AccessibleDescription = Nothing
        Me.ToolStripMenuItem9.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        'mniCheckCount
        Me.mniCheckCount.AccessibleDescription = Nothing
        Me.mniCheckCount.AccessibleName = Nothing
        resources.ApplyResources(Me.mniCheckCount, "mniCheckCount")
        Me.mniCheckCount.BackgroundImage = Nothing
        Me.mniCheckCount.Name = "mniCheckCount"
        Me.mniCheckCount.ShortcutKeyDisplayString = Nothing
        'mniLastCheckUser
        Me.mniLastCheckUser.AccessibleDescription = Nothing
        Me.mniLastCheckUser.AccessibleName = Nothing
        resources.ApplyResources(Me.mniLastCheckUser, "mniLastCheckUser")
        Me.mniLastCheckUser.BackgroundImage = Nothing
        Me.mniLastCheckUser.Name = "mniLastCheckUser"
        Me.mniLastCheckUser.ShortcutKeyDisplayString = Nothing
        'mniLastCheckDate
        Me.mniLastCheckDate.AccessibleDescription = Nothing
        Me.mniLastCheckDate.AccessibleName = Nothing
        resources.ApplyResources(Me.mniLastCheckDate, "mniLastCheckDate")
        Me.mniLastCheckDate.BackgroundImage = Nothing
        Me.mniLastCheckDate.Name = "mniLastCheckDate"
        Me.mniLastCheckDate.ShortcutKeyDisplayString = Nothing
        'mniClearCheckCount
        Me.mniClearCheckCount.AccessibleDescription = Nothing
        Me.mniClearCheckCount.AccessibleName = Nothing
        resources.ApplyResources(Me.mniClearCheckCount, "mniClearCheckCount")
        Me.mniClearCheckCount.BackgroundImage = Nothing
        Me.mniClearCheckCount.Name = "mniClearCheckCount"
        Me.mniClearCheckCount.ShortcutKeyDisplayString = Nothing
        'mniWork
        Me.mniWork.AccessibleDescription = Nothing
        Me.mniWork.AccessibleName = Nothing
        resources.ApplyResources(Me.mniWork, "mniWork")
        Me.mniWork.BackgroundImage = Nothing
        Me.mniWork.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miWorkSave, Me.miWorkRestore})
        Me.mniWork.Name = "mniWork"
        Me.mniWork.ShortcutKeyDisplayString = Nothing
        'miWorkSave
        Me.miWorkSave.AccessibleDescription = Nothing
        Me.miWorkSave.AccessibleName = Nothing
        resources.ApplyResources(Me.miWorkSave, "miWorkSave")
        Me.miWorkSave.BackgroundImage = Nothing
        Me.miWorkSave.Name = "miWorkSave"
        Me.miWorkSave.ShortcutKeyDisplayString = Nothing
        'miWorkRestore
        Me.miWorkRestore.AccessibleDescription = Nothing
        Me.miWorkRestore.AccessibleName = Nothing
        resources.ApplyResources(Me.miWorkRestore, "miWorkRestore")
        Me.miWorkRestore.BackgroundImage = Nothing
        Me.miWorkRestore.Name = "miWorkRestore"
        Me.miWorkRestore.ShortcutKeyDisplayString = Nothing
        'lvChecker
        Me.lvChecker.AccessibleDescription = Nothing
        Me.lvChecker.AccessibleName = Nothing
        resources.ApplyResources(Me.lvChecker, "lvChecker")
        Me.lvChecker.BackgroundImage = Nothing
        Me.lvChecker.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmResult})
        Me.lvChecker.ContextMenuStrip = Me.cmnListView
        Me.lvChecker.Font = Nothing
        Me.lvChecker.FullRowSelect = True
        Me.lvChecker.GridLines = True
        Me.lvChecker.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {CType(resources.GetObject("lvChecker.Groups"), System.Windows.Forms.ListViewGroup), CType(resources.GetObject("lvChecker.Groups1"), System.Windows.Forms.ListViewGroup), CType(resources.GetObject("lvChecker.Groups2"), System.Windows.Forms.ListViewGroup)})
        Me.lvChecker.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvChecker.HideSelection = False
        Me.lvChecker.Name = "lvChecker"
        Me.lvChecker.ShowItemToolTips = True
        Me.lvChecker.SmallImageList = Me.imgErrorLevel
        Me.lvChecker.UseCompatibleStateImageBehavior = False
        Me.lvChecker.View = System.Windows.Forms.View.Details
        'clmResult
        resources.ApplyResources(Me.clmResult, "clmResult")
        'cmnListView
        Me.cmnListView.AccessibleDescription = Nothing
        Me.cmnListView.AccessibleName = Nothing
        resources.ApplyResources(Me.cmnListView, "cmnListView")
        Me.cmnListView.BackgroundImage = Nothing
        Me.cmnListView.Font = Nothing
        Me.cmnListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmniFind, Me.cmniConvert, Me.cmniRestore, Me.ToolStripSeparator1, Me.cmniExclude, Me.cmniInclude, Me.ToolStripMenuItem5, Me.cmniAddComment, Me.cmniDelComment, Me.ToolStripMenuItem8, Me.cmniAfterFind, Me.cmniSelectedItemCount})
        Me.cmnListView.Name = "cmnListView"
        'cmniFind
        Me.cmniFind.AccessibleDescription = Nothing
        Me.cmniFind.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniFind, "cmniFind")
        Me.cmniFind.BackgroundImage = Nothing
        Me.cmniFind.Name = "cmniFind"
        Me.cmniFind.ShortcutKeyDisplayString = Nothing
        'cmniConvert
        Me.cmniConvert.AccessibleDescription = Nothing
        Me.cmniConvert.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniConvert, "cmniConvert")
        Me.cmniConvert.BackgroundImage = Nothing
        Me.cmniConvert.Name = "cmniConvert"
        Me.cmniConvert.ShortcutKeyDisplayString = Nothing
        'cmniRestore
        Me.cmniRestore.AccessibleDescription = Nothing
        Me.cmniRestore.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniRestore, "cmniRestore")
        Me.cmniRestore.BackgroundImage = Nothing
        Me.cmniRestore.Name = "cmniRestore"
        Me.cmniRestore.ShortcutKeyDisplayString = Nothing
        'ToolStripSeparator1
        Me.ToolStripSeparator1.AccessibleDescription = Nothing
        Me.ToolStripSeparator1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        'cmniExclude
        Me.cmniExclude.AccessibleDescription = Nothing
        Me.cmniExclude.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniExclude, "cmniExclude")
        Me.cmniExclude.BackgroundImage = Nothing
        Me.cmniExclude.Name = "cmniExclude"
        Me.cmniExclude.ShortcutKeyDisplayString = Nothing
        'cmniInclude
        Me.cmniInclude.AccessibleDescription = Nothing
        Me.cmniInclude.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniInclude, "cmniInclude")
        Me.cmniInclude.BackgroundImage = Nothing
        Me.cmniInclude.Name = "cmniInclude"
        Me.cmniInclude.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.AccessibleDescription = Nothing
        Me.ToolStripMenuItem5.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        'cmniAddComment
        Me.cmniAddComment.AccessibleDescription = Nothing
        Me.cmniAddComment.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniAddComment, "cmniAddComment")
        Me.cmniAddComment.BackgroundImage = Nothing
        Me.cmniAddComment.Name = "cmniAddComment"
        Me.cmniAddComment.ShortcutKeyDisplayString = Nothing
        'cmniDelComment
        Me.cmniDelComment.AccessibleDescription = Nothing
        Me.cmniDelComment.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniDelComment, "cmniDelComment")
        Me.cmniDelComment.BackgroundImage = Nothing
        Me.cmniDelComment.Name = "cmniDelComment"
        Me.cmniDelComment.ShortcutKeyDisplayString = Nothing
        'ToolStripMenuItem8
        Me.ToolStripMenuItem8.AccessibleDescription = Nothing
        Me.ToolStripMenuItem8.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        'cmniAfterFind
        Me.cmniAfterFind.AccessibleDescription = Nothing
        Me.cmniAfterFind.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniAfterFind, "cmniAfterFind")
        Me.cmniAfterFind.BackgroundImage = Nothing
        Me.cmniAfterFind.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmniAfterFind_OnlyFind, Me.cmniAfterFind_ShowSelectOperation})
        Me.cmniAfterFind.Name = "cmniAfterFind"
        Me.cmniAfterFind.ShortcutKeyDisplayString = Nothing
        'cmniAfterFind_OnlyFind
        Me.cmniAfterFind_OnlyFind.AccessibleDescription = Nothing
        Me.cmniAfterFind_OnlyFind.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniAfterFind_OnlyFind, "cmniAfterFind_OnlyFind")
        Me.cmniAfterFind_OnlyFind.BackgroundImage = Nothing
        Me.cmniAfterFind_OnlyFind.CheckOnClick = True
        Me.cmniAfterFind_OnlyFind.Name = "cmniAfterFind_OnlyFind"
        Me.cmniAfterFind_OnlyFind.ShortcutKeyDisplayString = Nothing
        'cmniAfterFind_ShowSelectOperation
        Me.cmniAfterFind_ShowSelectOperation.AccessibleDescription = Nothing
        Me.cmniAfterFind_ShowSelectOperation.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniAfterFind_ShowSelectOperation, "cmniAfterFind_ShowSelectOperation")
        Me.cmniAfterFind_ShowSelectOperation.BackgroundImage = Nothing
        Me.cmniAfterFind_ShowSelectOperation.CheckOnClick = True
        Me.cmniAfterFind_ShowSelectOperation.Name = "cmniAfterFind_ShowSelectOperation"
        Me.cmniAfterFind_ShowSelectOperation.ShortcutKeyDisplayString = Nothing
        'cmniSelectedItemCount
        Me.cmniSelectedItemCount.AccessibleDescription = Nothing
        Me.cmniSelectedItemCount.AccessibleName = Nothing
        resources.ApplyResources(Me.cmniSelectedItemCount, "cmniSelectedItemCount")
        Me.cmniSelectedItemCount.BackgroundImage = Nothing
        Me.cmniSelectedItemCount.Name = "cmniSelectedItemCount"
        Me.cmniSelectedItemCount.ShortcutKeyDisplayString = Nothing
        'imgErrorLevel
        Me.imgErrorLevel.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgErrorLevel, "imgErrorLevel")
        Me.imgErrorLevel.TransparentColor = System.Drawing.Color.Transparent
        'StatusStrip1
        Me.StatusStrip1.AccessibleDescription = Nothing
        Me.StatusStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.BackgroundImage = Nothing
        Me.StatusStrip1.Font = Nothing
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblTotal, Me.lblError, Me.lblCoution, Me.lblInformation, Me.lblExclude, Me.lblConvert})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        'lblTotal
        Me.lblTotal.AccessibleDescription = Nothing
        Me.lblTotal.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTotal, "lblTotal")
        Me.lblTotal.BackgroundImage = Nothing
        Me.lblTotal.Name = "lblTotal"
        'lblError
        Me.lblError.AccessibleDescription = Nothing
        Me.lblError.AccessibleName = Nothing
        resources.ApplyResources(Me.lblError, "lblError")
        Me.lblError.BackgroundImage = Nothing
        Me.lblError.Name = "lblError"
        'lblCoution
        Me.lblCoution.AccessibleDescription = Nothing
        Me.lblCoution.AccessibleName = Nothing
        resources.ApplyResources(Me.lblCoution, "lblCoution")
        Me.lblCoution.BackgroundImage = Nothing
        Me.lblCoution.Name = "lblCoution"
        'lblInformation
        Me.lblInformation.AccessibleDescription = Nothing
        Me.lblInformation.AccessibleName = Nothing
        resources.ApplyResources(Me.lblInformation, "lblInformation")
        Me.lblInformation.BackgroundImage = Nothing
        Me.lblInformation.Name = "lblInformation"
        'lblExclude
        Me.lblExclude.AccessibleDescription = Nothing
        Me.lblExclude.AccessibleName = Nothing
        resources.ApplyResources(Me.lblExclude, "lblExclude")
        Me.lblExclude.BackgroundImage = Nothing
        Me.lblExclude.Name = "lblExclude"
        'lblConvert
        Me.lblConvert.AccessibleDescription = Nothing
        Me.lblConvert.AccessibleName = Nothing
        resources.ApplyResources(Me.lblConvert, "lblConvert")
        Me.lblConvert.BackgroundImage = Nothing
        Me.lblConvert.Name = "lblConvert"
        'ucChecker
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.Name = "ucChecker"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tsChecker.ResumeLayout(False)
        Me.tsChecker.PerformLayout()
        Me.mnChecker.ResumeLayout(False)
        Me.mnChecker.PerformLayout()
        Me.cmnListView.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
