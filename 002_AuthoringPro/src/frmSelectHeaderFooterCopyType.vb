''' <summary>
''' Dialog that lets the user pick how header and footer content is copied, either as a print copy
''' or as a normal copy. CopyType reads and sets the choice through two option controls, and the OK
''' and Cancel buttons close the form with a matching DialogResult.
''' </summary>
Public Class frmSelectHeaderFooterCopyType

    ''' <summary>
    ''' PrintCopy is 0, the enum's default value.
    ''' </summary>
    Public Enum HeaderFooterCopyType
        PrintCopy = 0
        NormalCopy = 1
    End Enum


    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
    End Sub

    Public Property CopyType() As HeaderFooterCopyType
        Get
            ' PrintCopy is tested first, so it wins if both controls were checked.
            If Me.optPrintCopy.Checked Then
                Return HeaderFooterCopyType.PrintCopy
            ElseIf Me.optNormalCopy.Checked Then
                Return HeaderFooterCopyType.NormalCopy
            End If
            ' Nothing converts to 0, so with neither option checked this reads as PrintCopy.
            Return Nothing
        End Get
        Set(ByVal value As HeaderFooterCopyType)
            ' A value outside the enum leaves the current option unchanged.
            Select Case value
                Case HeaderFooterCopyType.PrintCopy
                    Me.optPrintCopy.Checked = True
                Case HeaderFooterCopyType.NormalCopy
                    Me.optNormalCopy.Checked = True
            End Select
        End Set
    End Property


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Setting DialogResult before closing lets a ShowDialog caller tell OK from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
