' Reports a section's vertical alignment and, when executed, sets it to the template document's
' VerticalAlignment. Value is the alignment handed to the constructor and serves only the detail
' text through wdVerticalAlignmentToString.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_VerticalAlignment
    Inherits TF_Converter_PageSetup

    Public Value As Word.WdVerticalAlignment

    Overrides Sub PageSetup_FunctionExecuter()
        ' The value comes from the template at execution time, not from Value, and is written
        ' without comparison or Try.
        Section.PageSetup.VerticalAlignment = ucChecker.wdTemplateDoc.PageSetup.VerticalAlignment
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String592, wdVerticalAlignmentToString(Value))        '文字揃える位置	「" & wdVerticalAlignmentToString(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String593        '文字揃える位置は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.WdVerticalAlignment)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
