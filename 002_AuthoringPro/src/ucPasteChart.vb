' A Windows Forms user control that pastes the clipboard into the active Word document as a chart,
' optionally with a title above or below it. Two write-only properties take settings objects that
' fill the controls and decide which ones are enabled. The settings are also kept in fields so the
' event handlers can respect the same enable flags later. Execute, run from the link label or from
' outside, positions the cursor, inserts a top title, calls Paste, and then inserts a bottom
' title. Paste applies the style and alignment, maps the chosen list entry to a Word paste call,
' and moves the cursor past the pasted paragraph when a title is used.
Imports Microsoft.Office.Interop.Word
Imports Microsoft.VisualBasic

Public Class ucPasteChart
    ''' <summary>
    ''' Kept so optFloatOverText_CheckedChanged can read the enable flags and the configured title
    ''' position after the property has been set.
    ''' </summary>
    Dim mInsertTitle As TF_InsertPasteChart.InsertTitle_Setting
    Dim mPasteSpecial As TF_InsertPasteChart.PasteSpecial_Setting

    Public WriteOnly Property sInsertTitle() As TF_InsertPasteChart.InsertTitle_Setting
        Set(ByVal value As TF_InsertPasteChart.InsertTitle_Setting)
            mInsertTitle = value

            ' Title style names are appended to whatever cmbTitleStyle already holds, in the same
            ' order as value.SelectChartStyle.
            chkInsertTitle.Checked = value.Insert

            ' A position other than Top or Bottom leaves both radio buttons as they were.
            Select Case value.Position
                Case TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Top
                    optPosition_Top.Checked = True
                Case TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Bottom
                    optPosition_Buttom.Checked = True
            End Select

            For Each iTitleStyle As TF_ChartStyle In value.SelectChartStyle
                cmbTitleStyle.Items.Add(iTitleStyle.Get_RibbonButtonName)
            Next

            If cmbTitleStyle.Items.Count > 0 Then
                cmbTitleStyle.SelectedIndex = 0
            End If

            ' Execute turns cmbTitleStyle.SelectedIndex back into a chart style through this list,
            ' so combo item i must stay list item i; adding or sorting combo items separately
            ' would break that mapping.
            cmbTitleStyle.Tag = value.SelectChartStyle

            With value.Enabled
                grpInsertTitle.Enabled = .fInsert
                tlpPosition.Enabled = .fPosition
                cmbTitleStyle.Enabled = .fSelectChartStyle
            End With

        End Set
    End Property

    Public WriteOnly Property sPasteSpecial() As TF_InsertPasteChart.PasteSpecial_Setting
        Set(ByVal value As TF_InsertPasteChart.PasteSpecial_Setting)
            ' Stored before the controls are touched, because selecting index 0 below raises
            ' lstPasteType_SelectedIndexChanged, which reads mPasteSpecial.Enabled.
            mPasteSpecial = value

            ' Enable flags are applied first, so the SelectedIndexChanged raised below can then
            ' disable link and placement for the first paste type, but only where the flags allow
            ' those controls.
            With value.Enabled
                lstPasteType.Enabled = .fSelectPasteType
                tlpPlacement.Enabled = .fPlacement
                chkPasteLink.Enabled = .fLink
                cmbPasteStyle.Enabled = .fStyle
                tlpAlignment.Enabled = .fAlignment
            End With

            For Each iPasteType As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType In value.SelectPasteType
                lstPasteType.Items.Add(TF_InsertPasteChart.PasteSpecial_Setting.Get_PasteTypeName(iPasteType))
            Next

            If lstPasteType.Items.Count > 0 Then
                lstPasteType.SelectedIndex = 0
            End If


            Select Case value.Placement
                Case WdOLEPlacement.wdInLine
                    optInLine.Checked = True
                Case WdOLEPlacement.wdFloatOverText
                    optFloatOverText.Checked = True
            End Select

            chkPasteLink.Checked = value.Link

            ' Matching uses the local style names loaded in New, so value.Style must be given as a
            ' NameLocal string of the active document.
            cmbPasteStyle.SelectedItem = value.Style

            Select Case value.Alignment
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                    optAligment_Left.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                    optAligment_Center.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                    optAligment_Right.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_None
                    optAligment_None.Checked = True
            End Select
        End Set
    End Property

    Public Sub New()
        InitializeComponent()

        ' Needs an open active document when the control is constructed; the style names come from
        ' that document only.
        For Each iStyle As Style In WD_Common.wdApp.ActiveDocument.Styles
            cmbPasteStyle.Items.Add(iStyle.NameLocal)
        Next
    End Sub

    Private Sub ucInsertPasteFigure_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub llblPaste_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblPaste.LinkClicked
        Execute()
    End Sub

    Public Sub Execute()

        ' Collapses the selection to the start of its paragraph, so the title and the chart go in
        ' at a paragraph boundary. If that paragraph starts with a page break, the method returns
        ' before changing anything.
        If chkInsertTitle.Checked Then
            ''''---modified date:20071201---''''''
            Dim oStartPos As Integer = wdApp.Selection.Paragraphs(1).Range.Start
            wdApp.Selection.SetRange(Start:=oStartPos, End:=oStartPos)

            If wdApp.Selection.Paragraphs(1).PageBreakBefore Then
                MsgBox(My.Resources.AP_Message.String1162, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If chkInsertTitle.Checked And optPosition_Top.Checked Then
            ' Needs at least one title style, since SelectedIndex indexes the list stored in Tag;
            ' an index of -1 would not find an item.
            WD_Common.InsertTitle(CType(cmbTitleStyle.Tag, List(Of TF_ChartStyle)).Item(cmbTitleStyle.SelectedIndex), txtTitle.Text, True)
        End If

        Paste()

        ' By now Paste has moved the cursor to the empty paragraph it created after the chart, so
        ' the bottom title lands below the chart.
        If chkInsertTitle.Checked And optPosition_Buttom.Checked Then
            WD_Common.InsertTitle(CType(cmbTitleStyle.Tag, List(Of TF_ChartStyle)).Item(cmbTitleStyle.SelectedIndex), txtTitle.Text, True)
        End If

    End Sub

    Private Sub Paste()
        Dim oLink As Boolean
        Dim oPlacement As WdOLEPlacement

        ' The style is applied to the paragraph at the cursor before pasting, so the pasted
        ' content takes that style.
        If cmbPasteStyle.SelectedIndex <> -1 Then
            WD_Common.Set_Style(cmbPasteStyle.Items(cmbPasteStyle.SelectedIndex), True)
        End If

        If chkInsertTitle.Checked Then
            'Whether insert title or not, the InsertParagraphAfter action will incur two problems below
            '1.in the context of insert a table, the context will ever copy to the next row or separate the row.
            '2.in table cell, the context will create a new line in same cell which will increase the height of the row and destroy the aligment of the table.

            wdApp.Selection.InsertParagraphAfter()

            ' InsertParagraphAfter extends the selection over the new paragraph. Collapsing to the
            ' start keeps the paste in the original paragraph and leaves the new empty paragraph
            ' after it for the bottom title.
            wdApp.Selection.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseStart)

        End If

        With wdApp.Selection

            ' Paragraph alignment is set only for inline placement. Left just clears indents and
            ' keeps the current alignment, Right clears only right indents, and None changes
            ' nothing.
            If optInLine.Checked Then
                With .Paragraphs(1)

                    If optAligment_Left.Checked Then
                        .CharacterUnitLeftIndent = 0
                        .LeftIndent = 0
                        .CharacterUnitFirstLineIndent = 0
                        .FirstLineIndent = 0
                    ElseIf optAligment_Center.Checked Then
                        .CharacterUnitLeftIndent = 0
                        .LeftIndent = 0
                        .CharacterUnitFirstLineIndent = 0
                        .FirstLineIndent = 0
                        .Alignment = WdParagraphAlignment.wdAlignParagraphCenter
                    ElseIf optAligment_Right.Checked Then
                        .CharacterUnitRightIndent = 0
                        .RightIndent = 0
                        .Alignment = WdParagraphAlignment.wdAlignParagraphRight
                    End If

                End With
            End If

        End With

        oLink = chkPasteLink.Checked

        ' If neither option is checked, oPlacement keeps its default of 0, which is wdInLine.
        If optInLine.Checked Then
            oPlacement = WdOLEPlacement.wdInLine

        ElseIf optFloatOverText.Checked Then
            oPlacement = WdOLEPlacement.wdFloatOverText
        End If

        Try
            ' The displayed name is converted back to the enum. A missing selection (index -1)
            ' throws here, and the Catch below reports it as an error.
            Dim iPastetype As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType = TF_InsertPasteChart.PasteSpecial_Setting.Get_PasteType(lstPasteType.Items(lstPasteType.SelectedIndex).ToString)

            Select Case iPastetype

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_EnhancedMetaFile
                    ' Positional arguments are IconIndex, Link, Placement, DisplayAsIcon,
                    ' DataType; IconIndex and DisplayAsIcon are left at Word's defaults.
                    wdApp.Selection.PasteSpecial(, oLink, oPlacement, , WdPasteDataType.wdPasteEnhancedMetafile)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_GIF
                    wdApp.Selection.PasteSpecial(DataType:=13, Link:=oLink, Placement:=oPlacement)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_HTML
                    wdApp.Selection.PasteSpecial(, oLink, oPlacement, , WdPasteDataType.wdPasteHTML)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_JPEG
                    wdApp.Selection.PasteSpecial(DataType:=15, Link:=oLink, Placement:=oPlacement)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_OfficeObject
                    wdApp.Selection.PasteSpecial(, oLink, oPlacement, , WdPasteDataType.wdPasteOLEObject)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_PNG
                    wdApp.Selection.PasteSpecial(DataType:=14, Link:=oLink, Placement:=oPlacement)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_Text
                    wdApp.Selection.PasteSpecial(, oLink, oPlacement, , WdPasteDataType.wdPasteText)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_WindowsMetaFile
                    wdApp.Selection.PasteSpecial(, oLink, oPlacement, , WdPasteDataType.wdPasteMetafilePicture)

                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_RichText, _
                TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_UnicodeText, _
                TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_Bitmap, _
                TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_OfficeGraphic
                    ' These four types use Word's default paste and ignore oLink and oPlacement.
                    ' This is why lstPasteType_SelectedIndexChanged disables the link and
                    ' placement controls for them.
                    wdApp.Selection.PasteAndFormat(WdRecoveryType.wdPasteDefault)
            End Select

            ' Reached only when the paste call did not throw, so the success message names the
            ' type actually used.
            WD_Common.Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String1200, lstPasteType.Items(lstPasteType.SelectedIndex).ToString), False, False, True, False)
        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String130, ex)
        End Try

        ' Moves to the start of the paragraph after the pasted one, which is the empty paragraph
        ' inserted earlier. Execute's bottom title then goes there.
        If chkInsertTitle.Checked Then
            ''''---modifed date:20071122---'''''
            Dim oStartPos As Integer = wdApp.Selection.Next(WdUnits.wdParagraph, 1).Start
            wdApp.Selection.SetRange(Start:=oStartPos, End:=oStartPos)

        End If
    End Sub

    Private Sub optFloatOverText_CheckedChanged(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles optFloatOverText.CheckedChanged

        ' The sender is optFloatOverText, so Checked is its new state after the change.
        Dim objRadioButton As RadioButton = sender

        If objRadioButton.Checked Then

            ' A floating chart cannot take a bottom title, so an active bottom choice is switched
            ' to top, with a message to the user.
            If chkInsertTitle.Checked And optPosition_Buttom.Checked Then
                MsgBox(My.Resources.AP_Message.String1168, MsgBoxStyle.Information)
                optPosition_Top.Checked = True
            End If

        Else

            ' When floating is turned off and the user cannot change the position, the configured
            ' bottom position is restored, because the user has no other way to get it back.
            If Not mInsertTitle.Enabled.fPosition And mInsertTitle.Position = TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Bottom Then
                optPosition_Buttom.Checked = True
            End If
        End If
        ' Each control is re-enabled or disabled only where its settings flag allows it; otherwise
        ' it keeps the disabled state set by the properties.
        If mInsertTitle.Enabled.fPosition Then
            optPosition_Buttom.Enabled = Not objRadioButton.Checked
        End If

        If mPasteSpecial.Enabled.fStyle Then
            cmbPasteStyle.Enabled = Not objRadioButton.Checked
        End If

        If mPasteSpecial.Enabled.fAlignment Then
            tlpAlignment.Enabled = Not objRadioButton.Checked
        End If

    End Sub

    'add: 2008-03-055
    Private Sub lstPasteType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPasteType.SelectedIndexChanged
        ' Also raised from the sPasteSpecial setter when index 0 is selected; there is no guard
        ' for SelectedIndex -1.
        Dim objListBox As ListBox = sender

        Select Case TF_InsertPasteChart.PasteSpecial_Setting.Get_PasteType(objListBox.Items(objListBox.SelectedIndex).ToString)
            Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_RichText, _
            TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_UnicodeText, _
            TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_Bitmap, _
            TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_PasteType.Paste_OfficeGraphic
                ' The same four types that Paste sends through PasteAndFormat take no link or
                ' placement, so those controls are disabled. The Case Else branch re-enables them
                ' for the other types, again only where the settings flags allow.
                If mPasteSpecial.Enabled.fLink Then
                    chkPasteLink.Enabled = False
                End If
                If mPasteSpecial.Enabled.fPlacement Then
                    tlpPlacement.Enabled = False
                End If
            Case Else
                If mPasteSpecial.Enabled.fLink Then
                    chkPasteLink.Enabled = True
                End If
                If mPasteSpecial.Enabled.fPlacement Then
                    tlpPlacement.Enabled = True
                End If
        End Select
    End Sub
End Class
