''' <summary>
''' Edits one symbol or unit: its characters, tip text, the character positions made italic, bold,
''' superscript or subscript, and how far the cursor moves after insertion.
''' </summary>
Public Class frmInputSymbolUnit

    ''' <summary>
    ''' The window title joins the two captions with " - ", e.g. "Edit" and "Unit" give "Edit -
    ''' Unit".
    ''' </summary>
    Public Sub New(ByVal EditCaption As String, ByVal Caption As String)
        InitializeComponent()
        Me.Text = EditCaption & " - " & Caption
    End Sub

    Public WriteOnly Property StrCode() As String
        Set(ByVal value As String)
            ' The text written here is read back through Code as character codes, not as a string.
            txtCode.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The character codes of the text, one per character.
    ''' </summary>
    Public ReadOnly Property Code() As List(Of Integer)
        Get
            ' An empty text box gives an empty list.
            Dim Codes As New List(Of Integer)
            ' Each UTF-16 char adds one entry, so a character outside the Basic Multilingual Plane
            ' adds two codes, one per surrogate.
            For Each c As Char In txtCode.Text
                Codes.Add(AscW(c))
            Next
            Return Codes
        End Get
    End Property

    Public Property SuperTip() As String
        Get
            Return txtSuperTip.Text
        End Get
        Set(ByVal value As String)
            txtSuperTip.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Positions are written as in the find and replace patterns, e.g. "2-4,7". An unticked format
    ''' gets an empty list.
    ''' </summary>
    Public Property Format() As TF_Symbol.SymbolSetting.SymbolFormatSetting
        Get
            Dim Setting As New TF_Symbol.SymbolSetting.SymbolFormatSetting
            ' Each format's flag and its positions are read as a pair; GetPosition parses the
            ' positions only when that format is ticked.
            With Setting
                .Italic = chkItalic.Checked
                .PositionItalic = GetPosition(chkItalic, txtItalic)
                .Bold = chkBold.Checked
                .PositionBold = GetPosition(chkBold, txtBold)
                .Superscript = chkSuperscript.Checked
                .PositionSuperscript = GetPosition(chkSuperscript, txtSuperscript)
                .Subscript = chkSubscript.Checked
                .PositionSubscript = GetPosition(chkSubscript, txtSubscript)
            End With
            Return Setting
        End Get
        Set(ByVal value As TF_Symbol.SymbolSetting.SymbolFormatSetting)
            With value
                ' Stored positions are written back as text, so saving and reopening shows the
                ' same positions.
                SetPosition(chkItalic, txtItalic, .Italic, .PositionItalic)
                SetPosition(chkBold, txtBold, .Bold, .PositionBold)
                SetPosition(chkSuperscript, txtSuperscript, .Superscript, .PositionSuperscript)
                SetPosition(chkSubscript, txtSubscript, .Subscript, .PositionSubscript)
            End With
        End Set
    End Property

    Public Property MoveCursor() As TF_Symbol.SymbolSetting.MoveCursorSetting
        Get
            Dim Setting As New TF_Symbol.SymbolSetting.MoveCursorSetting
            With Setting
                .MoveRight = chkMoveRight.Checked
                .MoveRightCount = CInt(nudMoveRight.Value)
                .MoveLeft = chkMoveLeft.Checked
                .MoveLeftCount = CInt(nudMoveLeft.Value)
            End With
            Return Setting
        End Get
        Set(ByVal value As TF_Symbol.SymbolSetting.MoveCursorSetting)
            chkMoveRight.Checked = value.MoveRight
            ' The counts must lie within each NumericUpDown's Minimum and Maximum, or setting
            ' Value throws ArgumentOutOfRangeException.
            nudMoveRight.Value = value.MoveRightCount
            chkMoveLeft.Checked = value.MoveLeft
            nudMoveLeft.Value = value.MoveLeftCount
        End Set
    End Property

    Private Function GetPosition(ByVal Check As CheckBox, ByVal Position As TextBox) As List(Of FormatPosition)
        Dim Positions As New List(Of FormatPosition)
        ' Check_FormatPosition fills Positions from the text, and the check box caption is passed
        ' along with it.
        If Check.Checked Then AP_Common.Check_FormatPosition(Position.Text, Check.Text, Positions)
        Return Positions
    End Function

    Private Sub SetPosition(ByVal Check As CheckBox, ByVal Position As TextBox, ByVal Checked As Boolean, ByVal Positions As List(Of FormatPosition))
        Check.Checked = Checked
        ' A list of Nothing and a list given here both end up as text, so an empty box and a
        ' missing list look alike.
        If Positions Is Nothing Then Position.Text = "" Else Position.Text = AP_Common.Get_strFormatPosition(Positions)
    End Sub

    ''' <summary>
    ''' The dialog stays open while the text is empty or a ticked format's positions do not parse;
    ''' Check_FormatPosition shows what is wrong.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' OrElse and AndAlso stop at the first failure. If the text is empty, no positions are
        ' checked, and at most one invalid format is reported per click.
        If txtCode.Text = "" OrElse Not (PositionValid(chkItalic, txtItalic) AndAlso PositionValid(chkBold, txtBold) _
                AndAlso PositionValid(chkSuperscript, txtSuperscript) AndAlso PositionValid(chkSubscript, txtSubscript)) Then
            ' Setting DialogResult back to None keeps the form open after OK.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Function PositionValid(ByVal Check As CheckBox, ByVal Position As TextBox) As Boolean
        ' An unticked format is valid whatever its text holds. A ticked one is parsed with the
        ' overload that takes no list, so only validity is tested here.
        Return Not Check.Checked OrElse AP_Common.Check_FormatPosition(Position.Text, Check.Text)
    End Function
End Class
