' Shows a dialog listing the cover-page building blocks from the active Word document's attached
' template and lets the user pick one and choose to insert it at the top or at the selection. The
' constructor fills the list, then either selects the first entry or disables OK when the list is
' empty. OK, Cancel and double-click set DialogResult and close the form, after which the caller
' reads CoverName and InsertPosision.
#Region " Imported Namespaces "
Imports Microsoft.Office.Interop

Imports AP_Installation.Installation
Imports AP_User.User
#End Region

Public Class frmInsertCover

#Region " Public enumerations "
    Public Enum fInsertCover_InsertPosition
        Top
        [Selection]
    End Enum

#End Region

#Region " Public Property : CoverName "
    Public Property CoverName() As String
        Get
            ' This needs at least one selected item; cmdOK_Click guarantees that before the dialog
            ' closes with OK.
            Return lvCover.SelectedItems(0).Text
        End Get
        Set(ByVal Value As String)

            Dim lvItem As ListViewItem
            For Each lvItem In lvCover.Items
                ' The match is exact and case-sensitive, and only the first match is selected; if
                ' nothing matches, the selection stays as it was.
                If lvItem.Text.Equals(Value) Then
                    lvItem.Selected = True
                    Exit For
                End If
            Next
        End Set
    End Property
#End Region

#Region " Public Property : InsertPosition "
    Public Property InsertPosision() As fInsertCover_InsertPosition
        Get
            ' Return the selected position of the cover that is to be inserted
            If Me.optPosition_Top.Checked Then
                Return fInsertCover_InsertPosition.Top
            ElseIf Me.optPosition_Selection.Checked Then
                Return fInsertCover_InsertPosition.Selection
            End If
        End Get
        Set(ByVal Value As fInsertCover_InsertPosition)

            Select Case Value
                Case fInsertCover_InsertPosition.Top
                    Me.optPosition_Top.Checked = True
                Case fInsertCover_InsertPosition.Selection
                    Me.optPosition_Selection.Checked = True
            End Select
        End Set
    End Property
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Get the list of available cover
        With CType(WD_Common.wdApp.ActiveDocument.AttachedTemplate.BuildingBlockTypes(Word.WdBuildingBlockTypes.wdTypeCoverPage), Word.BuildingBlockType)
            Dim objBB As Microsoft.Office.Interop.Word.BuildingBlocks

            ' Word collections are 1-based; blocks from every category are merged into one flat
            ' list.
            For i As Integer = 1 To .Categories.Count
                objBB = .Categories.Item(i).BuildingBlocks
                For j As Integer = 1 To objBB.Count
                    Dim lvItem As New ListViewItem(objBB.Item(j).Name)
                    lvItem.SubItems.Add(objBB.Item(j).Description)
                    lvCover.Items.Add(lvItem)
                Next
            Next
        End With

        If lvCover.Items.Count = 0 Then
            cmdOK.Enabled = False
        Else
            ' Preselecting the first cover lets OK succeed immediately.
            lvCover.SelectedIndices.Add(0)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If lvCover.SelectedIndices.Count = 0 Then
            MsgBox(My.Resources.AP_Message.String1075, MsgBoxStyle.Information)
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub lvCover_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCover.DoubleClick
        ' Double-clicking runs the same selection check as OK.
        Call cmdOK_Click(sender, e)
    End Sub

End Class
