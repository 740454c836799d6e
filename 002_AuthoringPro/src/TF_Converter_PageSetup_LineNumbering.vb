' Reports whether a section uses line numbering and, when executed, assigns the template
' document's LineNumbering setting to the section. Value is a Boolean used only by pDetail through
' LineNumberingToString.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_LineNumbering
    Inherits TF_Converter_PageSetup

    Public Value As Boolean

    Overrides Sub PageSetup_FunctionExecuter()
        ' Copies whatever the template's PageSetup.LineNumbering holds, regardless of the Boolean
        ' Value.
        Section.PageSetup.LineNumbering = ucChecker.wdTemplateDoc.PageSetup.LineNumbering
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String594, LineNumberingToString(Value))        '行番号の設定	「" & LineNumberingToString(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String595        '行番号の設定は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
