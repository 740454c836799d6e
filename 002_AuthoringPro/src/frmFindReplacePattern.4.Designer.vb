Partial Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

    Private mcbIndex As Integer = -1
    Private mcbLastIndex As Integer = -1

    Public Shared FIND_NOT_JP_FONTNAME As String = My.Resources.AP_Message.String1235
    Public Shared FIND_NOT_ENG_FONTNAME As String = My.Resources.AP_Message.String1236
    Public Shared REPLACE_JP_FONTNAME As String = My.Resources.AP_Message.String1237
    Public Shared REPLACE_ENG_FONTNAME As String = My.Resources.AP_Message.String1238
    Public Shared REPLACE_FONTNAME As String = My.Resources.AP_Message.String1239

    Public Sub New()
        InitializeComponent()

        cmbFindFontName.Items.Add("")
        cmbReplaceFontName.Items.Add("")
        cmbFindFontName.Items.Add(FIND_NOT_JP_FONTNAME)
        cmbFindFontName.Items.Add(FIND_NOT_ENG_FONTNAME)
        cmbReplaceFontName.Items.Add(REPLACE_JP_FONTNAME)
        cmbReplaceFontName.Items.Add(REPLACE_ENG_FONTNAME)
        cmbReplaceFontName.Items.Add(REPLACE_FONTNAME)

        Dim strFontName As String
        Dim objStyle As Microsoft.Office.Interop.Word.Style

        For Each strFontName In WD_Common.wdApp.FontNames
            cmbFindFontName.Items.Add(strFontName)
            cmbReplaceFontName.Items.Add(strFontName)
        Next
        cmbFindFontName.SelectedIndex = 0
        cmbReplaceFontName.SelectedIndex = 0

        cmbFindStyleName.Items.Add("")
        For Each objStyle In WD_Common.wdApp.ActiveDocument.Styles
            cmbFindStyleName.Items.Add(objStyle.NameLocal)
        Next
        cmbFindStyleName.SelectedIndex = 0
    End Sub

End Class
