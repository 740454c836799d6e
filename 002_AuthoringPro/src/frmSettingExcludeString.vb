''' <summary>
''' Lets the user keep a list of strings in a list view, where they can add, edit and delete entries
''' and exact duplicates are refused. The ExcludeString property fills the list view and reads the
''' entries back in display order. Add and edit both prompt through frmAP_InputBox and ignore empty
''' input. A double-click on the list runs the edit handler.
''' </summary>
Public Class frmSettingExcludeString

	Public Property ExcludeString() As List(Of String)
		Get
			Dim li As New List(Of String)
			For Each lvi As ListViewItem In Me.lvExcludeString.Items
				li.Add(lvi.Text)
			Next
			Return li
		End Get
		Set(ByVal value As List(Of String))
			' Appends to any items already shown rather than replacing them.
			For Each s As String In value
				Me.lvExcludeString.Items.Add(s)
			Next
		End Set
	End Property

	Private Sub llblAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAdd.LinkClicked
		Dim frm As New frmAP_InputBox(My.Resources.AP_Message.String1248, My.Resources.AP_Message.String1249)
		If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
			' An empty entry is dropped silently, and so is a cancelled dialog at the check above.
			If frm.Value = "" Then Exit Sub
			For Each lvi As ListViewItem In Me.lvExcludeString.Items
				If frm.Value = lvi.Text Then
					MsgBox(String.Format(My.Resources.AP_Message.String1250, frm.Value), MsgBoxStyle.Exclamation)
					Exit Sub
				End If
			Next
			Me.lvExcludeString.Items.Add(frm.Value)
		End If
	End Sub

	Private Sub llblEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblEdit.LinkClicked
		If Me.lvExcludeString.SelectedItems.Count = 0 Then Exit Sub
		' The dialog opens with the selected text filled in, so the user changes it rather than
		' retyping it.
		Dim frm As New frmAP_InputBox(My.Resources.AP_Message.String1248, My.Resources.AP_Message.String1249) With {.Value = Me.lvExcludeString.SelectedItems(0).Text}
		If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
			If frm.Value = "" Then Exit Sub
			For Each lvi As ListViewItem In Me.lvExcludeString.Items
                ' The selected item itself is skipped, so confirming an unchanged value raises no
                ' duplicate warning.
                If lvi Is Me.lvExcludeString.SelectedItems(0) Then
                Else
                    If frm.Value = lvi.Text Then
                        MsgBox(String.Format(My.Resources.AP_Message.String1250, frm.Value), MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
			Next
			Me.lvExcludeString.SelectedItems(0).Text = frm.Value
		End If
	End Sub

	Private Sub llblDel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDel.LinkClicked
		If Me.lvExcludeString.SelectedItems.Count = 0 Then Exit Sub
		' Only the first selected item is removed.
		Me.lvExcludeString.Items.RemoveAt(Me.lvExcludeString.SelectedIndices(0))
	End Sub

    Private Sub lvExcludeString_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExcludeString.DoubleClick
        ' Passes an event built from the edit label's first link, so a double-click takes exactly
        ' the edit path; llblEdit needs at least one link.
        llblEdit_LinkClicked(sender, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(Me.llblEdit.Links(0)))
    End Sub
End Class
