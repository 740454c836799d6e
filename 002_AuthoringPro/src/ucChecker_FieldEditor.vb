''' <summary>
''' A user control for editing a TF_Checker_Field settings object. Three owner-drawn combo boxes set
''' the error levels for error fields, hyperlink fields and unreferenced items. Two checked lists
''' choose the reference types to check and the paragraph styles to exclude. The constructor fills
''' the lists and icons from the active Word document, and Items must be set after that to load the
''' object's values into the controls. From then on, every combo or check change writes straight
''' back into the held object, which is what Items returns.
''' </summary>
Public Class ucChecker_FieldEditor

    Private pItems As TF_Checker_Field
    Public Property Items() As TF_Checker_Field
        Get
            Return pItems
        End Get
        Set(ByVal value As TF_Checker_Field)
            pItems = value
            ' Setting SelectedIndex fires the matching SelectedIndexChanged handler, which casts
            ' the index back to the enum and stores it again. For UnReference, that handler also
            ' enables or disables the two lists.
            Me.cmbErrorFieldErrorLevel.SelectedIndex = pItems.ErrorField
            Me.cmbHyperLinkErrorLevel.SelectedIndex = pItems.HyperLinkField
            Me.cmbUnReferenceErrorLevel.SelectedIndex = pItems.UnReference
            ' Checking items fires lvUnReferenceType_ItemChecked, which replaces the saved lists,
            ' so the custom entries are read before any item is checked.
            Dim originalTypes As New List(Of String)(pItems.UnReferenceOriginalType)
            ' The enum value is used as the row index. A value with no matching row throws and is
            ' skipped by the empty Catch.
            For Each rt As Microsoft.Office.Interop.Word.WdReferenceType In pItems.UnReferenceType
                Try
                    Me.lvUnReferenceType.Items.Item(rt).Checked = True
                Catch ex As Exception
                End Try
            Next
            ' A name that matches an existing row only checks that row. Otherwise it is appended
            ' as a new checked row, so the custom entry reappears in the list.
            For Each ot As String In originalTypes
                ' リストに存在する内容ならチェックを入れるだけ
                For Each lvi As ListViewItem In Me.lvUnReferenceType.Items
                    If lvi.Text.Equals(ot) Then
                        lvi.Checked = True
                        ' Acts as Continue For on the outer loop, so a matched name is not added a
                        ' second time.
                        GoTo Continue_ot
                    End If
                Next
                Dim newlvi As New ListViewItem(ot)
                newlvi.Checked = True
                ' なければ作成する
                Me.lvUnReferenceType.Items.Add(newlvi)
Continue_ot:
            Next
            ' Unlike custom reference types, a style name that is not in the list is ignored
            ' rather than added.
            For Each es As String In pItems.UnReferenceExcludeStyle
                For Each lvi As ListViewItem In Me.lvUnReferenceExcludeStyle.Items
                    If lvi.Text.Equals(es) Then
                        lvi.Checked = True
                        GoTo Continue_es
                    End If
                Next
Continue_es:
            Next
        End Set
    End Property

    ''' <summary>
    ''' Needs WD_Common.wdApp to have an active document. The icons are added in the order Error,
    ''' Coution, Information, so image indexes 0 to 2 line up with the combo item indexes used by
    ''' cmb_DrawItem.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        Me.imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        Me.imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        Dim sItems As List(Of String)
        sItems = WD_Common.GetReferenceTypeString()
        For Each s As String In sItems
            Dim lvi As New ListViewItem(s)
            Me.lvUnReferenceType.Items.Add(lvi)
        Next

        Dim stylelist As New List(Of ListViewItem)
        For Each stl As Microsoft.Office.Interop.Word.Style In WD_Common.wdApp.ActiveDocument.Styles
            Try
                ' The alignment is read only as a test. A style whose paragraph format cannot be
                ' read throws here and is left out of the list.
                Dim al As Microsoft.Office.Interop.Word.WdParagraphAlignment = stl.ParagraphFormat.Alignment
                stylelist.Add(New ListViewItem(stl.NameLocal))
            Catch ex As Exception
            End Try
        Next
        Me.lvUnReferenceExcludeStyle.Items.AddRange(stylelist.ToArray)

    End Sub

    Private Sub cmbErrorFieldErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbErrorFieldErrorLevel.SelectedIndexChanged
        Me.pItems.ErrorField = CType(Me.cmbErrorFieldErrorLevel.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    Private Sub cmbHyperLinkErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHyperLinkErrorLevel.SelectedIndexChanged
        Me.pItems.HyperLinkField = CType(Me.cmbHyperLinkErrorLevel.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
    End Sub

    Private Sub cmbUnReferenceErrorLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnReferenceErrorLevel.SelectedIndexChanged

        Me.pItems.UnReference = CType(Me.cmbUnReferenceErrorLevel.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
        ' NoCheck only disables the lists. Their checked rows and the lists stored on pItems stay
        ' as they are.
        If Me.pItems.UnReference = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            Me.lvUnReferenceType.Enabled = False
            Me.lvUnReferenceExcludeStyle.Enabled = False
        Else
            Me.lvUnReferenceType.Enabled = True
            Me.lvUnReferenceExcludeStyle.Enabled = True
        End If
    End Sub

    Private Sub lvUnReferenceType_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvUnReferenceType.ItemChecked

        Dim result As New List(Of Microsoft.Office.Interop.Word.WdReferenceType)
        Dim rslt As New List(Of String)
        For Each lvi As ListViewItem In Me.lvUnReferenceType.CheckedItems
            ' The type is looked up by row position. A result of -1 marks a row that is not a
            ' built-in type, such as one appended from UnReferenceOriginalType, so its text is
            ' kept instead.
            Dim rt As Microsoft.Office.Interop.Word.WdReferenceType = WD_Common.GetReferenceTypeValue(lvi.Index)
            If Not rt = -1 Then
                result.Add(rt)
            Else
                rslt.Add(lvi.Text)
            End If
        Next
        ' Both lists are rebuilt from the checked rows on every check change, not edited one item
        ' at a time.
        pItems.UnReferenceType = result
        pItems.UnReferenceOriginalType = rslt
    End Sub

    Private Sub lvUnReferenceExcludeStyle_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvUnReferenceExcludeStyle.ItemChecked
        Dim result As New List(Of String)
        For Each lvi As ListViewItem In Me.lvUnReferenceExcludeStyle.CheckedItems
            result.Add(lvi.Text)
        Next
        pItems.UnReferenceExcludeStyle = result
    End Sub

    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbErrorFieldErrorLevel.DrawItem, cmbHyperLinkErrorLevel.DrawItem, cmbUnReferenceErrorLevel.DrawItem

        e.DrawBackground()
        e.DrawFocusRectangle()
        ' Index -1 occurs when there is no item to draw. The background and focus rectangle have
        ' already been drawn at this point.
        If e.Index < 0 Then Exit Sub
        Dim r As Rectangle = e.Bounds
        Dim s As String = CStr(sender.Items(e.Index))
        Using br As New SolidBrush(e.ForeColor)
            Try
                If Not Me.imgErrorLevel.Images.Count = 0 Then
                    ' The icon at the item's index is drawn first, and the text is shifted right
                    ' by the icon width. If there are no images or drawing throws, the text is
                    ' drawn at the left edge only.
                    Me.imgErrorLevel.Draw(e.Graphics, r.Left, r.Top, e.Index)
                    e.Graphics.DrawString(s, e.Font, br, r.Left + Me.imgErrorLevel.ImageSize.Width, r.Top)
                Else
                    e.Graphics.DrawString(s, e.Font, br, r.Left, r.Top)
                End If
            Catch ex As Exception
                e.Graphics.DrawString(s, e.Font, br, r.Left, r.Top)
            End Try
        End Using
    End Sub
End Class
