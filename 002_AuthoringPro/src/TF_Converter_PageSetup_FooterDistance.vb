' Holds a footer distance for a section and, when executed, writes it unchanged into the section's
' PageSetup. pDetail renders the stored value through PointToStringDisplayUnit, and pMessage
' returns a fixed resource string.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_Converter_PageSetup_FooterDistance
    Inherits TF_Converter_PageSetup

    Public Value As Single

    ''' <summary>
    ''' Writes Value, the distance expected when the check ran: the template's or the fixed value.
    ''' </summary>
    Overrides Sub PageSetup_FunctionExecuter()
        ' No comparison or Try surrounds this write, so any error Word raises on the value reaches
        ' the caller.
        Section.PageSetup.FooterDistance = Value
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String590, PointToStringDisplayUnit(Value))        'ヘッダー/フッター	下部余白位置	「" & PointToStringDisplayUnit(Value) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String591        '下部余白位置は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Value must be in points, because it is assigned directly to Word's FooterDistance, which
    ''' uses points.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub

End Class
