' Shows short messages and progress in a small floating form placed near the lower left of a Word
' window, without taking the focus away from the user. Each Show method first records the current
' foreground window and places the form, unless the user has dragged it. It then shows the form
' and hands the focus back to the recorded window. Word window events later hide, show again or
' move the form. DisplayWindow must be set before any of this runs.
Option Explicit On
Imports System.Runtime.InteropServices

Public Class MessageBar
    ''' <summary>
    ''' Foreground window recorded just before the last show. It is given the focus back afterwards,
    ''' and Word's activate and deactivate events compare against it.
    ''' </summary>
    Private Foreground_hWnd As IntPtr

    'ウィンドウハンドル取得メソッド
    <DllImport("user32.dll")> _
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function

    'ウィンドウハンドル設定メソッド
    <DllImport("user32.dll")> _
    Private Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

#Region "メンバ変数・プロパティ"
    ''' <summary>
    ''' One form is used for the whole life of this object. Closing it only hides it, so every later
    ''' call reuses the same form.
    ''' </summary>
    Private WithEvents fMessageBar As New frmMessageBar

    Private pDisplayWindow As Microsoft.Office.Interop.Word.Window
    Private WithEvents wdApp As Microsoft.Office.Interop.Word.Application

    ''' <summary>
    ''' Setting this also assigns wdApp, which connects the WindowActivate, WindowDeactivate and
    ''' WindowSize handlers to that Word application.
    ''' </summary>
    Public WriteOnly Property DisplayWindow() As Microsoft.Office.Interop.Word.Window
        Set(ByVal Value As Microsoft.Office.Interop.Word.Window)
            pDisplayWindow = Value
            wdApp = Value.Application
        End Set
    End Property
#End Region

#Region "イベント"
    Public Event Cancel()
#End Region
#Region "メソッド"
    ''' <summary>
    ''' Shows a timed message that fades out. Any exception is reported in a message box instead of
    ''' reaching the caller.
    ''' </summary>
    Public Sub Show(ByVal Message As String, Optional ByVal VisibleClose As Boolean = True)
        Try
            Prepare_WindowControl()
            fMessageBar.Show_Timer(Message, VisibleClose)
            Set_WindowControl()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Shows a message that stays until it is closed. Unlike Show, exceptions here pass to the
    ''' caller.
    ''' </summary>
    Public Sub Show_Indelible(ByVal Message As String, Optional ByVal VisibleClose As Boolean = True)
        Prepare_WindowControl()
        fMessageBar.Show_NonTimer(Message, VisibleClose)
        Set_WindowControl()
    End Sub

    Public Sub Show_Progress(ByVal Percent As Int32, ByVal Message As String)

        ' ProgressMode is false before the first call of a run and again after a call with 100 or
        ' more. Only such calls move the form and restore the focus; later calls only update the
        ' bar and text.
        If fMessageBar.ProgressMode = False Then
            '新規プログレスの場合のみ
            Prepare_WindowControl()
            fMessageBar.Show_Progress(Percent, Message)
            Set_WindowControl()
        Else
            fMessageBar.Show_Progress(Percent, Message)
        End If

    End Sub
    ''' <summary>
    ''' Lets the progress bar repaint for about half a second, as five rounds of refresh, message
    ''' pumping and a 100 ms sleep.
    ''' </summary>
    Public Sub Refresh_Progress()
        For i = 1 To 5
            fMessageBar.prgMessageBar.Refresh()
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
        Next
    End Sub

    Public Sub Close()
        fMessageBar.Visible = False
        ' Clearing VisibleMode stops wdApp_WindowActivate from showing the form again.
        fMessageBar.VisibleMode = False
    End Sub

    Private Sub fMessageBar_Cancel() Handles fMessageBar.Cancel
        RaiseEvent Cancel()
    End Sub

    '---------------------------------------------
    '再表示前準備
    '---------------------------------------------
    Private Sub Prepare_WindowControl()

        Foreground_hWnd = GetForegroundWindow()
        Dim DisplayWindow_Left, DisplayWindow_Top As Int32
        ' Once the user has dragged the form, showing it again keeps the user's position.
        If fMessageBar.Moved = False Then
            Get_DisplayPosition(DisplayWindow_Top, DisplayWindow_Left)
            fMessageBar.Top = DisplayWindow_Top
            fMessageBar.Left = DisplayWindow_Left
        End If

    End Sub

    '---------------------------------------------
    '再表示後処理
    '---------------------------------------------
    Private Sub Set_WindowControl()
        SetForegroundWindow(Foreground_hWnd)

    End Sub

    Private Sub wdApp_WindowDeactivate(ByVal Doc As Microsoft.Office.Interop.Word.Document, ByVal Wn As Microsoft.Office.Interop.Word.Window) Handles wdApp.WindowDeactivate
        'pDisplayWindow以外のウィンドウがDeactivateされた場合
        If Wn.Equals(pDisplayWindow) = False Then
            Exit Sub
        End If
        '同じワードアプリケーションのpDisplayWindow以外のウィンドウが最前面になった場合は表示切替しない
        If Foreground_hWnd.Equals(GetForegroundWindow) = False Then
            ' VisibleMode stays set, so wdApp_WindowActivate can show the form again when this
            ' window comes back to the front.
            fMessageBar.Visible = False
        End If
    End Sub

    Private Sub wdApp_WindowActivate(ByVal Doc As Microsoft.Office.Interop.Word.Document, ByVal Wn As Microsoft.Office.Interop.Word.Window) Handles wdApp.WindowActivate
        If Wn.Equals(pDisplayWindow) = True Then
            ' The form reappears only if the recorded window is in front again and the message has
            ' not faded out or been closed.
            If Foreground_hWnd.Equals(GetForegroundWindow) = True Then
                If fMessageBar.VisibleMode = True Then
                    fMessageBar.Visible = True
                End If
            End If
        End If
    End Sub

    Private Sub wdApp_WindowSize(ByVal Doc As Microsoft.Office.Interop.Word.Document, ByVal Wn As Microsoft.Office.Interop.Word.Window) Handles wdApp.WindowSize
        'ウィンドウ中以外
        If Wn.Equals(pDisplayWindow) = False Then
            Exit Sub
        End If

        Dim DisplayWindow_Left, DisplayWindow_Top As Int32
        ' Moves the form on every resize of the display window, even after the user has dragged
        ' it.
        Get_DisplayPosition(DisplayWindow_Top, DisplayWindow_Left)
        fMessageBar.Top = DisplayWindow_Top
        fMessageBar.Left = DisplayWindow_Left

    End Sub

    Private Sub Get_DisplayPosition(ByRef pTop As Int32, ByRef pLeft As Int32)
        '最大化されているウィンドウに対して左下隅

        If pDisplayWindow.WindowState = Microsoft.Office.Interop.Word.WdWindowState.wdWindowStateMaximize Then
            ' Word gives positions in points, which PointsToPixels turns into screen pixels.
            ' Example at 96 DPI: Top 0 and Height 600 points give 800 px, so a 40 px form gets
            ' pTop = 800 − 40 − 32 = 728.
            pTop = CInt(wdApp.PointsToPixels(CInt(pDisplayWindow.Top + pDisplayWindow.Height)) - fMessageBar.Height - 32)
        Else
            'ウィンドウ枠座標はタイトルバーを含まない
            pTop = CInt(wdApp.PointsToPixels(CInt(pDisplayWindow.Top + pDisplayWindow.Height)) - fMessageBar.Height - 30)
        End If
        ' The form's left edge sits 10 px inside the window's left edge.
        pLeft = CInt(wdApp.PointsToPixels(pDisplayWindow.Left) + 10)
    End Sub
#End Region

End Class
