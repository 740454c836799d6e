' Reports a section's layout-grid mode and, when executed, sets it to the template document's
' LayoutMode. Value is the mode handed to the constructor and serves only the detail text through
' wdLayoutModeToString.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_LayoutMode
    Inherits TF_Converter_PageSetup

    Public Value As Word.WdLayoutMode

    Overrides Sub PageSetup_FunctionExecuter()
        ' The CharsLine and LinesPage items read the section's live LayoutMode in pInvalidConvert,
        ' so this write can change what they return.
        Section.PageSetup.LayoutMode = ucChecker.wdTemplateDoc.PageSetup.LayoutMode
    End Sub

    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String596, wdLayoutModeToString(Value))        '組版グリッドの設定	「" & wdLayoutModeToString(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String597        '組版グリッドの設定は、「行数と文字数を指定する」の設定に依存します。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.WdLayoutMode)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
