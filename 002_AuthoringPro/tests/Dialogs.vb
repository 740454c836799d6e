Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The user at the modal dialogs a click opens: each step acts on the modal window that came up last
''' (after the click that opened it has returned to the window's message loop). A step leaves the list
''' while it runs, so a window it opens goes to the next step; a step that returns False is tried again.
''' A window no step takes would block the test: it is closed after five seconds. Seen lists what the
''' steps saw (a message box's text, another window's type name or title) and the windows closed so.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly Steps As New List(Of Func(Of Form, Boolean))
    Private ReadOnly Timer As New Timer With {.Interval = 100}
    Private Handled As Form
    Private Idle As Integer
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>
    ''' The windows no step took (closed after five seconds): title and message.
    ''' </summary>
    Public ReadOnly Unexpected As New List(Of String)

    Public Sub New(ByVal Steps() As Func(Of Form, Boolean))
        Me.Steps.AddRange(Steps)
        Current = Me
        AddHandler Timer.Tick, AddressOf Tick
        Timer.Start()
    End Sub

    ''' <summary>
    ''' The steps not taken.
    ''' </summary>
    Public ReadOnly Property Left As Integer
        Get
            Return Steps.Count
        End Get
    End Property

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
        If Top Is Nothing OrElse Top Is Handled Then Exit Sub
        Idle += 1
        If Idle > 50 Then
            Seen.Add("unexpected " & Top.GetType.Name & " " & Top.Text & " " & CStr(Field(Top, "msgbox_text")))
            Unexpected.Add(Top.Text & ": " & CStr(Field(Top, "msgbox_text")))
            Idle = 0
            Top.Close()
            Exit Sub
        End If
        If Steps.Count = 0 Then Exit Sub
        Dim [Step] As Func(Of Form, Boolean) = Steps(0)
        Steps.RemoveAt(0)
        Handled = Top
        Top.BeginInvoke(New Action(Sub()
                                       If [Step](Top) Then
                                           Idle = 0
                                       Else
                                           Steps.Insert(0, [Step])
                                           Handled = Nothing
                                       End If
                                   End Sub))
    End Sub

    ''' <summary>
    ''' The value of a non-public field (a message box's msgbox_text, a file dialog's owner ...);
    ''' Nothing when there is no such field.
    ''' </summary>
    Protected Shared Function Field(ByVal o As Object, ByVal Name As String, Optional ByVal Type As Type = Nothing) As Object
        Dim f As FieldInfo = If(Type, o.GetType()).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(f Is Nothing, Nothing, f.GetValue(o))
    End Function

    Protected Shared Function All(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>
    ''' Clicks the button of that text (a message box's answer, a dialog's OK).
    ''' </summary>
    Public Shared Function ClickButton(ByVal ButtonText As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   Dim b As Button = All(f).OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = ButtonText)
                   If b Is Nothing Then Return False
                   b.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Clicks the message box's button of that text; Seen gets the box's text.
    ''' </summary>
    Public Shared Function Answer(ByVal ButtonText As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   If Not All(f).OfType(Of Button).Any(Function(x) x.Text.Replace("&", "") = ButtonText) Then Return False
                   Current.Seen.Add(CStr(Field(f, "msgbox_text")))
                   Return ClickButton(ButtonText)(f)
               End Function
    End Function

    ''' <summary>
    ''' In an input box, types the text and clicks OK.
    ''' </summary>
    Public Shared Function Input(ByVal Value As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   Dim Box As TextBox = All(f).OfType(Of TextBox).FirstOrDefault()
                   If Box Is Nothing Then Return False
                   Box.Text = Value
                   Return ClickButton("OK")(f)
               End Function
    End Function

    ''' <summary>
    ''' In the heading setting dialog, gives the prefix and the start number and clicks OK.
    ''' </summary>
    Public Shared Function HeadingSetting(ByVal Prefix As String, ByVal StartNumber As Integer) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   If f.GetType.Name <> "frmHeadingSetting" Then Return False
                   All(f).OfType(Of TextBox).Single(Function(c) c.Name = "txtHeadingHeadString").Text = Prefix
                   All(f).OfType(Of NumericUpDown).Single(Function(c) c.Name = "nudHeadingStartNumber").Value = StartNumber
                   Return ClickButton("OK")(f)
               End Function
    End Function

    ''' <summary>
    ''' In the file dialog, gives the file's full path as its name and clicks Open.
    ''' </summary>
    Public Shared Function OpenFile(ByVal FileName As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   Dim Box As ComboBox = All(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   If Box Is Nothing Then Return False
                   Box.Text = FileName
                   Return ClickButton("Open")(f)
               End Function
    End Function

    ''' <summary>
    ''' The Dialogs whose steps run now (one at a time).
    ''' </summary>
    Protected Shared Current As Dialogs

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Stop()
        Timer.Dispose()
        Current = Nothing
    End Sub
End Class
