''' <summary>
''' Runs a piece of work on a background thread while a moving bar is shown. The dialog closes by
''' itself when the work ends: OK when it succeeded, Abort when it threw (Error holds the
''' exception), Cancel when the user asked to stop. The work cannot be interrupted, so a stop
''' request takes effect when it ends.
''' </summary>
Public Class ProgressDialog

    Public Delegate Sub ProgressWork(ByVal Document As Microsoft.Office.Interop.Word.Document)

    Private Work As ProgressWork
    Private Document As Microsoft.Office.Interop.Word.Document
    Private pError As Exception
    Private Canceled As Boolean = False

    ''' <summary>
    ''' Work is called with Document once the dialog is shown.
    ''' </summary>
    Public Sub New(ByVal Work As ProgressWork, ByVal Document As Microsoft.Office.Interop.Word.Document)
        InitializeComponent()
        Me.Work = Work
        Me.Document = Document
    End Sub

    Public ReadOnly Property [Error]() As Exception
        Get
            Return pError
        End Get
    End Property

    Private Sub ProgressDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        bgwWork.RunWorkerAsync()
    End Sub

    Private Sub bgwWork_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwWork.DoWork
        Work(Document)
    End Sub

    Private Sub bgwWork_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWork.RunWorkerCompleted
        pError = e.Error
        If Canceled Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf Not pError Is Nothing Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Canceled = True
        Cancel_Button.Enabled = False
    End Sub

    ''' <summary>
    ''' Closing the window while the work runs counts as a stop request.
    ''' </summary>
    Private Sub ProgressDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bgwWork.IsBusy Then
            Canceled = True
            Cancel_Button.Enabled = False
            e.Cancel = True
        End If
    End Sub
End Class
