''' <summary>
''' Shows a checklist of style names and reports which ones the user checked, along with a single
''' yes/no option. The constructor fills the list from the names it is given. It then sizes the
''' column to its content, but no narrower than 320 pixels, and finally locks that width.
''' </summary>
Public Class frmSelCopyStyleName

    Public Sub New(ByVal StyleNames As List(Of String))
        MyBase.New()

        InitializeComponent()

        For Each sStyleName As String In StyleNames
            Me.lvStyleName.Items.Add(sStyleName)
        Next

        Me.lvStyleName.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ' The 320-pixel floor keeps short lists from producing a narrow column.
        If Me.lvStyleName.Columns(0).Width < 320 Then Me.lvStyleName.Columns(0).Width = 320

        AddHandler Me.lvStyleName.ColumnWidthChanging, AddressOf lvStyleName_ColumnWidthChanging

    End Sub

    Private Sub lvStyleName_ColumnWidthChanging(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs)

        ' Cancelling and restoring the current width stops the user from dragging the column.
        e.NewWidth = Me.lvStyleName.Columns(e.ColumnIndex).Width
        e.Cancel = True

    End Sub

    Public Property CheckedStyleNames() As List(Of String)
        Get
            Dim lstStyleNames As New List(Of String)

            For Each item As ListViewItem In Me.lvStyleName.CheckedItems
                lstStyleNames.Add(item.Text)
            Next

            Return lstStyleNames

        End Get
        Set(ByVal value As List(Of String))
            ' The setter only checks items and never unchecks them. Each name checks the first
            ' item whose text matches, and names with no item are ignored.
            For Each style As String In value
                For Each item As ListViewItem In Me.lvStyleName.Items
                    If style = item.Text Then
                        item.Checked = True
                        Exit For
                    End If
                Next
            Next
        End Set
    End Property

    Public Property AcceptValue() As Boolean
        Get
            Return Me.chkAcceptValue.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkAcceptValue.Checked = value
        End Set
    End Property

    Private Sub lvStyleName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvStyleName.KeyDown
        ' Ctrl+A selects every item; it does not check them.
        If e.KeyCode = Keys.A And e.Control Then
            For Each item As ListViewItem In Me.lvStyleName.Items
                item.Selected = True
            Next
        End If

    End Sub
End Class
