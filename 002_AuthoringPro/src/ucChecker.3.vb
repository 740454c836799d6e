' Runs the document checks and the follow-up actions on their results in a Word add-in user
' control. ExecuteCheck collects each selected iChecker's iConverter results into lvChecker, with
' each item's Tag holding its converter, and tallies them in ItemCounter. The Find, Convert,
' Restore and Exclude handlers then act on the selected items through those converters and keep
' ItemCounter and item colours in step. Word settings such as pagination, screen display, revision
' mode and user name are changed for a run and put back afterwards. The Status field decides
' whether wdDsp's Cancel event stops the checkers (0) or the list loops (1).
Imports Microsoft.Office.Interop
Imports WD_Common
Partial Public Class ucChecker
    Inherits System.Windows.Forms.UserControl

    ' テンプレート
    ' チェック中文書

#Region "チェック"

#Region "チェック処理実行"
    ''' <summary>
    ''' Runs every checker in SelChecker and rebuilds the result list from scratch. The Finally
    ''' block puts Word state back even when a checker fails or the user cancels, and the exception
    ''' then goes on to the caller. The closing counts and Reporter.CheckEnd run only on success.
    ''' </summary>
    Public Sub ExecuteCheck(ByVal SelChecker As List(Of iChecker))
        ' コンバートリストクリア
        Me.lvChecker.Items.Clear()
        ' Converter, the list and the counters are emptied together so that list items, converters
        ' and counts describe only this run.
        Me.Converter.Clear()
        Array.Clear(Me.ItemCounter, 0, Me.ItemCounter.Length)

        ' Status 0 makes a cancel during the checker phase reach the checkers themselves rather
        ' than the Cancel flag.
        SaveLogFileName = ""
        Status = 0
        Cancel = False
        ' 実行チェックセット
        Me.ExecuteChecker = SelChecker
        ' ログレポート SubItem生成(全初期化処理)
        Reporter.CheckStart()

        ' Authorの設定
        Me.AP_Author = "Authoing Pro: " + Reporter.Summary.StartTime.ToString("yyyy/MM/dd HH:mm:ss")
        ' TF_CheckerのStyleにリストをセットする
        Check_Initialize()

        ' テンプレート取得
        Try
            ' The template comes from the document active at this moment, and a hidden copy is
            ' opened. On failure the error is shown and rethrown, so nothing below runs and no
            ' Word setting has been changed yet.
            Dim TemplateFileName As String = wdApp.ActiveDocument.AttachedTemplate.FullName
            wdTemplateDoc = wdApp.Documents.Add(TemplateFileName, , , False)
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String55, ex)
            Throw
        End Try

        ' Opening the template copy can shift the active document, so the checked document is
        ' activated again before the view settings below, which act on the active window.
        CheckingDocument.Activate()
        ' Display Management
        wdDsp = New Display_Management
        ' Save here is matched by Restore in the Finally block, and Wait is matched by Play.
        wdDsp.Save()
        wdDsp.Wait()

        ' ページ番号取得
        wdApp.Options.Pagination = False
        CheckingDocument.Paragraphs.First.Range.Select()

        ' 状態を印刷レイアウトにする
        wdApp.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
        ' 制御文字を表示する
        wdApp.ActiveWindow.ActivePane.View.ShowAll = True

        ' 変更履歴管理オブジェクト生成
        Dim Revision As New Revision_Management

        ' 変更履歴の一時保存
        Revision.RevMarkupModeSave()
        ' The markup mode is saved first so that RevMarkupModeRestore in the Finally block can put
        ' back the user's own setting.
        Revision.SetRevMarkupMode(Word.WdRevisionsMode.wdBalloonRevisions)

        ' BeginUpdate must be matched by EndUpdate, which the Finally block calls on every path,
        ' or the list would stay frozen.
        lvChecker.BeginUpdate()

        Try
            ' チェック処理
            For Each Ck As iChecker In Me.ExecuteChecker
                ' A checker's Cancel flag may still be set from an earlier cancelled run, so it is
                ' cleared before its Executer runs.
                Ck.Cancel = False

                ' チェック実行でリスト作成 処理
                Converter.AddRange(Ck.Executer)
            Next

            ' From here on a cancel sets the form's Cancel flag, which the list loop below polls
            ' after each item.
            Status = 1

            ' プログレス表示開始
            Display_Management.ShowMessage(My.Resources.AP_Message.String1089, False, True, True, False)
            Dim i As Integer = 0

            ' All is taken after every checker has run. The loop body runs only when All is at
            ' least 1, so the progress division never divides by zero.
            Dim All As Integer = Me.Converter.Count
            ' ListViewにアイテムを追加(同時に新しいリストに)
            For Each ck As iConverter In Converter
                ck.GetPosition()

                ' ErrorLevel serves both as the item's image index and as the ItemCounter slot
                ' tallied below.
                Dim lstItem As New ListViewItem(ck.Message, ck.ErrorLevel)
                lstItem.Tag = ck
                lstItem.ToolTipText = ck.Detail
                ' 追加
                Me.lvChecker.Items.Add(lstItem)
                'カウンターアップ
                Me.ItemCounter(ck.ErrorLevel) += 1

                i += 1
                ' Progress is the share of items done. For example, 3 of 8 gives 0.375, times 100
                ' is 37.5, and the Integer conversion rounds that to 38.
                Display_Management.ShowProgress(CType(CType(i / All, Single) * 100, Integer))
                If Cancel = True Then
                    ' A cancel is thrown as an ApplicationException so the Finally block still
                    ' restores Word and the exception reaches the caller.
                    Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
                End If
            Next
            ' 表示サイズ調整
            lvChecker.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Change_ViewMode()

        Catch ex As ApplicationException
            ' Both catch clauses rethrow unchanged, so only the Finally cleanup runs before the
            ' exception leaves this method.
            Throw
        Catch ex As Exception
            ' 例外をスロー
            Throw
        Finally
            ' ページ番号取得
            wdApp.Options.Pagination = True
            ' Play ends the Wait started above, and Restore undoes the earlier Save.
            wdDsp.Play()
            wdDsp.Restore()

            ' 変更履歴を元に戻す
            Revision.RevMarkupModeRestore()

            ' テンプレートクローズ
            wdTemplateDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)

            lvChecker.EndUpdate()
            ' 処理中の要素の削除
            DeleteWorkRestore()
        End Try
        ' コンバートボタンカウンターセット
        Me.ItemCounter(4) = Me.lvChecker.Items.Count

        ' SetItemCounter runs after slot 4 has been set to the total list count. This line and the
        ' end-of-check calls below are reached only when no exception left the Try block.
        SetItemCounter()
        ' チェック終了時の処理
        Reporter.CheckEnd()
        ' プログレス表示終了
        Display_Management.RefreshProgress()
    End Sub
    ''' <summary>
    ''' Gives TF_Checker_Style a new, empty CheckedStyleFormat list so each run starts with no style
    ''' names carried over from the last one.
    ''' </summary>
    Private Sub Check_Initialize()
        TF_Checker_Style.CheckedStyleFormat = New List(Of String)
    End Sub
#End Region

#Region " Findボタンクリックイベント"
    ''' <summary>
    ''' Findボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The outer catch swallows every exception in this handler, and Focus returns to the
        ' control in all cases, including the early exits.
        Try
            If Me.lvChecker.SelectedIndices.Count = 0 Then
                ' エラーメッセージ出力
                MsgBox(My.Resources.AP_Message.String1090, MsgBoxStyle.Information)
                Exit Sub
            End If
            ' idx格納
            Dim idx As New List(Of Integer)
            ' The selected indices are copied first because the loop below clears and resets the
            ' selection, which would change SelectedIndices while it was being enumerated.
            For Each rIdx As Integer In lvChecker.SelectedIndices
                idx.Add(rIdx)
            Next

            ' DoEventsする選択インデックス数
            Dim allIdx As Integer = idx.Count()
            ' DoEventsカウンター
            Dim DoEventsCount As Integer = 1
            ' Each item is made the only selection before its Find, so the Convert, Restore and
            ' other handlers called from the dialog act on this one item alone.
            For Each rIdx As Integer In idx
                ' すべての選択解除
                Me.lvChecker.SelectedItems.Clear()
                ' 指定されたindexの項目に選択をセット
                Me.lvChecker.Items.Item(rIdx).Selected = True
                ' indexの項目が可視範囲にはいるよう スクロール
                Me.lvChecker.EnsureVisible(rIdx)

                ' チェッカーをコンバータにキャスト
                Dim Ck As iConverter = CType(Me.lvChecker.Items.Item(rIdx).Tag, iConverter)

                Try
                    ' A failing Find stops the whole walk. An ApplicationException shows its own
                    ' message, and any other error shows a generic one.
                    Ck.Find()
                Catch ex As ApplicationException
                    Display_Management.ShowMessage(ex.Message, False, False, True, False)
                    Exit Sub
                Catch ex As Exception
                    Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String116, ex)
                    Exit Sub
                End Try
                ' With AfterFind set to 1, the user picks an action for each found item. With any
                ' other value, the items are only located one after another.
                If My.Settings.AfterFind = 1 Then
                    ' コンバートダイアログ選択生成
                    Dim sfrm As New frmSelectOperation
                    ' 選択Operationダイアログのテキスト変更
                    If Ck.InvalidFind Then	' 警告チェック
                        ' The title carries the item's position in the walk; for example, the
                        ' second of five selected items ends with (2/5).
                        sfrm.Text = Ck.Message _
                            & " (" & DoEventsCount.ToString() _
                            & "/" & allIdx.ToString() _
                            & ")" ' 警告
                    Else
                        sfrm.Text = My.Resources.AP_Message.String1091 _
                            & Space(1) & Ck.Message _
                            & " (" & DoEventsCount.ToString() _
                            & "/" & allIdx.ToString() _
                            & ")"	' エラー
                    End If

                    ' コンバーター情報をダイアログにセット
                    With sfrm
                        .Converter = Ck
                        .ShowDialog()
                    End With

                    ' 表示モードにより処理を変更
                    Select Case sfrm.Result
                        Case frmSelectOperation.SelectOperationResult.Result_Convert
                            btnConvert_Click(sender, e)
                        Case frmSelectOperation.SelectOperationResult.Result_Restore
                            btnRestore_Click(sender, e)
                        Case frmSelectOperation.SelectOperationResult.Result_Exclude
                            btnExclude_Click(sender, e)
                        Case frmSelectOperation.SelectOperationResult.Result_Include
                            btnInclude_Click(sender, e)
                        Case frmSelectOperation.SelectOperationResult.Result_AddComment
                            btnAddComment_Click(sender, e)
                        Case frmSelectOperation.SelectOperationResult.Result_DelComment
                            btnDelComment_Click(sender, e)
                        Case frmSelectOperation.SelectOperationResult.Result_Cancel
                            ' キャンセルされたメッセージを表示
                            Display_Management.ShowMessage(My.Resources.AP_Message.String1092, False, False, True, False)
                            ' Choosing Cancel in the dialog stops the walk, so the remaining
                            ' selected items are not visited.
                            sfrm.Dispose()
                            Exit Sub
                    End Select

                    sfrm.Dispose()
                End If

                ' DoEventsCount only feeds the dialog title, and it counts every visited item.
                DoEventsCount += 1
            Next
        Catch ex As Exception
            ' 何もしない
        Finally
            Me.Focus()
        End Try
    End Sub
#End Region
#Region " Convertボタンクリックイベント"
    ''' <summary>
    ''' Convertボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        ' Convert works on the current selection. The SelectedIndexChanged call afterwards
        ' refreshes the button states to match the items' new status.
        ExecuteConvert()
        Me.lvChecker_SelectedIndexChanged(sender, e)
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Convert処理実行(uc_ChechItem)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecuteConvert()
        ' キャンセルフラグセット
        Cancel = False
        ' リストチェック
        If Me.lvChecker.SelectedIndices.Count = 0 Then
            ' エラーメッセージ出力
            MsgBox(My.Resources.AP_Message.String1093, MsgBoxStyle.Information)
            Exit Sub
        End If
        ' コンバート中文書
        Dim wdCheckDoc As Word.Document
        ' The active document is taken as the one to convert, and the template copy is opened from
        ' it. On failure the method returns before any Word setting is touched.
        Try
            wdCheckDoc = wdApp.ActiveDocument

            Dim TemplateFileName As String = wdApp.ActiveDocument.AttachedTemplate.FullName
            wdTemplateDoc = wdApp.Documents.Add(TemplateFileName, , , False)
            ' The converted document is activated again, since opening the template copy can
            ' change the active document.
            wdCheckDoc.Activate()
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String55, ex)
            Exit Sub
        End Try

        ' Display Management
        wdDsp = New Display_Management

        ' Wait is ended by Play on every exit path below.
        wdDsp.Wait()

        ' ページ番号取得
        wdApp.Options.Pagination = False
        ' 変更履歴管理オブジェクト生成
        Dim Revision As New Revision_Management
        ' 変更履歴を指定する設定ならばレコードON
        If btnRecord.Checked = True Then
            ' btnRecord decides whether the conversion is recorded as revisions, and RevRestore is
            ' called on every exit path afterwards.
            Revision.RevOn()
        Else
            Revision.RevOff()
        End If
        ' 変更履歴の一時保存
        Revision.RevMarkupModeSave()
        ' バブル表示にする
        Revision.SetRevMarkupMode(Word.WdRevisionsMode.wdBalloonRevisions)

        ' The user's Word name is kept here and AP_Author is set in its place, so tracked changes
        ' carry the check's start-time label. The saved name is put back on every exit path.
        Dim UserName As String = wdApp.UserName
        ' 変更履歴用モディファイアをAPに
        wdApp.UserName = AP_Author

        ' Status 1 routes a cancel to the Cancel flag, which is tested after each item.
        Status = 1

        Dim i As Integer = 0
        ' データ数を求める
        Dim All As Integer = lvChecker.SelectedItems.Count

        ' プログレス表示開始
        Display_Management.ShowMessage(My.Resources.AP_Message.String1094, False, True, True, False)
        ' ListViewItem単位でコンバート
        For Each lstItem As ListViewItem In lvChecker.SelectedItems
            i += 1

            Display_Management.ShowProgress(CType(CType(i / All, Single) * 100, Integer))

            ' Only items that can be converted and are neither converted nor excluded are acted
            ' on. Other items keep their colour and counts, but they still advance the progress.
            With CType(lstItem.Tag, iConverter)
                '	未除外/未コンバート(非表示データ判断含む) なら
                If .InvalidConvert AndAlso Not .Converted AndAlso Not .Excluded Then
                    ' A successful convert turns the item light grey and moves one count from its
                    ' ErrorLevel slot to the converted slot 5 of ItemCounter.
                    ' DoNothingConvertException skips all of that for the item.
                    Try
                        ' ReCheck
                        If .InvalidFind Then
                            ' When InvalidFind is set, Find runs again before Executer.
                            .Find()
                        End If
                        ' 実行
                        .Executer()
                    Catch cex As TF_Checker.DoNothingConvertException
                        ' 何もしない場合は次へ
                        Continue For
                    Catch ex As ApplicationException
                        ' On an error, the failed item becomes the only selection and Word is put
                        ' back as at the end of the loop. The method then returns at once, so
                        ' later selected items stay unconverted and the save-log offer is never
                        ' reached.
                        lvChecker.SelectedItems.Clear()
                        lstItem.Selected = True

                        Display_Management.ShowMessage(ex.Message, False, False, True, False)

                        ' ページ番号取得
                        wdApp.Options.Pagination = True
                        wdDsp.Play()

                        ' 変更履歴を元に戻す
                        Revision.RevMarkupModeRestore()
                        ' 変更履歴の復旧
                        Revision.RevRestore()

                        SetItemCounter()
                        ' テンプレートクローズ
                        wdTemplateDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)

                        Application.DoEvents()
                        wdApp.UserName = UserName
                        Exit Sub
                    Catch ex As Exception
                        ' This unwinds the same way as above but shows a generic error message
                        ' instead of the exception's own text.
                        lvChecker.SelectedItems.Clear()
                        lstItem.Selected = True

                        Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String117, ex)
                        ' ページ番号取得
                        wdApp.Options.Pagination = True
                        wdDsp.Play()

                        ' 変更履歴を元に戻す
                        Revision.RevMarkupModeRestore()
                        ' 変更履歴の復旧
                        Revision.RevRestore()

                        SetItemCounter()
                        ' テンプレートクローズ
                        wdTemplateDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)

                        Application.DoEvents()
                        wdApp.UserName = UserName
                        Exit Sub
                    End Try
                    ' 色指定
                    lstItem.ForeColor = Color.LightGray
                    ' コンバート済みカウンタのインクリメント
                    Me.ItemCounter(5) += 1
                    ' エラーカウンタのデクリメント
                    Me.ItemCounter(.ErrorLevel) -= 1
                    ' 指定するGroup色で色付け
                    SetOperationGroup(lstItem)
                End If
            End With
            ' Cancel is checked after each item, so the item in progress finishes before the loop
            ' stops. An item skipped by DoNothingConvertException goes straight to the next one
            ' without this check.
            If Cancel = True Then
                Exit For
            End If
        Next
        ' Word state is put back in the same steps as on the error paths, including the user name
        ' and the template copy.
        Application.DoEvents()

        wdApp.UserName = UserName

        ' ページ番号取得
        wdApp.Options.Pagination = True
        wdDsp.Play()
        ' 変更履歴を元に戻す
        Revision.RevMarkupModeRestore()
        ' 変更履歴の復旧
        Revision.RevRestore()

        SetItemCounter()
        ' テンプレートクローズ
        wdTemplateDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)

        Application.DoEvents()
        ' コンバート終了時の処理
        If Cancel Then
            ' A cancelled run reports the cancel and returns without offering to save the log.
            Display_Management.ShowMessage(My.Resources.AP_Message.String1095, True, False, True, False)
            Exit Sub
        End If
        Display_Management.ShowMessage(My.Resources.AP_Message.String1096, False, False, True, False)
        ' Saving the log is offered only when mniAllConvertToSave is checked and
        ' Check_ListComplete reports the list as complete.
        If mniAllConvertToSave.Checked AndAlso Check_ListComplete() Then
            If MsgBox(My.Resources.AP_Message.String1097, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                ' ログの保存
                mniSaveLog_Click(Nothing, Nothing)
            End If
        End If
    End Sub
#End Region

#Region "Restoreボタンクリックイベント"
    ''' <summary>
    ''' Restoreボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        ' CheckRestore runs after the button refresh and may replace the selection with the items
        ' it reverted.
        ExecuteRestore()
        ' リストをクリックした場合ボタンの表示状態を切り替える
        Me.lvChecker_SelectedIndexChanged(sender, e)
        CheckRestore()
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Restore処理実行(uc_ChechItem)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecuteRestore()
        ' キャンセルフラグセット
        Cancel = False
        ' リストチェック
        If Me.lvChecker.SelectedIndices.Count = 0 Then
            ' エラーメッセージ出力
            MsgBox(My.Resources.AP_Message.String1098, MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Display Management
        wdDsp = New Display_Management
        ' Unlike convert, restore opens no template copy and leaves the revision settings and Word
        ' user name alone. Only pagination and the display wait are changed and then put back.
        wdDsp.Wait()

        ' ページ番号取得
        wdApp.Options.Pagination = False
        ' Status 1 lets a cancel set the Cancel flag, which is polled after each item.
        Status = 1
        Dim i As Integer = 0

        ' データ数を求める
        Dim All As Integer = lvChecker.SelectedItems.Count
        ' プログレス表示開始
        Display_Management.ShowMessage(My.Resources.AP_Message.String1099, False, True, True, False)

        For Each lstItem As ListViewItem In lvChecker.SelectedItems
            i += 1
            Display_Management.ShowProgress(CType(CType(i / All, Single) * 100, Integer))

            With CType(lstItem.Tag, iConverter)
                ' Restoreできるなら
                If .InvalidRestore Then
                    ' On success, an item turns black and moves one count from the converted slot
                    ' 5 back to its ErrorLevel slot, the reverse of a convert.
                    Try
                        ' ReCheck
                        If .InvalidFind Then
                            .Find()
                        End If
                        ' 復元
                        .Restore(AP_Author)
                    Catch ex As ApplicationException
                        ' On any error, the method stops after putting pagination and the display
                        ' back, and selected items after this one are left unchanged.
                        Display_Management.ShowMessage(ex.Message, False, True, True, False)
                        ' ページ番号取得
                        wdApp.Options.Pagination = True
                        wdDsp.Play()

                        SetItemCounter()
                        Exit Sub
                    Catch ex As Exception
                        Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String118, ex)
                        ' ページ番号取得
                        wdApp.Options.Pagination = True
                        wdDsp.Play()

                        SetItemCounter()
                        Exit Sub
                    End Try
                    ' 色指定
                    lstItem.ForeColor = Color.Black
                    ' コンバート済みカウンタのデクリメント
                    Me.ItemCounter(5) -= 1
                    ' エラーカウンタのインクリメント
                    Me.ItemCounter(.ErrorLevel) += 1
                    ' 指定するGroup色で色付け
                    SetOperationGroup(lstItem)
                End If
            End With
            If Cancel = True Then
                Exit For
            End If
        Next
        ' ページ番号取得
        wdApp.Options.Pagination = True
        wdDsp.Play()

        SetItemCounter()
        Application.DoEvents()
        ' Restore終了時の処理
        If Cancel Then
            Display_Management.ShowMessage(My.Resources.AP_Message.String1100, True, False, True, False)
        Else
            Display_Management.ShowMessage(My.Resources.AP_Message.String1101, False, False, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Restore復元チェック
    ''' </summary>
    ''' <remarks>復元可能だが変更履歴が残っていないものをチェック</remarks>
    Private Sub CheckRestore()
        ' Some list items share a page and line with a selected item, are still grey, are not
        ' excluded and can be restored, yet CheckRestoreRevision(AP_Author) returns false for
        ' them. Those items are reverted in the list to unconverted and collected here to be
        ' reselected.
        Dim LVList As New List(Of ListViewItem)
        For Each lstItem As ListViewItem In lvChecker.SelectedItems
            ' 現在のコンバータを保存
            Dim ck As iConverter = CType(lstItem.Tag, iConverter)
            ' リストを回す
            For Each lvi As ListViewItem In lvChecker.Items
                ' 対象ならば
                Dim ck1 As iConverter = CType(lvi.Tag, iConverter)
                ' Converted and excluded items are both light grey, so the grey test marks
                ' converted items only together with Not Excluded. Once an item turns black it no
                ' longer matches, so a second selected item on the same line cannot count it
                ' twice. For example, 3 selected items in a list of 200 make 600 tests.
                If ck.Page = ck1.Page AndAlso ck.Line = ck1.Line AndAlso Not ck1.Excluded AndAlso ck1.InvalidRestore AndAlso lvi.ForeColor = Color.LightGray AndAlso Not ck1.CheckRestoreRevision(AP_Author) Then
                    ' 色指定
                    lvi.ForeColor = Color.Black
                    ' コンバート済みカウンタのデクリメント
                    Me.ItemCounter(5) -= 1
                    ' エラーカウンタのインクリメント
                    Me.ItemCounter(CType(lvi.Tag, iConverter).ErrorLevel) += 1

                    ' 指定するGroup色で色付け
                    SetOperationGroup(lvi)
                    LVList.Add(lvi)
                End If
            Next
        Next
        ' Counts are refreshed even when nothing matched.
        SetItemCounter()
        ' 対象があれば選択状態にする
        If LVList.Count <> 0 Then
            ' The matching items replace the current selection so the user can see which ones were
            ' reverted, and the message reports how many.
            Me.lvChecker.SelectedItems.Clear()
            For Each lst As ListViewItem In LVList
                lst.Selected = True
            Next
            Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String1102, LVList.Count.ToString), False, False, True, False)
        End If
    End Sub
#End Region

#Region "Cancel処理"

    ''' <summary>
    ''' Handles the cancel request from the display manager. While Status is 0, it sets each running
    ''' checker's own Cancel flag; while Status is 1, it sets the form's Cancel flag for the list
    ''' loops to see. Any other Status value is ignored.
    ''' </summary>
    Private Sub wdDsp_Cancel() Handles wdDsp.Cancel
        If Status = 0 Then
            For Each Ck As iChecker In Me.ExecuteChecker
                Ck.Cancel = True
            Next
        ElseIf Status = 1 Then
            Cancel = True
        End If
    End Sub

#End Region

#End Region

#Region "Excludeボタンクリックイベント"
    ''' <summary>
    ''' Excludeボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExclude.Click
        ' All exceptions are swallowed, and Focus returns to the control on every exit, including
        ' the early returns.
        Try
            If Me.lvChecker.SelectedIndices.Count = 0 Then
                ' エラーメッセージ出力
                MsgBox(My.Resources.AP_Message.String1103, MsgBoxStyle.Information)
                Exit Sub
            End If
            ' 除外対象数のカウント
            Dim allConverted As Integer = 0
            ' Only items that are neither converted nor excluded are counted. For example, 4
            ' selected items with 1 already converted gives 3, which goes to the reason dialog and
            ' the final message.
            For Each lstItem As ListViewItem In Me.lvChecker.SelectedItems
                ' コンバート済み、除外済みを数えない
                If Not CType(lstItem.Tag, iConverter).Converted AndAlso Not CType(lstItem.Tag, iConverter).Excluded Then
                    allConverted += 1
                End If
            Next

            ' 除外理由を求める(初期処理)
            Dim ExcludeReason As String = ""
            ' When NotInputExcludeReason is set, no dialog appears and the default reason below is
            ' used. Cancelling the dialog excludes nothing.
            If Not My.Settings.NotInputExcludeReason Then
                ' ダイアログ設定情報を読み込んで ダイアログ生成
                Dim efrm As New frmExcludeReason(allConverted)
                If efrm.ShowDialog() = DialogResult.Cancel Then
                    efrm.Dispose()
                    Exit Sub
                End If
                ExcludeReason = efrm.ExcludeReason
                efrm.Dispose()
            End If

            ' Each eligible item turns light grey and is marked excluded, with the reason stored
            ' in its converter and tooltip. It also moves one count from its ErrorLevel slot to
            ' the excluded slot 3.
            For Each lstItem As ListViewItem In Me.lvChecker.SelectedItems
                '	未除外/未コンバート(非表示データ判断含む) ならば
                If Not CType(lstItem.Tag, iConverter).Converted AndAlso Not CType(lstItem.Tag, iConverter).Excluded Then
                    ' 色指定
                    lstItem.ForeColor = Color.LightGray
                    ' 検索対象からの削除
                    CType(lstItem.Tag, iConverter).Excluded = True
                    ' An empty reason is replaced by the default text at the first eligible item,
                    ' and that text is kept for the rest.
                    If ExcludeReason = "" Then
                        ExcludeReason = My.Resources.AP_Message.String120
                    End If
                    CType(lstItem.Tag, iConverter).ExcludedReason = ExcludeReason
                    lstItem.ToolTipText = My.Resources.AP_Message.String432 + ": " + ExcludeReason
                    ' 除外済みカウンタのインクリメント
                    Me.ItemCounter(3) += 1
                    ' エラーカウンタのデクリメント
                    Me.ItemCounter(CType(lstItem.Tag, iConverter).ErrorLevel) -= 1
                    ' 指定するGroup色で色付け
                    SetOperationGroup(lstItem)
                End If
            Next
            SetItemCounter()
            ' 除外終了時の処理
            Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String1104, allConverted), False, False, True, False)
            ' This is the same save-log offer as after a convert, shown only when the list is
            ' complete.
            If mniAllConvertToSave.Checked AndAlso Check_ListComplete() Then
                If MsgBox(My.Resources.AP_Message.String1097, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    ' ログの保存
                    mniSaveLog_Click(sender, e)
                End If
            End If

            ' リストをクリックした場合ボタンの表示状態を切り替える
            Me.lvChecker_SelectedIndexChanged(sender, e)
        Catch ex As Exception
            ' 何もしない
        Finally
            Me.Focus()
        End Try
    End Sub
#End Region

End Class
