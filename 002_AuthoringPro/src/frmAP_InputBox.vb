Public Class frmAP_InputBox


    ''' <summary>
    ''' Title and prompt are set after InitializeComponent, otherwise ApplyResources would overwrite
    ''' them with the resource text.
    ''' </summary>
    Public Sub New(ByVal Title As String, ByVal Label As String)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Title
        Me.Label1.Text = Label

    End Sub

    ''' <summary>
    ''' Reads and writes the text box directly; a form shown with ShowDialog is hidden, not
    ''' disposed, on close, so the caller can still read this.
    ''' </summary>
    Public Property Value() As String

        'Set and return value of the text box that you want to modify
        Get
            Return Me.TextBox1.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox1.Text = value
        End Set

    End Property

    ''' <summary>
    ''' OK is also the AcceptButton, so Enter ends here.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'OK Button
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        'Cancel Button
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub


    ''' <summary>
    ''' Each shortcut replaces any selected text at the caret, then explains the inserted character.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        With e

            'Find out if SHIFT and CTRL keys are pressed
            If (.Modifiers And Keys.Shift) = Keys.Shift _
            AndAlso (.Modifiers And Keys.Control) = Keys.Control _
            AndAlso (.KeyCode = Keys.OemBackslash OrElse .KeyCode = Keys.OemPipe) Then

                'Shift+Ctrl+\ pressed
                'Insert the special marker character at the current cursor location
                TextBox1.SelectedText = ChrW(30)

                'Inform user what the back-slash character represents
                MsgBox(My.Resources.AP_Message.String1386, vbInformation)

            End If

        End With

        With e

            'Find out if SHIFT and CTRL keys are pressed
            If (.Modifiers And Keys.Shift) = Keys.Shift _
            AndAlso (.Modifiers And Keys.Control) = Keys.Control _
            AndAlso .KeyCode = Keys.Space Then
                'Shift+Ctrl+space pressed
                'Insert a NON_BREAKING_SPACE character (instead of a regular space)
                TextBox1.SelectedText = ChrW(160)
                .SuppressKeyPress = True
                MsgBox(My.Resources.AP_Message.String1387, vbInformation)
            End If

        End With

    End Sub

End Class
