' Describes a section's endnote-suppression setting and, when executed, overwrites it with the
' template document's SuppressEndnotes. Value only chooses which of two fixed detail texts pDetail
' returns.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_SuppressEndnotes
    Inherits TF_Converter_PageSetup

    Public Value As Boolean

    Overrides Sub PageSetup_FunctionExecuter()
        ' Reads the template's document-level PageSetup, not a particular section, and writes
        ' without comparing first.
        Section.PageSetup.SuppressEndnotes = ucChecker.wdTemplateDoc.PageSetup.SuppressEndnotes
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            ' Value True selects the checked text and False selects the unchecked text.
            If Value = True Then
                Return My.Resources.AP_Message.String579        '結び文章を抑止しない	「チェック」
            Else
                Return My.Resources.AP_Message.String580        '結び文章を抑止しない	「未チェック」
            End If
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String581        '結び文章を抑止しない設定は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Boolean)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
