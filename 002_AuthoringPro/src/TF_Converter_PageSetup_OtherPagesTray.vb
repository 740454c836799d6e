' Reports the paper tray for a section's later pages and, when executed, replaces it with the
' template document's OtherPagesTray. Value is shown in pDetail through wdPaperTrayToString and is
' not used when applying.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_OtherPagesTray
    Inherits TF_Converter_PageSetup

    Public Value As Word.WdPaperTray

    Overrides Sub PageSetup_FunctionExecuter()
        ' The tray is read from the template at execution time, so what gets written can differ
        ' from the Value shown in the detail text.
        Section.PageSetup.OtherPagesTray = ucChecker.wdTemplateDoc.PageSetup.OtherPagesTray
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String575, wdPaperTrayToString(Value))        '2ページ目以降の給紙トレイ	「" & wdPaperTrayToString(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String576        '給紙トレイは、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.WdPaperTray)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
