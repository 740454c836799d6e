' Lets the user pick styles of the active Word document from a checkable list. The constructor
' fills the list through Set_WordStyleName and checks the names passed in. It then widens the
' single column to at least 320 and locks its width. The link label checks every non-built-in
' style, and CheckedStyleNames reads or adds checks by matching item text to style names.
Imports Microsoft.Office.Interop.Word
Public Class frmSelEditStyleName
    Sub New(ByVal CheckedStyleNames As List(Of String))

        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' Items must exist before the column is auto-sized from their content below.
        Set_WordStyleName(CheckedStyleNames)

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.lvStyleName.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ' Auto-sizing can leave a short column, e.g. 150 for short names, which is then raised to
        ' 320.
        If Me.lvStyleName.Columns(0).Width < 320 Then
            Me.lvStyleName.Columns(0).Width = 320
        End If

        ' Attached only after sizing, so the width set above is in place before width changes
        ' start being cancelled.
        AddHandler Me.lvStyleName.ColumnWidthChanging, AddressOf Me.lvStyleName_ColumnWidthChanging
    End Sub
    Public Sub Set_WordStyleName(ByVal CheckedStyleNames As List(Of String))
        For Each o As Style In WD_Common.wdApp.ActiveDocument.Styles
            ' If reading any property of a style throws, the empty Catch drops that style from the
            ' list and moves on.
            Try
                With o
                    Dim alignment As WdParagraphAlignment = .ParagraphFormat.Alignment
                    Dim wStylesStyleNames As New ListViewItem(.NameLocal)
                    ' Matching is exact and case-sensitive on the localized name, and names that
                    ' match no style are ignored.
                    If CheckedStyleNames.Contains(.NameLocal) Then
                        wStylesStyleNames.Checked = True
                    End If
                    Me.lvStyleName.Items.Add(wStylesStyleNames)
                End With
            Catch ex As Exception

            End Try
        Next
    End Sub
    Private Sub lvStyleName_ColumnWidthChanging(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs)
        ' Resets the proposed width to the current one and cancels the change, so the column
        ' cannot be resized.
        e.NewWidth = Me.lvStyleName.Columns(e.ColumnIndex).Width
        e.Cancel = True
    End Sub
    Private Sub llblSelTemplateStyle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSelTemplateStyle.LinkClicked
        For Each o As Style In WD_Common.wdApp.ActiveDocument.Styles
            Try
                With o
                    Dim alignment As WdParagraphAlignment = .ParagraphFormat.Alignment
                    ' Only user-defined styles get checked. Built-in styles and items that are
                    ' already checked are left as they are, and nothing is unchecked.
                    If .BuiltIn = False Then
                        For Each lvItem As ListViewItem In Me.lvStyleName.Items
                            If lvItem.Text = o.NameLocal AndAlso lvItem.Checked = False Then
                                lvItem.Checked = True
                            End If
                        Next
                    End If
                End With
            Catch ex As Exception

            End Try
        Next
    End Sub
    Public Property CheckedStyleNames() As List(Of String)
        Get
            ' Builds a new list on each call from the checked items, in their list order.
            Dim checkedStyles As List(Of String) = New List(Of String)
            For Each li As ListViewItem In Me.lvStyleName.CheckedItems
                checkedStyles.Add(li.Text)
            Next
            Return checkedStyles
        End Get
        Set(ByVal value As List(Of String))
            ' Adds checks only, so items not named in value keep their current state. Each name
            ' checks at most the first item with that text.
            For Each styleName As String In value
                For Each li As ListViewItem In Me.lvStyleName.Items
                    If styleName = li.Text Then
                        li.Checked = True
                        Exit For
                    End If
                Next
            Next
        End Set
    End Property

    Private Sub lvStyleName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvStyleName.KeyDown
        ' Ctrl+A selects every item but does not change their check state.
        If e.KeyCode = Keys.A And e.Control Then
            For Each li As ListViewItem In Me.lvStyleName.Items
                li.Selected = True
            Next
        End If
    End Sub
End Class
