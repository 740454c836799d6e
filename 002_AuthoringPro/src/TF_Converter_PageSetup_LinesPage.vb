' Records a lines-per-page value and, when executed, writes that stored Value into the section's
' PageSetup.LinesPage. pInvalidConvert returns True for every layout mode except the default one.
' That is a wider test than the characters-per-line item uses.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_LinesPage
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Overrides Sub PageSetup_FunctionExecuter()
        ' Writes the constructor's Value directly, with no comparison and no Try.
        Section.PageSetup.LinesPage = Value
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String600, Value.ToString)        '1ページの行数	「" & Value.ToString & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String601        '1ページの行数は組版グリッドの設定が「行数と文字数を指定する」である場合のみ有効です。文字数変換のみの場合、設定を変換する必要はありません。
        End Get
    End Property
    ReadOnly Overrides Property pInvalidConvert() As Boolean
        Get
            ' For example, wdLayoutModeLineGrid or wdLayoutModeGrid gives True, and only
            ' wdLayoutModeDefault gives False.
            If Section.PageSetup.LayoutMode <> Word.WdLayoutMode.wdLayoutModeDefault Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
