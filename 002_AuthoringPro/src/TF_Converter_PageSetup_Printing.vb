Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop

''' <summary>
''' Reports the printing layout options as one item. All five fields are captured together
''' from the template's PageSetup.
''' </summary>
<Serializable()> Public Class TF_Converter_PageSetup_Printing
    Inherits TF_Converter_PageSetup

    Public MirrorMargins As Boolean
    Public TwoPagesOnOne As Boolean
    Public BookFoldPrinting As Boolean
    Public BookFoldRevPrinting As Boolean
    Public BookFoldPrintingSheets As Integer

    ''' <summary>
    ''' Writes the values captured in the constructor from the template's PageSetup.
    ''' </summary>
    Overrides Sub PageSetup_FunctionExecuter()
        Section.PageSetup.MirrorMargins = MirrorMargins
        Section.PageSetup.TwoPagesOnOne = TwoPagesOnOne
        Section.PageSetup.BookFoldPrinting = BookFoldPrinting
        Section.PageSetup.BookFoldRevPrinting = BookFoldRevPrinting
        Section.PageSetup.BookFoldPrintingSheets = BookFoldPrintingSheets
    End Sub
    ReadOnly Overrides Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String571, wdPrintingToString(MirrorMargins, TwoPagesOnOne, BookFoldPrinting, BookFoldRevPrinting, BookFoldPrintingSheets))        '印刷設定	「" & wdPrintingToString(MirrorMargins, TwoPagesOnOne, BookFoldPrinting, BookFoldRevPrinting, BookFoldPrintingSheets) & "」
        End Get
    End Property
    ReadOnly Overrides Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String572        '複数ページ設定、ブックの折り方といった印刷設定は、移行対象外です。デフォルト設定値を適用します。
        End Get
    End Property
    ''' <summary>
    ''' Parameterless constructor for serialization. All flags stay False and the sheet count stays
    ''' 0.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.PageSetup)
        MyBase.New(ErrorLevel, Section)
        Me.MirrorMargins = Value.MirrorMargins
        Me.TwoPagesOnOne = Value.TwoPagesOnOne
        Me.BookFoldPrinting = Value.BookFoldPrinting
        Me.BookFoldRevPrinting = Value.BookFoldRevPrinting
        Me.BookFoldPrintingSheets = Value.BookFoldPrintingSheets
    End Sub

End Class
