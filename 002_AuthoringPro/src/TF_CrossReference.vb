' Runs the cross-reference actions of a Word add-in: the value of Type decides whether
' FunctionExecuter opens Word's Insert Cross-reference dialog, one of two custom panels, or a
' refresh of the document's fields. The refresh collects the fields and switches revision markup
' to balloons. It then updates non-REF fields in one pass and REF fields in a second, and gathers
' fields whose update failed or whose result looks broken. Those fields are listed in a modeless
' form, and the saved markup mode is restored when that form closes, or at once if nothing was
' found or the caller hides the form.
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports Authoring_Pro.My.Resources
Imports WD_Common.Message_Class
Imports WD_Common.Function_Class
Imports WD_Common.Display_Management
Imports WD_Common

''' <summary>
''' Serializable, so Type and ExternalReference are written out with the instance, while members
''' marked NonSerialized are left out.
''' </summary>
<Serializable()> Public Class TF_CrossReference
    Inherits TF_Core

    Public Type As CrossReferenceType
    ''' <summary>
    ''' Created with the instance, so the external reference panel is not handed Nothing unless this
    ''' field is reassigned.
    ''' </summary>
    Public ExternalReference As ExternalReferenceSetting = New ExternalReferenceSetting()

    <Serializable()> Public Class ExternalReferenceSetting
        Implements ICloneable
        Public AddStringToHead As String
        Public AddStringToFoot As String
        Public BlueFont As Boolean
        Public Enabled As ExternalReferenceSetting_Enabled = New ExternalReferenceSetting_Enabled()

        ''' <summary>
        ''' Typed wrapper: converts the Object from Clone back to ExternalReferenceSetting.
        ''' </summary>
        Public Function CloneCopy() As ExternalReferenceSetting
            Return Clone()
        End Function

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy, so the clone gets its own strings and BlueFont but
        ''' shares the same Enabled object; changing a flag through the clone changes it for the
        ''' original too.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone
        End Function

        <Serializable()> Public Class ExternalReferenceSetting_Enabled
            ''' <summary>
            ''' All three switches start True for a freshly created settings object.
            ''' </summary>
            Public fAddStringToHead As Boolean = True
            Public fAddStringToFoot As Boolean = True
            Public fBlueFont As Boolean = True
        End Class
    End Class

    Public Enum CrossReferenceType
        [CrossReference]
        CrossReferencePanel
        UpdateField
        ExternalReferencePanel
    End Enum

    Public Overrides Sub FunctionExecuter()

        ' A Type value not listed here does nothing.
        Select Case Type
            Case CrossReferenceType.CrossReference
                Executer_CrossReference()
            Case CrossReferenceType.CrossReferencePanel
                Executer_CrossReferencePanel()
            Case CrossReferenceType.ExternalReferencePanel
                Executer_ExternalReferencePanel()
            Case CrossReferenceType.UpdateField
                Executer_UpdateField()
        End Select
    End Sub

    Private Sub Executer_CrossReference()
        ' Word's built-in dialog; the value returned by Show is not read.
        Dim tDialog As Word.Dialog = wdApp.Dialogs.Item(Word.WdWordDialog.wdDialogInsertCrossReference)
        tDialog.Show()
    End Sub

    Private Sub Executer_CrossReferencePanel()
        Dim ui As New ucInsertCrossReference()
        Dim uipanel As New WD_Common.Display_Management
        ' The panel is found by its title, String335; if one is already visible, nothing new is
        ' attached and the ui built above is simply dropped.
        If Not uipanel.Visible_CustomPanel(AP_Message.String335) Then
            uipanel.Set_CustomPanel(ui, AP_Message.String335)
        End If
    End Sub
    Private Sub Executer_ExternalReferencePanel()
        Dim ui As New ucExternalReference
        ' Passes this instance's ExternalReference settings to the panel before it is shown.
        ui.ExternalReference = Me.ExternalReference
        Dim uipanel As New WD_Common.Display_Management
        If Not uipanel.Visible_CustomPanel(AP_Message.String336) Then
            uipanel.Set_CustomPanel(ui, AP_Message.String336)
        End If
    End Sub


    ''' <summary>
    ''' Kept on the instance so that fFindField_Closed can restore the saved markup mode after this
    ''' method has returned.
    ''' </summary>
    <NonSerialized()> Private wdRev As Revision_Management
    ''' <summary>
    ''' True after a run that collected at least one problem field, False after a run with none; the
    ''' early exits leave it unchanged.
    ''' </summary>
    <NonSerialized()> Public ExistsErrorField As Boolean
    Public Sub Executer_UpdateField(Optional ByVal HideErrorFieldForm As Boolean = False)
        ShowMessage(AP_Message.String337, False, True, False, False)

        '最新ドキュメントを取り込み
        Dim wdFieldList As List(Of Word.Field) = Nothing
        ' Both early exits happen before the wait display starts and before markup mode changes,
        ' so there is nothing to undo on those paths.
        Try
            wdFieldList = WD_Common.Get_FieldOfDocument()

            '無ければ抜ける
            If wdFieldList.Count = 0 Then
                ShowMessage(AP_Message.String338, False, False, True, False)
                Exit Sub
            End If
        Catch ex As Exception
            ShowErrorMessage(AP_ErrorMessage.String44, ex)
            Exit Sub
        End Try

        '点滅開始
        Dim wdDisp As New Display_Management
        Call wdDisp.Wait()

        '変更履歴をOFF
        wdRev = New Revision_Management
        ' Saves the current mode before forcing balloons; the three RevMarkupModeRestore calls
        ' below put it back.
        wdRev.RevMarkupModeSave()
        wdRev.SetRevMarkupMode(Word.WdRevisionsMode.wdBalloonRevisions)

        'フィールドの更新を実施
        ShowMessage(AP_Message.String339, False, True, False, False)
        Dim cou As Integer = 1
        Dim wdFindInfo As New List(Of FindFieldInfo)
        For Each fld As Word.Field In wdFieldList
            Try
                ' TOC・コメントのフィールド更新はしない(目次が更新された時点でしようされている要素は更新されるため）
                If fld.Type <> Word.WdFieldType.wdFieldRef Then

                    '405 No14
                    If ((fld.Code.Text.IndexOf("_Toc", StringComparison.OrdinalIgnoreCase) = -1) AndAlso fld.Code.Text.IndexOf("TOC") = -1) Then
                        '更新前の文字列を取得
                        Dim beforetext As String = fld.Result.Text

                        '更新処理
                        If fld.Update = False Then
                            '更新できなかった場合は検索対象フォームに登録
                            wdFindInfo.Add(New FindFieldInfo(fld, AP_Message.String340 & beforetext))
                        Else
                            '更新できた場合
                            Dim aftertext As String = fld.Result.Text
                            ' If both texts are empty, nothing is reported. If text became empty,
                            ' the field is reported with the flag True. Otherwise
                            ' Check_Start_Zero_String decides; for example, "2.1" updated to "0"
                            ' is reported with String341 appended.
                            If Not (beforetext = "" And aftertext = "") Then
                                If Not (beforetext = "") And (aftertext = "") Then
                                    wdFindInfo.Add(New FindFieldInfo(fld, AP_Message.String340 & beforetext, True))
                                Else
                                    If Not Check_Start_Zero_String(aftertext, beforetext) Then
                                        wdFindInfo.Add(New FindFieldInfo(fld, AP_Message.String340 & beforetext & AP_Message.String341))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Catch ex As Exception
            End Try
            ' The first pass fills progress from 0 to 50; with 4 fields it reports 12.5, 25, 37.5
            ' and 50. A field that throws is skipped but still counted.
            ShowProgress(cou / wdFieldList.Count * 50)
            cou += 1
        Next

        cou = 1
        For Each wdField As Word.Field In wdFieldList
            Try
                ' TOC・コメントのフィールド更新はしない(目次が更新された時点でしようされている要素は更新されるため）
                If wdField.Type = Word.WdFieldType.wdFieldRef Then

                    '405 No14
                    If ((wdField.Code.Text.IndexOf("_Toc", StringComparison.OrdinalIgnoreCase) = -1) AndAlso wdField.Code.Text.IndexOf("TOC") = -1) Then
                        '更新前の文字列を取得
                        Dim beforetext As String = wdField.Result.Text

                        '更新処理
                        If wdField.Update = False Then
                            '更新できなかった場合は検索対象フォームに登録
                            wdFindInfo.Add(New FindFieldInfo(wdField, AP_Message.String340 & beforetext))
                        Else
                            '更新できた場合
                            Dim aftertext As String = wdField.Result.Text
                            If Not (beforetext = "" And aftertext = "") Then
                                If Not (beforetext = "") And (aftertext = "") Then
                                    wdFindInfo.Add(New FindFieldInfo(wdField, AP_Message.String340 & beforetext, True))
                                Else
                                    If Not Check_Start_Zero_String(aftertext, beforetext) Then
                                        wdFindInfo.Add(New FindFieldInfo(wdField, AP_Message.String340 & beforetext & AP_Message.String341))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
            ' The second pass continues from 50 to 100, giving 62.5 up to 100 for 4 fields.
            ShowProgress(cou / wdFieldList.Count * 50 + 50)
            cou += 1
        Next

        '点滅終了
        RefreshProgress()
        wdDisp.Play()

        'メッセージ表示
        ShowMessage(AP_Message.String342, False, False, True, False)

        '見つけられないフィールドがあればその情報を渡してフォームを表示する
        If wdFindInfo.Count <> 0 Then
            ' With the form hidden, markup mode is restored at once and only ExistsErrorField
            ' tells the caller about the problems.
            If HideErrorFieldForm Then
                wdRev.RevMarkupModeRestore()
                Me.ExistsErrorField = True
            Else
                Dim fFindField As New frmFindField
                ' Restoring is left to the close handler, so markup stays in balloon mode while
                ' the form is open.
                AddHandler fFindField.FormClosed, AddressOf fFindField_Closed
                fFindField.Text = AP_Message.String343
                fFindField.FindFieldInfo = wdFindInfo
                fFindField.DisplayMessage = AP_Message.String344
                ' Show is modeless, so this method returns while the form is still open.
                fFindField.Show()
                Me.ExistsErrorField = True
            End If
        Else
            Call wdRev.RevMarkupModeRestore()
            Me.ExistsErrorField = False
        End If
    End Sub

    Private Sub fFindField_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Uses the Revision_Management kept from the run that opened this form.
        wdRev.RevMarkupModeRestore()
    End Sub

    '特殊パターンの判定
    Public Shared Function Check_Start_Zero_String(ByVal UpdatedFieldText As String, ByVal BeforeUpdateText As String) As Boolean
        ' Returns False only when the new text is exactly "0" and the old text starts with a
        ' nonzero digit: "3.2" to "0" gives False, while "0.5" to "0" or "Fig 1" to "0" gives
        ' True. True means the field is not reported.
        Try
            ' Empty new text returns True; the caller already reports emptied fields before
            ' reaching this check.
            If UpdatedFieldText.Length = 0 Then Return True
            If UpdatedFieldText.Equals("0") Then '0で始まっている相互参照の場合に相互参照が崩れて０だけに更新されている時に通知がでることが多くの場合がストレス
                If BeforeUpdateText.Length = 0 Then Return True

                Dim i As Integer
                ' Only the first character is parsed, so "12" counts as starting with 1.
                If Integer.TryParse(BeforeUpdateText.Substring(0, 1), i) Then
                    If Not i = 0 Then
                        Return False
                    End If
                    Return True
                End If
                Return True
            Else
                Return True
            End If
        Catch ex As Exception
            ' Any exception counts as no problem, so that field is not reported.
            Return True
        End Try
    End Function

    Public Sub Check_Parameter()

    End Sub

    Public Sub Change_TemplateSetting()

    End Sub

End Class
