' Implements the floating bar in three modes: a timed message that fades out, a message that
' stays, and a progress bar beside text. The shared flags ProgressMode, VisibleMode and Moved let
' the owning MessageBar tell whether a progress run is active, whether the form should be visible,
' and whether the user has dragged it. OpacityMode is set only for timed messages; it lets mouse
' hover stop the fade. The close link and the system close command both hide the form instead of
' closing it, so the same instance is shown again later.
Option Explicit On
Friend Class frmMessageBar

    Private OpacityMode As Boolean = False
    Friend ProgressMode As Boolean = False
    Friend VisibleMode As Boolean = False
    Friend Moved As Boolean = False

    Private Const DefaultMessageLabelLeft As Integer = 8    'メッセージ表示部の左位置(ピクセル)

    '##### メソッド #####
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub


#Region "メソッド"
#Region "フォーム表示制御"
    ''' <summary>
    ''' OpacityMode turns on the hover pause. Set_DisplayMessage resets Opacity to 1, so calling
    ''' this during a fade starts the fade over.
    ''' </summary>
    Public Sub Show_Timer(ByVal ShowMessage As String, Optional ByVal VisibleClose As Boolean = False)

        '表示中のOpacityを1にして再表示
        OpacityMode = True
        VisibleMode = True
        '表示メッセージセット
        Set_DisplayMessage(ShowMessage, VisibleClose)

        Me.Show()
        tmrMessageBar.Start()

    End Sub

    Public Sub Show_NonTimer(ByVal ShowMessage As String, Optional ByVal VisibleClose As Boolean = False)

        OpacityMode = False
        VisibleMode = True
        ' Stops any fade left from an earlier timed message, which would otherwise hide this
        ' message.
        tmrMessageBar.Stop()
        '表示メッセージセット
        Set_DisplayMessage(ShowMessage, VisibleClose)

        Me.Show()

    End Sub

    Public Sub Show_Progress(ByVal Percent As Int32, ByVal ShowMessage As String)

        OpacityMode = False
        VisibleMode = True
        ' Stops any running fade. Set_DisplayProgress shows the form itself, but only for a new
        ' run.
        tmrMessageBar.Stop()
        '表示メッセージセット
        Set_DisplayProgress(Percent, ShowMessage)

    End Sub

    Private Sub Set_DisplayMessage(ByVal Message As String, ByVal VisibleClose As Boolean)

        Opacity = 1#
        ProgressMode = False
        prgMessageBar.Visible = False
        lblMessage.Left = DefaultMessageLabelLeft
        lblMessage.Text = Message
        ' The label starts at x = 8, so adding 16 leaves 8 px of margin on the right. For example,
        ' a 200 px label gives a form 216 px wide.
        Me.Width = 16 + lblMessage.Width

        llblClose.Visible = VisibleClose
        Me.Refresh()

    End Sub
    Private Sub Set_DisplayProgress(ByVal Percent As Int32, ByVal Message As String)

        ' The bar and label layout is set only at the start of a run. Set_DisplayMessage hides the
        ' bar and moves the label back.
        If ProgressMode = False Then
            '新規プログレスの場合のみ
            Opacity = 1#
            prgMessageBar.Visible = True
            prgMessageBar.Left = DefaultMessageLabelLeft
            lblMessage.Left = DefaultMessageLabelLeft + prgMessageBar.Width + 6
        End If

        ' Values above 100 are limited to the bar's full value.
        If Percent > 100 Then
            prgMessageBar.Value = 100
        Else
            prgMessageBar.Value = Percent
        End If
        prgMessageBar.Refresh()
        lblMessage.Text = Message

        ' Example: a 100 px bar and a 150 px label give 100 + 6 + 16 + 150 = 272 px. The width is
        ' set only when it changes.
        If prgMessageBar.Width + 6 + 16 + lblMessage.Width <> Me.Width Then
            Me.Width = prgMessageBar.Width + 6 + 16 + lblMessage.Width
        End If

        Me.Refresh()

        If ProgressMode = False Then
            '新規プログレス表示時
            Me.Show()
            ProgressMode = True
        End If

        ' A Percent of 100 or more ends the run.
        If Percent >= 100 Then
            ProgressMode = False
        End If

    End Sub
#End Region
#Region "フォームイベント"
    'フォームロード処理
    Private Sub frmMessageBar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォーム内コントロールにEnter/Leaveイベントを追加
        SetMouseEvents(Me.Controls)
    End Sub

    '透明度を段階的に0.1まで変更(フェードアウト)
    Private Sub tmrMessageBar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMessageBar.Tick
        Try
            If Opacity <= 0.1 Then
                tmrMessageBar.Stop()
                VisibleMode = False
                Me.Visible = False
            Else
                ' Starting from 1, the form falls to 0.1 after about 18 ticks. Then it hides
                ' itself and clears VisibleMode.
                Opacity = Opacity - 0.05
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    'メモ：入力された当該コントロール集合から、個々のオブジェクトを取得するメソッド
    Private Sub SetMouseEvents(ByVal ctrls As System.Windows.Forms.Control.ControlCollection)

        For Each ctrl As System.Windows.Forms.Control In ctrls
            ' Only leaf controls get the handlers, so moving the mouse from the form onto a child
            ' control still counts as being over the bar.
            If ctrl.HasChildren Then
                SetMouseEvents(ctrl.Controls)
            Else
                AddHandler ctrl.MouseEnter, AddressOf frmMessageBar_MouseEnter
                AddHandler ctrl.MouseLeave, AddressOf frmMessageBar_MouseLeave
            End If
        Next

    End Sub

    Private Sub frmMessageBar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        If OpacityMode = True Then
            '透明度解除、タイマーストップ
            Opacity = 1#
            ' Hovering shows the message at full opacity and pauses the fade.
            tmrMessageBar.Stop()
        End If
    End Sub

    Private Sub frmMessageBar_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        If OpacityMode = True Then
            'タイマースタート
            tmrMessageBar.Start()
        End If
    End Sub

    Private Sub llblClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblClose.LinkClicked
        VisibleMode = False
        Me.Visible = False
        ' MessageBar forwards this event to its own Cancel subscribers.
        RaiseEvent Cancel()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060

        'フォームを閉じようとしたとき
        If m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32() = SC_CLOSE Then
            VisibleMode = False
            Me.Visible = False
            Return
        End If

        MyBase.WndProc(m)
    End Sub

    Friend Event Cancel()

#End Region
#Region "ドラッグ、クリック移動"
    ''' <summary>
    ''' Cursor position at mouse down, in the coordinates of the pressed control. MouseMove uses it
    ''' as the drag offset.
    ''' </summary>
    Private mousePoint As Point
    Private Sub Form1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove, Me.MouseMove
        '左ボタンが押されていない時は戻る
        If (e.Button And MouseButtons.Left) <> MouseButtons.Left Then
            Exit Sub
        End If

        ' Moving by the cursor's offset from the press point keeps the grabbed spot under the
        ' cursor while dragging.
        Me.Left = Me.Left + (e.X - mousePoint.X)
        Me.Top = Me.Top + (e.Y - mousePoint.Y)
        ' Tells MessageBar to stop placing the form automatically when it is shown.
        Moved = True
    End Sub
    Private Sub Form1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown, Me.MouseDown

        mousePoint = New Point(System.Convert.ToInt32(e.X), System.Convert.ToInt32(e.Y))

    End Sub
#End Region
#End Region

End Class
