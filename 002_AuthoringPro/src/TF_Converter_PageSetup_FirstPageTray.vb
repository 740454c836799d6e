' Reports a section's first-page paper tray and, when executed, replaces it with the template
' document's FirstPageTray. Value is shown in pDetail through wdPaperTrayToString and is not used
' when applying.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_FirstPageTray
    Inherits TF_Converter_PageSetup

    Public Value As Word.WdPaperTray

    Overrides Sub PageSetup_FunctionExecuter()
        ' The tray is read from the template at execution time, so what gets written can differ
        ' from the Value shown in the detail text.
        Section.PageSetup.FirstPageTray = ucChecker.wdTemplateDoc.PageSetup.FirstPageTray
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String573, wdPaperTrayToString(Value))        '1ページ目の給紙トレイ	「" & wdPaperTrayToString(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String574        '給紙トレイは、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.WdPaperTray)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
