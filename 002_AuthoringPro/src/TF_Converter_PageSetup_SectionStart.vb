' Reports where a section starts and, when executed, sets the section's SectionStart to the
' template document's value. Value, from the constructor, is shown only in the detail text through
' wdSectionStartToString.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_SectionStart
    Inherits TF_Converter_PageSetup

    Public Value As Word.WdSectionStart

    Overrides Sub PageSetup_FunctionExecuter()
        ' Every section this runs on receives the same document-level SectionStart from the
        ' template, whatever its own Value was.
        Section.PageSetup.SectionStart = ucChecker.wdTemplateDoc.PageSetup.SectionStart
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String577, wdSectionStartToString(Value))        'セクションの開始位置	「" & wdSectionStartToString(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String578        'セクションの開始位置は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.WdSectionStart)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
