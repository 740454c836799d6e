' Describes the first-page header/footer option of a section. When executed, it overwrites that
' option with the template document's document-level PageSetup setting. Value is only the state
' passed to the constructor: pDetail picks one of two fixed texts by it, and the apply step
' ignores it.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_DifferentFirstPageHeaderFooter
    Inherits TF_Converter_PageSetup

    Public Value As Boolean

    Overrides Sub PageSetup_FunctionExecuter()
        ' Reads the template document's own PageSetup rather than Sections(1), as the border item
        ' does, and writes without comparing first.
        Section.PageSetup.DifferentFirstPageHeaderFooter = ucChecker.wdTemplateDoc.PageSetup.DifferentFirstPageHeaderFooter
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            ' Value True selects the checked text and False selects the unchecked text.
            If Value = True Then
                Return My.Resources.AP_Message.String585        '先頭ページのヘッダーとフッターを異なるものとする		「チェック」
            Else
                Return My.Resources.AP_Message.String586        '先頭ページのヘッダーとフッターを異なるものとする		「未チェック」
            End If
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String587        '先頭ページのヘッダーとフッターは、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
