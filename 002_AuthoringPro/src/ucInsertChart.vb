' Builds a Word task-pane control that inserts pictures or gallery tables at the selection, with
' an optional caption above or below each. The WriteOnly setting properties must be assigned
' before use: they fill the style, caption-style and gallery lists and lock controls, and the
' stored settings are read again when the float option changes. The insert links call
' Execute_InsertFigure or Execute_InsertTable. The figure path opens Word's picture dialog, finds
' the new inline shapes, then captions, aligns and separates each one. The title-list panel tells
' the control whether captions come from it or from txtTitle by enabling or disabling txtTitle.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Public Class ucInsertChart

    Private wdDsp As New WD_Common.Display_Management

    ''' <summary>
    ''' Declared WithEvents so its Use_TitleList and Nouse_TitleList events reach the handlers near
    ''' the end of the class.
    ''' </summary>
    Private WithEvents fTitleList As New ucTitleList
    ''' <summary>
    ''' The caption of the title-list custom panel, also used as the key to test, show and delete
    ''' that panel.
    ''' </summary>
    Private TitleListTitle As String

    ''' <summary>
    ''' Kept after the properties are set so optFloatOverText_CheckedChanged can tell which controls
    ''' the settings locked and which caption position they asked for.
    ''' </summary>
    Private mInsertTitle As TF_InsertPasteChart.InsertTitle_Setting
    Private mInsertFigure As TF_InsertPasteChart.InsertFigure_Setting


    Sub New(ByVal Title As String)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' Fills the paragraph-style combo with the local name of every style in the active
        ' document, so a stored style name can later be matched by SelectedItem and passed to
        ' Set_Style.
        Dim doc As Document = WD_Common.wdApp.ActiveDocument

        For Each wdStyle As Style In doc.Styles
            cmbInsertStyle.Items.Add(wdStyle.NameLocal)
        Next

        TitleListTitle = String.Format(My.Resources.AP_Message.String1169, Title)

    End Sub

#Region "des"
    Public Enum InsertTitlePosition
        InsertTitlePosition_Top
        InsertTitlePosition_Buttom
    End Enum

#End Region

#Region "title"
    Private Sub llblTitleList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblTitleList.LinkClicked
        ' Shows the panel only when no visible panel with this caption exists, so repeated clicks
        ' do not open a second one.
        If wdDsp.Visible_CustomPanel(TitleListTitle) = False Then
            wdDsp.Set_CustomPanel(fTitleList, TitleListTitle)
        End If
    End Sub
#End Region

#Region "Insert"

    Private Sub llblInsertFigure_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblInsertFigure.LinkClicked
        Execute_InsertFigure()
    End Sub


    Private Sub llblInsertTable_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblInsertTable.LinkClicked
        Execute_InsertTable()
    End Sub

    ''' <summary>
    ''' Inserts pictures through Word's dialog and lays each one out: caption, alignment, then a
    ''' page break or blank paragraph between shapes. The body is wrapped so wdDsp.Play runs in
    ''' Finally even when a step throws.
    ''' </summary>
    Public Sub Execute_InsertFigure()
        Dim wdApp As Word.Application = WD_Common.wdApp

        ' Collapses the selection to the start of its paragraph. A caption cannot be placed there
        ' if that paragraph starts a new page, so the insert is refused before the dialog opens.
        If Me.chkInsertTitle.Checked Then
            Dim a As Integer = wdApp.Selection.Paragraphs(1).Range.Start
            wdApp.Selection.SetRange(a, a)
            If wdApp.Selection.Paragraphs(1).PageBreakBefore Then
                MsgBox(My.Resources.AP_Message.String1162, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        Dim InlineShapes As List(Of InlineShape) = InsertFigure()

        If InlineShapes.Count = 0 Then
            Exit Sub
        End If

        ' A floating picture can only be a single shape, so every inline shape after the first is
        ' deleted. The loop below also stops after its first pass in this mode.
        If Me.optFloatOverText.Checked And InlineShapes.Count > 1 Then
            MsgBox(My.Resources.AP_Message.String1163, MsgBoxStyle.Exclamation)
            For i As Integer = 1 To InlineShapes.Count - 1
                InlineShapes(i).Delete()
            Next
        End If

        wdDsp = New WD_Common.Display_Management

        wdDsp.Save()
        wdDsp.Wait()

        Try

            Dim TitleGenerater As New TitleGenerator

            ' A disabled txtTitle means the title-list panel is in use, so captions come from it
            ' instead of the text box.
            If Me.txtTitle.Enabled Then
                TitleGenerater.SetTitle(Me.txtTitle.Text)
            Else
                TitleGenerater.SetTitle(Me.fTitleList.GetTitle)
            End If

            Dim i As Integer = 0

            For Each sh As InlineShape In InlineShapes

                ' Top caption: the caption goes at the start of the shape, then a paragraph break
                ' after the shape ends the figure's paragraph.
                If Me.chkInsertTitle.Checked And Me.optPosition_Top.Checked Then
                    sh.Select()
                    wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseStart)
                    WD_Common.InsertTitle(CType(Me.cmbTitleStyle.Tag, List(Of TF_ChartStyle))(Me.cmbTitleStyle.SelectedIndex), TitleGenerater.GetTitle, True)
                    sh.Select()
                    wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseEnd)
                    wdApp.Selection.TypeParagraph()
                End If

                ' Bottom caption: a paragraph break after the shape opens a new paragraph that
                ' receives the caption.
                If Me.chkInsertTitle.Checked And Me.optPosition_Buttom.Checked Then
                    sh.Select()
                    wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseEnd)
                    wdApp.Selection.TypeParagraph()
                    WD_Common.InsertTitle(CType(Me.cmbTitleStyle.Tag, List(Of TF_ChartStyle))(Me.cmbTitleStyle.SelectedIndex), TitleGenerater.GetTitle, True)
                End If

                If Not Me.chkInsertTitle.Checked Then
                    sh.Select()
                    wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseEnd)
                    wdApp.Selection.TypeParagraph()
                End If

                ' Inline layout works on the paragraph holding the shape, reached by selecting the
                ' shape and collapsing to its start.
                If Me.optInLine.Checked Then

                    sh.Select()

                    wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseStart)
                    If Me.cmbInsertStyle.SelectedIndex <> -1 Then
                        WD_Common.Set_Style(CStr(Me.cmbInsertStyle.Items(Me.cmbInsertStyle.SelectedIndex)), True)
                    End If

                    With wdApp.Selection.Paragraphs(1)
                        ' Left and center clear the left and first-line indents in both character
                        ' units and points, so the alignment is not offset by the style's indent.
                        ' Right clears only the right indent. Alignment_None matches no branch and
                        ' leaves the paragraph as styled.
                        If Me.optAligment_Left.Checked Then
                            .CharacterUnitLeftIndent = 0
                            .LeftIndent = 0
                            .CharacterUnitFirstLineIndent = 0
                            .FirstLineIndent = 0
                            .Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                        ElseIf Me.optAligment_Center.Checked Then
                            .CharacterUnitLeftIndent = 0
                            .LeftIndent = 0
                            .CharacterUnitFirstLineIndent = 0
                            .FirstLineIndent = 0
                            .Alignment = WdParagraphAlignment.wdAlignParagraphCenter
                        ElseIf Me.optAligment_Right.Checked Then
                            .CharacterUnitRightIndent = 0
                            .RightIndent = 0
                            .Alignment = WdParagraphAlignment.wdAlignParagraphRight
                        End If
                    End With

                    ' With page breaks, every shape after the first (i >= 1) starts a new page.
                    ' When the caption sits on top, the break goes on the caption paragraph before
                    ' the shape, so the caption moves with its figure.
                    If Me.chkPageBreak.Checked Then
                        If i >= 1 Then
                            sh.Select()
                            If Me.chkInsertTitle.Checked And Me.optPosition_Top.Checked Then
                                wdApp.Selection.Previous(WdUnits.wdParagraph).Select()
                            End If
                            wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseStart)
                            wdApp.Selection.Paragraphs(1).PageBreakBefore = True
                        End If
                    Else
                        ' Without page breaks, a blank paragraph with reset formatting goes after
                        ' every shape but the last, or after its bottom caption. Example: three
                        ' shapes give blank paragraphs after shapes 0 and 1 only.
                        If i <> InlineShapes.Count - 1 Then
                            sh.Select()
                            If Me.chkInsertTitle.Checked And Me.optPosition_Buttom.Checked Then
                                wdApp.Selection.Next(WdUnits.wdParagraph).Select()
                            End If
                            wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseEnd)
                            wdApp.Selection.TypeParagraph()
                            wdApp.Selection.ParagraphFormat.Reset()
                        End If
                    End If

                ElseIf Me.optFloatOverText.Checked Then

                    Try
                        ' Any failure to convert the picture to a floating shape is ignored, and
                        ' the count below still includes it.
                        sh.ConvertToShape()
                    Catch ex As Exception

                    End Try

                End If

                i += 1
                If Me.optFloatOverText.Checked And i = 1 Then Exit For
            Next

            ' After the loop, i holds the number of shapes processed, which is always 1 in float
            ' mode.
            WD_Common.Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String1164, i.ToString), False, False, True, False)

        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String127, ex)

        Finally
            wdDsp.Play()

        End Try

    End Sub

    ''' <summary>
    ''' Finds the pictures the dialog inserted by counting inline shapes in the selection's last
    ''' paragraph before and after it. Example: 2 before and 5 after gives OffCount 3. Each inline
    ''' shape is one character, so extending the selection 3 characters left covers exactly the new
    ''' ones. A cancelled dialog gives 0 and an empty list.
    ''' </summary>
    Private Function InsertFigure() As List(Of InlineShape)
        Dim wdApp As Word.Application = WD_Common.wdApp

        Dim wdSel As Selection = wdApp.Selection
        Dim OriCount As Integer = wdSel.Paragraphs.Last.Range.InlineShapes.Count

        Dim wdDialog As Dialog = wdApp.Dialogs.Item(WdWordDialog.wdDialogInsertPicture)
        With wdDialog
            ' Forces inline insertion, so the new pictures are counted as inline shapes; floating
            ' is applied later by ConvertToShape.
            .FloatOverText = False
            .Show()
        End With

        Dim OffCount As Integer = wdSel.Paragraphs.Last.Range.InlineShapes.Count - OriCount

        Dim InlineShapes As New List(Of InlineShape)

        If OffCount > 0 Then
            wdSel.MoveLeft(WdUnits.wdCharacter, OffCount, WdMovementType.wdExtend)
            For Each sh As InlineShape In wdSel.InlineShapes
                InlineShapes.Add(sh)
            Next
        End If
        Return InlineShapes
    End Function

    ''' <summary>
    ''' Inserts the selected gallery table with an optional caption before or after it. Tables take
    ''' their caption only from txtTitle, never from the title list.
    ''' </summary>
    Public Sub Execute_InsertTable()
        Dim wdApp As Word.Application = WD_Common.wdApp

        ' While the title list is active, the text box is re-enabled and the call stops, so the
        ' user must enter a caption and click again.
        If Me.grpInsertTitle.Enabled AndAlso Me.txtTitle.Enabled = False Then
            MsgBox(My.Resources.AP_Message.String1165, MsgBoxStyle.Exclamation)
            Me.txtTitle.Enabled = True
            Exit Sub
        End If

        If Me.lvSelectGallaryName.SelectedIndices.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1166, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Me.chkInsertTitle.Checked Then
            Dim a As Integer = wdApp.Selection.Paragraphs(1).Range.Start
            wdApp.Selection.SetRange(a, a)
            If wdApp.Selection.Paragraphs(1).PageBreakBefore Then
                MsgBox(My.Resources.AP_Message.String1162, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        Try
            ' The caption goes in before the table for top position and after it for bottom,
            ' relying on the table insert leaving the selection past the table.
            If Me.chkInsertTitle.Checked And Me.optPosition_Top.Checked Then
                WD_Common.InsertTitle(CType(Me.cmbTitleStyle.Tag, List(Of TF_ChartStyle))(Me.cmbTitleStyle.SelectedIndex), Me.txtTitle.Text, True)
            End If

            InsertTable()

            If Me.chkInsertTitle.Checked And Me.optPosition_Buttom.Checked Then
                WD_Common.InsertTitle(CType(Me.cmbTitleStyle.Tag, List(Of TF_ChartStyle))(Me.cmbTitleStyle.SelectedIndex), Me.txtTitle.Text, True)
            End If
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1167, False, False, True, False)

        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String128, ex)
        End Try

    End Sub

    Private Sub InsertTable()
        Dim wdApp As Word.Application = WD_Common.wdApp

        ' Only the first selected gallery entry is inserted. The name is looked up directly in the
        ' active document's attached template, where Item throws if no entry has that name.
        Dim SourceName As String = Me.lvSelectGallaryName.Items(Me.lvSelectGallaryName.SelectedIndices(0)).Text

        Dim wdDoc As Template = wdApp.ActiveDocument.AttachedTemplate
        Dim b As BuildingBlock = wdDoc.BuildingBlockEntries.Item(SourceName)
        b.Insert(wdApp.Selection.Range, True)
    End Sub

#End Region

#Region "設定"
    ''' <summary>
    ''' Applies the caption settings to the controls. The chart-style list is also stored in
    ''' cmbTitleStyle.Tag, so SelectedIndex maps straight to the TF_ChartStyle handed to
    ''' InsertTitle. Names are appended on each set.
    ''' </summary>
    Public WriteOnly Property sInsertTitle() As TF_InsertPasteChart.InsertTitle_Setting
        Set(ByVal value As TF_InsertPasteChart.InsertTitle_Setting)
            mInsertTitle = value

            Me.chkInsertTitle.Checked = value.Insert

            Select Case value.Position
                Case TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Top : Me.optPosition_Top.Checked = True
                Case TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Bottom : Me.optPosition_Buttom.Checked = True
            End Select

            For Each ChartStyle As TF_ChartStyle In value.SelectChartStyle
                Me.cmbTitleStyle.Items.Add(ChartStyle.Get_RibbonButtonName)
            Next
            If Me.cmbTitleStyle.Items.Count > 0 Then Me.cmbTitleStyle.SelectedIndex = 0
            Me.cmbTitleStyle.Tag = value.SelectChartStyle

            With value.Enabled
                Me.grpInsertTitle.Enabled = .fInsert
                Me.tlpPosition.Enabled = .fPosition
                Me.cmbTitleStyle.Enabled = .fSelectChartStyle
            End With

        End Set
    End Property

    ''' <summary>
    ''' Shows only the section for the chosen kind. Table mode also hides the title-list link, since
    ''' tables use the text box caption.
    ''' </summary>
    Public WriteOnly Property InsertType() As TF_InsertPasteChart.InsertPssteChart_InsertType
        Set(ByVal value As TF_InsertPasteChart.InsertPssteChart_InsertType)
            Select Case value
                Case TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_Figure : Me.grpInsertTable.Visible = False
                Case TF_InsertPasteChart.InsertPssteChart_InsertType.InsertType_Table : Me.grpInsertFigure.Visible = False : Me.llblTitleList.Visible = False
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Copies the figure settings into the controls. The Enabled flags lock controls here, and the
    ''' float handler re-enables only those whose flag is set.
    ''' </summary>
    Public WriteOnly Property sInsertFigure() As TF_InsertPasteChart.InsertFigure_Setting
        Set(ByVal value As TF_InsertPasteChart.InsertFigure_Setting)
            mInsertFigure = value

            With value.Enabled
                Me.tlpPlacement.Enabled = .fPlacement
                Me.cmbInsertStyle.Enabled = .fStyle
                Me.tlpAlignment.Enabled = .fAlignment
            End With

            Select Case value.Placement
                Case Word.WdOLEPlacement.wdInLine : Me.optInLine.Checked = True
                Case Word.WdOLEPlacement.wdFloatOverText : Me.optFloatOverText.Checked = True
            End Select

            ' This selects a style only when value.Style matches one of the names loaded in the
            ' constructor. Execute_InsertFigure skips applying a style when nothing is selected.
            Me.cmbInsertStyle.SelectedItem = value.Style

            Select Case value.Alignment
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                    Me.optAligment_Left.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                    Me.optAligment_Center.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                    Me.optAligment_Right.Checked = True
                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_None
                    Me.optAligment_None.Checked = True
            End Select

        End Set
    End Property

    Public WriteOnly Property sInsertTable() As TF_InsertPasteChart.InsertTable_Setting
        Set(ByVal value As TF_InsertPasteChart.InsertTable_Setting)

            ' Late-bound access to the attached template, used to walk its table building blocks.
            Dim wdDoc As Object = WD_Common.wdApp.ActiveDocument.AttachedTemplate
            Dim c As BuildingBlockType = wdDoc.BuildingBlockTypes(WdBuildingBlockTypes.wdTypeTables)

            ' Walks every table building block in every category and lists those whose names
            ' appear in SelectGallaryName, with the block description as a second column. The list
            ' follows the template's order, not the setting's.
            For i As Integer = 1 To c.Categories.Count
                With c.Categories.Item(i).BuildingBlocks

                    For j As Integer = 1 To .Count
                        For Each SourceName As String In value.SelectGallaryName
                            If SourceName.Equals(.Item(j).Name) Then
                                Dim lvItem As New ListViewItem(SourceName)
                                lvItem.SubItems.Add(.Item(j).Description)
                                Me.lvSelectGallaryName.Items.Add(lvItem)
                                ' Stops at the first matching setting name, so a name repeated in
                                ' the setting adds the block only once.
                                Exit For
                            End If
                        Next
                    Next

                End With
            Next

            ' Preselects the first entry so Execute_InsertTable has a selection unless the list is
            ' empty.
            If Me.lvSelectGallaryName.Items.Count > 0 Then Me.lvSelectGallaryName.Items(0).Selected = True

            With value.Enabled
                Me.lvSelectGallaryName.Enabled = .fSelectGallaryName
            End With

        End Set
    End Property
#End Region

#Region "title"
    ''' <summary>
    ''' The title list reports that it is no longer supplying titles, so txtTitle becomes the source
    ''' again.
    ''' </summary>
    Private Sub fTitleList_Nouse_TitleList() Handles fTitleList.Nouse_TitleList
        Me.txtTitle.Enabled = True
    End Sub

    ''' <summary>
    ''' The title list now supplies titles, and the disabled text box acts as the flag checked by
    ''' both insert methods.
    ''' </summary>
    Private Sub fTitleList_Use_TitleList() Handles fTitleList.Use_TitleList
        Me.txtTitle.Enabled = False
    End Sub
#End Region

    ''' <summary>
    ''' Removes the title-list panel on every visibility change, whether the control is shown or
    ''' hidden.
    ''' </summary>
    Private Sub ucInsertChart_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        wdDsp.Del_CustomPanel(TitleListTitle)
    End Sub

    ''' <summary>
    ''' A floating picture may only take a top caption, so checking float moves a bottom caption to
    ''' the top. Unchecking restores bottom only when the settings locked the position at bottom.
    ''' Bottom position, style and alignment are toggled only if the settings left them enabled;
    ''' page break is always toggled.
    ''' </summary>
    Private Sub optFloatOverText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFloatOverText.CheckedChanged
        Dim obj As RadioButton = CType(sender, RadioButton)

        If obj.Checked Then
            If Me.chkInsertTitle.Checked And Me.optPosition_Buttom.Checked Then
                MsgBox(My.Resources.AP_Message.String1168, MsgBoxStyle.Information)
                Me.optPosition_Top.Checked = True
            End If
        Else
            If (Not mInsertTitle.Enabled.fPosition) And mInsertTitle.Position = TF_InsertPasteChart.InsertTitle_Setting.InsertTitle_Position.Position_Bottom Then
                Me.optPosition_Buttom.Checked = True
            End If
        End If

        If mInsertTitle.Enabled.fPosition Then
            Me.optPosition_Buttom.Enabled = Not obj.Checked
        End If

        If mInsertFigure.Enabled.fStyle Then
            Me.cmbInsertStyle.Enabled = Not obj.Checked
        End If

        If mInsertFigure.Enabled.fAlignment Then
            Me.tlpAlignment.Enabled = Not obj.Checked
        End If

        Me.chkPageBreak.Enabled = Not obj.Checked
    End Sub


    ''' <summary>
    ''' Supplies one caption per shape. The One kind returns the same text on every call. The Multi
    ''' kind returns list entries in order and an empty string once the list runs out. Example: with
    ''' two titles, the third call returns "".
    ''' </summary>
    Private Class TitleGenerator
        Private Type As TitleGeneraterType

        Private Titles As List(Of String)
        Private Index As Integer = 0

        Public Sub SetTitle(ByVal Title As String)
            Type = TitleGeneraterType.One
            Titles = New List(Of String)
            Titles.Add(Title)
        End Sub

        ''' <summary>
        ''' Keeps the caller's list itself rather than a copy, and Index starts at 0 for a newly
        ''' created generator.
        ''' </summary>
        Public Sub SetTitle(ByVal Titles As List(Of String))
            Type = TitleGeneraterType.Multi
            Me.Titles = Titles
        End Sub


        Public Function GetTitle() As String
            Dim NewString As String = ""
            Select Case Type
                Case TitleGeneraterType.One : NewString = Titles(0)
                Case TitleGeneraterType.Multi
                    If (Index + 1) <= Titles.Count Then
                        NewString = Titles(Index)
                        Index += 1
                    End If
            End Select

            Return NewString
        End Function

        Public Enum TitleGeneraterType
            One
            Multi
        End Enum
    End Class

End Class
