' Implements a Windows Forms dialog for editing chart insert and paste settings, filled from the
' active Word document. The constructor loads the chart styles it is given, a fixed list of twelve
' paste formats, the document's style names and the names of the attached template's table
' building blocks. Each setting is exposed as a property that reads or writes one control. Four
' composite properties (sInsertTitle, sPasteSpecial, sInsertFigure, sInsertTable) copy groups of
' those values into or out of TF_InsertPasteChart setting objects. The caller should set Type
' before showing the form, because it removes one tab and fixes which checks the OK button runs.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.Office.Interop.Word
Public Class frmInsertPasteChartEditor

    ''' <summary>
    ''' These resource strings are both the list box's display text and the keys the SelectPasteType
    ''' getter matches selected items against, so a selected item is recognised only if its text
    ''' equals one of these fields.
    ''' </summary>
    Public PasteType_OfficeObject As String = My.Resources.AP_Message.String363
    Public PasteType_RichText As String = My.Resources.AP_Message.String364
    Public PasteType_Text As String = My.Resources.AP_Message.String365
    Public PasteType_WindowsMetaFile As String = My.Resources.AP_Message.String366
    Public PasteType_EnhancedMetaFile As String = My.Resources.AP_Message.String367
    Public PasteType_HTML As String = My.Resources.AP_Message.String368
    Public PasteType_UnicodeText As String = My.Resources.AP_Message.String369
    Public PasteType_Bitmap As String = My.Resources.AP_Message.String370
    Public PasteType_GIF As String = My.Resources.AP_Message.String371
    Public PasteType_PNG As String = My.Resources.AP_Message.String372
    Public PasteType_JPEG As String = My.Resources.AP_Message.String373
    Public PasteType_OfficeGraphic As String = My.Resources.AP_Message.String374


    ''' <summary>
    ''' Set only by the Type setter and read by cmdOK_Click to choose which validation runs; if Type
    ''' is never set it keeps the enum's default value.
    ''' </summary>
    Dim pType As TF_InsertPasteChart.InsertPasteChartType

    ''' <summary>
    ''' Reads wdApp.ActiveDocument for its styles and attached template, so a document must be open
    ''' when the form is constructed.
    ''' </summary>
    Public Sub New(ByVal ChartStyle As List(Of TF_ChartStyle))

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Each row shows the style name plus its ribbon button name, and keeps the TF_ChartStyle
        ' object itself in Tag so SelectChartStyle can return the original objects.
        Dim aItem As ListViewItem
        For Each cs As TF_ChartStyle In ChartStyle
            aItem = New ListViewItem(cs.StyleName)
            aItem.SubItems.Add(cs.Get_RibbonButtonName)
            aItem.Tag = cs
            Me.lvSelectChartStyle.Items.Add(aItem)
        Next

        ' The SelectPasteType setter uses an enum value's number as the item index, so this add
        ' order decides which entry each PasteSpecial_PasteType value selects.
        Me.lstPasteSelectPasteType.Items.Add(PasteType_OfficeObject)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_RichText)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_Text)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_WindowsMetaFile)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_EnhancedMetaFile)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_HTML)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_UnicodeText)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_Bitmap)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_GIF)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_PNG)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_JPEG)
        Me.lstPasteSelectPasteType.Items.Add(PasteType_OfficeGraphic)

        ' Only the paste combo gets a leading blank entry, so a blank paste style can be picked
        ' from the list; the insert combo holds document style names only.
        Me.cmbPasteStyle.Items.Add("")
        ' Each style's localized name goes into both combos, so PasteStyle and InsertStyle return
        ' names as they appear in this document's language.
        For Each s As Style In wdApp.ActiveDocument.Styles
            Me.cmbPasteStyle.Items.Add(s.NameLocal)
            Me.cmbInsertStyle.Items.Add(s.NameLocal)
        Next

        ' Only table-type building blocks from the attached template are listed; Word collections
        ' are 1-based, hence the loops from 1 to Count.
        Dim aBuildingBlockTypes As BuildingBlockType = wdApp.ActiveDocument.AttachedTemplate.BuildingBlockTypes(WdBuildingBlockTypes.wdTypeTables)
        For cat2Ind As Integer = 1 To aBuildingBlockTypes.Categories.Count
            Dim aItem2 As ListViewItem
            Dim aBuildingBlocks As BuildingBlocks = aBuildingBlockTypes.Categories(cat2Ind).BuildingBlocks
            For BB2Ind As Integer = 1 To aBuildingBlocks.Count
                ' Rows carry only the name and description, with no Tag, so SelectGallaryName
                ' reads and matches rows by their text; a name used in two categories appears
                ' twice.
                aItem2 = New ListViewItem(aBuildingBlocks.Item(BB2Ind).Name)
                aItem2.SubItems.Add(aBuildingBlocks.Item(BB2Ind).Description)
                Me.lvSelectGallaryName.Items.Add(aItem2)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The getter builds a new setting object on each call, so later edits on the form do not
    ''' change an object already returned.
    ''' </summary>
    Public Property sInsertTitle As TF_InsertPasteChart.InsertTitle_Setting
        Get
            Dim aSetting As New TF_InsertPasteChart.InsertTitle_Setting
            With aSetting
                .Insert = Me.Insert
                .Position = Me.Position
                .SelectChartStyle = Me.SelectChartStyle
                .Enabled = New TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Enabled
                With .Enabled
                    .fInsert = Me.fInsert
                    .fPosition = Me.fPosition
                    .fSelectChartStyle = Me.fSelectChartStyle
                End With
            End With
            Return aSetting
        End Get
        Set(ByVal value As TF_InsertPasteChart.InsertTitle_Setting)
            ' Applying SelectChartStyle here only adds selections and does not clear ones already
            ' made on the list.
            With value
                Me.Insert = .Insert
                Me.Position = .Position
                Me.SelectChartStyle = .SelectChartStyle
                With .Enabled
                    Me.fInsert = .fInsert
                    Me.fPosition = .fPosition
                    Me.fSelectChartStyle = .fSelectChartStyle
                End With
            End With
        End Set
    End Property

    ''' <summary>
    ''' Gathers the paste type list, placement, link, style and alignment with their five flag check
    ''' boxes into one PasteSpecial_Setting.
    ''' </summary>
    Public Property sPasteSpecial As TF_InsertPasteChart.PasteSpecial_Setting
        Get
            Dim aSetting As New TF_InsertPasteChart.PasteSpecial_Setting
            With aSetting
                .SelectPasteType = Me.SelectPasteType
                .Placement = Me.PastePlacement
                .Link = Me.PasteLink
                .Style = Me.PasteStyle
                .Alignment = Me.PasteAlignment
                .Enabled = New TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Enabled
                With .Enabled
                    .fSelectPasteType = Me.fSelectPasteType
                    .fPlacement = Me.fPastePlacement
                    .fLink = Me.fPasteLink
                    .fStyle = Me.fPasteStyle
                    .fAlignment = Me.fPasteAlignment
                End With
            End With
            Return aSetting
        End Get
        Set(ByVal value As TF_InsertPasteChart.PasteSpecial_Setting)
            With value
                Me.SelectPasteType = .SelectPasteType
                Me.PastePlacement = .Placement
                Me.PasteLink = .Link
                Me.PasteStyle = .Style
                Me.PasteAlignment = .Alignment
                With .Enabled
                    Me.fSelectPasteType = .fSelectPasteType
                    Me.fPastePlacement = .fPlacement
                    Me.fPasteLink = .fLink
                    Me.fPasteStyle = .fStyle
                    Me.fPasteAlignment = .fAlignment
                End With
            End With
        End Set
    End Property

    ''' <summary>
    ''' Enabled is given a PasteSpecial_Enabled object, of which only the placement, style and
    ''' alignment flags are set here; its paste-type and link flags keep their defaults.
    ''' </summary>
    Public Property sInsertFigure As TF_InsertPasteChart.InsertFigure_Setting
        Get
            Dim aSetting As New TF_InsertPasteChart.InsertFigure_Setting
            With aSetting
                .Placement = Me.InsertPlacement
                .Style = Me.InsertStyle
                .Alignment = Me.InsertAlignment
                .Enabled = New TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Enabled
                With .Enabled
                    .fPlacement = Me.fInsertPlacement
                    .fStyle = Me.fInsertStyle
                    .fAlignment = Me.fInsertAlignment
                End With
            End With
            Return aSetting
        End Get
        Set(ByVal value As TF_InsertPasteChart.InsertFigure_Setting)
            With value
                Me.InsertPlacement = .Placement
                Me.InsertStyle = .Style
                Me.InsertAlignment = .Alignment
                With .Enabled
                    Me.fInsertPlacement = .fPlacement
                    Me.fInsertStyle = .fStyle
                    Me.fInsertAlignment = .fAlignment
                End With
            End With
        End Set
    End Property

    ''' <summary>
    ''' Wraps only the gallery name selection and its flag check box.
    ''' </summary>
    Public Property sInsertTable As TF_InsertPasteChart.InsertTable_Setting
        Get
            Dim aSetting As New TF_InsertPasteChart.InsertTable_Setting
            With aSetting
                .SelectGallaryName = Me.SelectGallaryName
                .Enabled = New TF_InsertPasteChart.InsertTable_Setting.InsertTable_Enabled
                With .Enabled
                    .fSelectGallaryName = Me.fSelectGallaryName
                End With
            End With
            Return aSetting
        End Get
        Set(ByVal value As TF_InsertPasteChart.InsertTable_Setting)
            With value
                Me.SelectGallaryName = .SelectGallaryName
                With .Enabled
                    Me.fSelectGallaryName = .fSelectGallaryName
                End With
            End With
        End Set
    End Property

    ''' <summary>
    ''' Insert removes the paste special tab and Paste removes the insert chart tab; any other value
    ''' removes neither, and setting it twice with both values leaves both pages gone.
    ''' </summary>
    Public WriteOnly Property Type As TF_InsertPasteChart.InsertPasteChartType
        Set(ByVal value As TF_InsertPasteChart.InsertPasteChartType)
            pType = value
            Select Case pType
                Case TF_InsertPasteChart.InsertPasteChartType.InsertPasteChartType_Insert
                    Me.tabInsertPasteChart.TabPages.Remove(Me.tabPasteSpecial)
                Case TF_InsertPasteChart.InsertPasteChartType.InsertPasteChartType_Paste
                    Me.tabInsertPasteChart.TabPages.Remove(Me.tabInsertChart)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' If no option button is checked the getter ends without Return and yields the enum's default
    ''' value.
    ''' </summary>
    Public Property InsertType As TF_InsertPasteChart.InsertPssteChart_InsertType
        Get
            If Me.optType_Figure.Checked = True Then
                Return TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_Figure
            ElseIf Me.optType_Table.Checked = True Then
                Return TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_Table
            ElseIf Me.optType_All.Checked = True Then
                Return TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_All
            End If
        End Get
        Set(ByVal value As TF_InsertPasteChart.InsertPssteChart_InsertType)
            ' Checking an option button here also runs its CheckedChanged handler, which enables
            ' or disables the figure and table tabs.
            Select Case value
                Case TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_Figure
                    Me.optType_Figure.Checked = True
                Case TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_Table
                    Me.optType_Table.Checked = True
                Case TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_All
                    Me.optType_All.Checked = True
            End Select
        End Set
    End Property

    Public Property fInsert As Boolean
        Get
            Return Me.chkfInsert.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfInsert.Checked = value
        End Set
    End Property

    Public Property fPosition As Boolean
        Get
            Return Me.chkfPosition.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfPosition.Checked = value
        End Set
    End Property

    Public Property fSelectChartStyle As Boolean
        Get
            Return Me.chkfSelectChartStyle.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfSelectChartStyle.Checked = value
        End Set
    End Property

    Public Property Insert As Boolean
        Get
            Return Me.chkInsert.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkInsert.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' As with InsertType, the getter yields the enum's default value when neither position button
    ''' is checked.
    ''' </summary>
    Public Property Position As TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position
        Get
            If Me.optPosition_Top.Checked = True Then
                Return TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Top
            ElseIf Me.optPosition_Buttom.Checked = True Then
                Return TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Bottom
            End If
        End Get
        Set(ByVal value As TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position)
            Select Case value
                Case TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Top
                    Me.optPosition_Top.Checked = True
                Case TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Bottom
                    Me.optPosition_Buttom.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the Tag objects of the selected rows, so an empty selection gives an
    ''' empty list.
    ''' </summary>
    Public Property SelectChartStyle As List(Of TF_ChartStyle)
        Get
            Dim aCSs As New List(Of TF_ChartStyle)
            For Each i As ListViewItem In Me.lvSelectChartStyle.SelectedItems
                aCSs.Add(i.Tag)
            Next
            Return aCSs
        End Get
        Set(ByVal value As List(Of TF_ChartStyle))
            ' Each wanted style selects the first row whose Tag Equals it; styles with no matching
            ' row are ignored, and rows already selected stay selected.
            For Each cs As TF_ChartStyle In value
                For Each i As ListViewItem In Me.lvSelectChartStyle.Items
                    If cs.Equals(CType(i.Tag, TF_ChartStyle)) = True Then
                        i.Selected = True
                        Exit For
                    End If
                Next
            Next
        End Set
    End Property

    Public Property fSelectPasteType As Boolean
        Get
            Return Me.chkfPasteSelectPasteType.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfPasteSelectPasteType.Checked = value
        End Set
    End Property

    Public Property fPastePlacement As Boolean
        Get
            Return Me.chkfPastePlacement.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfPastePlacement.Checked = value
        End Set
    End Property

    Public Property fPasteLink As Boolean
        Get
            Return Me.chkfPasteLink.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfPasteLink.Checked = value
        End Set
    End Property

    Public Property fPasteStyle As Boolean
        Get
            Return Me.chkfPasteStyle.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfPasteStyle.Checked = value
        End Set
    End Property

    Public Property fPasteAlignment As Boolean
        Get
            Return Me.chkfPasteAlignment.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfPasteAlignment.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Maps each selected display string back to its enum member by text comparison; a selected
    ''' item whose text matches no field is left out of the result.
    ''' </summary>
    Public Property SelectPasteType As List(Of TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType)
        Get
            Dim aList As New List(Of TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType)
            For Each i As String In Me.lstPasteSelectPasteType.SelectedItems
                Select Case i
                    Case PasteType_OfficeObject
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_OfficeObject)
                    Case PasteType_RichText
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_RichText)
                    Case PasteType_Text
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_Text)
                    Case PasteType_WindowsMetaFile
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_WindowsMetaFile)
                    Case PasteType_EnhancedMetaFile
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_EnhancedMetaFile)
                    Case PasteType_HTML
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_HTML)
                    Case PasteType_UnicodeText
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_UnicodeText)
                    Case PasteType_Bitmap
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_Bitmap)
                    Case PasteType_GIF
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_GIF)
                    Case PasteType_PNG
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_PNG)
                    Case PasteType_JPEG
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_JPEG)
                    Case PasteType_OfficeGraphic
                        aList.Add(TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_OfficeGraphic)
                End Select
            Next
            Return aList
        End Get
        Set(ByVal value As List(Of TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType))
            ' Selects Items at the enum's numeric value, e.g. a value of 2 selects the third entry
            ' added in the constructor; a value at or past the item count throws
            ' ArgumentOutOfRangeException.
            For Each i As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType In value
                Me.lstPasteSelectPasteType.SelectedItems.Add(Me.lstPasteSelectPasteType.Items(i))
            Next
        End Set
    End Property

    ''' <summary>
    ''' Only inline and float-over-text are handled; other WdOLEPlacement values leave the buttons
    ''' unchanged, and the getter gives the enum default when neither is checked.
    ''' </summary>
    Public Property PastePlacement As Microsoft.Office.Interop.Word.WdOLEPlacement
        Get
            If Me.optPasteInline.Checked = True Then
                Return WdOLEPlacement.wdInLine
            ElseIf Me.optPasteFloatOverText.Checked = True Then
                Return WdOLEPlacement.wdFloatOverText
            End If
        End Get
        Set(ByVal value As Microsoft.Office.Interop.Word.WdOLEPlacement)
            Select Case value
                Case WdOLEPlacement.wdInLine
                    Me.optPasteInline.Checked = True
                Case WdOLEPlacement.wdFloatOverText
                    Me.optPasteFloatOverText.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The getter reads only the linked button, so False means either the unlinked button is
    ''' checked or neither is.
    ''' </summary>
    Public Property PasteLink As Boolean
        Get
            Return Me.optPasteLinked.Checked
        End Get
        Set(ByVal value As Boolean)
            If value = False Then
                Me.optPasteUnLinked.Checked = True
            ElseIf value = True Then
                Me.optPasteLinked.Checked = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both "no selection" (index -1) and the paste combo's blank first entry read back as an empty
    ''' string.
    ''' </summary>
    Public Property PasteStyle As String
        Get
            If Me.cmbPasteStyle.SelectedIndex = -1 Then Return "" Else Return Me.cmbPasteStyle.Items(Me.cmbPasteStyle.SelectedIndex).ToString
        End Get
        Set(ByVal value As String)
            ' The setter selects the item equal to the given name.
            Me.cmbPasteStyle.SelectedItem = value
        End Set
    End Property

    ''' <summary>
    ''' Any value outside the four alignments leaves the buttons as they are.
    ''' </summary>
    Public Property PasteAlignment As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment
        Get
            If Me.optPasteAlignLeft.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
            ElseIf Me.optPasteAlignCenter.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
            ElseIf Me.optPasteAlignRight.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
            ElseIf Me.optPasteAlignNone.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_None
            End If
        End Get
        Set(ByVal value As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment)
            Select Case value
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                    Me.optPasteAlignLeft.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                    Me.optPasteAlignCenter.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                    Me.optPasteAlignRight.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_None
                    Me.optPasteAlignNone.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Flag check boxes for the insert figure settings, read and written as plain Booleans.
    ''' </summary>
    Public Property fInsertPlacement As Boolean
        Get
            Return Me.chkfInsertPlacement.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfInsertPlacement.Checked = value
        End Set
    End Property

    Public Property fInsertStyle As Boolean
        Get
            Return Me.chkfInsertStyle.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfInsertStyle.Checked = value
        End Set
    End Property

    Public Property fInsertAlignment As Boolean
        Get
            Return Me.chkfInsertAlignment.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfInsertAlignment.Checked = value
        End Set
    End Property

    Public Property InsertPlacement As Microsoft.Office.Interop.Word.WdOLEPlacement
        Get
            If Me.optInsertInline.Checked = True Then
                Return WdOLEPlacement.wdInLine
            ElseIf Me.optInsertFloatOverText.Checked = True Then
                Return WdOLEPlacement.wdFloatOverText
            End If
        End Get
        Set(ByVal value As Microsoft.Office.Interop.Word.WdOLEPlacement)
            Select Case value
                Case WdOLEPlacement.wdInLine
                    Me.optInsertInline.Checked = True
                Case WdOLEPlacement.wdFloatOverText
                    Me.optInsertFloatOverText.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The insert combo has no blank entry, so an empty string comes back only when nothing is
    ''' selected (index -1).
    ''' </summary>
    Public Property InsertStyle As String
        Get
            If Me.cmbInsertStyle.SelectedIndex = -1 Then Return "" Else Return Me.cmbInsertStyle.Items(Me.cmbInsertStyle.SelectedIndex).ToString
        End Get
        Set(ByVal value As String)
            Me.cmbInsertStyle.SelectedItem = value
        End Set
    End Property

    ''' <summary>
    ''' Reuses the PasteSpecial_Alignment enum, so insert and paste alignments share the same
    ''' values.
    ''' </summary>
    Public Property InsertAlignment As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment
        Get
            If Me.optInsertAlignLeft.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
            ElseIf Me.optInsertAlignCenter.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
            ElseIf Me.optInsertAlignRight.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
            ElseIf Me.optInsertAlignNone.Checked = True Then
                Return TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_None
            End If
        End Get
        Set(ByVal value As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment)
            Select Case value
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                    Me.optInsertAlignLeft.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                    Me.optInsertAlignCenter.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                    Me.optInsertAlignRight.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_None
                    Me.optInsertAlignNone.Checked = True
            End Select
        End Set
    End Property

    Public Property fSelectGallaryName As Boolean
        Get
            Return Me.chkfSelectGallaryName.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkfSelectGallaryName.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the text of the selected rows in the list's selection order.
    ''' </summary>
    Public Property SelectGallaryName As List(Of String)
        Get
            Dim aCSs As New List(Of String)
            For Each i As ListViewItem In Me.lvSelectGallaryName.SelectedItems
                aCSs.Add(i.Text)
            Next
            Return aCSs
        End Get
        Set(ByVal value As List(Of String))
            ' String.Equals compares ordinally and case-sensitively; when a name appears in
            ' several categories only its first row is selected, because of Exit For.
            For Each cs As String In value
                For Each i As ListViewItem In Me.lvSelectGallaryName.Items
                    If cs.Equals(i.Text) = True Then
                        i.Selected = True
                        Exit For
                    End If
                Next
            Next
        End Set
    End Property

    ''' <summary>
    ''' Load runs when the form is first displayed, after the constructor and after any properties
    ''' the caller set before showing it.
    ''' </summary>
    Private Sub frmInsertPasteChartEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.tabInsertChart.Show()
        Me.tabInsertTable.Show()
    End Sub

    ''' <summary>
    ''' sender is Object and Checked is resolved late-bound at run time. When this button is checked
    ''' the figure tab is enabled and the table tab disabled.
    ''' </summary>
    Private Sub optType_Figure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optType_Figure.CheckedChanged
        Me.tabInsertFigure.Enabled = sender.Checked
        Me.tabInsertTable.Enabled = Not sender.Checked
    End Sub

    ''' <summary>
    ''' Mirror of the figure handler: when this button is checked only the table tab is enabled.
    ''' </summary>
    Private Sub optType_Table_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optType_Table.CheckedChanged
        Me.tabInsertFigure.Enabled = Not sender.Checked
        Me.tabInsertTable.Enabled = sender.Checked
    End Sub

    ''' <summary>
    ''' With the all option, both the figure and table tabs are enabled.
    ''' </summary>
    Private Sub optType_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optType_All.CheckedChanged
        Me.tabInsertFigure.Enabled = True
        Me.tabInsertTable.Enabled = True
    End Sub


    ''' <summary>
    ''' Each failed check shows a message and returns without setting DialogResult, so the dialog
    ''' stays open for correction.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click


        ' A chart style is required whenever either title check box is on. For example, chkInsert
        ' off and chkfInsert on with no style selected shows String1394; both off skips the check.
        If Me.chkInsert.Checked = False And Me.chkfInsert.Checked = False Then
            'ＯＫ
        ElseIf Me.lvSelectChartStyle.SelectedIndices.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1394, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The second check depends on pType as set through Type.
        Select Case pType

            Case TF_InsertPasteChart.InsertPasteChartType.InsertPasteChartType_Paste
                ' Paste mode needs at least one paste format selected.
                If Me.lstPasteSelectPasteType.SelectedIndices.Count = 0 Then
                    MsgBox(My.Resources.AP_Message.String1395, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Case TF_InsertPasteChart.InsertPasteChartType.InsertPasteChartType_Insert
                ' Brings the table page forward before the check, so if the message appears the
                ' empty gallery list is the page on view.
                Me.tabInsertChartSetting.SelectTab(tabInsertTable)
                ' The table page is disabled when InsertType is figure, so a gallery selection is
                ' required only for the table or all options.
                If Me.tabInsertTable.Enabled = True Then
                    If Me.lvSelectGallaryName.SelectedIndices.Count = 0 Then
                        MsgBox(My.Resources.AP_Message.String1396, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
        End Select

        ' Setting DialogResult to OK lets ShowDialog callers read the result before the setting
        ' properties are read back.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Returns Cancel so the caller can ignore any edits made on the form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Selecting two or more styles forces the flag check box on; dropping back to one selection
    ''' does not clear it.
    ''' </summary>
    Private Sub lvSelectChartStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSelectChartStyle.SelectedIndexChanged
        Dim aLV As ListView = CType(sender, ListView)
        If aLV.SelectedItems.Count >= 2 Then
            Me.chkfSelectChartStyle.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the paste format list: two or more selections force its flag on.
    ''' </summary>
    Private Sub lstSelectPasteType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPasteSelectPasteType.SelectedIndexChanged
        Dim aLST As ListBox = CType(sender, ListBox)
        If aLST.SelectedItems.Count >= 2 Then
            Me.chkfPasteSelectPasteType.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule for the gallery list.
    ''' </summary>
    Private Sub lvSelectGallaryName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSelectGallaryName.SelectedIndexChanged
        Dim aLV As ListView = CType(sender, ListView)
        If aLV.SelectedItems.Count >= 2 Then
            Me.chkfSelectGallaryName.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Together with the selection handler, this keeps the flag on while two or more styles are
    ''' selected: an attempt to uncheck it is undone at once, which raises CheckedChanged again with
    ''' Checked True.
    ''' </summary>
    Private Sub chkfSelectChartStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfSelectChartStyle.CheckedChanged
        If sender.Checked = False And lvSelectChartStyle.SelectedItems.Count >= 2 Then
            sender.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the paste format flag checked while two or more formats are selected.
    ''' </summary>
    Private Sub chkfSelectPasteType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfPasteSelectPasteType.CheckedChanged
        If sender.Checked = False And lstPasteSelectPasteType.SelectedItems.Count >= 2 Then
            sender.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Keeps the gallery flag checked while two or more gallery rows are selected.
    ''' </summary>
    Private Sub chkfSelectGallaryName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfSelectGallaryName.CheckedChanged
        If sender.Checked = False And lvSelectGallaryName.SelectedItems.Count >= 2 Then
            sender.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by both style combos. Delete or Backspace clears the selection to -1, which
    ''' PasteStyle and InsertStyle then read as an empty string; disabled combos ignore the keys.
    ''' </summary>
    Private Sub cmbStyle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbInsertStyle.KeyDown, cmbPasteStyle.KeyDown
        Dim aCMB As ComboBox = CType(sender, ComboBox)
        If aCMB.Enabled = True Then
            If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                aCMB.SelectedIndex = -1
            End If
        End If
    End Sub

End Class
