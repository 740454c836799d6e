' Implements a Word task-pane control for inserting cross-references, with three linked list
' boxes: reference type, reference kind (what the reference shows) and target item. Choosing a
' type refills the kinds from parallel tables, restores that type's saved options from user
' settings, and reloads the targets from the active document. When revisions are tracked, the
' reload can first help the user accept deletions that would skew Word's item list. Inserting
' re-reads the targets and aborts on any mismatch with the list. Otherwise it inserts one
' reference per selected item at the selection and can format the inserted run as superscript or
' subscript. Every option change is written back to the settings collection as one colon-separated
' string per type.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Partial Public Class ucInsertCrossReference

    ''' <summary>
    ''' Filled only when type index 5 is active. Element k is the 0-based position, in Word's
    ''' numbered-item list, of the kind-list item at position k, or -1 when no Word item text starts
    ''' that item's text. It is rebuilt on every GetCrossReference call for that type, including the
    ''' one made just before inserting.
    ''' </summary>
    Private ReferenceStyleItemIndex As New System.Collections.Generic.List(Of Integer)

#Region "Mod-0000 Cross-reference種別 Join by Lang & Excel order "
    ''' <summary>
    ''' The first six entries are fixed and line up with indices 0 to 5 of GetReferenceTypeValue and
    ''' the kind tables. Index 0 and index 5 both use numbered items, but index 5 lists only
    ''' paragraphs in configured styles.
    ''' </summary>
    Public Function GetReferenceTypeString() As System.Collections.Generic.List(Of String)
        Dim ReturnStrings As New System.Collections.Generic.List(Of String)
        ReturnStrings.Add(My.Resources.AP_Message.String1188)
        ReturnStrings.Add(My.Resources.AP_Message.String1189)
        ReturnStrings.Add(My.Resources.AP_Message.String1190)
        ReturnStrings.Add(My.Resources.AP_Message.String1191)
        ReturnStrings.Add(My.Resources.AP_Message.String1192)
        ReturnStrings.Add(My.Resources.AP_Message.String1193)

        ' Each caption label name is appended after the fixed entries, so a label's index is 6
        ' plus its position in the collection. Any index of 6 or above is therefore treated as a
        ' caption label elsewhere.
        For Each Obj As Word.CaptionLabel In wdApp.CaptionLabels
            ReturnStrings.Add(Obj.Name)
        Next

        Return ReturnStrings
    End Function

    ''' <summary>
    ''' Maps a type-list index to the Word reference type passed to GetCrossReferenceItems. Indices
    ''' 0 and 5 both give numbered items, and every other index gives a -1 marker for captions.
    ''' Callers compare against that marker instead of a real enum member.
    ''' </summary>
    Public Function GetReferenceTypeValue(ByVal Index As Integer) As WdReferenceType

        Select Case Index
            Case 0
                GetReferenceTypeValue = Word.WdReferenceType.wdRefTypeNumberedItem
            Case 1
                GetReferenceTypeValue = Word.WdReferenceType.wdRefTypeHeading
            Case 2
                GetReferenceTypeValue = Word.WdReferenceType.wdRefTypeBookmark
            Case 3
                GetReferenceTypeValue = Word.WdReferenceType.wdRefTypeFootnote
            Case 4
                GetReferenceTypeValue = Word.WdReferenceType.wdRefTypeEndnote
            Case 5
                GetReferenceTypeValue = Word.WdReferenceType.wdRefTypeNumberedItem
                '番号付きの項目
            Case Else
                ' The -1 marker is not a Word reference type. GetCrossReference and
                ' lstReferenceKind_SelectedIndexChanged test for it to take the caption-label
                ' path.
                GetReferenceTypeValue = CType(-1, Word.WdReferenceType)
                'キャプション
        End Select

    End Function

    ''' <summary>
    ''' Builds the type argument for Selection.InsertCrossReference as a text name in the language
    ''' of the running Word. US English Word gets English names, and every other language gets the
    ''' Japanese names. Caption labels pass their own label text instead.
    ''' </summary>
    Public Function GetReferenceTypeToString(ByVal Index As Integer) As String
        ' Only US English is checked, so other English variants also fall through to the Japanese
        ' names.
        Dim MyLanguage As Microsoft.Office.Core.MsoLanguageID = wdApp.Language

        Select Case MyLanguage
            Case Microsoft.Office.Core.MsoLanguageID.msoLanguageIDEnglishUS
                Select Case Index
                    Case 0
                        Return "Numbered item"
                    Case 1
                        Return "Heading"
                    Case 2
                        Return "Bookmark"
                    Case 3
                        Return "Footnote"
                    Case 4
                        Return "Endnote"
                    Case 5
                        Return "Numbered item"
                    Case Else
                        ' For a caption label this uses the currently selected list entry and
                        ' ignores Index. Callers always pass lstReferenceType.SelectedIndex, so
                        ' the two agree.
                        Return lstReferenceType.Items(lstReferenceType.SelectedIndex).ToString
                End Select

            Case Else
                Select Case Index
                    Case 0
                        Return "番号付きの項目"
                    Case 1
                        Return "見出し"
                    Case 2
                        Return "ブックマーク"
                    Case 3
                        Return "脚注"
                    Case 4
                        Return "文末脚注"
                    Case 5
                        Return "番号付きの項目"
                    Case Else
                        Return lstReferenceType.Items(lstReferenceType.SelectedIndex).ToString
                End Select
        End Select

    End Function

#End Region

#Region "Mod-0000 Cross-reference種別詳細 Join by Lang & Excel order "
    '種別詳細文字列
    Private mReferenceKindString()() As String = { _
                  New String() {My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1171, _
                   My.Resources.AP_Message.String1172, _
                   My.Resources.AP_Message.String1173, _
                   My.Resources.AP_Message.String1174, _
                   My.Resources.AP_Message.String1175} _
               , _
                  New String() {My.Resources.AP_Message.String1176, _
                   My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1177, _
                   My.Resources.AP_Message.String1178, _
                   My.Resources.AP_Message.String1179, _
                   My.Resources.AP_Message.String1175} _
               , _
                  New String() {My.Resources.AP_Message.String1180, _
                   My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1171, _
                   My.Resources.AP_Message.String1172, _
                   My.Resources.AP_Message.String1173, _
                   My.Resources.AP_Message.String1175} _
                , _
                  New String() {My.Resources.AP_Message.String1181, _
                   My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1175, _
                   My.Resources.AP_Message.String1182} _
               , _
                  New String() {My.Resources.AP_Message.String1183, _
                   My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1175, _
                   My.Resources.AP_Message.String1184} _
               , _
                  New String() {My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1171, _
                   My.Resources.AP_Message.String1172, _
                   My.Resources.AP_Message.String1173, _
                   My.Resources.AP_Message.String1174, _
                   My.Resources.AP_Message.String1175} _
               , _
                  New String() {My.Resources.AP_Message.String1185, _
                   My.Resources.AP_Message.String1186, _
                   My.Resources.AP_Message.String1187, _
                   My.Resources.AP_Message.String1170, _
                   My.Resources.AP_Message.String1175} _
}

    '種別詳細番号
    Private mReferenceKindValue()() As Word.WdReferenceKind = { _
                  New Word.WdReferenceKind() {WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdNumberRelativeContext, _
                   WdReferenceKind.wdNumberNoContext, _
                   WdReferenceKind.wdNumberFullContext, _
                   WdReferenceKind.wdContentText, _
                   WdReferenceKind.wdPosition} _
               , _
                  New Word.WdReferenceKind() {WdReferenceKind.wdContentText, _
                   WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdNumberRelativeContext, _
                   WdReferenceKind.wdNumberNoContext, _
                   WdReferenceKind.wdNumberFullContext, _
                   WdReferenceKind.wdPosition} _
               , _
                  New Word.WdReferenceKind() {WdReferenceKind.wdContentText, _
                   WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdNumberRelativeContext, _
                   WdReferenceKind.wdNumberNoContext, _
                   WdReferenceKind.wdNumberFullContext, _
                   WdReferenceKind.wdPosition} _
                , _
                  New Word.WdReferenceKind() {WdReferenceKind.wdFootnoteNumber, _
                   WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdPosition, _
                   WdReferenceKind.wdFootnoteNumberFormatted} _
               , _
                  New Word.WdReferenceKind() {WdReferenceKind.wdEndnoteNumber, _
                   WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdPosition, _
                   WdReferenceKind.wdEndnoteNumberFormatted} _
               , _
                  New Word.WdReferenceKind() {WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdNumberRelativeContext, _
                   WdReferenceKind.wdNumberNoContext, _
                   WdReferenceKind.wdNumberFullContext, _
                   WdReferenceKind.wdContentText, _
                   WdReferenceKind.wdPosition} _
              , _
                  New Word.WdReferenceKind() {WdReferenceKind.wdEntireCaption, _
                   WdReferenceKind.wdOnlyLabelAndNumber, _
                   WdReferenceKind.wdOnlyCaptionText, _
                   WdReferenceKind.wdPageNumber, _
                   WdReferenceKind.wdPosition} _
}


    ''' <summary>
    ''' The kind tables declared above hold seven rows, indexed by type index. Rows 0 to 5 match the
    ''' fixed types, and row 6 serves every caption label. The string table and the value table must
    ''' keep the same shape, row for row and column for column, because a kind-list index is read
    ''' straight from the value table. The footnote and endnote rows have four entries, the caption
    ''' row five, and the others six.
    ''' </summary>
    Public Function GetReferenceKindString(ByVal Index As Integer) As System.Collections.Generic.List(Of String)

        ' Clamps caption indices to the last row. For example, with two caption labels, index 7
        ' exceeds the upper bound 6, so row 6 is returned.
        If Index > mReferenceKindString.GetLength(0) - 1 Then
            Return mReferenceKindString(mReferenceKindString.GetLength(0) - 1).ToList
        Else
            Return mReferenceKindString(Index).ToList
        End If

    End Function


    ''' <summary>
    ''' Returns the Word reference kind for a type row and a kind column. Clamping uses the string
    ''' table's row count, which works only because both tables have seven rows. The column is not
    ''' checked, so it must be a valid index into the row.
    ''' </summary>
    Public Function GetReferenceKindVaule(ByVal ReferenceTypeIndex As Integer, ByVal ReferenceKindIndex As Integer) As WdReferenceKind

        ' Example: type index 9 (a caption label) with kind index 1 gives row 6, column 1, which
        ' is wdOnlyLabelAndNumber.
        If ReferenceTypeIndex > mReferenceKindString.GetLength(0) - 1 Then
            Return mReferenceKindValue(mReferenceKindString.GetLength(0) - 1)(ReferenceKindIndex)
        Else
            Return mReferenceKindValue(ReferenceTypeIndex)(ReferenceKindIndex)
        End If

    End Function

#End Region

    ''' <summary>
    ''' The type list is filled here, while no item is selected yet. Selecting the first item is
    ''' left to the Load handler, so the cascade of change events runs once the control is loaded.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        'アイテムをセットする

        lstReferenceType.Items.AddRange(GetReferenceTypeString.ToArray)
    End Sub

    ''' <summary>
    ''' Selecting index 0 fires lstReferenceType_SelectedIndexChanged, which fills the kind and
    ''' target lists for the first type.
    ''' </summary>
    Private Sub ucInsertCrossReference_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Guards against an empty type list. Assigning SelectedIndex 0 to an empty list box would
        ' throw.
        If lstReferenceType.Items.Count <> 0 Then
            lstReferenceType.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Runs every time the type changes. It rebuilds the kinds, restores saved options, and then
    ''' reloads targets with the revision check enabled.
    ''' </summary>
    Private Sub lstReferenceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReferenceType.SelectedIndexChanged

        Dim Data As Object
        Dim ReferenceStyleIndex As System.Collections.Generic.List(Of Integer)

        lstReferenceKind.Items.Clear()
        ' Must run before GetReferenceSetting. That method clamps the saved kind index against the
        ' count of the newly filled kind list.
        lstReferenceKind.Items.AddRange(GetReferenceKindString(sender.SelectedIndex).ToArray)

        ' Saved options are looked up by the selected type's display text, so caption labels keep
        ' their own settings.
        Dim i As InsertCrossReferenceSetting = GetReferenceSetting()
        ' The option handlers are detached while saved values are pushed into the controls.
        ' Without this, each restored checkbox would save half-updated values under the new type.
        RemoveHanderReferenceSetting()
        With i
            chkInsertAsHyperlink.Checked = .InsertAsHyperlink
            chkIncludePosition.Checked = .IncludePosition
            chkSeparateNumbers.Checked = .SeparateNumbers
            txtSeparateNumbers.Text = .SeparateNumbersText

            chkSuperscript.Checked = .Superscript
            chkSubscript.Checked = .Subscript

            ' Setting the kind index raises lstReferenceKind_SelectedIndexChanged. That handler
            ' enables or disables options and saves the now-restored values once.
            lstReferenceKind.SelectedIndex = .ReferenceKind
        End With
        ' Reattaching here also covers the first call. The handlers are attached for the first
        ' time at this point.
        AddHanderReferenceSetting()

        lstReferenceItem.Items.Clear()

        ReferenceStyleIndex = New System.Collections.Generic.List(Of Integer)
        ' True runs the tracked-deletion check. If the user cancels it, an empty array comes back
        ' and the target list stays empty.
        Data = GetCrossReference(True)

        For Each MyItem In Data
            lstReferenceItem.Items.Add(MyItem.ToString)
        Next

        ' The first target is preselected so that a click on insert works without choosing an
        ' item.
        If lstReferenceItem.Items.Count <> 0 Then
            lstReferenceItem.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Enables only the options that are meaningful for the chosen type and kind pair, then saves
    ''' the current options for the type.
    ''' </summary>
    Private Sub lstReferenceKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReferenceKind.SelectedIndexChanged

        Dim Vis As Boolean
        Dim VisSeparate As Boolean
        ' Read before the Select Case because every branch tests the kind value.
        Dim KindValue As WdReferenceKind = GetReferenceKindVaule(lstReferenceType.SelectedIndex, lstReferenceKind.SelectedIndex)

        Select Case GetReferenceTypeValue(lstReferenceType.SelectedIndex)
            ' Index 5 also lands here, because GetReferenceTypeValue maps it to numbered items.
            ' "Include above/below" is offered unless the kind is content text or position. Number
            ' separators are offered only for full-context numbers.
            Case Word.WdReferenceType.wdRefTypeNumberedItem, Word.WdReferenceType.wdRefTypeBookmark
                If KindValue = WdReferenceKind.wdContentText Or KindValue = WdReferenceKind.wdPosition Then
                    Vis = False
                Else
                    Vis = True
                End If

                ' Example: bookmark row 2, kind index 4 is wdNumberFullContext, so the separator
                ' checkbox and text box are enabled.
                If KindValue = WdReferenceKind.wdNumberFullContext Then
                    VisSeparate = True
                Else
                    VisSeparate = False
                End If
            ' Headings and notes allow position words on the same terms as above, but never number
            ' separators.
            Case Word.WdReferenceType.wdRefTypeHeading, Word.WdReferenceType.wdRefTypeFootnote, Word.WdReferenceType.wdRefTypeEndnote
                If KindValue = WdReferenceKind.wdContentText Or KindValue = WdReferenceKind.wdPosition Then
                    Vis = False
                Else
                    Vis = True
                End If
                VisSeparate = False
            ' For caption labels, position words are offered only when the kind is the page
            ' number.
            Case CType(-1, Word.WdReferenceType)
                If KindValue = WdReferenceKind.wdPageNumber Then
                    Vis = True
                Else
                    Vis = False
                End If
                VisSeparate = False
        End Select

        ' When InsertCrossReference is called, the insert handler reads these Enabled flags to
        ' force disabled options to False.
        chkIncludePosition.Enabled = Vis
        chkSeparateNumbers.Enabled = VisSeparate
        txtSeparateNumbers.Enabled = VisSeparate

        ' A kind change counts as a setting change, so the kind index is stored for the current
        ' type.
        SetReferenceSetting()
    End Sub

    ''' <summary>
    ''' Reloads the targets with the revision check. It is also called by the insert handler after
    ''' it finds the list out of date.
    ''' </summary>
    Private Sub llblUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUpdate.LinkClicked

        lstReferenceItem.Items.Clear()

        ' With type index 5, this call also rebuilds ReferenceStyleItemIndex, so the list and the
        ' index map stay parallel.
        Dim Data As Object = GetCrossReference(True)
        For Each MyItem In Data
            lstReferenceItem.Items.Add(MyItem.ToString)
        Next

        'SelectedIndexを０にセット
        If lstReferenceItem.Items.Count <> 0 Then
            lstReferenceItem.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Inserts one cross-reference per selected target at the Word selection. It first checks that
    ''' the list still matches the document, so a stale number or name cannot point at the wrong
    ''' item.
    ''' </summary>
    Private Sub llblInsertCrossReference_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblInsertCrossReference.LinkClicked
        Dim Data As Object
        Dim i As Integer
        Dim mIncludePosition As Boolean
        Dim mSeparateNumbers As Boolean
        Dim mSupersciptSave As Integer

        ' Nothing selected shows a warning and inserts nothing.
        If lstReferenceItem.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1194, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '表示をチェック　表示項目の確認
        Data = GetCrossReference(False)
        ' Data was just re-read with the revision check off, so no prompt appears here. For index
        ' 5, that read also rebuilt ReferenceStyleItemIndex, so the insert below uses current
        ' positions.
        For Each i In lstReferenceItem.SelectedIndices
            ' If the document now has fewer items than the selected list position needs, the list
            ' is treated as stale and reloaded.
            If CType(Data, Array).Length < i + 1 Then
                MsgBox(My.Resources.AP_Message.String1195, MsgBoxStyle.Exclamation)
                llblUpdate_LinkClicked(sender, e)
                Exit Sub
            End If
            If lstReferenceType.SelectedIndex <> 5 Then
                ' For these types, list position i corresponds to array element i + 1. The code
                ' treats the array returned by Word as starting at 1, and passes the same i + 1 as
                ' the item number below. Example: the third list entry (i = 2) is compared with
                ' Data(3).
                If lstReferenceItem.Items(i).ToString.Equals(Data(i + 1).ToString) = False Then
                    MsgBox(My.Resources.AP_Message.String1195, MsgBoxStyle.Exclamation)
                    llblUpdate_LinkClicked(sender, e)
                    Exit Sub
                End If
            Else
                ' For index 5, Data is ItemData.ToArray from GetCrossReference. That array starts
                ' at 0, so it is compared with Data(i).
                If lstReferenceItem.Items(i).ToString.Equals(Data(i).ToString) = False Then
                    MsgBox(My.Resources.AP_Message.String1195, MsgBoxStyle.Exclamation)
                    llblUpdate_LinkClicked(sender, e)
                    Exit Sub
                End If
            End If
        Next

        ' A disabled option is never passed as True, even if its checkbox stayed checked from
        ' saved settings.
        If chkIncludePosition.Enabled = False Then
            mIncludePosition = False
        Else
            mIncludePosition = chkIncludePosition.Checked
        End If

        If chkSeparateNumbers.Enabled = False Then
            mSeparateNumbers = False
        Else
            mSeparateNumbers = chkSeparateNumbers.Checked
        End If
        '参照設定を挿入
        mSupersciptSave = wdApp.Selection.Start
        ' Each selected target gets its own call. After each call the selection ends up past the
        ' inserted field, so references are placed one after another in list order.
        For Each i In lstReferenceItem.SelectedIndices
            Try
                ' Bookmarks (index 2) are referenced by name rather than by number and take the
                ' last branch.
                If lstReferenceType.SelectedIndex <> 2 Then
                    If lstReferenceType.SelectedIndex <> 5 Then
                        Try
                            ' The reference item is passed as the 1-based item number text.
                            ' Example: list entry 0 is sent as "1".
                            wdApp.Selection.InsertCrossReference(GetReferenceTypeToString(lstReferenceType.SelectedIndex),
                                                                 GetReferenceKindVaule(lstReferenceType.SelectedIndex, lstReferenceKind.SelectedIndex),
                                                                 (i + 1).ToString,
                                                                 chkInsertAsHyperlink.Checked,
                                                                 mIncludePosition,
                                                                 mSeparateNumbers,
                                                                 txtSeparateNumbers.Text)
                        Catch ex As Exception
                            'Check Numbered item delete by user
                            If Err.Number = 4198 AndAlso lstReferenceType.SelectedIndex = 0 Then
                                ' Error 4198 is retried only when the referenced list paragraph
                                ' ends where the document's last paragraph ends. A temporary
                                ' paragraph is appended, the insertion is repeated, and then the
                                ' last paragraph is deleted. Any other 4198 case is passed on
                                ' as an error.
                                If wdApp.ActiveDocument.ListParagraphs.Item(i + 1).Range.End = wdApp.ActiveDocument.Paragraphs.Last.Range.End Then
                                    wdApp.ActiveDocument.Paragraphs.Add()
                                    wdApp.Selection.InsertCrossReference(GetReferenceTypeToString(lstReferenceType.SelectedIndex),
                                                                         GetReferenceKindVaule(lstReferenceType.SelectedIndex, lstReferenceKind.SelectedIndex),
                                                                         (i + 1).ToString,
                                                                         chkInsertAsHyperlink.Checked,
                                                                         mIncludePosition,
                                                                         mSeparateNumbers,
                                                                         txtSeparateNumbers.Text)
                                    wdApp.ActiveDocument.Paragraphs.Last.Range.Delete()
                                    wdApp.ScreenRefresh()
                                Else
                                    Throw
                                End If
                            Else
                                Throw
                            End If
                        End Try
                    Else 'Update Target
                        'Next update only numbered item
                        Try
                            ' Index 5 inserts as an ordinary numbered item, using the type name
                            ' for index 0. The item number comes from ReferenceStyleItemIndex
                            ' rather than from the list position. Example: list entry 2 mapped to
                            ' Word position 7 is sent as "8".
                            wdApp.Selection.InsertCrossReference(GetReferenceTypeToString(0),
                                                                 GetReferenceKindVaule(lstReferenceType.SelectedIndex, lstReferenceKind.SelectedIndex),
                                                                 (ReferenceStyleItemIndex(i) + 1).ToString,
                                                                 chkInsertAsHyperlink.Checked,
                                                                 mIncludePosition,
                                                                 mSeparateNumbers,
                                                                 txtSeparateNumbers.Text)
                        Catch ex As Exception
                            ' Same last-paragraph retry as the numbered-item case above, using the
                            ' mapped list-paragraph position. No check on the type index is needed
                            ' here.
                            If Err.Number = 4198 Then
                                If wdApp.ActiveDocument.ListParagraphs.Item(ReferenceStyleItemIndex(i) + 1).Range.End = wdApp.ActiveDocument.Paragraphs.Last.Range.End Then
                                    wdApp.ActiveDocument.Paragraphs.Add()
                                    wdApp.Selection.InsertCrossReference(GetReferenceTypeToString(0),
                                                                         GetReferenceKindVaule(lstReferenceType.SelectedIndex, lstReferenceKind.SelectedIndex),
                                                                         (ReferenceStyleItemIndex(i) + 1).ToString,
                                                                         chkInsertAsHyperlink.Checked,
                                                                         mIncludePosition,
                                                                         mSeparateNumbers,
                                                                         txtSeparateNumbers.Text)
                                    wdApp.ActiveDocument.Paragraphs.Last.Range.Delete()
                                    wdApp.ScreenRefresh()
                                Else
                                    Throw
                                End If
                            Else
                                Throw
                            End If
                        End Try
                    End If
                Else
                    ' For bookmarks, the list text itself is the bookmark name passed as the
                    ' reference item.
                    wdApp.Selection.InsertCrossReference(GetReferenceTypeToString(lstReferenceType.SelectedIndex), _
                                                         GetReferenceKindVaule(lstReferenceType.SelectedIndex, lstReferenceKind.SelectedIndex),
                                                         lstReferenceItem.Items(i).ToString, chkInsertAsHyperlink.Checked, mIncludePosition, mSeparateNumbers, txtSeparateNumbers.Text)
                End If
            Catch ex As Exception
                ' The first failure reports the error and stops. References already inserted for
                ' earlier selected items stay in the document, and no formatting or count message
                ' follows.
                Call Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String129, ex)
                Exit Sub
            End Try
        Next

        '上付き、下付き、標準に戻す
        If chkSuperscript.Checked = True Or chkSubscript.Checked = True Then
            ' The range from the saved start to the current selection start covers every reference
            ' inserted by the loop.
            wdApp.Selection.SetRange(mSupersciptSave, wdApp.Selection.Start)
            ' Both flags are assigned. The checkbox handler keeps at most one of them checked, so
            ' the run becomes superscript or subscript, never both.
            wdApp.Selection.Range.Font.Superscript = chkSuperscript.Checked
            wdApp.Selection.Range.Font.Subscript = chkSubscript.Checked
            ' The selection is collapsed after the inserted run and its formatting is reset, so
            ' text typed next is not raised or lowered.
            wdApp.Selection.Collapse(WdCollapseDirection.wdCollapseEnd)
            wdApp.Selection.Font.Superscript = False
            wdApp.Selection.Font.Subscript = False
        End If

        'メッセージ表示
        Call Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String1196, lstReferenceItem.SelectedItems.Count.ToString), _
                                                           False, False, True, False)

    End Sub

    ''' <summary>
    ''' Returns the items offered for the selected type as an array. For caption labels and ordinary
    ''' types, this is the array Word returns. For index 5, it is a filtered, reversed, 0-based list
    ''' of numbered paragraphs in configured styles, and ReferenceStyleItemIndex is rebuilt as a
    ''' side effect. With RevCheck True, a cancelled revision check returns an empty array.
    ''' </summary>
    Private Function GetCrossReference(ByVal RevCheck As Boolean) As Object
        Dim MyData As Object = Nothing
        Dim MyReferenceType As WdReferenceType = GetReferenceTypeValue(lstReferenceType.SelectedIndex)

        '参照データを探す
        If MyReferenceType = CType(-1, WdReferenceType) Then
            ' Trim removes surrounding spaces from the label text before it is used as both the
            ' reference type and the SEQ name in the revision check.
            Dim MyLabelName As String = lstReferenceType.Items(lstReferenceType.SelectedIndex).ToString.Trim
            If RevCheck = True Then
                ' Only caption labels go through the label check. A False result, meaning the user
                ' cancelled, yields an empty array.
                If CheckLabelDelRevision(MyLabelName) = False Then Return New Object() {}
            End If
            Dim LabelRange As Word.Range = wdApp.ActiveDocument.Range(0, 0)
            ' A label name string is passed in place of a WdReferenceType, so Word returns the
            ' captions for that label.
            MyData = wdApp.ActiveDocument.GetCrossReferenceItems(MyLabelName)
        Else
            '自動番号削除チェック
            If RevCheck = True Then
                ' Only numbered items and headings get the list-paragraph deletion check, and
                ' index 5 is included because it maps to numbered items. Bookmarks and notes are
                ' fetched without it.
                If MyReferenceType = Word.WdReferenceType.wdRefTypeNumberedItem OrElse MyReferenceType = Word.WdReferenceType.wdRefTypeHeading Then
                    If CheckNumberedItemDelRevision() = False Then Return New Object() {}
                End If
            End If

            ' Index 5 still needs Word's own numbered-item list, because its entries are located
            ' in this array to find the numbers to insert.
            MyData = wdApp.ActiveDocument.GetCrossReferenceItems(MyReferenceType)

            ' Every type except index 5 returns Word's array unchanged.
            If (lstReferenceType.SelectedIndex <> 5) Then GoTo Result

            'Update Target
            ReferenceStyleItemIndex.Clear()
            Dim ReferenceStyleName As New List(Of String)
            Dim ItemData As New List(Of String)
            ' Only reference styles whose ribbon entry is visible take part in the filter.
            For Each Obj In rbAuthoringPro.tConfig.ReferenceStyle
                If Obj.Ribbon.Visible = True Then
                    ReferenceStyleName.Add(Obj.StyleName)
                End If
            Next
            ' Paragraphs whose style cannot be read throw, and those paragraphs are skipped by the
            ' empty Catch.
            For Each Para As Word.Paragraph In wdApp.ActiveDocument.ListParagraphs
                'Ignore errors of numbered items outside the styles
                Try
                    If ReferenceStyleName.Contains(Para.Style.NameLocal) Then
                        ' The entry text is the list number, a space, and the paragraph text, with
                        ' manual line breaks (character 11) turned into spaces and trailing
                        ' paragraph marks (character 13) removed. This is meant to start with the
                        ' matching entry in Word's numbered-item list.
                        ItemData.Add(Para.Range.ListFormat.ListString & " " & Para.Range.Text.Replace(Chr(11), " ").TrimEnd(Chr(13)))
                    End If
                Catch ex As Exception
                End Try
            Next
            ' The order is reversed before the index map is built, so the list box, Data and
            ' ReferenceStyleItemIndex all share the reversed order.
            ItemData.Reverse()
            For Each Item In ItemData
                Dim Index As Integer = 0
                Dim RefIndex As Integer = -1
                For Each Obj In MyData
                    ' A Word item matches when the built text starts with it, and the first match
                    ' in Word's order wins. Index counts from 0 over the enumeration, and 1 is
                    ' added at insert time.
                    If Item.IndexOf(Obj.ToString) = 0 Then
                        RefIndex = Index
                        Exit For
                    End If
                    Index = Index + 1
                Next
                ' RefIndex stays -1 when no Word item is a prefix of the entry.
                ReferenceStyleItemIndex.Add(RefIndex)
            Next

            ' Returning here skips the Result label. The caller receives the built text list
            ' rather than Word's array.
            Return ItemData.ToArray
        End If
Result:
        ' Reached by the GoTo for every type except index 5, and by the caption path.
        Return MyData
    End Function

    ''' <summary>
    ''' Detects tracked deletions that leave Word's caption list for one label inconsistent, and
    ''' lets the user accept them one at a time. It returns True when there are no revisions,
    ''' nothing looks wrong, or the accepting pass finishes. It returns False when the user cancels
    ''' at any prompt.
    ''' </summary>
    Private Function CheckLabelDelRevision(ByVal LabelName As String) As Boolean
        Dim InitData As Object
        Dim CheckData As Object

        'This function is executed, because the case of only a character string registering it to the list of caption

        'Check Revision is exist
        If wdApp.ActiveDocument.Revisions.Count = 0 Then Return True

        ' The view and revision display are changed and restored around the two list queries, so
        ' the user's view is put back before any prompt appears.
        Dim Disp As New Display_Management
        Dim Rev As New Revision_Management

        '変更履歴が有効の状態で操作した場合の対応
        Disp.Save()
        Disp.Wait()
        Display_Management.Show_PrintView(wdApp.ActiveDocument)

        'Save MarkupMode, ShowRevisionMode
        Rev.RevMarkupModeSave()
        Rev.RevShowRevisionSave()

        ' Both queries use the final view and differ only in markup mode: balloons first, then
        ' inline.
        Rev.SetRevShowRevision(True, WdRevisionsView.wdRevisionsViewFinal)
        Rev.SetRevMarkupMode(WdRevisionsMode.wdBalloonRevisions)
        wdApp.ScreenRefresh()

        'Get Caption List
        Dim CapRange As Range = wdApp.ActiveDocument.Range(0, 0)
        ' First snapshot of the label's captions, taken in balloon markup mode.
        InitData = wdApp.ActiveDocument.GetCrossReferenceItems(LabelName)

        'Update CaptionList
        Rev.SetRevMarkupMode(WdRevisionsMode.wdInLineRevisions)
        ' The markup mode is changed and the screen refreshed before the second query, so Word
        ' rebuilds the list in the new mode.
        wdApp.ScreenRefresh()

        'Get Caption List
        CapRange = wdApp.ActiveDocument.Range(0, 0)
        CheckData = wdApp.ActiveDocument.GetCrossReferenceItems(LabelName)

        'Restore MarkupMode, ShowRevisionMode
        Rev.RevMarkupModeRestore()
        ' Restored before the comparison, so the prompts below run in the user's own view.
        Rev.RevShowRevisionRestore()
        Disp.Restore()
        Disp.Play()

        'Check Caption Data
        If UBound(CheckData) <> UBound(InitData) Then
            ' A different caption count between the two snapshots leads to the prompt. OK starts
            ' accepting deletions in SEQ fields for this label, and Cancel returns False.
            If MsgBox(String.Format(My.Resources.AP_Message.String1197, LabelName), _
                       MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1) = MsgBoxResult.Ok Then
                Dim MySelection As Word.Range = wdApp.Selection.Range
                ' All SEQ fields are collected once, before any revision is accepted, so accepting
                ' changes does not alter the set that is walked.
                Dim MyFields As Word.Field() = _
                                (From Field As Field In CType(wdApp.ActiveDocument.Fields, System.Collections.IEnumerable) _
                                          Where Field.Type = Word.WdFieldType.wdFieldSequence).ToArray

                Try
                    Rev.SetRevShowRevision(True, WdRevisionsView.wdRevisionsViewFinal)
                    Rev.SetRevMarkupMode(WdRevisionsMode.wdInLineRevisions)

                    For Each MyField In MyFields
                        Try
                            ' A field qualifies when its code contains SEQ followed by the label
                            ' name in double quotes, and its result has tracked revisions.
                            If MyField.Type = Word.WdFieldType.wdFieldSequence AndAlso _
                                MyField.Code.Text.Contains("SEQ " & Chr(34) & LabelName & Chr(34)) AndAlso _
                                MyField.Result.Revisions.Count <> 0 Then

                                For Each MyRev As Word.Revision In MyField.Result.Revisions
                                    ' Only deletion revisions are offered. Each one is selected
                                    ' and scrolled into view so the user can see it before
                                    ' confirming.
                                    If MyRev.Type = Word.WdRevisionType.wdRevisionDelete Then
                                        'Word.Documentをカーソルで選択した後，対象のwordのラインにジャンプする
                                        MyRev.Range.Select()
                                        wdApp.ActiveWindow.ScrollIntoView(MyRev.Range)
                                        ' OK accepts this single deletion and moves on. Cancel
                                        ' stops the whole check with False.
                                        If MsgBox(My.Resources.AP_Message.String1198, MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                                            MyRev.Accept()
                                        Else
                                            ' Returning inside the Try still runs the Finally, so
                                            ' the markup mode, revision display and the user's
                                            ' selection are restored.
                                            Return False
                                        End If
                                    End If
                                Next
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                Catch ex As Exception

                Finally
                    'Restore MarkupMode, ShowRevisionMode
                    Rev.RevMarkupModeRestore()
                    ' Runs on completion, on error, and on an early return alike. The selection
                    ' saved before the prompts is reselected and scrolled back into view.
                    Rev.RevShowRevisionRestore()

                    MySelection.Select()
                    wdApp.ActiveWindow.ScrollIntoView(MySelection)

                End Try

            Else
                ' Declining the first prompt returns False, so GetCrossReference gives the caller
                ' an empty list.
                Return False
            End If
        Else
            ' Equal counts still trigger the prompt when two neighbouring entries are identical.
            ' The scan starts at 1 because the code treats Word's array as 1-based. Example: with
            ' entries 1 to 4, pairs (1,2), (2,3) and (3,4) are compared.
            For ComIndex As Integer = 1 To CInt(UBound(CheckData)) - 1
                ' Only the first duplicate pair found triggers the prompt. The function returns
                ' right after handling it, without checking the remaining pairs.
                If CheckData(ComIndex) = CheckData(ComIndex + 1) Then
                    If MsgBox(String.Format(My.Resources.AP_Message.String1197, LabelName), _
                       MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1) = MsgBoxResult.Ok Then
                        Dim MySelection As Word.Range = wdApp.Selection.Range
                        Dim MyFields As Word.Field() = _
                                        (From Field As Field In CType(wdApp.ActiveDocument.Fields, System.Collections.IEnumerable) _
                                                  Where Field.Type = Word.WdFieldType.wdFieldSequence).ToArray

                        Try
                            Rev.SetRevShowRevision(True, WdRevisionsView.wdRevisionsViewFinal)
                            Rev.SetRevMarkupMode(WdRevisionsMode.wdInLineRevisions)

                            For Each MyField In MyFields
                                Try
                                    If MyField.Type = Word.WdFieldType.wdFieldSequence AndAlso _
                                        MyField.Code.Text.Contains("SEQ " & Chr(34) & LabelName & Chr(34)) AndAlso _
                                        MyField.Result.Revisions.Count <> 0 Then

                                        For Each MyRev As Word.Revision In MyField.Result.Revisions
                                            If MyRev.Type = Word.WdRevisionType.wdRevisionDelete Then
                                                'Word.Documentをカーソルで選択した後，対象のwordのラインにジャンプする
                                                MyRev.Range.Select()
                                                wdApp.ActiveWindow.ScrollIntoView(MyRev.Range)
                                                If MsgBox(My.Resources.AP_Message.String1198, MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                                                    MyRev.Accept()
                                                Else
                                                    CheckLabelDelRevision = False
                                                    Exit Function
                                                End If
                                            End If
                                        Next
                                    End If
                                Catch ex As Exception

                                End Try
                            Next

                        Catch ex As Exception

                        Finally
                            'Restore MarkupMode, ShowRevisionMode
                            Rev.RevMarkupModeRestore()
                            Rev.RevShowRevisionRestore()

                            MySelection.Select()
                            wdApp.ActiveWindow.ScrollIntoView(MySelection)
                        End Try
                        ' After the accepting pass, the check reports success without re-reading
                        ' the list.
                        Return True
                    Else
                        Return False
                    End If
                End If
            Next

        End If

        ' Reached when there are no revisions to worry about, after the balloon-mode accepting
        ' pass, or when no duplicates were found.
        Return True

    End Function

    ''' <summary>
    ''' Same pattern as the caption check, applied to numbered list paragraphs. The count of
    ''' numbered list paragraphs is compared with the count of Word's numbered items. On a mismatch,
    ''' and with the user's consent, deletions that include a paragraph mark are accepted one by
    ''' one.
    ''' </summary>
    Private Function CheckNumberedItemDelRevision() As Boolean

        Dim ListParas() As Paragraph
        Dim InitData As Object

        'Check Revision is exist
        If wdApp.ActiveDocument.Revisions.Count = 0 Then Return True

        'Ignore lists that are not numbered
        ListParas = (From Para As Paragraph In CType(wdApp.ActiveDocument.ListParagraphs, System.Collections.IEnumerable) _
                        Where Para.Range.ListFormat.ListTemplate.ListLevels.Item(Para.Range.ListFormat.ListLevelNumber).NumberFormat.Contains("%")).ToArray

        ' A paragraph counts as numbered when its list level's number format contains a %
        ' placeholder. The filter runs before the view changes.
        Dim Disp As New Display_Management
        Dim Rev As New Revision_Management

        '変更履歴が有効の状態で操作した場合の対応
        Disp.Save()
        Disp.Wait()
        Display_Management.Show_PrintView(wdApp.ActiveDocument)

        'Save MarkupMode, ShowRevisionMode
        Rev.RevMarkupModeSave()
        Rev.RevShowRevisionSave()

        ' Unlike the caption check, one query in final view with inline markup is enough here,
        ' because it is compared with the paragraph count.
        Rev.SetRevShowRevision(True, WdRevisionsView.wdRevisionsViewFinal)
        Rev.SetRevMarkupMode(WdRevisionsMode.wdInLineRevisions)
        wdApp.ScreenRefresh()

        'Get Numbered Item List
        InitData = wdApp.ActiveDocument.GetCrossReferenceItems(WdReferenceType.wdRefTypeNumberedItem)

        'Restore MarkupMode, ShowRevisionMode
        Rev.RevMarkupModeRestore()
        Rev.RevShowRevisionRestore()
        Disp.Restore()
        Disp.Play()

        'Check Numbered Item Data
        If ListParas.Count <> UBound(InitData) Then

            ' UBound of Word's array is used as its item count, consistent with the code treating
            ' the array as 1-based. Example: 5 numbered paragraphs and UBound 4 trigger this
            ' prompt.
            If MsgBox(My.Resources.AP_Message.String1199, _
                       MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1) = MsgBoxResult.Ok Then
                Dim MySelection As Word.Range = wdApp.Selection.Range

                Try
                    Rev.SetRevShowRevision(True, WdRevisionsView.wdRevisionsViewFinal)
                    Rev.SetRevMarkupMode(WdRevisionsMode.wdInLineRevisions)

                    For Each Para In ListParas

                        Try
                            If Para.Range.Revisions.Count <> 0 Then
                                For Each Rev1 As Revision In Para.Range.Revisions
                                    ' Only deletions whose text contains a paragraph mark
                                    ' (character 13) are offered, since those remove whole
                                    ' numbered paragraphs.
                                    If Rev1.Type = WdRevisionType.wdRevisionDelete AndAlso Rev1.Range.Text.Contains(Chr(13)) Then
                                        Rev1.Range.Select()
                                        wdApp.ActiveWindow.ScrollIntoView(Rev1.Range)
                                        If MsgBox(My.Resources.AP_Message.String1198, MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                                            Rev1.Accept()
                                        Else
                                            ' Exit Function leaves through the Finally, so the
                                            ' view and selection are still restored before False
                                            ' is returned.
                                            CheckNumberedItemDelRevision = False
                                            Exit Function
                                        End If
                                    End If
                                Next
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                Catch ex As Exception

                Finally
                    'Restore MarkupMode, ShowRevisionMode
                    Rev.RevMarkupModeRestore()
                    Rev.RevShowRevisionRestore()

                    MySelection.Select()
                    wdApp.ActiveWindow.ScrollIntoView(MySelection)

                End Try

            Else
                Return False
            End If
        End If

        ' Also returned after the accepting pass, without re-counting.
        Return True

    End Function

    ''' <summary>
    ''' Shows the full text of the item under the pointer as a tooltip, which helps when entries are
    ''' wider than the list box.
    ''' </summary>
    Private Sub lstReferenceItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstReferenceItem.MouseMove

        Dim MyIndex As Integer = lstReferenceItem.IndexFromPoint(e.Location)
        ' Static keeps the last hovered index between MouseMove events, so the tooltip is
        ' reassigned only when the pointer reaches a different item.
        Static SaveIndex As Integer = -1

        If MyIndex = -1 Then
            '選択項目がない場合はツールチップ表示を消す
            Hint.SetToolTip(lstReferenceItem, "")
            SaveIndex = -1
        Else
            '同じ内容の場合はツールチップを更新しない
            If SaveIndex.Equals(MyIndex) Then
            Else
                ' The tooltip text is taken from the list item itself, so it always matches what
                ' is shown.
                Hint.SetToolTip(lstReferenceItem, lstReferenceItem.Items(MyIndex).ToString)
                SaveIndex = MyIndex
            End If
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking inserts the selected items. Nothing is passed as the event args, and the
    ''' insert handler only forwards them to the reload handler, which ignores them.
    ''' </summary>
    Private Sub lstReferenceItem_DoubleClick(sender As Object, e As System.EventArgs) Handles lstReferenceItem.DoubleClick
        llblInsertCrossReference_LinkClicked(sender, Nothing)
    End Sub

    ''' <summary>
    ''' One type's saved options. A fresh instance gives the defaults used when no saved entry
    ''' exists or parsing fails.
    ''' </summary>
    Private Class InsertCrossReferenceSetting
        Public ReferenceKind As Integer
        ''' <summary>
        ''' Hyperlink insertion defaults to on. All other options default to off, with kind index 0
        ''' and no separator text.
        ''' </summary>
        Public InsertAsHyperlink As Boolean = True
        Public IncludePosition As Boolean
        Public SeparateNumbers As Boolean
        Public SeparateNumbersText As String
        Public Superscript As Boolean
        Public Subscript As Boolean
    End Class

    ''' <summary>
    ''' Reads the saved options for the selected type from a string collection. Each entry has the
    ''' form type:kind:hyperlink:position:separate:text:super:sub.
    ''' </summary>
    Private Function GetReferenceSetting() As InsertCrossReferenceSetting
        Dim Result As New InsertCrossReferenceSetting

        ' On first use, the collection is created and defaults are returned. SetReferenceSetting
        ' saves it later.
        If My.Settings.ReferenceSetting Is Nothing Then
            My.Settings.ReferenceSetting = New System.Collections.Specialized.StringCollection
            Return Result
        End If

        Dim MyItems() As String
        ' The key is the displayed type text, so entries are tied to the display names and caption
        ' label names.
        Dim Type As String = lstReferenceType.SelectedItem.ToString
        Dim SelectItem As String

        For Each SelectItem In My.Settings.ReferenceSetting
            ' Only an entry that begins with the type text followed by a colon matches, so one
            ' type name that is a prefix of another does not clash. The first match is used.
            If SelectItem.IndexOf(Type & ":") = 0 Then
                ' Example: "Heading:2:True:False:False::False:True" splits into eight parts. Kind
                ' index 2, hyperlink on, separator text empty, subscript on.
                MyItems = SelectItem.Split(":"c)
                If MyItems.Count <> 0 Then
                    Try
                        With Result
                            ' A saved kind index that is past the end of the current kind list
                            ' falls back to 0. Example: index 5 saved for a four-kind row becomes
                            ' 0.
                            .ReferenceKind = Integer.Parse(MyItems(1))
                            '参照種別の項目が減っていた場合は先頭を選択する
                            If lstReferenceKind.Items.Count <= .ReferenceKind Then .ReferenceKind = 0

                            .InsertAsHyperlink = Boolean.Parse(MyItems(2))
                            .IncludePosition = Boolean.Parse(MyItems(3))
                            .SeparateNumbers = Boolean.Parse(MyItems(4))
                            .SeparateNumbersText = MyItems(5)
                            .Superscript = Boolean.Parse(MyItems(6))
                            .Subscript = Boolean.Parse(MyItems(7))
                        End With

                    Catch ex As Exception
                        '参照設定の取得エラーは戻り値をそのまま返す
                        Return Result
                    End Try
                    ' Parsing stops after the first matching entry. A failed parse returns the
                    ' fields filled in so far, with defaults for the rest.
                    Exit For
                End If
            End If
        Next

        Return Result
    End Function

    ''' <summary>
    ''' Writes the current options for the selected type into the settings collection, replacing
    ''' that type's entry or adding one. It then saves the settings, even if building the entry
    ''' failed.
    ''' </summary>
    Private Sub SetReferenceSetting()
        Try
            If My.Settings.ReferenceSetting Is Nothing Then
                My.Settings.ReferenceSetting = New System.Collections.Specialized.StringCollection
            End If
            Dim Index As Integer
            Dim MyTarget As Integer
            ' With no type selected, this throws. The empty Catch skips the update, but the
            ' Finally still saves.
            Dim Type As String = lstReferenceType.SelectedItem.ToString

            'リストボックスで選択された種別を検索する
            Index = 0
            MyTarget = -1
            ' Uses the same type-followed-by-colon prefix match as GetReferenceSetting, so a read
            ' and a write always address the same entry.
            For Each SelectItem In My.Settings.ReferenceSetting
                If SelectItem.IndexOf(Type & ":") = 0 Then
                    MyTarget = Index
                    Exit For
                End If
                Index = Index + 1
            Next

            ' Only the first matching entry is replaced. Otherwise a new entry is appended in the
            ' format GetReferenceSetting parses.
            If MyTarget <> -1 Then
                '一致するデータを差し替える
                My.Settings.ReferenceSetting(MyTarget) = Type & ":" & _
                                                         lstReferenceKind.SelectedIndex.ToString & ":" & _
                                                         chkInsertAsHyperlink.Checked.ToString & ":" & _
                                                         chkIncludePosition.Checked.ToString & ":" & _
                                                         chkSeparateNumbers.Checked.ToString & ":" & _
                                                         txtSeparateNumbers.Text & ":" & _
                                                         chkSuperscript.Checked.ToString & ":" & _
                                                         chkSubscript.Checked.ToString
            Else
                '一致するデータがない場合は新規追加
                My.Settings.ReferenceSetting.Add(Type & ":" & _
                                                         lstReferenceKind.SelectedIndex.ToString & ":" & _
                                                         chkInsertAsHyperlink.Checked.ToString & ":" & _
                                                         chkIncludePosition.Checked.ToString & ":" & _
                                                         chkSeparateNumbers.Checked.ToString & ":" & _
                                                         txtSeparateNumbers.Text & ":" & _
                                                         chkSuperscript.Checked.ToString & ":" & _
                                                         chkSubscript.Checked.ToString)
            End If

        Catch ex As Exception
            '例外は何もしないで捨てる
        Finally
            ' Saving happens on every call, so every checkbox toggle or keystroke in the separator
            ' box is persisted at once.
            My.Settings.Save()
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with RemoveHanderReferenceSetting. The option handlers save settings, so they are
    ''' attached only after saved values have been applied to the controls.
    ''' </summary>
    Private Sub AddHanderReferenceSetting()
        AddHandler chkInsertAsHyperlink.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        AddHandler chkIncludePosition.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        AddHandler chkSeparateNumbers.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        AddHandler chkSuperscript.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        AddHandler chkSubscript.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        AddHandler txtSeparateNumbers.TextChanged, AddressOf txtSeparateNumbers_TextChanged
    End Sub

    ''' <summary>
    ''' Removing a handler that is not attached does nothing. That makes the first call, made before
    ''' any AddHandler, harmless.
    ''' </summary>
    Private Sub RemoveHanderReferenceSetting()
        RemoveHandler chkInsertAsHyperlink.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        RemoveHandler chkIncludePosition.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        RemoveHandler chkSeparateNumbers.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        RemoveHandler chkSuperscript.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        RemoveHandler chkSubscript.CheckedChanged, AddressOf ReferenceSetting_CheckedChanged
        RemoveHandler txtSeparateNumbers.TextChanged, AddressOf txtSeparateNumbers_TextChanged
    End Sub

    ''' <summary>
    ''' Shared by every option checkbox. It keeps superscript and subscript from both being checked,
    ''' then saves the options.
    ''' </summary>
    Private Sub ReferenceSetting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '上付き下付き有効
        If sender.Name = "chkSuperscript" AndAlso chkSuperscript.Checked = True Then
            ' Unchecking the other box raises this handler again for that box. It saves once more,
            ' and the chain stops there because the box is now unchecked.
            chkSubscript.Checked = False
        End If

        If sender.Name = "chkSubscript" AndAlso chkSubscript.Checked = True Then
            chkSuperscript.Checked = False
        End If

        SetReferenceSetting()
    End Sub

    ''' <summary>
    ''' Each edit of the separator text is saved immediately under the current type.
    ''' </summary>
    Private Sub txtSeparateNumbers_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetReferenceSetting()
    End Sub

    Private Sub chkInsertAsHyperlink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInsertAsHyperlink.CheckedChanged

    End Sub

End Class
