<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertPasteChartEditor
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsertPasteChartEditor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.tabInsertPasteChart = New System.Windows.Forms.TabControl()
        Me.tabInsertTitle = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkfInsert = New System.Windows.Forms.CheckBox()
        Me.chkInsert = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkfPosition = New System.Windows.Forms.CheckBox()
        Me.chkfSelectChartStyle = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvSelectChartStyle = New System.Windows.Forms.ListView()
        Me.clmStyleName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmButtonName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.optPosition_Top = New System.Windows.Forms.RadioButton()
        Me.optPosition_Buttom = New System.Windows.Forms.RadioButton()
        Me.tabPasteSpecial = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkfPasteAlignment = New System.Windows.Forms.CheckBox()
        Me.chkfPasteStyle = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.optPasteLinked = New System.Windows.Forms.RadioButton()
        Me.optPasteUnLinked = New System.Windows.Forms.RadioButton()
        Me.chkfPasteSelectPasteType = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkfPastePlacement = New System.Windows.Forms.CheckBox()
        Me.chkfPasteLink = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lstPasteSelectPasteType = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.optPasteInline = New System.Windows.Forms.RadioButton()
        Me.optPasteFloatOverText = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbPasteStyle = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.optPasteAlignLeft = New System.Windows.Forms.RadioButton()
        Me.optPasteAlignRight = New System.Windows.Forms.RadioButton()
        Me.optPasteAlignCenter = New System.Windows.Forms.RadioButton()
        Me.optPasteAlignNone = New System.Windows.Forms.RadioButton()
        Me.tabInsertChart = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.optType_Figure = New System.Windows.Forms.RadioButton()
        Me.optType_Table = New System.Windows.Forms.RadioButton()
        Me.optType_All = New System.Windows.Forms.RadioButton()
        Me.tabInsertChartSetting = New System.Windows.Forms.TabControl()
        Me.tabInsertFigure = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkfInsertAlignment = New System.Windows.Forms.CheckBox()
        Me.chkfInsertStyle = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkfInsertPlacement = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.optInsertInline = New System.Windows.Forms.RadioButton()
        Me.optInsertFloatOverText = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbInsertStyle = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.optInsertAlignLeft = New System.Windows.Forms.RadioButton()
        Me.optInsertAlignRight = New System.Windows.Forms.RadioButton()
        Me.optInsertAlignCenter = New System.Windows.Forms.RadioButton()
        Me.optInsertAlignNone = New System.Windows.Forms.RadioButton()
        Me.tabInsertTable = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lvSelectGallaryName = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkfSelectGallaryName = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.tlpInsertTableSetting = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.clmGallaryName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmDetail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Hint = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabInsertPasteChart.SuspendLayout()
        Me.tabInsertTitle.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.tabPasteSpecial.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.tabInsertChart.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.tabInsertChartSetting.SuspendLayout()
        Me.tabInsertFigure.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        Me.tabInsertTable.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.tlpInsertTableSetting.SuspendLayout()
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
        'tabInsertPasteChart
        '
        Me.tabInsertPasteChart.AccessibleDescription = Nothing
        Me.tabInsertPasteChart.AccessibleName = Nothing
        resources.ApplyResources(Me.tabInsertPasteChart, "tabInsertPasteChart")
        Me.tabInsertPasteChart.BackgroundImage = Nothing
        Me.tabInsertPasteChart.Controls.Add(Me.tabInsertTitle)
        Me.tabInsertPasteChart.Controls.Add(Me.tabPasteSpecial)
        Me.tabInsertPasteChart.Controls.Add(Me.tabInsertChart)
        Me.tabInsertPasteChart.Font = Nothing
        Me.tabInsertPasteChart.Name = "tabInsertPasteChart"
        Me.tabInsertPasteChart.SelectedIndex = 0
        Me.Hint.SetToolTip(Me.tabInsertPasteChart, resources.GetString("tabInsertPasteChart.ToolTip"))
        '
        'tabInsertTitle
        '
        Me.tabInsertTitle.AccessibleDescription = Nothing
        Me.tabInsertTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.tabInsertTitle, "tabInsertTitle")
        Me.tabInsertTitle.BackgroundImage = Nothing
        Me.tabInsertTitle.Controls.Add(Me.TableLayoutPanel3)
        Me.tabInsertTitle.Font = Nothing
        Me.tabInsertTitle.Name = "tabInsertTitle"
        Me.Hint.SetToolTip(Me.tabInsertTitle, resources.GetString("tabInsertTitle.ToolTip"))
        Me.tabInsertTitle.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel3.Controls.Add(Me.chkfInsert, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.chkInsert, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.chkfPosition, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.chkfSelectChartStyle, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 1, 2)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Hint.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'chkfInsert
        '
        Me.chkfInsert.AccessibleDescription = Nothing
        Me.chkfInsert.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfInsert, "chkfInsert")
        Me.chkfInsert.BackgroundImage = Nothing
        Me.chkfInsert.Font = Nothing
        Me.chkfInsert.Name = "chkfInsert"
        Me.Hint.SetToolTip(Me.chkfInsert, resources.GetString("chkfInsert.ToolTip"))
        Me.chkfInsert.UseVisualStyleBackColor = True
        '
        'chkInsert
        '
        Me.chkInsert.AccessibleDescription = Nothing
        Me.chkInsert.AccessibleName = Nothing
        resources.ApplyResources(Me.chkInsert, "chkInsert")
        Me.chkInsert.BackgroundImage = Nothing
        Me.chkInsert.Font = Nothing
        Me.chkInsert.Name = "chkInsert"
        Me.Hint.SetToolTip(Me.chkInsert, resources.GetString("chkInsert.ToolTip"))
        Me.chkInsert.UseVisualStyleBackColor = True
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
        'chkfPosition
        '
        Me.chkfPosition.AccessibleDescription = Nothing
        Me.chkfPosition.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfPosition, "chkfPosition")
        Me.chkfPosition.BackgroundImage = Nothing
        Me.chkfPosition.Font = Nothing
        Me.chkfPosition.Name = "chkfPosition"
        Me.Hint.SetToolTip(Me.chkfPosition, resources.GetString("chkfPosition.ToolTip"))
        Me.chkfPosition.UseVisualStyleBackColor = True
        '
        'chkfSelectChartStyle
        '
        Me.chkfSelectChartStyle.AccessibleDescription = Nothing
        Me.chkfSelectChartStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfSelectChartStyle, "chkfSelectChartStyle")
        Me.chkfSelectChartStyle.BackgroundImage = Nothing
        Me.chkfSelectChartStyle.Font = Nothing
        Me.chkfSelectChartStyle.Name = "chkfSelectChartStyle"
        Me.Hint.SetToolTip(Me.chkfSelectChartStyle, resources.GetString("chkfSelectChartStyle.ToolTip"))
        Me.chkfSelectChartStyle.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lvSelectChartStyle, 0, 1)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Hint.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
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
        'lvSelectChartStyle
        '
        Me.lvSelectChartStyle.AccessibleDescription = Nothing
        Me.lvSelectChartStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.lvSelectChartStyle, "lvSelectChartStyle")
        Me.lvSelectChartStyle.BackgroundImage = Nothing
        Me.lvSelectChartStyle.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmStyleName, Me.clmButtonName})
        Me.lvSelectChartStyle.Font = Nothing
        Me.lvSelectChartStyle.FullRowSelect = True
        Me.lvSelectChartStyle.HideSelection = False
        Me.lvSelectChartStyle.Name = "lvSelectChartStyle"
        Me.Hint.SetToolTip(Me.lvSelectChartStyle, resources.GetString("lvSelectChartStyle.ToolTip"))
        Me.lvSelectChartStyle.UseCompatibleStateImageBehavior = False
        Me.lvSelectChartStyle.View = System.Windows.Forms.View.Details
        '
        'clmStyleName
        '
        resources.ApplyResources(Me.clmStyleName, "clmStyleName")
        '
        'clmButtonName
        '
        resources.ApplyResources(Me.clmButtonName, "clmButtonName")
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AccessibleDescription = Nothing
        Me.TableLayoutPanel4.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.BackgroundImage = Nothing
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 1, 0)
        Me.TableLayoutPanel4.Font = Nothing
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.Hint.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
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
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AccessibleDescription = Nothing
        Me.TableLayoutPanel5.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.BackgroundImage = Nothing
        Me.TableLayoutPanel5.Controls.Add(Me.optPosition_Top, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.optPosition_Buttom, 1, 0)
        Me.TableLayoutPanel5.Font = Nothing
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.Hint.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'optPosition_Top
        '
        Me.optPosition_Top.AccessibleDescription = Nothing
        Me.optPosition_Top.AccessibleName = Nothing
        resources.ApplyResources(Me.optPosition_Top, "optPosition_Top")
        Me.optPosition_Top.BackgroundImage = Nothing
        Me.optPosition_Top.Font = Nothing
        Me.optPosition_Top.Name = "optPosition_Top"
        Me.optPosition_Top.TabStop = True
        Me.Hint.SetToolTip(Me.optPosition_Top, resources.GetString("optPosition_Top.ToolTip"))
        Me.optPosition_Top.UseVisualStyleBackColor = True
        '
        'optPosition_Buttom
        '
        Me.optPosition_Buttom.AccessibleDescription = Nothing
        Me.optPosition_Buttom.AccessibleName = Nothing
        resources.ApplyResources(Me.optPosition_Buttom, "optPosition_Buttom")
        Me.optPosition_Buttom.BackgroundImage = Nothing
        Me.optPosition_Buttom.Font = Nothing
        Me.optPosition_Buttom.Name = "optPosition_Buttom"
        Me.optPosition_Buttom.TabStop = True
        Me.Hint.SetToolTip(Me.optPosition_Buttom, resources.GetString("optPosition_Buttom.ToolTip"))
        Me.optPosition_Buttom.UseVisualStyleBackColor = True
        '
        'tabPasteSpecial
        '
        Me.tabPasteSpecial.AccessibleDescription = Nothing
        Me.tabPasteSpecial.AccessibleName = Nothing
        resources.ApplyResources(Me.tabPasteSpecial, "tabPasteSpecial")
        Me.tabPasteSpecial.BackgroundImage = Nothing
        Me.tabPasteSpecial.Controls.Add(Me.TableLayoutPanel6)
        Me.tabPasteSpecial.Font = Nothing
        Me.tabPasteSpecial.Name = "tabPasteSpecial"
        Me.Hint.SetToolTip(Me.tabPasteSpecial, resources.GetString("tabPasteSpecial.ToolTip"))
        Me.tabPasteSpecial.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AccessibleDescription = Nothing
        Me.TableLayoutPanel6.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.BackgroundImage = Nothing
        Me.TableLayoutPanel6.Controls.Add(Me.chkfPasteAlignment, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.chkfPasteStyle, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel10, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.chkfPasteSelectPasteType, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.chkfPastePlacement, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.chkfPasteLink, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel8, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel12, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel13, 1, 5)
        Me.TableLayoutPanel6.Font = Nothing
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.Hint.SetToolTip(Me.TableLayoutPanel6, resources.GetString("TableLayoutPanel6.ToolTip"))
        '
        'chkfPasteAlignment
        '
        Me.chkfPasteAlignment.AccessibleDescription = Nothing
        Me.chkfPasteAlignment.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfPasteAlignment, "chkfPasteAlignment")
        Me.chkfPasteAlignment.BackgroundImage = Nothing
        Me.chkfPasteAlignment.Font = Nothing
        Me.chkfPasteAlignment.Name = "chkfPasteAlignment"
        Me.Hint.SetToolTip(Me.chkfPasteAlignment, resources.GetString("chkfPasteAlignment.ToolTip"))
        Me.chkfPasteAlignment.UseVisualStyleBackColor = True
        '
        'chkfPasteStyle
        '
        Me.chkfPasteStyle.AccessibleDescription = Nothing
        Me.chkfPasteStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfPasteStyle, "chkfPasteStyle")
        Me.chkfPasteStyle.BackgroundImage = Nothing
        Me.chkfPasteStyle.Font = Nothing
        Me.chkfPasteStyle.Name = "chkfPasteStyle"
        Me.Hint.SetToolTip(Me.chkfPasteStyle, resources.GetString("chkfPasteStyle.ToolTip"))
        Me.chkfPasteStyle.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AccessibleDescription = Nothing
        Me.TableLayoutPanel10.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel10, "TableLayoutPanel10")
        Me.TableLayoutPanel10.BackgroundImage = Nothing
        Me.TableLayoutPanel10.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel11, 1, 0)
        Me.TableLayoutPanel10.Font = Nothing
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.Hint.SetToolTip(Me.TableLayoutPanel10, resources.GetString("TableLayoutPanel10.ToolTip"))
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
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AccessibleDescription = Nothing
        Me.TableLayoutPanel11.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel11, "TableLayoutPanel11")
        Me.TableLayoutPanel11.BackgroundImage = Nothing
        Me.TableLayoutPanel11.Controls.Add(Me.optPasteLinked, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.optPasteUnLinked, 1, 0)
        Me.TableLayoutPanel11.Font = Nothing
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.Hint.SetToolTip(Me.TableLayoutPanel11, resources.GetString("TableLayoutPanel11.ToolTip"))
        '
        'optPasteLinked
        '
        Me.optPasteLinked.AccessibleDescription = Nothing
        Me.optPasteLinked.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteLinked, "optPasteLinked")
        Me.optPasteLinked.BackgroundImage = Nothing
        Me.optPasteLinked.Font = Nothing
        Me.optPasteLinked.Name = "optPasteLinked"
        Me.optPasteLinked.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteLinked, resources.GetString("optPasteLinked.ToolTip"))
        Me.optPasteLinked.UseVisualStyleBackColor = True
        '
        'optPasteUnLinked
        '
        Me.optPasteUnLinked.AccessibleDescription = Nothing
        Me.optPasteUnLinked.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteUnLinked, "optPasteUnLinked")
        Me.optPasteUnLinked.BackgroundImage = Nothing
        Me.optPasteUnLinked.Font = Nothing
        Me.optPasteUnLinked.Name = "optPasteUnLinked"
        Me.optPasteUnLinked.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteUnLinked, resources.GetString("optPasteUnLinked.ToolTip"))
        Me.optPasteUnLinked.UseVisualStyleBackColor = True
        '
        'chkfPasteSelectPasteType
        '
        Me.chkfPasteSelectPasteType.AccessibleDescription = Nothing
        Me.chkfPasteSelectPasteType.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfPasteSelectPasteType, "chkfPasteSelectPasteType")
        Me.chkfPasteSelectPasteType.BackgroundImage = Nothing
        Me.chkfPasteSelectPasteType.Font = Nothing
        Me.chkfPasteSelectPasteType.Name = "chkfPasteSelectPasteType"
        Me.Hint.SetToolTip(Me.chkfPasteSelectPasteType, resources.GetString("chkfPasteSelectPasteType.ToolTip"))
        Me.chkfPasteSelectPasteType.UseVisualStyleBackColor = True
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
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.Hint.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'chkfPastePlacement
        '
        Me.chkfPastePlacement.AccessibleDescription = Nothing
        Me.chkfPastePlacement.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfPastePlacement, "chkfPastePlacement")
        Me.chkfPastePlacement.BackgroundImage = Nothing
        Me.chkfPastePlacement.Font = Nothing
        Me.chkfPastePlacement.Name = "chkfPastePlacement"
        Me.Hint.SetToolTip(Me.chkfPastePlacement, resources.GetString("chkfPastePlacement.ToolTip"))
        Me.chkfPastePlacement.UseVisualStyleBackColor = True
        '
        'chkfPasteLink
        '
        Me.chkfPasteLink.AccessibleDescription = Nothing
        Me.chkfPasteLink.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfPasteLink, "chkfPasteLink")
        Me.chkfPasteLink.BackgroundImage = Nothing
        Me.chkfPasteLink.Font = Nothing
        Me.chkfPasteLink.Name = "chkfPasteLink"
        Me.Hint.SetToolTip(Me.chkfPasteLink, resources.GetString("chkfPasteLink.ToolTip"))
        Me.chkfPasteLink.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AccessibleDescription = Nothing
        Me.TableLayoutPanel7.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel7, "TableLayoutPanel7")
        Me.TableLayoutPanel7.BackgroundImage = Nothing
        Me.TableLayoutPanel7.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lstPasteSelectPasteType, 0, 1)
        Me.TableLayoutPanel7.Font = Nothing
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.Hint.SetToolTip(Me.TableLayoutPanel7, resources.GetString("TableLayoutPanel7.ToolTip"))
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
        'lstPasteSelectPasteType
        '
        Me.lstPasteSelectPasteType.AccessibleDescription = Nothing
        Me.lstPasteSelectPasteType.AccessibleName = Nothing
        resources.ApplyResources(Me.lstPasteSelectPasteType, "lstPasteSelectPasteType")
        Me.lstPasteSelectPasteType.BackgroundImage = Nothing
        Me.lstPasteSelectPasteType.Font = Nothing
        Me.lstPasteSelectPasteType.FormattingEnabled = True
        Me.lstPasteSelectPasteType.Name = "lstPasteSelectPasteType"
        Me.lstPasteSelectPasteType.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Hint.SetToolTip(Me.lstPasteSelectPasteType, resources.GetString("lstPasteSelectPasteType.ToolTip"))
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.AccessibleDescription = Nothing
        Me.TableLayoutPanel8.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel8, "TableLayoutPanel8")
        Me.TableLayoutPanel8.BackgroundImage = Nothing
        Me.TableLayoutPanel8.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel9, 1, 0)
        Me.TableLayoutPanel8.Font = Nothing
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.Hint.SetToolTip(Me.TableLayoutPanel8, resources.GetString("TableLayoutPanel8.ToolTip"))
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
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.AccessibleDescription = Nothing
        Me.TableLayoutPanel9.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel9, "TableLayoutPanel9")
        Me.TableLayoutPanel9.BackgroundImage = Nothing
        Me.TableLayoutPanel9.Controls.Add(Me.optPasteInline, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.optPasteFloatOverText, 1, 0)
        Me.TableLayoutPanel9.Font = Nothing
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.Hint.SetToolTip(Me.TableLayoutPanel9, resources.GetString("TableLayoutPanel9.ToolTip"))
        '
        'optPasteInline
        '
        Me.optPasteInline.AccessibleDescription = Nothing
        Me.optPasteInline.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteInline, "optPasteInline")
        Me.optPasteInline.BackgroundImage = Nothing
        Me.optPasteInline.Font = Nothing
        Me.optPasteInline.Name = "optPasteInline"
        Me.optPasteInline.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteInline, resources.GetString("optPasteInline.ToolTip"))
        Me.optPasteInline.UseVisualStyleBackColor = True
        '
        'optPasteFloatOverText
        '
        Me.optPasteFloatOverText.AccessibleDescription = Nothing
        Me.optPasteFloatOverText.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteFloatOverText, "optPasteFloatOverText")
        Me.optPasteFloatOverText.BackgroundImage = Nothing
        Me.optPasteFloatOverText.Font = Nothing
        Me.optPasteFloatOverText.Name = "optPasteFloatOverText"
        Me.optPasteFloatOverText.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteFloatOverText, resources.GetString("optPasteFloatOverText.ToolTip"))
        Me.optPasteFloatOverText.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.AccessibleDescription = Nothing
        Me.TableLayoutPanel12.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel12, "TableLayoutPanel12")
        Me.TableLayoutPanel12.BackgroundImage = Nothing
        Me.TableLayoutPanel12.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.cmbPasteStyle, 1, 0)
        Me.TableLayoutPanel12.Font = Nothing
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.Hint.SetToolTip(Me.TableLayoutPanel12, resources.GetString("TableLayoutPanel12.ToolTip"))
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
        'cmbPasteStyle
        '
        Me.cmbPasteStyle.AccessibleDescription = Nothing
        Me.cmbPasteStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbPasteStyle, "cmbPasteStyle")
        Me.cmbPasteStyle.BackgroundImage = Nothing
        Me.cmbPasteStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPasteStyle.Font = Nothing
        Me.cmbPasteStyle.FormattingEnabled = True
        Me.cmbPasteStyle.Name = "cmbPasteStyle"
        Me.Hint.SetToolTip(Me.cmbPasteStyle, resources.GetString("cmbPasteStyle.ToolTip"))
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.AccessibleDescription = Nothing
        Me.TableLayoutPanel13.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel13, "TableLayoutPanel13")
        Me.TableLayoutPanel13.BackgroundImage = Nothing
        Me.TableLayoutPanel13.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.TableLayoutPanel14, 1, 0)
        Me.TableLayoutPanel13.Font = Nothing
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.Hint.SetToolTip(Me.TableLayoutPanel13, resources.GetString("TableLayoutPanel13.ToolTip"))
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
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.AccessibleDescription = Nothing
        Me.TableLayoutPanel14.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel14, "TableLayoutPanel14")
        Me.TableLayoutPanel14.BackgroundImage = Nothing
        Me.TableLayoutPanel14.Controls.Add(Me.optPasteAlignLeft, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.optPasteAlignRight, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.optPasteAlignCenter, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.optPasteAlignNone, 3, 0)
        Me.TableLayoutPanel14.Font = Nothing
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.Hint.SetToolTip(Me.TableLayoutPanel14, resources.GetString("TableLayoutPanel14.ToolTip"))
        '
        'optPasteAlignLeft
        '
        Me.optPasteAlignLeft.AccessibleDescription = Nothing
        Me.optPasteAlignLeft.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteAlignLeft, "optPasteAlignLeft")
        Me.optPasteAlignLeft.BackgroundImage = Nothing
        Me.optPasteAlignLeft.Font = Nothing
        Me.optPasteAlignLeft.Name = "optPasteAlignLeft"
        Me.optPasteAlignLeft.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteAlignLeft, resources.GetString("optPasteAlignLeft.ToolTip"))
        Me.optPasteAlignLeft.UseVisualStyleBackColor = True
        '
        'optPasteAlignRight
        '
        Me.optPasteAlignRight.AccessibleDescription = Nothing
        Me.optPasteAlignRight.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteAlignRight, "optPasteAlignRight")
        Me.optPasteAlignRight.BackgroundImage = Nothing
        Me.optPasteAlignRight.Font = Nothing
        Me.optPasteAlignRight.Name = "optPasteAlignRight"
        Me.optPasteAlignRight.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteAlignRight, resources.GetString("optPasteAlignRight.ToolTip"))
        Me.optPasteAlignRight.UseVisualStyleBackColor = True
        '
        'optPasteAlignCenter
        '
        Me.optPasteAlignCenter.AccessibleDescription = Nothing
        Me.optPasteAlignCenter.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteAlignCenter, "optPasteAlignCenter")
        Me.optPasteAlignCenter.BackgroundImage = Nothing
        Me.optPasteAlignCenter.Font = Nothing
        Me.optPasteAlignCenter.Name = "optPasteAlignCenter"
        Me.optPasteAlignCenter.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteAlignCenter, resources.GetString("optPasteAlignCenter.ToolTip"))
        Me.optPasteAlignCenter.UseVisualStyleBackColor = True
        '
        'optPasteAlignNone
        '
        Me.optPasteAlignNone.AccessibleDescription = Nothing
        Me.optPasteAlignNone.AccessibleName = Nothing
        resources.ApplyResources(Me.optPasteAlignNone, "optPasteAlignNone")
        Me.optPasteAlignNone.BackgroundImage = Nothing
        Me.optPasteAlignNone.Font = Nothing
        Me.optPasteAlignNone.Name = "optPasteAlignNone"
        Me.optPasteAlignNone.TabStop = True
        Me.Hint.SetToolTip(Me.optPasteAlignNone, resources.GetString("optPasteAlignNone.ToolTip"))
        Me.optPasteAlignNone.UseVisualStyleBackColor = True
        '
        'tabInsertChart
        '
        Me.tabInsertChart.AccessibleDescription = Nothing
        Me.tabInsertChart.AccessibleName = Nothing
        resources.ApplyResources(Me.tabInsertChart, "tabInsertChart")
        Me.tabInsertChart.BackgroundImage = Nothing
        Me.tabInsertChart.Controls.Add(Me.TableLayoutPanel16)
        Me.tabInsertChart.Font = Nothing
        Me.tabInsertChart.Name = "tabInsertChart"
        Me.Hint.SetToolTip(Me.tabInsertChart, resources.GetString("tabInsertChart.ToolTip"))
        Me.tabInsertChart.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.AccessibleDescription = Nothing
        Me.TableLayoutPanel16.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel16, "TableLayoutPanel16")
        Me.TableLayoutPanel16.BackgroundImage = Nothing
        Me.TableLayoutPanel16.Controls.Add(Me.TableLayoutPanel19, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.tabInsertChartSetting, 0, 1)
        Me.TableLayoutPanel16.Font = Nothing
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.Hint.SetToolTip(Me.TableLayoutPanel16, resources.GetString("TableLayoutPanel16.ToolTip"))
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.AccessibleDescription = Nothing
        Me.TableLayoutPanel19.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel19, "TableLayoutPanel19")
        Me.TableLayoutPanel19.BackgroundImage = Nothing
        Me.TableLayoutPanel19.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel20, 1, 0)
        Me.TableLayoutPanel19.Font = Nothing
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.Hint.SetToolTip(Me.TableLayoutPanel19, resources.GetString("TableLayoutPanel19.ToolTip"))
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
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.AccessibleDescription = Nothing
        Me.TableLayoutPanel20.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel20, "TableLayoutPanel20")
        Me.TableLayoutPanel20.BackgroundImage = Nothing
        Me.TableLayoutPanel20.Controls.Add(Me.optType_Figure, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.optType_Table, 1, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.optType_All, 2, 0)
        Me.TableLayoutPanel20.Font = Nothing
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.Hint.SetToolTip(Me.TableLayoutPanel20, resources.GetString("TableLayoutPanel20.ToolTip"))
        '
        'optType_Figure
        '
        Me.optType_Figure.AccessibleDescription = Nothing
        Me.optType_Figure.AccessibleName = Nothing
        resources.ApplyResources(Me.optType_Figure, "optType_Figure")
        Me.optType_Figure.BackgroundImage = Nothing
        Me.optType_Figure.Checked = True
        Me.optType_Figure.Font = Nothing
        Me.optType_Figure.Name = "optType_Figure"
        Me.optType_Figure.TabStop = True
        Me.Hint.SetToolTip(Me.optType_Figure, resources.GetString("optType_Figure.ToolTip"))
        Me.optType_Figure.UseVisualStyleBackColor = True
        '
        'optType_Table
        '
        Me.optType_Table.AccessibleDescription = Nothing
        Me.optType_Table.AccessibleName = Nothing
        resources.ApplyResources(Me.optType_Table, "optType_Table")
        Me.optType_Table.BackgroundImage = Nothing
        Me.optType_Table.Font = Nothing
        Me.optType_Table.Name = "optType_Table"
        Me.optType_Table.TabStop = True
        Me.Hint.SetToolTip(Me.optType_Table, resources.GetString("optType_Table.ToolTip"))
        Me.optType_Table.UseVisualStyleBackColor = True
        '
        'optType_All
        '
        Me.optType_All.AccessibleDescription = Nothing
        Me.optType_All.AccessibleName = Nothing
        resources.ApplyResources(Me.optType_All, "optType_All")
        Me.optType_All.BackgroundImage = Nothing
        Me.optType_All.Font = Nothing
        Me.optType_All.Name = "optType_All"
        Me.optType_All.TabStop = True
        Me.Hint.SetToolTip(Me.optType_All, resources.GetString("optType_All.ToolTip"))
        Me.optType_All.UseVisualStyleBackColor = True
        '
        'tabInsertChartSetting
        '
        Me.tabInsertChartSetting.AccessibleDescription = Nothing
        Me.tabInsertChartSetting.AccessibleName = Nothing
        resources.ApplyResources(Me.tabInsertChartSetting, "tabInsertChartSetting")
        Me.tabInsertChartSetting.BackgroundImage = Nothing
        Me.tabInsertChartSetting.Controls.Add(Me.tabInsertFigure)
        Me.tabInsertChartSetting.Controls.Add(Me.tabInsertTable)
        Me.tabInsertChartSetting.Font = Nothing
        Me.tabInsertChartSetting.Name = "tabInsertChartSetting"
        Me.tabInsertChartSetting.SelectedIndex = 0
        Me.Hint.SetToolTip(Me.tabInsertChartSetting, resources.GetString("tabInsertChartSetting.ToolTip"))
        '
        'tabInsertFigure
        '
        Me.tabInsertFigure.AccessibleDescription = Nothing
        Me.tabInsertFigure.AccessibleName = Nothing
        resources.ApplyResources(Me.tabInsertFigure, "tabInsertFigure")
        Me.tabInsertFigure.BackgroundImage = Nothing
        Me.tabInsertFigure.Controls.Add(Me.TableLayoutPanel22)
        Me.tabInsertFigure.Font = Nothing
        Me.tabInsertFigure.Name = "tabInsertFigure"
        Me.Hint.SetToolTip(Me.tabInsertFigure, resources.GetString("tabInsertFigure.ToolTip"))
        Me.tabInsertFigure.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.AccessibleDescription = Nothing
        Me.TableLayoutPanel22.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel22, "TableLayoutPanel22")
        Me.TableLayoutPanel22.BackgroundImage = Nothing
        Me.TableLayoutPanel22.Controls.Add(Me.TableLayoutPanel23, 0, 0)
        Me.TableLayoutPanel22.Font = Nothing
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.Hint.SetToolTip(Me.TableLayoutPanel22, resources.GetString("TableLayoutPanel22.ToolTip"))
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.AccessibleDescription = Nothing
        Me.TableLayoutPanel23.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel23, "TableLayoutPanel23")
        Me.TableLayoutPanel23.BackgroundImage = Nothing
        Me.TableLayoutPanel23.Controls.Add(Me.chkfInsertAlignment, 0, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.chkfInsertStyle, 0, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label20, 1, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.chkfInsertPlacement, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.TableLayoutPanel26, 1, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.TableLayoutPanel28, 1, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.TableLayoutPanel29, 1, 3)
        Me.TableLayoutPanel23.Font = Nothing
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.Hint.SetToolTip(Me.TableLayoutPanel23, resources.GetString("TableLayoutPanel23.ToolTip"))
        '
        'chkfInsertAlignment
        '
        Me.chkfInsertAlignment.AccessibleDescription = Nothing
        Me.chkfInsertAlignment.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfInsertAlignment, "chkfInsertAlignment")
        Me.chkfInsertAlignment.BackgroundImage = Nothing
        Me.chkfInsertAlignment.Font = Nothing
        Me.chkfInsertAlignment.Name = "chkfInsertAlignment"
        Me.Hint.SetToolTip(Me.chkfInsertAlignment, resources.GetString("chkfInsertAlignment.ToolTip"))
        Me.chkfInsertAlignment.UseVisualStyleBackColor = True
        '
        'chkfInsertStyle
        '
        Me.chkfInsertStyle.AccessibleDescription = Nothing
        Me.chkfInsertStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfInsertStyle, "chkfInsertStyle")
        Me.chkfInsertStyle.BackgroundImage = Nothing
        Me.chkfInsertStyle.Font = Nothing
        Me.chkfInsertStyle.Name = "chkfInsertStyle"
        Me.Hint.SetToolTip(Me.chkfInsertStyle, resources.GetString("chkfInsertStyle.ToolTip"))
        Me.chkfInsertStyle.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        Me.Hint.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
        Me.Hint.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'chkfInsertPlacement
        '
        Me.chkfInsertPlacement.AccessibleDescription = Nothing
        Me.chkfInsertPlacement.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfInsertPlacement, "chkfInsertPlacement")
        Me.chkfInsertPlacement.BackgroundImage = Nothing
        Me.chkfInsertPlacement.Font = Nothing
        Me.chkfInsertPlacement.Name = "chkfInsertPlacement"
        Me.Hint.SetToolTip(Me.chkfInsertPlacement, resources.GetString("chkfInsertPlacement.ToolTip"))
        Me.chkfInsertPlacement.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.AccessibleDescription = Nothing
        Me.TableLayoutPanel26.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel26, "TableLayoutPanel26")
        Me.TableLayoutPanel26.BackgroundImage = Nothing
        Me.TableLayoutPanel26.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.TableLayoutPanel27, 1, 0)
        Me.TableLayoutPanel26.Font = Nothing
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.Hint.SetToolTip(Me.TableLayoutPanel26, resources.GetString("TableLayoutPanel26.ToolTip"))
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Font = Nothing
        Me.Label22.Name = "Label22"
        Me.Hint.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.AccessibleDescription = Nothing
        Me.TableLayoutPanel27.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel27, "TableLayoutPanel27")
        Me.TableLayoutPanel27.BackgroundImage = Nothing
        Me.TableLayoutPanel27.Controls.Add(Me.optInsertInline, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.optInsertFloatOverText, 1, 0)
        Me.TableLayoutPanel27.Font = Nothing
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.Hint.SetToolTip(Me.TableLayoutPanel27, resources.GetString("TableLayoutPanel27.ToolTip"))
        '
        'optInsertInline
        '
        Me.optInsertInline.AccessibleDescription = Nothing
        Me.optInsertInline.AccessibleName = Nothing
        resources.ApplyResources(Me.optInsertInline, "optInsertInline")
        Me.optInsertInline.BackgroundImage = Nothing
        Me.optInsertInline.Font = Nothing
        Me.optInsertInline.Name = "optInsertInline"
        Me.optInsertInline.TabStop = True
        Me.Hint.SetToolTip(Me.optInsertInline, resources.GetString("optInsertInline.ToolTip"))
        Me.optInsertInline.UseVisualStyleBackColor = True
        '
        'optInsertFloatOverText
        '
        Me.optInsertFloatOverText.AccessibleDescription = Nothing
        Me.optInsertFloatOverText.AccessibleName = Nothing
        resources.ApplyResources(Me.optInsertFloatOverText, "optInsertFloatOverText")
        Me.optInsertFloatOverText.BackgroundImage = Nothing
        Me.optInsertFloatOverText.Font = Nothing
        Me.optInsertFloatOverText.Name = "optInsertFloatOverText"
        Me.optInsertFloatOverText.TabStop = True
        Me.Hint.SetToolTip(Me.optInsertFloatOverText, resources.GetString("optInsertFloatOverText.ToolTip"))
        Me.optInsertFloatOverText.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.AccessibleDescription = Nothing
        Me.TableLayoutPanel28.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel28, "TableLayoutPanel28")
        Me.TableLayoutPanel28.BackgroundImage = Nothing
        Me.TableLayoutPanel28.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.cmbInsertStyle, 1, 0)
        Me.TableLayoutPanel28.Font = Nothing
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.Hint.SetToolTip(Me.TableLayoutPanel28, resources.GetString("TableLayoutPanel28.ToolTip"))
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        Me.Hint.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'cmbInsertStyle
        '
        Me.cmbInsertStyle.AccessibleDescription = Nothing
        Me.cmbInsertStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbInsertStyle, "cmbInsertStyle")
        Me.cmbInsertStyle.BackgroundImage = Nothing
        Me.cmbInsertStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInsertStyle.Font = Nothing
        Me.cmbInsertStyle.FormattingEnabled = True
        Me.cmbInsertStyle.Name = "cmbInsertStyle"
        Me.Hint.SetToolTip(Me.cmbInsertStyle, resources.GetString("cmbInsertStyle.ToolTip"))
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.AccessibleDescription = Nothing
        Me.TableLayoutPanel29.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel29, "TableLayoutPanel29")
        Me.TableLayoutPanel29.BackgroundImage = Nothing
        Me.TableLayoutPanel29.Controls.Add(Me.Label24, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel30, 1, 0)
        Me.TableLayoutPanel29.Font = Nothing
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.Hint.SetToolTip(Me.TableLayoutPanel29, resources.GetString("TableLayoutPanel29.ToolTip"))
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Font = Nothing
        Me.Label24.Name = "Label24"
        Me.Hint.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.AccessibleDescription = Nothing
        Me.TableLayoutPanel30.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel30, "TableLayoutPanel30")
        Me.TableLayoutPanel30.BackgroundImage = Nothing
        Me.TableLayoutPanel30.Controls.Add(Me.optInsertAlignLeft, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.optInsertAlignRight, 2, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.optInsertAlignCenter, 1, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.optInsertAlignNone, 3, 0)
        Me.TableLayoutPanel30.Font = Nothing
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.Hint.SetToolTip(Me.TableLayoutPanel30, resources.GetString("TableLayoutPanel30.ToolTip"))
        '
        'optInsertAlignLeft
        '
        Me.optInsertAlignLeft.AccessibleDescription = Nothing
        Me.optInsertAlignLeft.AccessibleName = Nothing
        resources.ApplyResources(Me.optInsertAlignLeft, "optInsertAlignLeft")
        Me.optInsertAlignLeft.BackgroundImage = Nothing
        Me.optInsertAlignLeft.Font = Nothing
        Me.optInsertAlignLeft.Name = "optInsertAlignLeft"
        Me.optInsertAlignLeft.TabStop = True
        Me.Hint.SetToolTip(Me.optInsertAlignLeft, resources.GetString("optInsertAlignLeft.ToolTip"))
        Me.optInsertAlignLeft.UseVisualStyleBackColor = True
        '
        'optInsertAlignRight
        '
        Me.optInsertAlignRight.AccessibleDescription = Nothing
        Me.optInsertAlignRight.AccessibleName = Nothing
        resources.ApplyResources(Me.optInsertAlignRight, "optInsertAlignRight")
        Me.optInsertAlignRight.BackgroundImage = Nothing
        Me.optInsertAlignRight.Font = Nothing
        Me.optInsertAlignRight.Name = "optInsertAlignRight"
        Me.optInsertAlignRight.TabStop = True
        Me.Hint.SetToolTip(Me.optInsertAlignRight, resources.GetString("optInsertAlignRight.ToolTip"))
        Me.optInsertAlignRight.UseVisualStyleBackColor = True
        '
        'optInsertAlignCenter
        '
        Me.optInsertAlignCenter.AccessibleDescription = Nothing
        Me.optInsertAlignCenter.AccessibleName = Nothing
        resources.ApplyResources(Me.optInsertAlignCenter, "optInsertAlignCenter")
        Me.optInsertAlignCenter.BackgroundImage = Nothing
        Me.optInsertAlignCenter.Font = Nothing
        Me.optInsertAlignCenter.Name = "optInsertAlignCenter"
        Me.optInsertAlignCenter.TabStop = True
        Me.Hint.SetToolTip(Me.optInsertAlignCenter, resources.GetString("optInsertAlignCenter.ToolTip"))
        Me.optInsertAlignCenter.UseVisualStyleBackColor = True
        '
        'optInsertAlignNone
        '
        Me.optInsertAlignNone.AccessibleDescription = Nothing
        Me.optInsertAlignNone.AccessibleName = Nothing
        resources.ApplyResources(Me.optInsertAlignNone, "optInsertAlignNone")
        Me.optInsertAlignNone.BackgroundImage = Nothing
        Me.optInsertAlignNone.Font = Nothing
        Me.optInsertAlignNone.Name = "optInsertAlignNone"
        Me.optInsertAlignNone.TabStop = True
        Me.Hint.SetToolTip(Me.optInsertAlignNone, resources.GetString("optInsertAlignNone.ToolTip"))
        Me.optInsertAlignNone.UseVisualStyleBackColor = True
        '
        'tabInsertTable
        '
        Me.tabInsertTable.AccessibleDescription = Nothing
        Me.tabInsertTable.AccessibleName = Nothing
        resources.ApplyResources(Me.tabInsertTable, "tabInsertTable")
        Me.tabInsertTable.BackgroundImage = Nothing
        Me.tabInsertTable.Controls.Add(Me.TableLayoutPanel15)
        Me.tabInsertTable.Font = Nothing
        Me.tabInsertTable.Name = "tabInsertTable"
        Me.Hint.SetToolTip(Me.tabInsertTable, resources.GetString("tabInsertTable.ToolTip"))
        Me.tabInsertTable.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.AccessibleDescription = Nothing
        Me.TableLayoutPanel15.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel15, "TableLayoutPanel15")
        Me.TableLayoutPanel15.BackgroundImage = Nothing
        Me.TableLayoutPanel15.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label17, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel21, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.chkfSelectGallaryName, 1, 1)
        Me.TableLayoutPanel15.Font = Nothing
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.Hint.SetToolTip(Me.TableLayoutPanel15, resources.GetString("TableLayoutPanel15.ToolTip"))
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
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        Me.Hint.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.AccessibleDescription = Nothing
        Me.TableLayoutPanel21.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel21, "TableLayoutPanel21")
        Me.TableLayoutPanel21.BackgroundImage = Nothing
        Me.TableLayoutPanel21.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.lvSelectGallaryName, 0, 1)
        Me.TableLayoutPanel21.Font = Nothing
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.Hint.SetToolTip(Me.TableLayoutPanel21, resources.GetString("TableLayoutPanel21.ToolTip"))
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
        'lvSelectGallaryName
        '
        Me.lvSelectGallaryName.AccessibleDescription = Nothing
        Me.lvSelectGallaryName.AccessibleName = Nothing
        resources.ApplyResources(Me.lvSelectGallaryName, "lvSelectGallaryName")
        Me.lvSelectGallaryName.BackgroundImage = Nothing
        Me.lvSelectGallaryName.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvSelectGallaryName.Font = Nothing
        Me.lvSelectGallaryName.FullRowSelect = True
        Me.lvSelectGallaryName.HideSelection = False
        Me.lvSelectGallaryName.Name = "lvSelectGallaryName"
        Me.Hint.SetToolTip(Me.lvSelectGallaryName, resources.GetString("lvSelectGallaryName.ToolTip"))
        Me.lvSelectGallaryName.UseCompatibleStateImageBehavior = False
        Me.lvSelectGallaryName.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'chkfSelectGallaryName
        '
        Me.chkfSelectGallaryName.AccessibleDescription = Nothing
        Me.chkfSelectGallaryName.AccessibleName = Nothing
        resources.ApplyResources(Me.chkfSelectGallaryName, "chkfSelectGallaryName")
        Me.chkfSelectGallaryName.BackgroundImage = Nothing
        Me.chkfSelectGallaryName.Font = Nothing
        Me.chkfSelectGallaryName.Name = "chkfSelectGallaryName"
        Me.Hint.SetToolTip(Me.chkfSelectGallaryName, resources.GetString("chkfSelectGallaryName.ToolTip"))
        Me.chkfSelectGallaryName.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.AccessibleDescription = Nothing
        Me.TableLayoutPanel17.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel17, "TableLayoutPanel17")
        Me.TableLayoutPanel17.BackgroundImage = Nothing
        Me.TableLayoutPanel17.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel17.Font = Nothing
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.Hint.SetToolTip(Me.TableLayoutPanel17, resources.GetString("TableLayoutPanel17.ToolTip"))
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
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.AccessibleDescription = Nothing
        Me.TableLayoutPanel18.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel18, "TableLayoutPanel18")
        Me.TableLayoutPanel18.BackgroundImage = Nothing
        Me.TableLayoutPanel18.Controls.Add(Me.RadioButton1, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.RadioButton2, 1, 0)
        Me.TableLayoutPanel18.Font = Nothing
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.Hint.SetToolTip(Me.TableLayoutPanel18, resources.GetString("TableLayoutPanel18.ToolTip"))
        '
        'RadioButton1
        '
        Me.RadioButton1.AccessibleDescription = Nothing
        Me.RadioButton1.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.BackgroundImage = Nothing
        Me.RadioButton1.Font = Nothing
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.Hint.SetToolTip(Me.RadioButton1, resources.GetString("RadioButton1.ToolTip"))
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AccessibleDescription = Nothing
        Me.RadioButton2.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.BackgroundImage = Nothing
        Me.RadioButton2.Font = Nothing
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabStop = True
        Me.Hint.SetToolTip(Me.RadioButton2, resources.GetString("RadioButton2.ToolTip"))
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'tlpInsertTableSetting
        '
        Me.tlpInsertTableSetting.AccessibleDescription = Nothing
        Me.tlpInsertTableSetting.AccessibleName = Nothing
        resources.ApplyResources(Me.tlpInsertTableSetting, "tlpInsertTableSetting")
        Me.tlpInsertTableSetting.BackgroundImage = Nothing
        Me.tlpInsertTableSetting.Controls.Add(Me.Label12, 0, 0)
        Me.tlpInsertTableSetting.Font = Nothing
        Me.tlpInsertTableSetting.Name = "tlpInsertTableSetting"
        Me.Hint.SetToolTip(Me.tlpInsertTableSetting, resources.GetString("tlpInsertTableSetting.ToolTip"))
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
        'clmGallaryName
        '
        resources.ApplyResources(Me.clmGallaryName, "clmGallaryName")
        '
        'clmDetail
        '
        resources.ApplyResources(Me.clmDetail, "clmDetail")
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
        'frmInsertPasteChartEditor
        '
        Me.AcceptButton = Me.cmdOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.tabInsertPasteChart)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = Nothing
        Me.Name = "frmInsertPasteChartEditor"
        Me.ShowInTaskbar = False
        Me.Hint.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabInsertPasteChart.ResumeLayout(False)
        Me.tabInsertTitle.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.tabPasteSpecial.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.tabInsertChart.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel20.PerformLayout()
        Me.tabInsertChartSetting.ResumeLayout(False)
        Me.tabInsertFigure.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel26.PerformLayout()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel27.PerformLayout()
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.TableLayoutPanel28.PerformLayout()
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.TableLayoutPanel29.PerformLayout()
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.TableLayoutPanel30.PerformLayout()
        Me.tabInsertTable.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.tlpInsertTableSetting.ResumeLayout(False)
        Me.tlpInsertTableSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tabInsertPasteChart As System.Windows.Forms.TabControl
    Friend WithEvents tabInsertTitle As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkfInsert As System.Windows.Forms.CheckBox
    Friend WithEvents chkInsert As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkfPosition As System.Windows.Forms.CheckBox
    Friend WithEvents chkfSelectChartStyle As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optPosition_Top As System.Windows.Forms.RadioButton
    Friend WithEvents optPosition_Buttom As System.Windows.Forms.RadioButton
    Friend WithEvents tabPasteSpecial As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkfPasteSelectPasteType As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkfPastePlacement As System.Windows.Forms.CheckBox
    Friend WithEvents chkfPasteLink As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lstPasteSelectPasteType As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optPasteInline As System.Windows.Forms.RadioButton
    Friend WithEvents optPasteFloatOverText As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optPasteLinked As System.Windows.Forms.RadioButton
    Friend WithEvents optPasteUnLinked As System.Windows.Forms.RadioButton
    Friend WithEvents chkfPasteStyle As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbPasteStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkfPasteAlignment As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optPasteAlignLeft As System.Windows.Forms.RadioButton
    Friend WithEvents optPasteAlignCenter As System.Windows.Forms.RadioButton
    Friend WithEvents optPasteAlignNone As System.Windows.Forms.RadioButton
    Friend WithEvents optPasteAlignRight As System.Windows.Forms.RadioButton
    Friend WithEvents tabInsertChart As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents lvSelectChartStyle As System.Windows.Forms.ListView
    Friend WithEvents clmStyleName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmButtonName As System.Windows.Forms.ColumnHeader
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optType_Figure As System.Windows.Forms.RadioButton
    Friend WithEvents optType_Table As System.Windows.Forms.RadioButton
    Friend WithEvents optType_All As System.Windows.Forms.RadioButton
    Friend WithEvents chkfSelectGallaryName As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabInsertChartSetting As System.Windows.Forms.TabControl
    Friend WithEvents tabInsertTable As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tlpInsertTableSetting As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents clmGallaryName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDetail As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSelectGallaryName As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabInsertFigure As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkfInsertAlignment As System.Windows.Forms.CheckBox
    Friend WithEvents chkfInsertStyle As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chkfInsertPlacement As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel26 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel27 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optInsertInline As System.Windows.Forms.RadioButton
    Friend WithEvents optInsertFloatOverText As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbInsertStyle As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel29 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel30 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optInsertAlignLeft As System.Windows.Forms.RadioButton
    Friend WithEvents optInsertAlignRight As System.Windows.Forms.RadioButton
    Friend WithEvents optInsertAlignCenter As System.Windows.Forms.RadioButton
    Friend WithEvents optInsertAlignNone As System.Windows.Forms.RadioButton
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
End Class
