''' <summary>
''' Shows a dialog that lists checkers as ListView groups, one item per sub-checker, so the user can
''' tick which to run. The Checker setter fills the list. The getter reads the ticks back, hands
''' each group's checked flags to its checker and returns only checkers with a tick. Sub-checkers
''' that were disabled on load are drawn gray, and the handlers stop gray items from being selected
''' or checked. OK, or Enter in the form or list, closes with OK only when some item is checked.
''' </summary>
Public Class frmSelectChecker

    ''' <summary>
    ''' 選択されたチェック項目
    ''' </summary>
    Public Property Checker() As List(Of iChecker)
        Get
            Dim checkers As New List(Of iChecker)

            For Each lvg As ListViewGroup In Me.lvMenu.Groups
                Dim SelectedCheckerExist As Boolean = False
                Dim SelectedEnabledlist As New List(Of Boolean)

                For Each lvi As ListViewItem In lvg.Items
                    If lvi.Checked = True Then
                        SelectedCheckerExist = True
                    End If
                    ' A flag is added for every item, not just checked ones, so the list follows
                    ' item positions. For example, three items with only the second ticked give
                    ' False, True, False.
                    SelectedEnabledlist.Add(lvi.Checked)
                Next

                ' A group with nothing ticked is left out, and DisabledSubChecker is not called
                ' for it.
                If SelectedCheckerExist Then
                    ' The Tag holds the checker the setter stored for this group.
                    Dim tmpChacker As iChecker = CType(lvg.Tag, iChecker)
                    tmpChacker.DisabledSubChecker(SelectedEnabledlist)
                    checkers.Add(tmpChacker)
                End If
            Next

            Return checkers
        End Get
        Set(ByVal value As List(Of iChecker))
            Me.lvMenu.BeginUpdate()
            For Each chk As iChecker In value
                ' Only checkers whose Invalid is True get a group, so the getter can never return
                ' the others.
                If chk.Invalid Then
                    Dim lvg As New ListViewGroup(chk.CheckerName)
                    lvg.Tag = chk
                    Me.lvMenu.Groups.Add(lvg)

                    For Each sub_chk As TF_Checker.MenuItem In chk.SubCheckerNames
                        Dim lvi As New ListViewItem(sub_chk.CheckerName, lvg)
                        ' A disabled sub-checker starts unchecked and gray, and the gray colour is
                        ' what the handlers below test.
                        lvi.Checked = sub_chk.Enabled

                        If sub_chk.Enabled = False Then
                            lvi.ForeColor = Color.Gray
                        End If

                        Me.lvMenu.Items.Add(lvi)
                    Next
                End If
            Next
            Me.lvMenu.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)
            Me.lvMenu.EndUpdate()
        End Set
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' "全て選択"をクリックされたとき
    ''' </summary>
    Private Sub llblAllSelect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAllSelect.LinkClicked

        For Each lvi As ListViewItem In Me.lvMenu.Items
            lvi.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' "OK"をクリックされたとき
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' This counts checked items across all groups. With none, the message is shown and the
        ' dialog stays open.
        If Me.lvMenu.CheckedItems.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1087, MsgBoxStyle.Information)
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub lvMenu_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvMenu.ItemSelectionChanged

        If e.Item.ForeColor = Color.Gray Then
            e.Item.Selected = False
        End If
    End Sub

    Private Sub lvMenu_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvMenu.ItemChecked
        ' This also reverses the select-all link for gray items.
        If e.Item.ForeColor = Color.Gray Then
            e.Item.Checked = False
        End If

    End Sub

    Private Sub frmSelectChecker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' cmdOK_Click does not read its arguments, so Nothing is enough.
            cmdOK_Click(sender, Nothing)
        End If
    End Sub

    Private Sub lvMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvMenu.KeyDown
        ' Gray items selected here are deselected again by lvMenu_ItemSelectionChanged.
        If e.KeyCode = Keys.A And e.Control Then
            For Each lvi As ListViewItem In Me.lvMenu.Items
                lvi.Selected = True
            Next
        ElseIf e.KeyCode = Keys.Enter Then
            cmdOK_Click(sender, Nothing)
        End If
    End Sub
End Class
