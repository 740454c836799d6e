''' <summary>
''' Lets the user edit an ordered list of symbol settings in a checkable list view and returns it
''' through sSymbolUnit. The setter fills one row per setting: its Tag holds the setting, its text
''' shows the display code, its second column shows the super tip and its check box shows
''' visibility. The getter rebuilds settings from those rows in on-screen order. Rows are reordered
''' by drag and drop or the Up/Down links, and added or edited through frmInputSymbolUnit dialogs. A
''' flag set on mouse-down lets ItemCheck turn a double-click into an edit instead of a check
''' toggle.
''' </summary>
Public Class frmSettingSymbolUnitEditor
    ''' <summary>
    ''' Caption passed to every frmInputSymbolUnit dialog opened from here and used in this form's
    ''' title.
    ''' </summary>
    Private EditCaption As String
    ''' <summary>
    ''' True only between a second mouse-down and the ItemCheck or DoubleClick that follows it.
    ''' </summary>
    Private dbClick As Boolean = False

    Public Sub New(ByVal EditCaption As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.EditCaption = EditCaption
        Me.Text = String.Format(My.Resources.AP_Message.String1404, EditCaption)

    End Sub


    Public Property sSymbolUnit() As List(Of TF_Symbol.SymbolSetting)
        Get
            ' Code, Format and MoveCursor come from the row's Tag, but SuperTip and Visible come
            ' from the visible row, so a row's check box decides Visible.
            Dim Result As New List(Of TF_Symbol.SymbolSetting)
            For Each p As ListViewItem In Me.lvSymbolUnit.Items
                Dim pSymbolUnit As New TF_Symbol.SymbolSetting
                pSymbolUnit.Code = DirectCast(p.Tag, TF_Symbol.SymbolSetting).Code
                pSymbolUnit.SuperTip = p.SubItems.Item(1).Text
                pSymbolUnit.Visible = p.Checked
                pSymbolUnit.Format = DirectCast(p.Tag, TF_Symbol.SymbolSetting).Format
                pSymbolUnit.MoveCursor = DirectCast(p.Tag, TF_Symbol.SymbolSetting).MoveCursor
                Result.Add(pSymbolUnit)
            Next
            Return Result
        End Get
        Set(ByVal value As List(Of TF_Symbol.SymbolSetting))
            Dim Code As Integer
            ' Sized to the input count; an empty list gives a zero-length array and adds nothing.
            Dim v(0 To value.Count - 1) As ListViewItem
            Code = 0
            For Each p As TF_Symbol.SymbolSetting In value
                Dim item As New ListViewItem(p.GetStrCode(True))
                item.SubItems.Add(p.SuperTip)
                item.Checked = p.Visible
                item.Tag = p
                v(Code) = item
                Code += 1
            Next
            ' Appends to any rows already present rather than replacing them.
            Me.lvSymbolUnit.Items.AddRange(v)
        End Set
    End Property

    Private Sub frmUpdateTOCEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lvSymbolUnit_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvSymbolUnit.ItemDrag
        ' The selected-items collection itself is the drag payload, which DragEnter and DragDrop
        ' test for by type.
        Me.lvSymbolUnit.DoDragDrop(Me.lvSymbolUnit.SelectedItems, DragDropEffects.Move)
    End Sub

    Private Sub lvSymbolUnit_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvSymbolUnit.DragEnter
        ' Only a drag carrying list-view selections gets the Move effect; any other data leaves
        ' the effect unset, so it cannot be dropped.
        If e.Data.GetDataPresent(GetType(ListView.SelectedListViewItemCollection)) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub lvSymbolUnit_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvSymbolUnit.DragDrop
        If e.Data.GetDataPresent(GetType(ListView.SelectedListViewItemCollection)) Then
            Dim sourceLvis As ListView.SelectedListViewItemCollection = _
                    DirectCast(e.Data.GetData(GetType(ListView.SelectedListViewItemCollection)),  _
                    ListView.SelectedListViewItemCollection)

            Dim clientPoint As Point = Me.lvSymbolUnit.PointToClient(New Point(e.X, e.Y))
            Dim targetItem As ListViewItem = Me.lvSymbolUnit.GetItemAt(clientPoint.X, clientPoint.Y)
            ' IndexOf gives -1 when the drop point is not over a row, for example below the last
            ' item.
            Dim targetIndex As Integer = Me.lvSymbolUnit.Items.IndexOf(targetItem)
            ' dropping to the space below all list items
            If targetIndex = -1 Then
                targetIndex = Me.lvSymbolUnit.Items.Count
            ElseIf targetIndex > sourceLvis(0).Index Then
                ' The original is still in the list during the insert, so a downward move must go
                ' one further. Example with rows A,B,C,D: dragging B onto D gives 3+1=4, the clone
                ' goes after D, and removing B leaves A,C,D,B.
                targetIndex += 1
            End If

            For Each sourceItem As ListViewItem In sourceLvis
                Dim newItem As ListViewItem = _
                        DirectCast(sourceItem.Clone(), ListViewItem)
                Dim targetLvi As ListViewItem = Me.lvSymbolUnit.Items.Insert(targetIndex, newItem)
                targetLvi.Selected = True
                If targetLvi.Index < sourceItem.Index Then
                    ' When the clone lands above its source, the next clone must go after it to
                    ' keep the dragged items in order. Example: dragging C onto A inserts at 0,
                    ' and the insertion point moves to 1.
                    targetIndex += 1
                End If
                sourceItem.Remove()
            Next
        End If
    End Sub

    Private Sub llblUp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUp.LinkClicked
        Dim oItem As ListViewItem
        For Each oItem In Me.lvSymbolUnit.SelectedItems
            ' A selected row directly above blocks the move, so a selected block stops at the top
            ' instead of being reordered.
            If oItem.Index > 0 AndAlso Not Me.lvSymbolUnit.Items(oItem.Index - 1).Selected Then
                Dim cloneCat As ListViewItem = DirectCast(oItem.Clone, ListViewItem)
                ' The clone goes before the previous row; removing the original, now one lower,
                ' leaves the clone in the previous row's place.
                Me.lvSymbolUnit.Items.Insert(oItem.Index - 1, cloneCat)
                cloneCat.Selected = True
                oItem.Remove()
            End If
        Next
    End Sub

    Private Sub llblDown_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDown.LinkClicked
        Dim oItem As ListViewItem
        Dim i As Integer
        ' Filled in reverse so the lowest selected row moves first. Example: with rows 1 and 2
        ' selected, row 2 moves below 3, and row 1's neighbour is then 3, so it moves as well.
        ' Top-down order would leave row 1 blocked by row 2.
        Dim sItems(0 To Me.lvSymbolUnit.SelectedItems.Count - 1) As ListViewItem
        i = Me.lvSymbolUnit.SelectedItems.Count - 1
        For Each oItem In Me.lvSymbolUnit.SelectedItems
            sItems(i) = oItem
            i -= 1
        Next

        Dim p As ListViewItem
        For Each p In sItems
            If p.Index < Me.lvSymbolUnit.Items.Count - 1 AndAlso Not Me.lvSymbolUnit.Items(p.Index + 1).Selected Then
                Dim cloneCat As ListViewItem = DirectCast(p.Clone, ListViewItem)
                ' Index+2 is used because the original still holds Index; after it is removed, the
                ' clone sits one row lower than before.
                Me.lvSymbolUnit.Items.Insert(p.Index + 2, cloneCat)
                cloneCat.Selected = True
                p.Remove()
            End If
        Next
    End Sub


    Private Sub llblAdd_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAdd.LinkClicked
        Dim c As New frmInputSymbolUnit(Me.EditCaption, My.Resources.AP_Message.String1399)
        With c
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim pSymbol As New TF_Symbol.SymbolSetting
                With pSymbol
                    .Code = c.Code
                    .SuperTip = c.SuperTip
                    .Format = c.Format
                    .MoveCursor = c.MoveCursor
                End With
                Dim item As New ListViewItem(pSymbol.GetStrCode(True))
                item.SubItems.Add(pSymbol.SuperTip)
                ' New symbols start visible.
                item.Checked = True
                item.Tag = pSymbol
                item.Selected = True
                If Me.lvSymbolUnit.SelectedItems.Count = 0 Then
                    Me.lvSymbolUnit.Items.Add(item)
                Else
                    ' The new row goes directly after the first selected row, and the old
                    ' selection is cleared so only the new row stays selected.
                    Dim Index As Integer = Me.lvSymbolUnit.SelectedItems(0).Index + 1
                    For Each p As ListViewItem In Me.lvSymbolUnit.SelectedItems
                        p.Selected = False
                    Next
                    Me.lvSymbolUnit.Items.Insert(Index, item)
                End If
            End If
            ' The dialog is disposed whether or not it returned OK.
            .Dispose()
        End With
    End Sub


    Private Sub llblEdit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblEdit.LinkClicked
        If Me.lvSymbolUnit.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1400, MsgBoxStyle.Exclamation)
        Else
            Dim c As New frmInputSymbolUnit(Me.EditCaption, My.Resources.AP_Message.String1401)
            ' The dialog gets GetStrCode(False), while the row shows GetStrCode(True).
            c.StrCode = DirectCast(Me.lvSymbolUnit.SelectedItems(0).Tag,  _
                        TF_Symbol.SymbolSetting).GetStrCode(False)
            c.SuperTip = Me.lvSymbolUnit.SelectedItems(0).SubItems.Item(1).Text
            c.Format = DirectCast(Me.lvSymbolUnit.SelectedItems(0).Tag,  _
                        TF_Symbol.SymbolSetting).Format
            c.MoveCursor = DirectCast(Me.lvSymbolUnit.SelectedItems(0).Tag,  _
                        TF_Symbol.SymbolSetting).MoveCursor
            With c
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only the first selected row is edited. Its Tag is replaced by a new setting,
                    ' and its check box, and so Visible, is left as it was.
                    Dim pSymbol As New TF_Symbol.SymbolSetting
                    With pSymbol
                        .Code = c.Code
                        .SuperTip = c.SuperTip
                        .Format = c.Format
                        .MoveCursor = c.MoveCursor
                        Me.lvSymbolUnit.SelectedItems(0).Text = .GetStrCode(True)
                        Me.lvSymbolUnit.SelectedItems(0).SubItems.Item(1).Text = .SuperTip

                        Me.lvSymbolUnit.SelectedItems(0).Tag = pSymbol
                    End With
                End If
                .Dispose()
            End With
        End If
    End Sub

    Private Sub llblDel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDel.LinkClicked
        Dim lvItem As ListViewItem
        If Me.lvSymbolUnit.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1402, MsgBoxStyle.Exclamation)
        Else
            If MsgBox(String.Format(My.Resources.AP_Message.String1403,  _
                Me.lvSymbolUnit.SelectedItems.Count.ToString), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                For Each lvItem In Me.lvSymbolUnit.SelectedItems
                    lvItem.Remove()
                Next
            End If
        End If
    End Sub

    Private Sub lvSymbolUnit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvSymbolUnit.MouseDown
        ' Clicks is 2 on the second press of a double-click, which comes before the ItemCheck that
        ' the double-click raises.
        If e.Clicks = 2 Then
            dbClick = True
        Else
            dbClick = False
        End If
    End Sub

    Private Sub lvSymbolUnit_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvSymbolUnit.ItemCheck
        If dbClick Then
            ' Reversing NewValue cancels the check toggle that a double-click would cause, so the
            ' double-click only opens the editor.
            If e.NewValue = CheckState.Checked Then
                e.NewValue = CheckState.Unchecked
            Else
                e.NewValue = CheckState.Checked
            End If
            dbClick = False
            ' Passes Nothing for the event args; llblEdit_LinkClicked does not read them.
            Me.llblEdit_LinkClicked(sender, Nothing)
        End If
    End Sub

    Private Sub lvSymbolUnit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSymbolUnit.DoubleClick
        ' Clears the flag so that a later single click on a check box is not treated as part of a
        ' double-click.
        dbClick = False
    End Sub

End Class
