' Lets the user build and order a list of external Word documents, each with the page number it
' starts at and its page count, so that numbering can run on from one file to the next. Loading a
' path opens it hidden in Word to read its page count and its first section's starting number.
' Each row stores the file name, the editable start number, the page count and the start number
' read at load. The OK handler compares the editable and loaded start numbers, and Get_ExternalToc
' hands the paths and start numbers back to the caller.
Imports Microsoft.Office.Interop.Word
Imports WD_Common.Display_Management

Imports WD_Common
Imports System.IO

Public Class frmExternalTocSetting

    ''' <summary>
    ''' One entry of the result list: the document path and the start number the user settled on.
    ''' </summary>
    Public Class ExternalTocInfo
        Public FileName As String
        Public StartNumber As Integer
    End Class

    Public WriteOnly Property ExternalToc As List(Of String)
        Set(ByVal value As List(Of String))
            ' Appends rows to the list rather than replacing them, so adding more files keeps the
            ' rows already there.
            ShowMessage(My.Resources.AP_Message.String1063, False, True, False, False)
            Dim iCount As Integer = 1
            For Each sPath As String In value
                ' Paths that do not exist add no row, but they still advance the progress bar.
                If File.Exists(sPath) Then
                    Dim iStartNumber As Integer
                    Dim iTotalPages As Integer
                    Dim doc As Document
                    Try
                        ' The document is opened through the shared Word instance with its
                        ' visibility argument set to False, and it is closed unsaved in the
                        ' Finally below.
                        doc = wdApp.Documents.Add(sPath, , , False)
                    Catch ex As Exception
                        ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String75, sPath), ex)
                        ' A file that cannot be opened is skipped and the remaining paths still
                        ' load; rows already added stay in the list.
                        ShowProgress(iCount / value.Count * 100)
                        ' The counter has to advance here too, or the progress shown for later
                        ' files would lag behind.
                        iCount += 1
                        Continue For
                    End Try
                    Try
                        ' If any read fails, the row is still added, with zero for any value not
                        ' read before the failure.
                        iTotalPages = CInt(doc.Range.Information(WdInformation.wdNumberOfPagesInDocument))
                        Dim header As HeaderFooter = doc.Sections(1).Headers(WdHeaderFooterIndex.wdHeaderFooterPrimary)
                        ' Only a section that restarts numbering has a meaningful StartingNumber;
                        ' otherwise the document counts from 1.
                        If header.PageNumbers.RestartNumberingAtSection Then
                            iStartNumber = header.PageNumbers.StartingNumber
                        Else
                            iStartNumber = 1
                        End If
                        header = Nothing
                    Catch ex As Exception
                    Finally
                        doc.Close(WdSaveOptions.wdDoNotSaveChanges)
                    End Try
                    ' Shows only the part after the last backslash; with no backslash, LastIndexOf
                    ' gives -1 and the whole path is shown.
                    Dim Item As New ListViewItem(sPath.Substring(sPath.LastIndexOf("\") + 1))
                    ' Column 1 is the editable start number; column 3 keeps the loaded value so
                    ' cmdOK can tell which rows changed.
                    Item.SubItems.Add(iStartNumber.ToString())
                    Item.SubItems.Add(iTotalPages.ToString())
                    Item.SubItems.Add(iStartNumber.ToString())
                    Item.Tag = sPath
                    Item.ToolTipText = sPath
                    lvExternalToc.Items.Add(Item)
                End If
                ' For example, the second of four paths reports 2 / 4 * 100 = 50.
                ShowProgress(iCount / value.Count * 100)
                iCount += 1
            Next
            RefreshProgress()
            ClearMessage()
        End Set
    End Property

    ''' <summary>
    ''' Reads the rows in their current display order, so moves made with drag, Up or Down decide
    ''' the result order.
    ''' </summary>
    Public Function Get_ExternalToc() As List(Of ExternalTocInfo)
        Dim Lst As New List(Of ExternalTocInfo)
        Dim Info As ExternalTocInfo
        For Each Item As ListViewItem In lvExternalToc.Items
            Info = New ExternalTocInfo
            Info.FileName = Item.Tag
            ' If the text does not parse, StartNumber is left at 0.
            Int32.TryParse(Item.SubItems(1).Text, Info.StartNumber)
            Lst.Add(Info)
        Next
        Return Lst
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim bFlag As Boolean = False
        For Each Item As ListViewItem In lvExternalToc.Items
            ' Only rows whose start number differs from the one read at load are checked.
            If Not Item.SubItems(1).Text.Equals(Item.SubItems(3).Text) Then
                If Check_OpenDocFile(Item.Tag.ToString()) Then
                    ' The first changed file that Check_OpenDocFile flags stops the check, and the
                    ' dialog stays open without a result.
                    MsgBox(String.Format(My.Resources.AP_Message.String1064, Item.Tag.ToString()), MsgBoxStyle.Exclamation)
                    Return
                Else
                    bFlag = True
                    ' The confirmation below is asked once, however many files changed.
                End If
            End If
        Next
        If bFlag Then
            If (MsgBox(My.Resources.AP_Message.String1065, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel) Then
                Return
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Carries the selected items themselves as the drag data, so drops are accepted only from this
    ''' list.
    ''' </summary>
    Private Sub lvSymbolUnit_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvExternalToc.ItemDrag
        lvExternalToc.DoDragDrop(lvExternalToc.SelectedItems, DragDropEffects.Move)
    End Sub

    Private Sub lvSymbolUnit_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvExternalToc.DragEnter
        If e.Data.GetDataPresent(GetType(ListView.SelectedListViewItemCollection)) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    ''' <summary>
    ''' Moves the dragged rows by inserting clones at the drop point and then removing the
    ''' originals.
    ''' </summary>
    Private Sub lvSymbolUnit_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvExternalToc.DragDrop
        If e.Data.GetDataPresent(GetType(ListView.SelectedListViewItemCollection)) Then
            Dim Items As ListView.SelectedListViewItemCollection
            Dim pt As System.Drawing.Point
            Dim sourceItem As ListViewItem
            Dim newItem As ListViewItem
            Dim oldItem As ListViewItem
            Dim targetIdx As Integer
            Items = CType(e.Data.GetData(GetType(ListView.SelectedListViewItemCollection)), ListView.SelectedListViewItemCollection)
            'Obtain the dropped location and determine which item 
            'in ListView is the target item.
            pt = Me.lvExternalToc.PointToClient(New System.Drawing.Point(e.X, e.Y))
            sourceItem = Me.lvExternalToc.GetItemAt(pt.X, pt.Y)
            'Determine where to insert the dragged item(s).
            targetIdx = Me.lvExternalToc.Items.IndexOf(sourceItem)
            'If dropped at the last row of the ListView, then insert the 
            'dragged item(s) to the last row.
            If targetIdx = -1 Then
                targetIdx = Me.lvExternalToc.Items.Count
            ElseIf targetIdx > Items(0).Index Then
                targetIdx += 1
            End If
            'Add and select the dragged item(s) to the targetIdx of ListView.
            For Each oldItem In Items
                newItem = DirectCast(oldItem.Clone(), ListViewItem)
                'Return the just added ListViewItem for future use.
                Dim addedItem As ListViewItem = _
                    Me.lvExternalToc.Items.Insert(targetIdx, newItem)
                addedItem.Selected = True
                'Items that are added to a smaller index
                '(that is, added before the current index), 
                'will increase in both index and targetIdx.
                'So we need to account for that when increasing targetIdx here.
                If addedItem.Index < oldItem.Index Then
                    ' Inserting above the original pushes it down one place, so the next clone
                    ' must go one place lower to keep the dragged order.
                    targetIdx += 1
                End If
                'Remove the dragged item from current ListView.
                oldItem.Remove()
            Next
        End If
    End Sub

    Private Sub llblUp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUp.LinkClicked
        Dim NewItem As ListViewItem
        For Each oldItem As ListViewItem In lvExternalToc.SelectedItems
            ' The top row cannot move up. For a row at index 3, its clone is inserted at 2, the
            ' original shifts to 4 and is then removed.
            If oldItem.Index > 0 Then
                NewItem = oldItem.Clone
                lvExternalToc.Items.Insert(oldItem.Index - 1, NewItem)
                NewItem.Selected = True
                oldItem.Remove()
            End If
        Next
    End Sub

    Private Sub llblDown_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDown.LinkClicked
        ' Selected rows are copied in reverse order so the lowest row moves first and does not
        ' collide with rows moved after it.
        Dim items(lvExternalToc.SelectedItems.Count - 1) As ListViewItem
        Dim i As Integer = lvExternalToc.SelectedItems.Count - 1
        For Each Item As ListViewItem In lvExternalToc.SelectedItems
            items(i) = CType(Item, ListViewItem)
            i -= 1
        Next
        For Each Item As ListViewItem In items
            If Item.Index < lvExternalToc.Items.Count - 1 Then
                Dim lituitem As ListViewItem = CType(Item.Clone, ListViewItem)
                ' Index + 2 places the clone after the next row. For a row at 1 in four rows, the
                ' clone goes to 3, then removing the original leaves it at 2.
                lvExternalToc.Items.Insert(Item.Index + 2, lituitem)
                lituitem.Selected = True
                Item.Remove()
            End If
        Next
    End Sub

    Private Sub llblAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAdd.LinkClicked
        ' An empty selection from the file dialog leaves the list unchanged; otherwise the
        ' property setter opens and appends each file.
        Dim LstFileName As List(Of String) = Get_OpenDocFileDialogNames(My.Resources.AP_Message.String1066)
        If LstFileName.Count = 0 Then
            Return
        End If
        Me.ExternalToc = LstFileName
    End Sub

    Private Sub llblEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblEdit.LinkClicked
        ' Only the first selected row is edited, even when several are selected.
        If lvExternalToc.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1067, MsgBoxStyle.Exclamation)
            Return
        End If
        Dim iStartNumber As Integer = lvExternalToc.SelectedItems(0).SubItems(1).Text
        Dim iInputNumber As Integer
        Dim sInputNumber As String
        ' Keeps asking until a positive whole number is given; an input matching the literal by
        ' reference ends the edit with no change.
        Do
            sInputNumber = InputBox(My.Resources.AP_Message.String1068, lvExternalToc.SelectedItems(0).Text, lvExternalToc.SelectedItems(0).SubItems(1).Text)
            If sInputNumber Is "" Then
                Return
            ElseIf sInputNumber = "" Then
                MsgBox(My.Resources.AP_Message.String1069, MsgBoxStyle.Exclamation)
            Else
                ' Narrow conversion turns full-width characters into half-width ones, so
                ' full-width digits can still parse.
                sInputNumber = StrConv(sInputNumber, VbStrConv.Narrow)
                ' A failed parse sets the value to 0, which the positive check below rejects with
                ' a warning.
                Int32.TryParse(sInputNumber, iInputNumber)
                If iInputNumber > 0 Then
                    Exit Do
                End If
                MsgBox(My.Resources.AP_Message.String1070, MsgBoxStyle.Exclamation)
            End If
        Loop Until iInputNumber > 0
        lvExternalToc.SelectedItems(0).SubItems(1).Text = iInputNumber.ToString()
        ' Changing the first row's start number can shift every later file, so the user is offered
        ' the sequential renumbering.
        If lvExternalToc.SelectedItems(0).Index = 0 AndAlso Not iStartNumber.Equals(iInputNumber) Then
            If MsgBox(My.Resources.AP_Message.String1071, MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                llblFirstFileSeqNumber_LinkClicked(sender, e)
            End If

        End If
    End Sub

    Private Sub llblDel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDel.LinkClicked
        If lvExternalToc.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1072, MsgBoxStyle.Exclamation)
            Return
        End If
        ' The confirmation message is given the number of selected rows, and nothing is removed on
        ' Cancel.
        If MsgBox(String.Format(My.Resources.AP_Message.String1073, lvExternalToc.SelectedItems.Count.ToString()), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) = MsgBoxResult.Ok Then
            For Each Item As ListViewItem In lvExternalToc.SelectedItems
                Item.Remove()
            Next
        End If
    End Sub

    Private Sub lvExternalToc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExternalToc.DoubleClick
        ' Reuses the edit handler, building its event arguments from the edit link's first link.
        llblEdit_LinkClicked(sender, New LinkLabelLinkClickedEventArgs(llblEdit.Links(0)))

    End Sub

    ''' <summary>
    ''' Renumbers every row after the first so that each starts right after the previous file's
    ''' pages; the first row keeps its number.
    ''' </summary>
    Private Sub llblFirstFileSeqNumber_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblFirstFileSeqNumber.LinkClicked
        If lvExternalToc.Items.Count = 0 Then
            Return
        End If
        ' The start and page columns must hold integer text for CInt here. For example, a first
        ' row starting at 1 with 10 pages gives the second row 11.
        Dim iStartNumber As Integer = CInt(lvExternalToc.Items(0).SubItems(1).Text) + CInt(lvExternalToc.Items(0).SubItems(2).Text)
        For i As Integer = 1 To lvExternalToc.Items.Count - 1 Step 1
            lvExternalToc.Items(i).SubItems(1).Text = iStartNumber.ToString()
            ' Continuing that example, a second row of 5 pages makes the third row start at 16.
            iStartNumber += CInt(lvExternalToc.Items(i).SubItems(2).Text)
        Next
    End Sub

    Private Sub lvExternalToc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExternalToc.SelectedIndexChanged

    End Sub
End Class
