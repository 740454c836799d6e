' Records a characters-per-line value for a section. When executed, it writes that stored Value
' straight into the section's PageSetup.CharsLine rather than reading the template.
' pInvalidConvert returns True only for the Grid and Genko layout modes.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_CharsLine
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Overrides Sub PageSetup_FunctionExecuter()
        ' Value comes from the full constructor, so it is written unchanged even if the section
        ' has changed since then. No Try is used, so an error from Word reaches the caller.
        Section.PageSetup.CharsLine = Value
    End Sub

    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String598, Value.ToString)        '1行の文字数	「" & Value.ToString & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String599        '1行の文字数は組版グリッドの設定が「行数と文字数を指定する」である場合のみ有効です。行数変換のみの場合、設定を変換する必要はありません。
        End Get
    End Property
    ReadOnly Overrides Property pInvalidConvert() As Boolean
        Get
            ' The layout mode is read live from the section. For example, wdLayoutModeGrid or
            ' wdLayoutModeGenko gives True, while wdLayoutModeLineGrid or wdLayoutModeDefault
            ' gives False.
            If Section.PageSetup.LayoutMode = Word.WdLayoutMode.wdLayoutModeGrid Or Section.PageSetup.LayoutMode = Word.WdLayoutMode.wdLayoutModeGenko Then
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
