' Handles the checker list's toolbar and menu actions: bringing excluded items back, adding and
' deleting comments in batch, syncing the record toggle, and switching how the list is grouped.
' Every list item carries an iConverter in its Tag. Each handler reads or changes that object's
' flags (Excluded, Converted, Commented) and position data, then moves the item into the matching
' ListView group. The shared ItemCounter array holds per-category totals, which SetItemCounter
' copies into the labels after a change. Batch handlers end by calling
' lvChecker_SelectedIndexChanged so the buttons match the new flags, and Change_ViewMode rebuilds
' every group whenever the grouping menu changes.
Imports Microsoft.Office.Interop
Partial Class ucChecker
    Inherits System.Windows.Forms.UserControl

#Region "Handles"
    ''' <summary>
    ''' Returns each selected excluded item to its error-level count. Selected items that are not
    ''' excluded are skipped and are not counted in the final message.
    ''' </summary>
    Private Sub btnInclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInclude.Click
        If lvChecker.SelectedIndices.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1105, MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim i As Integer
        For Each objItem As ListViewItem In lvChecker.SelectedItems
            If CType(objItem.Tag, iConverter).Excluded Then
                objItem.ForeColor = Color.Black
                CType(objItem.Tag, iConverter).Excluded = False
                objItem.ToolTipText = CType(objItem.Tag, iConverter).Detail
                ' ItemCounter slot 3 is the total shown by lblExclude, and the item's ErrorLevel
                ' picks the slot it returns to. For example, an excluded item with ErrorLevel 1
                ' moves one count from slot 3 to slot 1, which lblCoution displays.
                ItemCounter(3) -= 1
                ItemCounter(CType(objItem.Tag, iConverter).ErrorLevel) += 1
                ' Only moves the item when grouping by operation type, because Excluded has just
                ' changed.
                SetOperationGroup(objItem)
                ' i counts only the items actually changed, and that number is shown in the status
                ' message.
                i += 1
            End If
        Next
        SetItemCounter()
        WD_Common.Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String1106, i), False, False, True, False)
        ' Refreshes button enablement; Include should turn off once none of the selected items is
        ' excluded any more.
        lvChecker_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The toolbar button and the menu item mirror each other. Setting Checked on the other one
    ''' raises its handler once, which writes the same value back, and the echo stops because the
    ''' value no longer changes. The setting is saved on each toggle.
    ''' </summary>
    Private Sub btnRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecord.CheckedChanged
        mniRecord.Checked = btnRecord.Checked
        My.Settings.CheckerRecord = btnRecord.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Menu-side counterpart of btnRecord_Click, with the same two-way sync and save.
    ''' </summary>
    Private Sub mniRecord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecord.CheckedChanged
        btnRecord.Checked = mniRecord.Checked
        My.Settings.CheckerRecord = mniRecord.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Adds a comment to each selected item that has none, with a progress bar and cancellation.
    ''' Items that already have a comment are only regrouped.
    ''' </summary>
    Private Sub btnAddComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddComment.Click

        If lvChecker.SelectedIndices.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1107, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Cancel is cleared first so a stale request from an earlier run cannot stop this one. It
        ' can be set during the loop because DoEvents below lets other handlers run.
        Cancel = False
        Status = 1

        ' wdDsp calls come in pairs: Save and Wait here, and Play and Restore in the Finally
        ' block. Finally runs on every exit, including the Exit Sub paths inside the loop.
        wdDsp = New WD_Common.Display_Management
        wdDsp.Save()
        wdDsp.Wait()
        Try
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1108, False, True, True, False)

            Dim i As Integer
            Dim j As Integer = 0
            i = lvChecker.SelectedItems.Count
            For Each objItem As ListViewItem In lvChecker.SelectedItems
                j += 1
                ' Percent done is the 1-based position j over the selection size i. For example,
                ' the 3rd of 4 items gives 0.75 * 100 = 75.
                WD_Common.Display_Management.ShowProgress(CInt(CSng(j / i) * 100))
                If Not CType(objItem.Tag, iConverter).Commented Then
                    Try
                        CType(objItem.Tag, iConverter).AddComment()
                    Catch ex As Exception
                        WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String119, ex)
                        lvChecker.SelectedItems.Clear()
                        objItem.Selected = True
                        Exit Sub
                    End Try
                End If
                SetOperationGroup(objItem)
                ' Lets pending UI events run, so the progress display updates and a cancel request
                ' can set Cancel before the next item.
                System.Windows.Forms.Application.DoEvents()
                If Cancel Then
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1109, True, False, True, False)
                    Exit Sub
                End If
            Next
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1110, False, False, True, False)
        Catch ex As Exception

        Finally
            ' Runs after success, cancel and failure alike, refreshing the buttons for the current
            ' selection before the display state is restored.
            lvChecker_SelectedIndexChanged(sender, e)
            wdDsp.Play()
            wdDsp.Restore()
            Me.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the comment of each selected item that has one, using the same progress, cancel and
    ''' restore pattern as btnAddComment_Click.
    ''' </summary>
    Private Sub btnDelComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelComment.Click

        If lvChecker.SelectedIndices.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1111, MsgBoxStyle.Information)
            Exit Sub
        End If
        Cancel = False
        Status = 1
        wdDsp = New WD_Common.Display_Management
        wdDsp.Save()
        wdDsp.Wait()
        Try
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1112, False, True, True, False)

            Dim i As Integer
            Dim j As Integer = 0
            i = lvChecker.SelectedItems.Count
            For Each objItem As ListViewItem In lvChecker.SelectedItems
                j += 1
                WD_Common.Display_Management.ShowProgress(CInt(CSng(j / i) * 100))
                If CType(objItem.Tag, iConverter).Commented Then
                    Try
                        CType(objItem.Tag, iConverter).DelComment()
                    Catch ex As ApplicationException
                        WD_Common.Display_Management.ShowMessage(ex.Message, False, True, True, False)
                        lvChecker.SelectedItems.Clear()
                        objItem.Selected = True
                        Exit Sub
                    Catch ex As Exception
                        WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String120, ex)
                        lvChecker.SelectedItems.Clear()
                        objItem.Selected = True
                        Exit Sub
                    Finally
                        ' Runs even when deletion fails, so the item is regrouped by whatever
                        ' flags it has now.
                        SetOperationGroup(objItem)
                    End Try
                End If

                System.Windows.Forms.Application.DoEvents()
                If Cancel Then
                    WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1113, True, False, True, False)
                    Exit Sub
                End If
            Next
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1114, False, False, True, False)
        Catch ex As Exception

        Finally

            lvChecker_SelectedIndexChanged(sender, e)
            wdDsp.Play()
            wdDsp.Restore()
            Me.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Enables each action button when at least one selected item allows that action. With nothing
    ''' selected, all of them are disabled.
    ''' </summary>
    Private Sub lvChecker_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvChecker.SelectedIndexChanged
        If lvChecker.SelectedIndices.Count = 0 Then
            btnFind.Enabled = False
            btnConvert.Enabled = False
            btnExclude.Enabled = False
            btnInclude.Enabled = False
            btnAddComment.Enabled = False
            btnRestore.Enabled = False
            btnDelComment.Enabled = False
            Exit Sub
        End If
        ' With AfterFind 0, Find is enabled only for a single selection whose item reports
        ' InvalidFind. With 1, it is enabled if any selected item does. Any other value leaves
        ' btnFind as it was.
        If My.Settings.AfterFind = 0 Then
            If lvChecker.SelectedIndices.Count > 1 Then
                btnFind.Enabled = False
            Else
                btnFind.Enabled = CType(lvChecker.SelectedItems(0).Tag, iConverter).InvalidFind
            End If
        ElseIf My.Settings.AfterFind = 1 Then
            Dim blnItem As Boolean = False
            For Each objItem As ListViewItem In lvChecker.SelectedItems
                If CType(objItem.Tag, iConverter).InvalidFind Then
                    blnItem = True
                    Exit For
                End If
            Next
            btnFind.Enabled = blnItem
        End If

        Dim blnConvert As Boolean = False
        Dim blnRestore As Boolean = False
        Dim blnExclude As Boolean = False
        Dim blnInclude As Boolean = False
        Dim blnComment As Boolean = False
        Dim blnDelComment As Boolean = False
        Dim objTh As iConverter
        For Each objItem As ListViewItem In lvChecker.SelectedItems
            objTh = CType(objItem.Tag, iConverter)
            ' Convert needs an item that allows conversion and is neither converted nor excluded;
            ' Exclude needs one that is neither converted nor excluded. A mixed selection can
            ' enable both Include and Exclude, or both comment buttons.
            If objTh.InvalidConvert AndAlso Not objTh.Converted AndAlso Not objTh.Excluded Then blnConvert = True
            If objTh.InvalidRestore Then blnRestore = True
            If Not objTh.Converted AndAlso Not objTh.Excluded Then blnExclude = True
            If objTh.Excluded Then blnInclude = True
            If Not objTh.Commented Then blnComment = True
            If objTh.Commented Then blnDelComment = True

        Next
        btnConvert.Enabled = blnConvert
        btnRestore.Enabled = blnRestore
        btnExclude.Enabled = blnExclude
        btnInclude.Enabled = blnInclude
        btnAddComment.Enabled = blnComment
        btnDelComment.Enabled = blnDelComment
    End Sub

    ''' <summary>
    ''' A double-click runs Find only when the current selection has Find enabled.
    ''' </summary>
    Private Sub lvChecker_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvChecker.DoubleClick
        If btnFind.Enabled Then btnFind_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Disables the checked view-mode item so the active mode cannot be chosen again. When another
    ''' mode's click unchecks it, it is enabled again.
    ''' </summary>
    Private Sub mniViewMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles mniErrorLevel.CheckedChanged, mniParagraphSection.CheckedChanged, mniCheckType.CheckedChanged, _
        mniOperationType.CheckedChanged
        Dim tsmi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        tsmi.Enabled = Not tsmi.Checked
    End Sub

    ''' <summary>
    ''' Each view-mode click unchecks the other three items, regroups the list and stores its mode
    ''' number: 0 mniErrorLevel, 1 mniParagraphSection, 2 mniCheckType, 3 mniOperationType.
    ''' </summary>
    Private Sub mniErrorLevel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniErrorLevel.Click
        mniParagraphSection.Checked = False
        mniCheckType.Checked = False
        mniOperationType.Checked = False
        Change_ViewMode()
        My.Settings.CheckerViewMode = 0
        My.Settings.Save()
    End Sub

    Private Sub mniParagraphSection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniParagraphSection.Click
        mniErrorLevel.Checked = False
        mniCheckType.Checked = False
        mniOperationType.Checked = False
        Change_ViewMode()
        My.Settings.CheckerViewMode = 1
        My.Settings.Save()
    End Sub

    Private Sub mniCheckType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniCheckType.Click
        mniErrorLevel.Checked = False
        mniParagraphSection.Checked = False
        mniOperationType.Checked = False
        Change_ViewMode()
        My.Settings.CheckerViewMode = 2
        My.Settings.Save()
    End Sub

    Private Sub mniOperationType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniOperationType.Click
        mniErrorLevel.Checked = False
        mniParagraphSection.Checked = False
        mniCheckType.Checked = False
        Change_ViewMode()
        My.Settings.CheckerViewMode = 3
        My.Settings.Save()
    End Sub

#End Region

#Region "何故かmainから移動"
    ''' <summary>
    ''' Rebuilds all list groups from scratch for the checked view mode. BeginUpdate and EndUpdate
    ''' keep the list from redrawing while groups are cleared and refilled.
    ''' </summary>
    Private Sub Change_ViewMode()
        lvChecker.BeginUpdate()
        lvChecker.Groups.Clear()
        If mniErrorLevel.Checked Then
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String294))
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String295))
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String296))
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String1115))
            For Each objItem As ListViewItem In lvChecker.Items
                ' The group index equals ErrorLevel, so the four groups must be added in level
                ' order. An item with ErrorLevel 2 lands in the third group.
                objItem.Group = lvChecker.Groups(CInt(CType(objItem.Tag, iConverter).ErrorLevel))
            Next

        ElseIf mniParagraphSection.Checked Then

            ' Position mode first sorts items into ordered buckets by where they sit in the
            ' document. It then turns each bucket into a group, in a fixed order by kind.
            Dim listBody As New List(Of ParagraphGroup)
            Dim listHeader As New List(Of SectionGroup)
            Dim listFooter As New List(Of SectionGroup)
            Dim listShape As New List(Of ParagraphGroup)
            Dim listFootNote As New List(Of ParagraphGroup)
            Dim listEndNote As New List(Of ParagraphGroup)
            Dim listSection As New List(Of SectionGroup)
            Dim listNoWord As New List(Of ListViewItem)

            For Each objItem As ListViewItem In lvChecker.Items
                ' Items with a Range are split by ObjType. Items with only a Section go to
                ' listSection, and items with neither go into one shared group.
                If Not IsNothing(CType(objItem.Tag, iConverter).Range) Then
                    '範囲があるもの　Body,Header,Footer,Shape,FootNote,EndNote
                    Select Case CType(objItem.Tag, iConverter).ObjType
                        Case TF_Checker.ObjectType.Body
                            Dim objPage As New ParagraphGroup
                            objPage.Page = CType(objItem.Tag, iConverter).Page
                            objPage.Line = CType(objItem.Tag, iConverter).Line

                            ' Insertion keeps listBody sorted by page, then line, and merges items
                            ' with equal keys. With groups (2,5) and (3,1), an item at (2,7)
                            ' passes (2,5), then stops at (3,1) because page 3 > 2. It is inserted
                            ' at i = 1, giving (2,5),(2,7),(3,1).
                            Dim i As Integer = 0
                            For Each objPage2 As ParagraphGroup In listBody
                                If objPage2.Page = objPage.Page And objPage2.Line = objPage.Line Then
                                    objPage2.Items.Add(objItem)
                                    ' GoTo NextItem skips the append below once the item has been
                                    ' placed.
                                    GoTo NextItem
                                ElseIf objPage2.Page > objPage.Page Or (objPage2.Page = objPage.Page And objPage2.Line > objPage.Line) Then
                                    objPage.Items.Add(objItem)
                                    listBody.Insert(i, objPage)
                                    GoTo NextItem
                                End If
                                i += 1
                            Next
                            ' Reached only when no existing group has an equal or later key, so
                            ' the new group goes at the end. An empty list also ends up here.
                            objPage.Items.Add(objItem)
                            listBody.Add(objPage)
                        Case TF_Checker.ObjectType.Header, TF_Checker.ObjectType.Footer
                            Dim listSection2 As List(Of SectionGroup) = Nothing
                            Select Case CType(objItem.Tag, iConverter).ObjType
                                Case TF_Checker.ObjectType.Header
                                    listSection2 = listHeader
                                Case TF_Checker.ObjectType.Footer
                                    listSection2 = listFooter
                            End Select
                            Dim objHorF As New SectionGroup
                            objHorF.SectionIndex = CType(objItem.Tag, iConverter).SectionIndex

                            ' Headers and footers use the same sorted merge, but keyed on
                            ' SectionIndex alone and kept in separate lists.
                            Dim i As Integer = 0
                            For Each objHorF2 As SectionGroup In listSection2
                                If objHorF2.SectionIndex = objHorF.SectionIndex Then
                                    objHorF2.Items.Add(objItem)
                                    GoTo NextItem
                                ElseIf objHorF2.SectionIndex > objHorF.SectionIndex Then
                                    objHorF.Items.Add(objItem)
                                    listSection2.Insert(i, objHorF)
                                    GoTo NextItem
                                End If
                                i += 1
                            Next
                            objHorF.Items.Add(objItem)
                            listSection2.Add(objHorF)
                        Case Else
                            Dim listNote2 As List(Of ParagraphGroup) = Nothing
                            Select Case CType(objItem.Tag, iConverter).ObjType
                                Case TF_Checker.ObjectType.Shape
                                    listNote2 = listShape
                                Case TF_Checker.ObjectType.FootNote
                                    listNote2 = listFootNote
                                Case TF_Checker.ObjectType.EndNote
                                    listNote2 = listEndNote
                            End Select
                            Dim objNote As New ParagraphGroup
                            objNote.Page = CType(objItem.Tag, iConverter).Page

                            ' Shapes, footnotes and endnotes are keyed on page only, so items of
                            ' one kind on the same page share a group whatever their line.
                            Dim i As Integer = 0
                            For Each objNote2 As ParagraphGroup In listNote2
                                If objNote2.Page = objNote.Page Then
                                    objNote2.Items.Add(objItem)
                                    GoTo NextItem
                                ElseIf objNote2.Page > objNote.Page Then
                                    objNote.Items.Add(objItem)
                                    listNote2.Insert(i, objNote)
                                    GoTo NextItem
                                End If
                                i += 1
                            Next
                            objNote.Items.Add(objItem)
                            listNote2.Add(objNote)
                    End Select
                ElseIf Not IsNothing(CType(objItem.Tag, iConverter).Section) Then
                    'Sectionはあるが範囲がないもの Cover, [xxx] Header:W,E,F  Footer:W,E,F
                    Dim objSection As New SectionGroup
                    ' Items without a Range are grouped by SectionIndex with the same sorted
                    ' merge.
                    objSection.SectionIndex = CType(objItem.Tag, iConverter).SectionIndex

                    Dim i As Integer = 0
                    For Each objSection2 As SectionGroup In listSection
                        If objSection2.SectionIndex = objSection.SectionIndex Then
                            objSection2.Items.Add(objItem)
                            GoTo NextItem
                        ElseIf objSection2.SectionIndex > objSection.SectionIndex Then
                            objSection.Items.Add(objItem)
                            listSection.Insert(i, objSection)
                            GoTo NextItem
                        End If
                        i += 1
                    Next
                    objSection.Items.Add(objItem)
                    listSection.Add(objSection)
                Else
                    '範囲もSectionもないもの　Info,Invalid
                    listNoWord.Add(objItem)
                End If
NextItem:
            Next

            '(Page-LineGroup)Pageのグループを作成(Body)
            For Each objPage As ParagraphGroup In listBody
                ' Groups.Add returns the new group's index, which is used to assign the bucket's
                ' items. Body groups are added first, then headers, footers, shapes, footnotes,
                ' endnotes, section-only items, and finally the no-location group.
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(String.Format(My.Resources.AP_Message.String1116, objPage.Page.ToString, objPage.Line.ToString)))
                For Each objItem As ListViewItem In objPage.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            'Section-LineGroup(Cover,[xxx] Header:W,E,F)を作成
            For Each objSection As SectionGroup In listHeader
                ' Header and footer group titles get one leading space before the formatted text.
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(Space(1) & String.Format(My.Resources.AP_Message.String1117, objSection.SectionIndex.ToString)))
                For Each objItem As ListViewItem In objSection.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            'Section-LineGroup(Cover,[xxx] Footer:W,E,F)を作成
            For Each objSection As SectionGroup In listFooter
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(Space(1) & String.Format(My.Resources.AP_Message.String1118, objSection.SectionIndex.ToString)))
                For Each objItem As ListViewItem In objSection.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            '(Page-LineGroup)(Shape, FootNote, EndNote)を作成

            For Each objPage As ParagraphGroup In listShape
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(String.Format(My.Resources.AP_Message.String1119, objPage.Page.ToString)))
                For Each objItem As ListViewItem In objPage.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            For Each objPage As ParagraphGroup In listFootNote
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(String.Format(My.Resources.AP_Message.String1120, objPage.Page.ToString)))
                For Each objItem As ListViewItem In objPage.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            For Each objPage As ParagraphGroup In listEndNote
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(String.Format(My.Resources.AP_Message.String1121, objPage.Page.ToString)))
                For Each objItem As ListViewItem In objPage.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            'Section-LineGroupを作成
            For Each objSection As SectionGroup In listSection
                Dim intGroup As Integer = lvChecker.Groups.Add(New ListViewGroup(String.Format(My.Resources.AP_Message.String1122, objSection.SectionIndex.ToString)))
                For Each objItem As ListViewItem In objSection.Items
                    objItem.Group = lvChecker.Groups(intGroup)
                Next
            Next
            'NoWordGroupを作成
            Dim groupNoWord As Integer = lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String1123))
            ' The no-location group is added even when no item falls into it.
            For Each objItem As ListViewItem In listNoWord
                objItem.Group = lvChecker.Groups(groupNoWord)
            Next
        ElseIf mniCheckType.Checked Then
            ' One group is added per enum name, in order, so an item's CheckType cast to Integer
            ' indexes its group. This depends on the enum values running from 0 to n-1.
            For i As Integer = 0 To System.Enum.GetNames(GetType(TF_Checker.TF_Checker_CheckType)).Length - 1
                lvChecker.Groups.Add(New ListViewGroup(TF_Checker.CheckTypeToString(CType(i, TF_Checker.TF_Checker_CheckType))))
            Next
            For Each objItem As ListViewItem In lvChecker.Items
                objItem.Group = lvChecker.Groups(CInt(CType(objItem.Tag, iConverter).CheckType))
            Next
        ElseIf mniOperationType.Checked Then
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String1124))
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String1125))
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String1126))
            lvChecker.Groups.Add(New ListViewGroup(My.Resources.AP_Message.String1127))

            ' Converted takes precedence over Excluded, which takes precedence over Commented; an
            ' item with none of these goes to group 0. A converted item that also has a comment
            ' shows only under group 1.
            For Each objItem As ListViewItem In lvChecker.Items
                Dim objTf As iConverter = CType(objItem.Tag, iConverter)
                If objTf.Converted Then
                    objItem.Group = lvChecker.Groups(1)
                ElseIf objTf.Excluded Then
                    objItem.Group = lvChecker.Groups(2)
                ElseIf objTf.Commented Then
                    objItem.Group = lvChecker.Groups(3)
                Else
                    objItem.Group = lvChecker.Groups(0)
                End If
            Next
        End If

        lvChecker.EndUpdate()
    End Sub

    ''' <summary>
    ''' Applies the operation-type precedence to one item after its flags change. The other view
    ''' modes do not group on these flags, so the item stays in its group. In every mode, the list
    ''' scrolls to the item.
    ''' </summary>
    Private Sub SetOperationGroup(ByVal lvItem As ListViewItem)
        If mniOperationType.Checked Then
            Dim objTf As iConverter = CType(lvItem.Tag, iConverter)
            If objTf.Converted Then
                lvItem.Group = lvChecker.Groups(1)
            ElseIf objTf.Excluded Then
                lvItem.Group = lvChecker.Groups(2)
            ElseIf objTf.Commented Then
                lvItem.Group = lvChecker.Groups(3)
            Else
                lvItem.Group = lvChecker.Groups(0)
            End If
        End If
        lvChecker.EnsureVisible(lvItem.Index)
    End Sub

    ''' <summary>
    ''' lblError, lblCoution and lblInformation are shown only when their count is positive. The
    ''' exclude, total and convert labels are always shown, even at zero.
    ''' </summary>
    Private Sub SetItemCounter()
        If ItemCounter(0) > 0 Then
            lblError.Text = ItemCounter(0).ToString
            lblError.Visible = True
        Else
            lblError.Visible = False
        End If

        If ItemCounter(1) > 0 Then
            lblCoution.Text = ItemCounter(1).ToString
            lblCoution.Visible = True
        Else
            lblCoution.Visible = False
        End If

        If ItemCounter(2) > 0 Then
            lblInformation.Text = ItemCounter(2).ToString
            lblInformation.Visible = True
        Else
            lblInformation.Visible = False
        End If

        lblExclude.Text = ItemCounter(3).ToString
        lblExclude.Visible = True

        lblTotal.Text = ItemCounter(4).ToString
        lblTotal.Visible = True

        lblConvert.Text = ItemCounter(5).ToString
        lblConvert.Visible = True
    End Sub
#End Region

End Class
