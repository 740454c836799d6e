' Validates the find/replace pattern entered in this dialog and lets the user edit two exclusion
' lists. The OK handler runs its checks in a fixed order and stops at the first failure, usually
' after switching back to the find tab. The first failure wins, so a later check never runs while
' an earlier one fails. Only when every check passes does it store the built pattern in
' pReplacePattern at mcbLastIndex and set DialogResult to OK. Each exclusion link opens a child
' dialog with the current list, and the list is replaced only when that dialog returns OK.
Partial Public Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

#Region "Members"


#End Region


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Rejects a pattern that sets no condition at all. That means empty text, font index 0,
        ' and all five style boxes left Indeterminate. Any one set condition passes this check,
        ' for example empty text with Bold checked.
        If txtFindString.Text = "" AndAlso _
            cmbFindFontName.SelectedIndex = 0 AndAlso _
            chkFindItalic.CheckState = System.Windows.Forms.CheckState.Indeterminate AndAlso _
            chkFindBold.CheckState = System.Windows.Forms.CheckState.Indeterminate AndAlso _
            chkFindUnderLine.CheckState = System.Windows.Forms.CheckState.Indeterminate AndAlso _
            chkFindSuperscript.CheckState = System.Windows.Forms.CheckState.Indeterminate AndAlso _
            chkFindSubscript.CheckState = System.Windows.Forms.CheckState.Indeterminate Then
            TabControl1.SelectedTab = tabFindPattern
            MsgBox(My.Resources.AP_Message.String1245, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtFindString.Text = "" Then
            ' With no find text, font indices 1 and 2 are refused. Unlike the other checks, this
            ' one does not switch tabs.
            If cmbFindFontName.SelectedIndex = 1 OrElse cmbFindFontName.SelectedIndex = 2 Then
                MsgBox(String.Format(My.Resources.AP_Message.String1246, FIND_NOT_JP_FONTNAME, FIND_NOT_ENG_FONTNAME), MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        End If

        ' A style box set to Checked or Unchecked may carry a position text. A non-empty position
        ' is validated by Check_FormatPosition, which is labelled with the box's caption. An
        ' Indeterminate box or an empty text skips the check. The same block repeats for Bold,
        ' Underline, Superscript and Subscript in that order.
        If chkFindItalic.CheckState <> CheckState.Indeterminate Then
            If txtFindItalic.Text <> "" Then
                If AP_Common.Check_FormatPosition(txtFindItalic.Text, My.Resources.AP_Message.String1247 & chkFindItalic.Text, Nothing) = False Then
                    TabControl1.SelectedTab = tabFindPattern

                    ' Selecting and focusing the bad entry lets the user retype it at once.
                    txtFindItalic.SelectAll()
                    txtFindItalic.Focus()
                    Exit Sub
                End If
            End If
        End If

        If chkFindBold.CheckState <> CheckState.Indeterminate Then
            If txtFindBold.Text <> "" Then
                If AP_Common.Check_FormatPosition(txtFindBold.Text, My.Resources.AP_Message.String1247 & chkFindBold.Text, Nothing) = False Then
                    TabControl1.SelectedTab = tabFindPattern

                    txtFindBold.SelectAll()
                    txtFindBold.Focus()
                    Exit Sub
                End If
            End If
        End If

        If chkFindUnderLine.CheckState <> CheckState.Indeterminate Then
            If txtFindUnderLine.Text <> "" Then
                If AP_Common.Check_FormatPosition(txtFindUnderLine.Text, My.Resources.AP_Message.String1247 & chkFindUnderLine.Text, Nothing) = False Then
                    TabControl1.SelectedTab = tabFindPattern

                    txtFindUnderLine.SelectAll()
                    txtFindUnderLine.Focus()
                    Exit Sub
                End If
            End If
        End If

        If chkFindSuperscript.CheckState <> CheckState.Indeterminate Then
            If txtFindSuperscript.Text <> "" Then
                If AP_Common.Check_FormatPosition(txtFindSuperscript.Text, My.Resources.AP_Message.String1247 & chkFindSuperscript.Text, Nothing) = False Then
                    TabControl1.SelectedTab = tabFindPattern

                    txtFindSuperscript.SelectAll()
                    txtFindSuperscript.Focus()
                    Exit Sub
                End If
            End If
        End If

        If chkFindSubscript.CheckState <> CheckState.Indeterminate Then
            If txtFindSubscript.Text <> "" Then
                If AP_Common.Check_FormatPosition(txtFindSubscript.Text, My.Resources.AP_Message.String1247 & chkFindSubscript.Text, Nothing) = False Then
                    TabControl1.SelectedTab = tabFindPattern

                    txtFindSubscript.SelectAll()
                    txtFindSubscript.Focus()
                    Exit Sub
                End If
            End If
        End If


        ' If building the parameters throws, nothing is stored and DialogResult stays unset, so
        ' the form remains open.
        Try
            pReplacePattern(mcbLastIndex) = GetReplacePatternParameter()
        Catch ex As Exception
            Exit Sub
        End Try

        ' Setting DialogResult closes a form shown with ShowDialog and returns OK to its caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub llblExcludeString_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblExcludeString.LinkClicked
        ' Using disposes the child dialog once its result has been read.
        Using frmSettingString As New frmSettingExcludeString()

            frmSettingString.ExcludeString = Me.pExcludeString

            ' Cancel leaves the list and the link caption unchanged.
            If frmSettingString.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.pExcludeString = frmSettingString.ExcludeString
                ' The link caption is rebuilt from the new list's count.
                llblExcludeString.Text = String.Format(My.Resources.AP_Message.String1240, Me.pExcludeString.Count.ToString())
            End If
        End Using
    End Sub

    Private Sub llblExcludeStyleList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblExcludeStyleList.LinkClicked
        Using frmSettingStyle As New frmSettingExcludeStyle()

            frmSettingStyle.ExcludeStyleList = Me.pExcludeStyleList

            If frmSettingStyle.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.pExcludeStyleList = frmSettingStyle.ExcludeStyleList
                ' Same pattern as the exclude-string link, applied to the style list.
                llblExcludeStyleList.Text = String.Format(My.Resources.AP_Message.String1241, Me.pExcludeStyleList.Count.ToString())
            End If
        End Using
    End Sub

End Class
