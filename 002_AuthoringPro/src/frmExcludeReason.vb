''' <summary>
''' Asks why findings are excluded. Reasons given before are offered again from
''' My.Settings.ExcludeReason, and a new one is added there on OK.
''' </summary>
Public Class frmExcludeReason

    ''' <summary>
    ''' Count is the number of findings that will be excluded, shown in the prompt.
    ''' </summary>
    Public Sub New(ByVal Count As Integer)
        InitializeComponent()
        lblCount.Text = String.Format(lblCount.Text, Count)
        If Not My.Settings.ExcludeReason Is Nothing Then
            For Each Reason As String In My.Settings.ExcludeReason
                cmbExcludeReason.Items.Add(Reason)
            Next
        End If
    End Sub

    Public ReadOnly Property ExcludeReason() As String
        Get
            Return cmbExcludeReason.Text
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ExcludeReason <> "" Then
            If My.Settings.ExcludeReason Is Nothing Then My.Settings.ExcludeReason = New System.Collections.Specialized.StringCollection
            If Not My.Settings.ExcludeReason.Contains(ExcludeReason) Then
                My.Settings.ExcludeReason.Add(ExcludeReason)
                My.Settings.Save()
            End If
        End If
    End Sub
End Class
