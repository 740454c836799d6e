' Runs document checks on the active Word document from a user control, either with checkers the
' user picks in a dialog or with every checker flagged Invalid, after confirmation. The
' constructor builds the error-level icons from Office built-in images and restores menu states
' from saved settings. btnCheck_Click sets the shared ThisAddin.Checking flag and sets
' CheckingDocument and Cancel before anything else. It then hides Word while ExecuteCheck runs,
' reports success or failure, and shows Word again. SelectChecker fills the caller's list with
' CloneCopy results of each entry in Checker and lets the dialog replace that list.
#Region " Imports "
Imports System.Data.SqlClient
Imports Word = Microsoft.Office.Tools.Word
Imports Office = Microsoft.Office.Core
Imports System.Windows.Forms
Imports ADV_SaveMyCurrentSettings
Imports System.Deployment.Application
Imports Microsoft.Win32
Imports System.Text
#End Region

Partial Public Class ucChecker
    Inherits System.Windows.Forms.UserControl

#Region " Declaration "
    Private WithEvents wdDsp As WD_Common.Display_Management

    Public Checker As List(Of iChecker) = New List(Of iChecker)
    Public Converter As List(Of iConverter) = New List(Of iConverter)
    Dim ItemCounter(5) As Integer
    Public Reporter As Report = New Report
    Dim WorkSaved As Boolean = False
#End Region

#Region " Constructor "
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' The icons come from the active document's CommandBars, so a document must be open when
        ' the control is created. The labels below look the images up by these same keys ("Error",
        ' "Coution", "Information"), so the spellings must match.
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))
        lblError.Image = imgErrorLevel.Images("Error")
        lblCoution.Image = imgErrorLevel.Images("Coution")
        lblInformation.Image = imgErrorLevel.Images("Information")
        ' Any saved view mode outside the four known values falls back to ErrorLevel, so one view
        ' item is always checked.
        Select Case My.Settings.CheckerViewMode
            Case ViewMode.ErrorLevel
                mniErrorLevel.Checked = True
            Case ViewMode.ParagraphSection
                mniParagraphSection.Checked = True
            Case ViewMode.FindType
                mniCheckType.Checked = True
            Case ViewMode.OperationType
                mniOperationType.Checked = True
            Case Else
                mniErrorLevel.Checked = True
        End Select
        btnRecord.Checked = My.Settings.CheckerRecord
        mniAllConvertToSave.Checked = My.Settings.AllConvertToSave
        ' The toolbar item and its context menu twin are kept in step. Values other than 0 or 1
        ' leave both groups unchecked.
        Select Case My.Settings.AfterFind
            Case 0
                mniAfterFind_OnlyFind.Checked = True
                cmniAfterFind_OnlyFind.Checked = True
            Case 1
                mniAfterFind_ShowSelectOperation.Checked = True
                cmniAfterFind_ShowSelectOperation.Checked = True
        End Select
        mniNotInputExcludeReason.Checked = My.Settings.NotInputExcludeReason
    End Sub

#End Region

#Region " ToolBar "
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        ' The flag is set outside the Try, so the Finally clears it on every path, including the
        ' early Returns after a cancelled dialog or message box.
        ThisAddin.Checking = True
        Try
            Cancel = False
            CheckingDocument = wdApp.ActiveDocument
            Dim SelectedChecker As List(Of iChecker) = New List(Of iChecker)
            '-------------------------------------------------------------------------------------------------------------
            ' 선택 모드에 따라서 체크 수행
            '-------------------------------------------------------------------------------------------------------------
            If CheckerStartType = CheckerStartModeType.SelectChecker Then
                ' Cancelling here returns before Word is hidden, so no visibility restore is
                ' needed.
                If SelectChecker(SelectedChecker, "") = False Then
                    Return
                End If
                '-------------------------------------------------------------------------------------------------------------
                ' 전체 수행 모드로 변경
                '-------------------------------------------------------------------------------------------------------------
            ElseIf CheckerStartType = CheckerStartModeType.FullChecker Then
                If MsgBox(My.Resources.AP_Message.String1088, MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = _
                            MsgBoxResult.Cancel Then Return
                ' In full mode only workers whose Invalid is True are queued. If none are,
                ' ExecuteCheck receives an empty list.
                For Each worker As iChecker In Checker
                    If worker.Invalid = True Then SelectedChecker.Add(worker)
                Next
            End If
            Application.DoEvents()
            CheckingDocument.Activate()
            ' Both inner handlers report and then fall through, so Word is made visible again at
            ' the end even when a check fails.
            wdApp.Visible = False
            Try
                ExecuteCheck(SelectedChecker)

                '----------------------------------------------------------------------------------------------------------------
                ' 체크 이력 디스플레이
                '----------------------------------------------------------------------------------------------------------------

                Display_Management.ShowMessage(My.Resources.AP_Message.String1082, True, False, True, True) '=============================================================Display=
            Catch ex As ApplicationException
                '---------------------------------------------------------------------------------------------------
                ' 체크 오류
                '---------------------------------------------------------------------------------------------------
                Display_Management.ShowMessage(ex.Message, False, False, True, False) '=====================================================================Display=
                ' An ApplicationException is shown with its own message. Any other exception is
                ' shown after the String115 resource text, on a new line.
                MsgBox(ex.Message, MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical)
            Catch ex As Exception
                '---------------------------------------------------------------------------------------------------
                ' 시스템 오류
                '---------------------------------------------------------------------------------------------------
                Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String115, ex) '=======================================================================Display=
                MsgBox(My.Resources.AP_ErrorMessage.String115 & vbNewLine & ex.Message, MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical)
            End Try
            wdApp.Visible = True
            wdApp.Activate()
        Catch ex As Exception
        Finally
            ThisAddin.Checking = False
        End Try

    End Sub
    ''' <summary>
    ''' SelChecker is ByRef because on OK it is replaced by the dialog's list. Clones are appended,
    ''' not substituted, so a caller passing a non-empty list gets the clones added after its
    ''' existing items. The function returns False for any result other than OK.
    ''' </summary>
    Public Function SelectChecker(ByRef SelChecker As List(Of iChecker), Optional ByVal FileName As String = "") As Boolean
        Dim wdSelectChecker As New frmSelectChecker
        '-------------------------------------------------------------------------------------------------------------
        ' 체크 항목 선택창 초기화
        '-------------------------------------------------------------------------------------------------------------
        For Each CheckerItem As iChecker In Checker
            SelChecker.Add(CheckerItem.CloneCopy())
        Next
        wdSelectChecker.Checker = SelChecker
        ' A file name is appended to the dialog title in parentheses. For example, "report.docx"
        ' gives "<title>(report.docx)". The empty default leaves the title unchanged.
        If FileName <> "" Then
            wdSelectChecker.Text = wdSelectChecker.Text & "(" & FileName & ")"

        End If
        '-------------------------------------------------------------------------------------------------------------
        ' 체크 항목 선택
        '-------------------------------------------------------------------------------------------------------------
        If wdSelectChecker.ShowDialog = Windows.Forms.DialogResult.OK Then
            SelChecker = wdSelectChecker.Checker
        Else
            Return False
        End If
        wdSelectChecker.Dispose()
        Return True
    End Function
#End Region


End Class
