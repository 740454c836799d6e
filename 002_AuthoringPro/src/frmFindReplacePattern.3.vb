' Loads a stored replace pattern into the form's replace-side controls, and links the form's check
' boxes, position boxes and replace-string combo to each other. The combo's items and the
' pReplacePattern list are kept in step by index. mcbLastIndex names the entry whose data is on
' screen. Before leaving that entry (opening the list, pressing an arrow or page key, adding an
' entry), the handlers save the screen back with GetReplacePatternParameter; SelectedIndexChanged
' then loads the next entry with SetReplacePatternParameter. mcbIndex is -1 except after a failed
' save, when it holds the index the combo must return to; the other handlers keep options
' exclusive and enable or disable the controls that depend on them.
Imports System.Windows.Forms
Imports TF_Checker_FindReplace.FindReplace_Parameter
Imports TF_Symbol.SymbolSetting.SymbolFormatSetting
Imports Word = Microsoft.Office.Interop.Word


Partial Public Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

#Region "---------- Function ----------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' UI???猟???????????????̕??????????????擾
    ''' </summary>
    Private Sub SetReplacePatternParameter(ByVal ReplacePatternParameter As ReplacePattern_Parameter)
        ' Copies each setting of the given pattern into the replace-side controls. It is called
        ' from SelectedIndexChanged after the combo moves, so it overwrites whatever was on
        ' screen, and the caller must already have saved that. Setting the check boxes here also
        ' raises their change handlers, so the exclusive pairs and the enabled state of the
        ' position boxes follow the loaded values.
        With ReplacePatternParameter
            'UI??????

            'UI????????
            chkLowerCase.Checked = .LowerCase
            ' Upper case is set after lower case. If the pattern holds both as True, the
            ' upper-case handler clears lower case and only upper case shows; the width pair below
            ' behaves the same way.
            chkUpperCase.Checked = .UpperCase
            chkWidthHalfWidth.Checked = .WidthHalfWidth
            chkWidthFullWidth.Checked = .WidthFullWidth

            '''''---?u?????????'''''
            'UI??????

            'UI????????
            cmbReplaceFontName.SelectedIndex = 0
            ' Resetting to index 0 first means that a pattern with no fonts, or whose first font
            ' has no name, shows the first entry instead of the previous pattern's font. Only the
            ' first Font entry's name is used.
            If .Font.Count <> 0 Then
                If .Font.First.FontName IsNot Nothing Then
                    cmbReplaceFontName.SelectedItem = GetFindAndReplaceFontName(.Font.First.FontName)
                End If
            End If
            ' Each style starts Indeterminate, which the style handlers treat as "not set" and
            ' which disables its position box. A style changes only if some Font entry gives it a
            ' value other than UseDefault.
            chkReplaceItalic.CheckState = CheckState.Indeterminate
            chkReplaceBold.CheckState = CheckState.Indeterminate
            chkReplaceUnderLine.CheckState = CheckState.Indeterminate
            chkReplaceSuperscript.CheckState = CheckState.Indeterminate
            chkReplaceSubscript.CheckState = CheckState.Indeterminate
            ' One list per style gathers the character ranges that the Font entries attach to that
            ' style; after the loop they become the text of the position boxes.
            Dim mcReplacePositionItalic As List(Of FormatPosition) = New List(Of FormatPosition)
            Dim mcReplacePositionBold As List(Of FormatPosition) = New List(Of FormatPosition)
            Dim mcReplacePositionUnderLine As List(Of FormatPosition) = New List(Of FormatPosition)
            Dim mcReplacePositionSuperscript As List(Of FormatPosition) = New List(Of FormatPosition)
            Dim mcReplacePositionSubscript As List(Of FormatPosition) = New List(Of FormatPosition)
            ' Entries are visited in order, and each one that sets a style overwrites that check
            ' box, so when several entries set the same style the last one decides. For example,
            ' Italic True followed by Italic False leaves the box Unchecked.
            For Each mcFont As Font_Parameter In .Font
                '[?u????]
                If mcFont.Italic <> Microsoft.VisualBasic.TriState.UseDefault Then
                    'UI?????Ԃ̐ݒ?
                    chkReplaceItalic.CheckState = IIf(mcFont.Italic = Microsoft.VisualBasic.TriState.True, CheckState.Checked, CheckState.Unchecked)
                    'Position???Ԃ̐ݒ?
                    If mcFont.Position.StartPos <> 0 AndAlso mcFont.Position.EndPos <> 0 Then
                        ' A range is kept only when both StartPos and EndPos are non-zero. An
                        ' entry with a zero position still sets the check box but adds nothing to
                        ' the position box.
                        mcReplacePositionItalic.Add(mcFont.Position)
                    End If
                End If
                '[?u???]
                If mcFont.Bold <> Microsoft.VisualBasic.TriState.UseDefault Then
                    'UI?????Ԃ̐ݒ?
                    chkReplaceBold.CheckState = IIf(mcFont.Bold = Microsoft.VisualBasic.TriState.True, CheckState.Checked, CheckState.Unchecked)
                    'Position???Ԃ̐ݒ?
                    If mcFont.Position.StartPos <> 0 AndAlso mcFont.Position.EndPos <> 0 Then
                        mcReplacePositionBold.Add(mcFont.Position)
                    End If
                End If
                '[?A???_?[???C??]
                If mcFont.UnderLine <> Microsoft.VisualBasic.TriState.UseDefault Then
                    'UI?????Ԃ̐ݒ?
                    chkReplaceUnderLine.CheckState = IIf(mcFont.UnderLine = Microsoft.VisualBasic.TriState.True, CheckState.Checked, CheckState.Unchecked)
                    'Position???Ԃ̐ݒ?
                    If mcFont.Position.StartPos <> 0 AndAlso mcFont.Position.EndPos <> 0 Then
                        mcReplacePositionUnderLine.Add(mcFont.Position)
                    End If
                End If
                '[?㎆]
                If mcFont.Superscript <> Microsoft.VisualBasic.TriState.UseDefault Then
                    'UI?????Ԃ̐ݒ?
                    chkReplaceSuperscript.CheckState = IIf(mcFont.Superscript = Microsoft.VisualBasic.TriState.True, CheckState.Checked, CheckState.Unchecked)
                    'Position???Ԃ̐ݒ?
                    If mcFont.Position.StartPos <> 0 AndAlso mcFont.Position.EndPos <> 0 Then
                        mcReplacePositionSuperscript.Add(mcFont.Position)
                    End If
                End If
                '[????]
                If mcFont.Subscript <> Microsoft.VisualBasic.TriState.UseDefault Then
                    'UI?????Ԃ̐ݒ?
                    chkReplaceSubscript.CheckState = IIf(mcFont.Subscript = Microsoft.VisualBasic.TriState.True, CheckState.Checked, CheckState.Unchecked)
                    'Position???Ԃ̐ݒ?
                    If mcFont.Position.StartPos <> 0 AndAlso mcFont.Position.EndPos <> 0 Then
                        mcReplacePositionSubscript.Add(mcFont.Position)
                    End If
                End If
            Next
            '???ʂ̎Z?o
            If mcReplacePositionItalic.Count <> 0 Then
                ' Get_strFormatPosition turns the gathered ranges into the box's text. With no
                ' ranges the box is cleared, so no text is left over from the pattern shown
                ' before.
                txtReplaceItalic.Text = Get_strFormatPosition(mcReplacePositionItalic)
            Else
                txtReplaceItalic.Text = ""
            End If
            If mcReplacePositionBold.Count <> 0 Then
                txtReplaceBold.Text = Get_strFormatPosition(mcReplacePositionBold)
            Else
                txtReplaceBold.Text = ""
            End If
            If mcReplacePositionUnderLine.Count <> 0 Then
                txtReplaceUnderLine.Text = Get_strFormatPosition(mcReplacePositionUnderLine)
            Else
                txtReplaceUnderLine.Text = ""
            End If
            If mcReplacePositionSuperscript.Count <> 0 Then
                txtReplaceSuperscript.Text = Get_strFormatPosition(mcReplacePositionSuperscript)
            Else
                txtReplaceSuperscript.Text = ""
            End If
            If mcReplacePositionSubscript.Count <> 0 Then
                txtReplaceSubscript.Text = Get_strFormatPosition(mcReplacePositionSubscript)
            Else
                txtReplaceSubscript.Text = ""
            End If

            '''''Message'''''
            txtReplaceMessage.Text = .Message

        End With
    End Sub
#End Region

#Region "---------- Event ------------------------------------------------------------------------------------------------------------"
    '[??????'
    'Key?L????????I?????Ă??邩?H
    Private Sub chkFindItalic_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFindItalic.CheckStateChanged
        ' Indeterminate means the style is not part of the search, so its position box is
        ' disabled; Checked and Unchecked both leave the box open for a position.
        txtFindItalic.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    '?????L????????I?????Ă??邩?H
    Private Sub chkFindBold_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFindBold.CheckStateChanged
        txtFindBold.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    'A???_?[???C???L????????I?????Ă??邩?H
    Private Sub chkFindUnderLine_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFindUnderLine.CheckStateChanged
        txtFindUnderLine.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    '?㎆?L????????I?????Ă??邩?H
    Private Sub chkFindSuperscript_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFindSuperscript.CheckStateChanged
        txtFindSuperscript.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    '?????L????????I?????Ă??邩?H
    Private Sub chkFindSubscript_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFindSubscript.CheckStateChanged
        txtFindSubscript.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub

    '[?u????]'
    'Key?L????????I?????Ă??邩?H
    Private Sub chkReplaceItalic_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReplaceItalic.CheckStateChanged
        ' Likewise, a replace position box is disabled while its style is Indeterminate, which
        ' includes right after SetReplacePatternParameter or the no-replace box resets it.
        txtReplaceItalic.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    '?????L????????I?????Ă??邩?H
    Private Sub chkReplaceBold_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReplaceBold.CheckStateChanged
        txtReplaceBold.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    'A???_?[???C???L????????I?????Ă??邩?H
    Private Sub chkReplaceUnderLine_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReplaceUnderLine.CheckStateChanged
        txtReplaceUnderLine.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    '?㎆?L????????I?????Ă??邩?H
    Private Sub chkReplaceSuperscript_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReplaceSuperscript.CheckStateChanged
        txtReplaceSuperscript.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub
    '?????L????????I?????Ă??邩?H
    Private Sub chkReplaceSubscript_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReplaceSubscript.CheckStateChanged
        txtReplaceSubscript.Enabled = IIf(sender.CheckState = CheckState.Indeterminate, False, True)
    End Sub

    'Position'
    Private Sub txtPosition_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
            txtFindItalic.KeyPress, txtFindBold.KeyPress, txtFindUnderLine.KeyPress, txtFindSuperscript.KeyPress, txtFindSubscript.KeyPress, _
            txtReplaceItalic.KeyPress, txtReplaceBold.KeyPress, txtReplaceUnderLine.KeyPress, txtReplaceSuperscript.KeyPress, txtReplaceSubscript.KeyPress
        'Position?͉??????'
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = vbBack) And Not (e.KeyChar = "-"c) And Not (e.KeyChar = ","c) Then
            ' Marking the key handled drops the character, so typing can put only digits, '-', ','
            ' and Backspace into a position box, which allows entries such as "1-3,5".
            e.Handled = True    'KeyPress?C?x???g????????I?????????iif???Ȃ??????????````j
        End If
    End Sub

    '[??????]'
    'Combo?{?b?N?X???N???b?N????????'
    Private Sub cmbReplaceString_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbReplaceString.Click
        ' Runs only while the list is dropped down, before the user picks another entry, so the
        ' entry on screen is saved while mcbLastIndex still points at it.
        If Me.cmbReplaceString.DroppedDown = True Then
            CheckComboReplaceString()
            Try
                ' GetReplacePatternParameter reads the controls back into a pattern. If it throws,
                ' nothing is stored, and the catch block sets up the return to this entry instead.
                pReplacePattern(mcbLastIndex) = GetReplacePatternParameter()
            Catch ex As Exception
                ' Storing the current index in mcbIndex makes the next SelectedIndexChanged put
                ' the combo back on this entry instead of loading another. The user therefore
                ' stays on the entry whose settings could not be read, and closing the list ends
                ' the attempt.
                mcbIndex = Me.cmbReplaceString.SelectedIndex
                Me.cmbReplaceString.SelectedIndex = mcbIndex
                Me.cmbReplaceString.DroppedDown = False
            End Try
        End If
    End Sub
    'Combo?????L?[???N???b?N????????'
    Private Sub cmbReplaceString_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbReplaceString.KeyDown
        ' Only keys that move the selection inside the combo take this path, and the save runs
        ' before the key's default handling changes SelectedIndex.
        If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then
            CheckComboReplaceString()
            Try
                pReplacePattern(mcbLastIndex) = GetReplacePatternParameter()
            Catch ex As Exception
                mcbIndex = Me.cmbReplaceString.SelectedIndex
                Me.cmbReplaceString.SelectedIndex = mcbIndex
                ' Marking the key handled keeps the combo from moving, so after a failed save the
                ' selection stays on the current entry.
                e.Handled = True
            End Try
        End If
    End Sub
    'Combo?I?????N?i?e?L?X?g?????Ɍ??
    Private Sub cmbReplaceString_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbReplaceString.SelectedIndexChanged
        ' -1 is the normal state: load the newly selected entry and record its index as the one on
        ' screen. Example: on entry 0, pressing Down saves entry 0 in KeyDown, then this loads
        ' entry 1 and sets mcbLastIndex to 1.
        If mcbIndex = -1 Then
            SetReplacePatternParameter(pReplacePattern(Me.cmbReplaceString.SelectedIndex))
            mcbLastIndex = Me.cmbReplaceString.SelectedIndex
        Else        '?u?????ԂłȂ??Ƃ??'
            ' After a failed save, the selection is forced back to the stored entry without
            ' reloading it, and mcbLastIndex stays as it was. Clearing the flag afterwards lets
            ' the next change load normally.
            Me.cmbReplaceString.SelectedIndex = mcbIndex
            mcbIndex = -1
        End If
    End Sub
    'Combo???e?L?X?g????????'
    Private Sub cmbReplaceString_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbReplaceString.Validating
        ' Commits text typed into the combo to the current entry when focus leaves it, so edits
        ' are kept even when no other entry is picked.
        CheckComboReplaceString()   '?????̑?`?F?b?N'
    End Sub
    ''' <summary>
    ''' Combo?̑?????́A????`?F?b?N'
    ''' </summary>
    Private Sub CheckComboReplaceString()
        ' Items and pReplacePattern share indices, so typed text is copied to both at
        ' mcbLastIndex. When the text already matches the item, nothing is written; mcbLastIndex
        ' must name an entry that exists in both lists.
        If Me.cmbReplaceString.Text = Me.cmbReplaceString.Items.Item(mcbLastIndex).ToString Then
        Else
            Me.cmbReplaceString.Items.Item(mcbLastIndex) = Me.cmbReplaceString.Text
            pReplacePattern(mcbLastIndex).ReplaceString = Me.cmbReplaceString.Text
        End If
    End Sub
    ''' <summary>
    ''' Comboǉ?
    ''' </summary>
    Private Sub llblAddReplaceString_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblAddReplaceString.LinkClicked
        Try
            ' Saves the entry on screen before the list grows. If the controls cannot be read, the
            ' method returns without adding anything, so the current entry has to be corrected
            ' first.
            pReplacePattern(mcbLastIndex) = GetReplacePatternParameter()
        Catch ex As Exception
            Exit Sub
        End Try
        ' A blank pattern and an empty item are appended together, so the two lists keep the same
        ' length and the same indices.
        pReplacePattern.Add(New ReplacePattern_Parameter)
        Me.cmbReplaceString.Items.Add("")
        mcbLastIndex = Me.cmbReplaceString.Items.Count - 1
        ' Selecting the new last item raises SelectedIndexChanged, which loads the blank pattern
        ' into the controls. Focus moves to the combo so the new string can be typed at once, and
        ' with at least two entries present the delete link is enabled.
        Me.cmbReplaceString.SelectedIndex = Me.cmbReplaceString.Items.Count - 1
        Me.cmbReplaceString.Focus()
        'frmFindReplacePattern??llblDelKeyword???폜?\??
        Me.llblDelReplaceString.Enabled = True
    End Sub
    ''' <summary>
    ''' Combo?폜
    ''' </summary>
    Private Sub llblDelReplaceString_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblDelReplaceString.LinkClicked
        ' Asks for confirmation, quoting the current text; answering No changes nothing.
        If MsgBox(String.Format(My.Resources.AP_Message.String1244, Me.cmbReplaceString.Text), _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then      ''????1244=???݂̒??? [{0}] ???폜?????ł????H''
            ' The entry is removed from both lists at the same index so they stay aligned; its
            ' on-screen settings are discarded without being saved.
            pReplacePattern.RemoveAt(mcbLastIndex)
            Me.cmbReplaceString.Items.RemoveAt(mcbLastIndex)
            ' The selection steps back to the previous entry, or stays at 0 when the first entry
            ' was removed. Example: with three entries, deleting index 2 selects index 1, while
            ' deleting index 0 selects the entry that was at 1 and is now at 0.
            If mcbLastIndex <> 0 Then
                mcbLastIndex -= 1
            End If
            ' Setting the index raises SelectedIndexChanged, which loads that entry into the
            ' controls.
            Me.cmbReplaceString.SelectedIndex = mcbLastIndex
            'frmFindReplacePattern??llblDelKeyword???폜?\??
            If Me.cmbReplaceString.Items.Count = 1 Then
                ' With one entry left the delete link is disabled, so this link can never empty
                ' the list and mcbLastIndex keeps naming a real item.
                Me.llblDelReplaceString.Enabled = False
            End If
        Else
        End If
    End Sub

    '[????]'
    ''' <summary>
    ''' ??????A???`?F?b?N???N???b?N????????
    ''' </summary>
    Private Sub chkUnReplace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUnReplace.CheckedChanged
        ' Static locals keep their values between calls, so the values saved when the box is
        ' checked are still there when it is unchecked. If it is unchecked before ever being
        ' checked, these defaults are restored: first font, all styles Indeterminate, empty text.
        Static lastFontIndex As Integer = 0
        Static lastFindFontName() As CheckState = {CheckState.Indeterminate, CheckState.Indeterminate, CheckState.Indeterminate, CheckState.Indeterminate, CheckState.Indeterminate}
        Static lastFindFontSize() As String = {"", "", "", "", ""}
        Static beforeMessage As String
        If sender.Checked Then
            '??????̒l??ޔ?
            lastFontIndex = cmbReplaceFontName.SelectedIndex
            ' lastFindFontName holds the five style check states and lastFindFontSize holds the
            ' five position texts, both in the order italic, bold, underline, superscript,
            ' subscript; the restore below uses the same order.
            lastFindFontName(0) = chkReplaceItalic.CheckState
            lastFindFontName(1) = chkReplaceBold.CheckState
            lastFindFontName(2) = chkReplaceUnderLine.CheckState
            lastFindFontName(3) = chkReplaceSuperscript.CheckState
            lastFindFontName(4) = chkReplaceSubscript.CheckState
            lastFindFontSize(0) = txtReplaceItalic.Text
            lastFindFontSize(1) = txtReplaceBold.Text
            lastFindFontSize(2) = txtReplaceUnderLine.Text
            lastFindFontSize(3) = txtReplaceSuperscript.Text
            lastFindFontSize(4) = txtReplaceSubscript.Text
            beforeMessage = txtReplaceMessage.Text
            '??????̒l?????
            'Font
            cmbReplaceFontName.SelectedIndex = 0
            ' The replace controls are reset to their "not set" values. Resetting the styles to
            ' Indeterminate also disables the position boxes through their handlers.
            chkReplaceItalic.CheckState = CheckState.Indeterminate
            chkReplaceBold.CheckState = CheckState.Indeterminate
            chkReplaceUnderLine.CheckState = CheckState.Indeterminate
            chkReplaceSuperscript.CheckState = CheckState.Indeterminate
            chkReplaceSubscript.CheckState = CheckState.Indeterminate
            '???ʂ͋?'
            txtReplaceItalic.Text = ""
            txtReplaceBold.Text = ""
            txtReplaceUnderLine.Text = ""
            txtReplaceSuperscript.Text = ""
            txtReplaceSubscript.Text = ""
            'Message
            txtReplaceMessage.Text = ""
        Else
            '??????̒l?𕜌?????
            'Font
            cmbReplaceFontName.SelectedIndex = lastFontIndex
            ' Puts back exactly what was on screen before the box was checked, so checking and
            ' then unchecking leaves the replace settings unchanged.
            chkReplaceItalic.CheckState = lastFindFontName(0)
            chkReplaceBold.CheckState = lastFindFontName(1)
            chkReplaceUnderLine.CheckState = lastFindFontName(2)
            chkReplaceSuperscript.CheckState = lastFindFontName(3)
            chkReplaceSubscript.CheckState = lastFindFontName(4)
            '???ʂ͕???
            txtReplaceItalic.Text = lastFindFontSize(0)
            txtReplaceBold.Text = lastFindFontSize(1)
            txtReplaceUnderLine.Text = lastFindFontSize(2)
            txtReplaceSuperscript.Text = lastFindFontSize(3)
            txtReplaceSubscript.Text = lastFindFontSize(4)
            'Message
            txtReplaceMessage.Text = beforeMessage
        End If
        '??????̃R???g????????L???/??L???'
        tlpReplacePattern.Enabled = Not sender.Checked     '??????Ԃ̂Ƃ?'
        ' While the box is checked, the replace pattern, string, font and message controls are
        ' disabled, so their cleared state cannot be edited.
        tlpReplaceString.Enabled = Not sender.Checked
        tlpReplaceFont.Enabled = Not sender.Checked
        '???ʂ̃R???g????????L???/??L???'
        Label17.Enabled = Not sender.Checked    'Type'
        txtReplaceMessage.Enabled = Not sender.Checked
    End Sub

    '[Modifiers, Match]'
    ''' <summary>
    ''' Wildcards?`?F?b?N?ύX
    ''' </summary>
    Private Sub chkMatchWildcards_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMatchWildcards.CheckedChanged
        '?Ӑݒ?Ɠ??v'
        If sender.Checked Then       'Ӑݒ?p??'
            '`?F?b?N???ꂽ???̑??͑S?ă`?F?b?N???O??'
            chkMatchFuzzy.Checked = False
            ' Wildcards, Fuzzy, SoundsLike and AllWordForms exclude each other. Each box unchecked
            ' here raises its own handler with False, which re-enables the basic match options.
            ' The call at the end of this handler then runs with True and disables them again, so
            ' this order must be kept.
            chkMatchSoundsLike.Checked = False
            chkMatchAllWordForms.Checked = False
        End If
        '?r??I???̂??߂̐ݒ?'
        llblExcludeString.Enabled = sender.Checked
        ' Checking Wildcards also enables the exclude-string link. When one of the other three is
        ' checked, unchecking Wildcards in its handler disables the link again.
        chkFindPattern_CheckedChanged(sender.Checked)
    End Sub
    ''' <summary>
    ''' Fuzzy?`?F?b?N?ύX
    ''' </summary>
    Private Sub chkMatchFuzzy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMatchFuzzy.CheckedChanged
        '?Ӑݒ?Ɠ??v'
        If sender.Checked Then       'Ӑݒ?p??'
            ' Same exclusion as for Wildcards; unchecking Wildcards here also disables the
            ' exclude-string link through its handler.
            chkMatchWildcards.Checked = False
            chkMatchSoundsLike.Checked = False
            chkMatchAllWordForms.Checked = False
        End If
        chkFindPattern_CheckedChanged(sender.Checked)
    End Sub
    ''' <summary>
    ''' SoundsLike?`?F?b?N?ύX
    ''' </summary>
    Private Sub chkMatchSoundsLike_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMatchSoundsLike.CheckedChanged
        '?Ӑݒ?Ɠ??v'
        If sender.Checked Then       'Ӑݒ?p??'
            chkMatchWildcards.Checked = False
            chkMatchFuzzy.Checked = False
            chkMatchAllWordForms.Checked = False
        End If
        chkFindPattern_CheckedChanged(sender.Checked)
    End Sub
    ''' <summary>
    ''' match AllwordForm?`?F?b?N?ύX
    ''' </summary>
    Private Sub chkMatchAllWordForms_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMatchAllWordForms.CheckedChanged
        '?Ӑݒ?Ɠ??v'
        If sender.Checked Then       'Ӑݒ?p??'
            chkMatchWildcards.Checked = False
            chkMatchFuzzy.Checked = False
            chkMatchSoundsLike.Checked = False
        End If
        chkFindPattern_CheckedChanged(sender.Checked)
    End Sub
    ''' <summary>
    ''' Pattern?ȊO?̃`?F?b?N?ύX
    ''' </summary>
    Private Sub chkExcludeStyle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExcludeStyle.CheckedChanged
        ' The exclude-style list link can be used only while excluding styles is checked.
        llblExcludeStyleList.Enabled = sender.Checked
    End Sub
    ''' <summary>
    ''' Pattern?֘A?̃`?F?b?N?ύX
    ''' </summary>
    ''' <param name="Checked">???݂̃`?F?b?N?̗L???</param>
    Private Sub chkFindPattern_CheckedChanged(ByVal Checked As Boolean)
        ' While any pattern option is on, the byte, case, whole-word, prefix and suffix options
        ' are cleared and locked. Turning it off only re-enables them; their earlier checked state
        ' is not restored.
        If Checked Then
            chkMatchByte.Checked = False
            chkMatchCase.Checked = False
            chkMatchWholeWord.Checked = False
            chkMatchPrefix.Checked = False
            chkMatchSuffix.Checked = False
            chkMatchByte.Enabled = False
            chkMatchCase.Enabled = False
            chkMatchWholeWord.Enabled = False
            chkMatchPrefix.Enabled = False
            chkMatchSuffix.Enabled = False
        Else
            chkMatchByte.Enabled = True
            chkMatchCase.Enabled = True
            chkMatchWholeWord.Enabled = True
            chkMatchPrefix.Enabled = True
            chkMatchSuffix.Enabled = True
        End If
    End Sub

    '[?????Ϋ]'
    ''' <summary>
    ''' ??????ύX
    ''' </summary>
    Private Sub chkLowerCase_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLowerCase.CheckedChanged
        ' Lower and upper case exclude each other but may both be off. Checking one clears the
        ' other, and that clearing raises the other handler with False, which does nothing.
        If sender.Checked Then
            chkUpperCase.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' ?啶?ύX
    ''' </summary>
    Private Sub chkUpperCase_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUpperCase.CheckedChanged
        If sender.Checked Then
            chkLowerCase.Checked = False
        End If
    End Sub

    '[Option, Widht]'
    ''' <summary>
    ''' ?????̕?????ύX
    ''' </summary>
    Private Sub chkWidthHalfWidth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWidthHalfWidth.CheckedChanged
        ' Half width and full width follow the same rule: at most one is checked, and having
        ' neither checked is allowed.
        If sender.Checked Then   'Ӑݒ?p??'
            chkWidthFullWidth.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' ?S?p?̕?????ύX
    ''' </summary>
    Private Sub chkWidthFullWidth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWidthFullWidth.CheckedChanged
        If sender.Checked Then   'Ӑݒ?p??'
            chkWidthHalfWidth.Checked = False
        End If
    End Sub

#End Region

End Class
