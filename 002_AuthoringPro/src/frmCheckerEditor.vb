Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Edits one checker button's settings, one tab per sub-checker. The form works on a copy of the
''' checker, so Cancel leaves the one given unchanged; read AP_Checker back after OK.
''' </summary>
Public Class frmCheckerEditor

    ''' <summary>
    ''' A hidden document made from the active document's template, open while the form is, so the
    ''' page setup editors can show and switch the template's values.
    ''' </summary>
    Public Shared wdTemplateDoc As Word.Document

    Private pChecker As TF_Checker

    Public Sub New()
        InitializeComponent()
        For Each Level As TF_Checker.TF_Checker_ErrorLevel In [Enum].GetValues(GetType(TF_Checker.TF_Checker_ErrorLevel))
            cmbTableWidth.Items.Add(TF_Checker.ErrorLevelToString(Level))
            cmbTableBorder.Items.Add(TF_Checker.ErrorLevelToString(Level))
        Next
    End Sub

    Public Property AP_Checker() As TF_Checker
        Get
            Return pChecker
        End Get
        Set(ByVal value As TF_Checker)
            pChecker = value.CloneCopy
            With pChecker
                ucStyle.Items = .Style
                ucSpecialFont.Items = .Style.SpecialFont
                ucTableStyle.Items = .Table
                cmbTableWidth.SelectedIndex = CInt(.Table.TableWidth)
                nudTableWidthMargin.Value = CDec(.Table.TableWidthMargin)
                cmbTableBorder.SelectedIndex = CInt(.Table.TableBorder)
                ucChartHeading.Items = .ChartHeading
                ucPageSetup.Items = .PageSetup
                ucFigure.Items = .Figure
                ucField.Items = .Field
                ucFindReplace.Items = .FindReplace
                ucPageBreak.Items = .PageBreak
                ucHeaderFooter.Items = .HeaderFooter
                ucEtc.Items = .Etc
                tpStyle.Text = .Style.CheckerName
                tpSpecialFont.Text = My.Resources.AP_Message.String608
                tpTable.Text = .Table.CheckerName
                tpChartHeading.Text = .ChartHeading.CheckerName
                tpPageSetup.Text = .PageSetup.CheckerName
                tpFigure.Text = .Figure.CheckerName
                tpField.Text = .Field.CheckerName
                tpFindReplace.Text = .FindReplace.CheckerName
                tpPageBreak.Text = .PageBreak.CheckerName
                tpHeaderFooter.Text = .HeaderFooter.CheckerName
                tpEtc.Text = .Etc.CheckerName
            End With
        End Set
    End Property

    Private Sub frmCheckerEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        wdTemplateDoc = WD_Common.wdApp.Documents.Add(WD_Common.wdApp.ActiveDocument.AttachedTemplate.FullName, , , False)
    End Sub

    Private Sub frmCheckerEditor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If wdTemplateDoc Is Nothing Then Exit Sub
        wdTemplateDoc.Close(Word.WdSaveOptions.wdDoNotSaveChanges)
        wdTemplateDoc = Nothing
    End Sub

    ''' <summary>
    ''' The table values kept in controls of this form are written back to the copy here.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        With pChecker.Table
            .TableWidth = CType(cmbTableWidth.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
            .TableWidthMargin = CSng(nudTableWidthMargin.Value)
            .TableBorder = CType(cmbTableBorder.SelectedIndex, TF_Checker.TF_Checker_ErrorLevel)
        End With
    End Sub

    ''' <summary>
    ''' Edits the border styles, colours and widths a table may have.
    ''' </summary>
    Private Sub llblTableBorderSetting_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblTableBorderSetting.LinkClicked
        Dim frmTableBorder As New frmSettingTableBorder
        With frmTableBorder
            If Not pChecker.Table.AcceptTableBorderStyle Is Nothing Then .AcceptTableBorderStyle = pChecker.Table.AcceptTableBorderStyle
            If Not pChecker.Table.AcceptTableBorderColor Is Nothing Then .AcceptTableBorderColor = pChecker.Table.AcceptTableBorderColor
            If Not pChecker.Table.AcceptTableBorderWidth Is Nothing Then .AcceptTableBorderWidth = pChecker.Table.AcceptTableBorderWidth
            If .ShowDialog() = DialogResult.OK Then
                pChecker.Table.AcceptTableBorderStyle = .AcceptTableBorderStyle
                pChecker.Table.AcceptTableBorderColor = .AcceptTableBorderColor
                pChecker.Table.AcceptTableBorderWidth = .AcceptTableBorderWidth
            End If
        End With
        frmTableBorder.Dispose()
    End Sub
End Class
