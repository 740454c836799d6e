Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports AP_MessageBar
Imports Word = Microsoft.Office.Interop.Word
Imports Xunit

' The bar is a Windows Forms form: the tests run under Xvfb (the README's test command).
Public Class MessageBarTests
    Implements IDisposable

    ' Moves the keyboard focus as the user does by clicking another window (through the native stand-in).
    <DllImport("user32.dll")>
    Private Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

    Private ReadOnly App As New Word.Application()
    Private ReadOnly Wn As Word.Window
    Private ReadOnly Bar As New MessageBar()
    Private ReadOnly Screens As New List(Of Form)

    Public Sub New()
        Wn = App.Documents.Add().ActiveWindow
        Wn.WindowState = Word.WdWindowState.wdWindowStateNormal
        Wn.Top = 60
        Wn.Left = 30
        Wn.Height = 450
        Bar.DisplayWindow = Wn
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Bar.Close()
        BarForm().Dispose()
        For Each f As Form In Screens
            f.Dispose()
        Next
    End Sub

    Private Function BarForm() As Form
        Return CType(GetType(MessageBar).GetProperty("fMessageBar", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Bar), Form)
    End Function

    Private Function ProgressMode() As Boolean
        Return CBool(BarForm().GetType().GetField("ProgressMode", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(BarForm()))
    End Function

    ' A window on screen that can take the focus, and makes it its own.
    Private Function FocusedScreen(ByVal Title As String) As Form
        Dim f As New Form With {.Text = Title}
        Screens.Add(f)
        f.Show()
        TakeFocus(f)
        Return f
    End Function

    Private Shared Sub TakeFocus(ByVal f As Form)
        For i = 1 To 50
            Application.DoEvents()
            If SetForegroundWindow(f.Handle) Then Exit Sub
            Threading.Thread.Sleep(20)
        Next
        Throw New InvalidOperationException("no focus for " & f.Text)
    End Sub

    <Fact>
    Public Sub Bar_SitsAtBottomLeftOfItsWindow_AndFollowsItsResize()
        ' 60 + 450 pt = 680 px at 96 dpi; 30 pt = 40 px.
        Bar.Show_Indelible("message")
        Dim f As Form = BarForm()
        Assert.True(f.Visible)
        Assert.Equal(680 - f.Height - 30, f.Top)
        Assert.Equal(40 + 10, f.Left)

        ' Another window's resize leaves the bar; its own window's moves it, 2 px higher when maximized.
        App.Documents.Add().ActiveWindow.Left = 300
        Assert.Equal(40 + 10, f.Left)
        Wn.Left = 0
        Assert.Equal(0 + 10, f.Left)
        Wn.WindowState = Word.WdWindowState.wdWindowStateMaximize
        Assert.Equal(680 - f.Height - 32, f.Top)
    End Sub

    <Fact>
    Public Sub Progress_Over100_ShowsAs100_AndEndsTheRun()
        Bar.Show_Progress(10, "10%")
        Dim prg As ProgressBar = CType(BarForm().Controls("prgMessageBar"), ProgressBar)
        Assert.True(BarForm().Visible)
        Assert.True(prg.Visible)
        Assert.Equal(10, prg.Value)
        Assert.True(ProgressMode())

        Bar.Show_Progress(150, "150%")
        Assert.Equal(100, prg.Value)
        Assert.False(ProgressMode())

        ' A message during a run hides the bar; the next progress shows it again.
        Bar.Show_Progress(10, "10%")
        Bar.Show_Indelible("message")
        Assert.False(prg.Visible)
        Bar.Show_Progress(20, "20%")
        Assert.True(prg.Visible)


        Bar.Show_Progress(100, "100%")
        Assert.Equal(100, prg.Value)
        Assert.False(ProgressMode())
    End Sub

    <Fact>
    Public Sub Bar_HidesWhenAnotherProgramComesForward_AndReturnsWithItsWindow()
        Dim wordScreen As Form = FocusedScreen("Word")
        Bar.Show_Indelible("message")
        Dim f As Form = BarForm()

        ' Another Word window comes forward (Word keeps the focus): the bar stays.
        Dim other As Word.Window = App.Documents.Add().ActiveWindow
        Assert.True(f.Visible)
        Wn.Activate()
        Assert.True(f.Visible)

        ' Another program comes forward: the bar goes, and comes back only when its window is active
        ' and Word has the focus again.
        FocusedScreen("Other program")
        App.OnDeactivate(Wn)
        Assert.False(f.Visible)
        Wn.Activate()
        Assert.False(f.Visible)
        TakeFocus(wordScreen)
        other.Activate()
        Assert.False(f.Visible)
        Wn.Activate()
        Assert.True(f.Visible)

        ' A closed bar does not come back.
        Bar.Close()
        App.OnDeactivate(Wn)
        Wn.Activate()
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub CloseLink_HidesTheBar_AndRaisesCancel()
        Dim cancels As Integer = 0
        AddHandler Bar.Cancel, Sub() cancels += 1
        Bar.Show_Progress(30, "working")
        Dim link As LinkLabel = CType(BarForm().Controls("llblClose"), LinkLabel)
        Assert.True(link.Visible)

        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Assert.Equal(1, cancels)
        Assert.False(BarForm().Visible)
        App.OnDeactivate(Wn)
        Wn.Activate()
        Assert.False(BarForm().Visible)
    End Sub
End Class
