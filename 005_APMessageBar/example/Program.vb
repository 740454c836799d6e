Imports System.Drawing
Imports System.Windows.Forms
Imports Word = Microsoft.Office.Interop.Word

' Shows the message bar at the bottom left of a stand-in Word window: a message that fades, a progress
' run and a lasting message. With a file name, it saves a picture of the screen there at the end.
Module Program
    Sub Main(ByVal Args() As String)
        Dim app As New Word.Application()
        Dim wn As Word.Window = app.Documents.Add().ActiveWindow
        wn.Left = 15 : wn.Top = 15 : wn.Width = 450 : wn.Height = 300   ' points: 20, 20, 600, 400 px
        Dim screen As New Form With {.Text = wn.Caption & " - Word", .StartPosition = FormStartPosition.Manual,
                                     .Bounds = New Rectangle(20, 20, 600, 400)}
        screen.Show()

        Dim bar As New AP_MessageBar.MessageBar()
        bar.DisplayWindow = wn
        bar.Show("The template's styles are applied.")
        Pause(2)
        For p As Integer = 0 To 100 Step 25
            bar.Show_Progress(p, "Checking the document: " & p & "%")
            bar.Refresh_Progress()
        Next
        bar.Show_Indelible("Check finished: 3 errors found.")
        Pause(1)
        If Args.Length > 0 Then
            Using shot As New Bitmap(640, 480), g As Graphics = Graphics.FromImage(shot)
                g.CopyFromScreen(0, 0, 0, 0, shot.Size)
                shot.Save(Args(0), Imaging.ImageFormat.Png)
            End Using
        End If
    End Sub

    Private Sub Pause(ByVal Seconds As Integer)
        For i As Integer = 1 To Seconds * 10
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
    End Sub
End Module
