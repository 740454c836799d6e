' Turns the findings of a document check into a saved report and lets it be read back and
' exported. CheckStart fills the summary header and start time, and CheckEnd records the elapsed
' time. Save then copies converter entries into List, fills the counters, writes the report as XML
' and turns it into HTML with an XSLT. It can also copy the log XML files to a shared log folder
' per user. The file constructor reads a saved XML back, and ExportToExcel uses it to fill a
' workbook template. The Cancel flag, raised by the display's cancel event, stops the Excel fill.
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.IO.Path
Imports System.IO.Directory
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Excel
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Xsl
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.Reflection.Assembly

<Serializable()> _
    Partial Public Class Report

#Region " Const "

#End Region

#Region " Variable "

#End Region

#Region " Properties "

    ''' <summary>
    ''' Header data and counters of the report. The file constructor replaces it wholesale with the
    ''' deserialized one.
    ''' </summary>
    Public Summary As New ReportSummary

    ''' <summary>
    ''' One entry per converter finding. iConverterToReportList clears and rebuilds it on each Save.
    ''' </summary>
    Public List As New List(Of ReportList)

    ''' <summary>
    ''' Set to False by CheckStart and True by CheckEnd. It is left out of the XML, but
    ''' BinaryFormatter still writes it because it is not marked NonSerialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Saved As Boolean = False

#End Region

#Region " 함수 및 서브루틴 "

    ''' <summary>
    ''' Derives the InvalidConvert and exclusion totals from List. It also needs
    ''' Counter.ConvertCount and Counter.ExcludeCount, so it must run after Save has filled them
    ''' from the Counter array.
    ''' </summary>
    Public Sub SetSummaryCount()

        Dim InvalidConvertCount = 0
        Dim ExcludeTotalCount = 0

        ' An InvalidConvert entry adds to the InvalidConvert count and also to the exclude total
        ' when excluded; every other entry adds to the exclude total. Example: 2 InvalidConvert
        ' entries (1 excluded) and 3 others give InvalidConvertCount 2 and ExcludeTotalCount 4.
        For Each rl In List
            If rl.InvalidConvert = True Then
                InvalidConvertCount += 1
                If rl.Excluded = True Then
                    ExcludeTotalCount += 1
                End If
            Else
                ExcludeTotalCount += 1
            End If
        Next
        With Summary.Counter
            .InvalidConvertCount = InvalidConvertCount
            ' A zero divisor gives 0 percent instead of dividing by zero.
            If .InvalidConvertCount = 0 Then
                .InvalidConvertPercent = 0
            Else
                ' Example: ConvertCount 3 and InvalidConvertCount 4 give 0.75 * 100 = 75. The
                ' field is an Integer, so a fractional result is rounded when it is stored.
                .InvalidConvertPercent = CSng(.ConvertCount / .InvalidConvertCount) * 100
            End If
            .ExcludeTotalCount = ExcludeTotalCount
            If .ExcludeTotalCount = 0 Then
                .ExcludeTotalPercent = 0
            Else
                ' Same pattern: ExcludeCount 1 over an ExcludeTotalCount of 4 stores 25.
                .ExcludeTotalPercent = CSng(.ExcludeCount / .ExcludeTotalCount) * 100
            End If
        End With
    End Sub

    ''' <summary>
    ''' Must run before CheckEnd and Save: CheckEnd measures from StartTime, and Save names the log
    ''' folder after it.
    ''' </summary>
    Public Sub CheckStart()

        Saved = False
        Summary.UserName = Environment.UserName
        Summary.StartTime = Now
        Summary.DocName = wdApp.ActiveDocument.FullName
        ' The page count is the page number on which the last character of the last paragraph
        ' ends.
        Summary.PageCount = wdApp.ActiveDocument.Paragraphs.Last.Range.Characters.Last.Information(WdInformation.wdActiveEndPageNumber)
        Summary.TemplateName = Get_AttachedTemplateFullName()
        Summary.TemplateLastAccessTime = File.GetLastWriteTime(Get_AttachedTemplateFullName())
        ' The config file path is the loaded template folder name joined directly to the
        ' configured file name, so the folder name must already end in a separator.
        Summary.TemplateConfigLastAccessTime = File.GetLastWriteTime(Get_LoadTemplateFolderName() & My.Settings.TemplateConfigName)
    End Sub

    Public Sub CheckEnd()
        ' Duration makes the span positive whichever way it is subtracted.
        Dim TimeSpan = Summary.StartTime.Subtract(Now).Duration
        ' Builds zero-padded hh:mm:ss from the span's Hours, Minutes and Seconds parts. Example: 1
        ' minute 5 seconds gives "00:01:05".
        Summary.CheckTime = TimeSpan.Hours.ToString.PadLeft(2, "0") & ":" & TimeSpan.Minutes.ToString.PadLeft(2, "0") & ":" & TimeSpan.Seconds.ToString.PadLeft(2, "0")
        Saved = True
    End Sub

    ''' <summary>
    ''' Writes the report into a new timestamped folder under the install folder's Log folder and
    ''' returns the HTML path from the inner Save. If LogLocation is not blank, it then copies every
    ''' log XML into LogLocation, an optional subfolder and a folder named after the user. Copy
    ''' errors are only shown in a message box, so the local report path is still returned.
    ''' </summary>
    Public Function Save(ByVal Converter As List(Of iConverter), _
                         ByVal Counter As Integer(), _
                         ByVal LogLocation As String, _
                         ByVal LogSubFolder As TF_Checker.TF_Checker_SaveLogSubFolderType) As String

        ' The folder name below is cut at the last dot, so a document name without an extension is
        ' rejected first.
        If wdApp.ActiveDocument.Name.LastIndexOf(".") = -1 Then Throw New Exception(My.Resources.AP_ErrorMessage.String80)

        Dim LogFolder = InstallFolder() & "Log"
        If Directory.Exists(LogFolder) Then
            Try
                CreateDirectory(LogFolder)
            Catch ex As Exception
                Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String81, ex.Message))
            End Try
        End If

        ' Example: a document named "Spec.docx" gives "\<start stamp>_Spec". The leading backslash
        ' lets the same string be appended twice below.
        Dim Folder = "\" & Summary.StartTime.ToString("yyyy-MM-dd HH-mm-ss") & "_" & wdApp.ActiveDocument.Name.Substring(0, wdApp.ActiveDocument.Name.LastIndexOf("."))
        Try
            CreateDirectory(LogFolder & Folder)
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String82, LogFolder & Folder, ex.Message))
        End Try

        ' Gives Log\<stamp>_<name>\<stamp>_<name>.xml.
        Dim LogPath = LogFolder & Folder & Folder & ".xml"
        Save = Me.Save(LogPath, Converter, Counter)

        Try
            If LogLocation <> "" Then

                ' An ApplicationException is reported below as information rather than as a
                ' critical error.
                If Not Directory.Exists(LogLocation) Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String83)

                ' Ensures later parts can be appended directly.
                If LogLocation.Last <> "\" Then LogLocation = LogLocation & "\"

                Dim SaveLogSubFolderTypeSubstitute = GetSaveLogSubFolderTypeToValue(LogSubFolder).Trim
                If SaveLogSubFolderTypeSubstitute <> "" Then
                    ' The check rejects backslashes too, so the configured value can name only one
                    ' folder level; the separator is appended after the check.
                    If SaveLogSubFolderTypeSubstitute.IndexOfAny(GetInvalidFileNameChars) <> -1 Then
                        Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String84, SaveLogSubFolderTypeToString(LogSubFolder), SaveLogSubFolderTypeSubstitute))
                    End If
                    If SaveLogSubFolderTypeSubstitute.Last <> "\" Then SaveLogSubFolderTypeSubstitute = SaveLogSubFolderTypeSubstitute & "\"
                    LogLocation = LogLocation & SaveLogSubFolderTypeSubstitute
                    If Not Directory.Exists(LogLocation) Then
                        Try
                            CreateDirectory(LogLocation)
                        Catch ex As Exception
                            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String85, LogLocation, ex.Message))
                        End Try
                    End If
                End If

                If Not Directory.Exists(LogLocation & Summary.UserName) Then
                    Try
                        CreateDirectory(LogLocation & Summary.UserName)
                    Catch ex As Exception
                        Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String85, LogLocation & Summary.UserName, ex.Message))
                    End Try
                End If

                ' Searches the whole Log tree, so XML files left by earlier runs are sent as well.
                ' Each copy is flat, by file name, into the user folder and overwrites a file of
                ' the same name.
                Dim FileEntries As String() = Directory.GetFiles(LogFolder, "*.xml", SearchOption.AllDirectories)
                For Each FileName As String In FileEntries
                    Try
                        File.Copy(FileName, LogLocation & Summary.UserName & "\" & GetFileName(FileName), True)
                    Catch ex As Exception
                        Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String86, LogLocation & Summary.UserName, ex.Message))
                    End Try
                    ' Renaming to .sent means later searches for "*.xml" skip the file. An old
                    ' .sent file is deleted first so the move can succeed, and a failed rename is
                    ' ignored.
                    Try
                        If File.Exists(FileName & ".sent") Then File.Delete(FileName & ".sent")
                        File.Move(FileName, FileName & ".sent")
                    Catch ex As Exception
                    End Try
                Next
            End If
        Catch ex As ApplicationException
            MsgBox(ex.Message, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function

    ''' <summary>
    ''' Fills the counters and List from the converter results, then writes the XML and HTML. Only
    ''' indexes 3, 4 and 5 of Counter are read, so the array needs at least six elements.
    ''' </summary>
    Public Function Save(ByVal SaveReportName As String, _
                         ByVal Converter As List(Of iConverter), _
                         ByVal Counter As Integer()) As String

        With Summary.Counter
            .ErrorCount = Converter.Where(Function(li) li.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Error).Count
            .CoutionCount = Converter.Where(Function(li) li.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Coution).Count
            .InformationCount = Converter.Where(Function(li) li.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_Information).Count
            .ExcludeCount = Counter(3)
            .TotalCount = Counter(4)
            .ConvertCount = Counter(5)
        End With

        Summary.CheckerCounter.Clear()
        ' The groups come out in the order their check type first appears in Converter, which sets
        ' the order of CheckerCounter and of its rows in the Excel summary.
        Dim SDE = From li In Converter Group By li.CheckType Into Group

        For Each dt In SDE
            Dim CheckerCount = Converter.
                                Where(Function(li) li.CheckType = dt.CheckType).
                                Count
            Summary.CheckerCounter.Add(New ReportSummary.CheckerCount(TF_Checker.CheckTypeToString(dt.CheckType), _
                                                                 CheckerCount))
        Next

        ' List must be rebuilt before SetSummaryCount, which counts over it.
        iConverterToReportList(Converter)

        SetSummaryCount()

        Return Save(SaveReportName, False)

    End Function

    ''' <summary>
    ''' Serializes the whole object, without the XmlIgnore members, to the given path and overwrites
    ''' any existing file. Unless UnReport is set, it writes an HTML file beside it and returns that
    ''' path; otherwise it returns an empty string.
    ''' </summary>
    Public Function Save(ByVal SaveReportName As String, _
                         Optional ByVal UnReport As Boolean = False) As String

        Dim Stream As FileStream = Nothing
        Try
            Dim SerializeXml As New XmlSerializer(Me.GetType)
            Stream = New FileStream(SaveReportName, FileMode.Create)
            SerializeXml.Serialize(Stream, Me)
            Stream.Close()
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String28, SaveReportName, ex.Message))
        Finally
            ' Closes the stream when serialization failed partway; a second Close after success
            ' does no harm.
            If Not IsNothing(Stream) Then
                Try
                    Stream.Close()
                Catch ex As Exception

                End Try
            End If
        End Try

        If UnReport = False Then
            ' Swaps the text after the last dot for ".html", so SaveReportName must contain a dot.
            ' Example: "a\b.xml" becomes "a\b.html".
            Dim ReportName As String = SaveReportName.Substring(0, SaveReportName.LastIndexOf(".")) & ".html"
            XmlTransform(SaveReportName, ReportName)
            Return ReportName
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Applies the XSLT held in the resources to the saved XML. The full exception is shown to the
    ''' user before a shorter wrapped message is thrown. Overridable, so a subclass can supply
    ''' another transform.
    ''' </summary>
    Public Overridable Sub XmlTransform(ByVal XMLFileName As String, ByVal TransformFileName As String)
        Try
            Dim xTForm As XslCompiledTransform = New XslCompiledTransform
            xTForm.Load(New XmlTextReader(New StringReader(My.Resources.AP_Resources.Report)))
            xTForm.Transform(XMLFileName, TransformFileName)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String87, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Copies each converter entry into a ReportList. A missing location is stored as 99999, so the
    ''' Excel sort on Page, Line and Sec. puts those entries after all real ones, and
    ''' CreateDataTableFromList shows them as blank.
    ''' </summary>
    Private Sub iConverterToReportList(ByVal Converter As List(Of iConverter))
        List.Clear()
        For Each li In Converter
            List.Add(New ReportList)
            With List.Last
                .ErrorLevel = li.ErrorLevel
                .CheckType = li.CheckType

                .Message = li.Message
                .Detail = li.Detail

                .ObjType = li.ObjType
                ' Header and footer findings also get page 99999, because their page is not a
                ' single body page.
                If li.Page <= 0 Then
                    .Page = 99999
                ElseIf .ObjType = TF_Checker.ObjectType.Header OrElse .ObjType = TF_Checker.ObjectType.Footer Then
                    .Page = 99999
                Else
                    .Page = li.Page
                End If


                If li.Line <= 0 Then
                    .Line = 99999
                Else
                    .Line = li.Line
                End If
                If li.SectionIndex <= 0 Then
                    .SectionIndex = 99999
                Else
                    .SectionIndex = li.SectionIndex
                End If

                .Converted = li.Converted
                .Excluded = li.Excluded
                .ExcludedReason = li.ExcludedReason
                .InvalidConvert = li.InvalidConvert
            End With
        Next
    End Sub

    ''' <summary>
    ''' Writes the whole object, including Saved, with BinaryFormatter; NonSerialized fields are
    ''' skipped. The file is overwritten, and any error reaches the caller unchanged.
    ''' </summary>
    Public Sub Export(ByVal FileName As String)
        Dim fs As FileStream = Nothing
        Try
            fs = New FileStream(FileName, FileMode.Create)
            Dim serializer As New BinaryFormatter()
            serializer.Serialize(fs, Me)
            fs.Close()
        Catch ex As Exception
            Throw
        Finally
            If Not IsNothing(fs) Then
                Try
                    fs.Close()
                Catch ex As Exception

                End Try
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads a file written by Export and returns a new Report; the current instance is left
    ''' unchanged. The binder limits which types the stream may produce.
    ''' </summary>
    Public Function Import(ByVal FileName As String) As Report
        Dim formatter As New BinaryFormatter
        formatter.Binder = New ReportBinder
        Dim stream As FileStream = Nothing
        Dim rp As Report = Nothing
        Try
            stream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            rp = formatter.Deserialize(stream)
        Catch ex As Exception
            Throw
        Finally
            If Not IsNothing(stream) Then stream.Close()
        End Try
        Return rp
    End Function

    Private NotInheritable Class ReportBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' Compares only the part of the type name before the first comma with each listed type's
        ''' full name, and ignores assemblyName. Any type not in the list ends deserialization with
        ''' a SerializationException.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim AllowedTypes As Type() = {GetType(Report), GetType(ReportSummary), GetType(ReportSummary.CheckerCount), GetType(ReportSummary.Count), _
                                          GetType(ReportList), GetType(List(Of ReportList)), GetType(List(Of ReportSummary.CheckerCount)), _
                                          GetType(TF_Checker.TF_Checker_ErrorLevel), GetType(TF_Checker.TF_Checker_CheckType), GetType(TF_Checker.ObjectType)}
            For Each AllowedType In AllowedTypes
                If typeName.Split(","c)(0) = AllowedType.FullName.Split(","c)(0) Then Return AllowedType
            Next
            Throw New SerializationException(typeName)
        End Function
    End Class

    ''' <summary>
    ''' Reads a saved XML report, writes its summary and findings into sheets 1 and 2 of the
    ''' workbook template in the install folder, sorts the findings and saves to ExportFileName,
    ''' which is returned. If saving fails, the user may pick another name and the save is retried.
    ''' The Finally block always closes the workbook unsaved and quits Excel.
    ''' </summary>
    Public Function ExportToExcel(ByVal LogFileName As String, _
                                  ByVal ExportFileName As String) As String

        ' A new display object is needed so its Cancel event sets this object's Cancel flag;
        ' resetting the flag drops a cancel left from an earlier run.
        wdDsp = New Display_Management
        Cancel = False
        Display_Management.ShowMessage(My.Resources.AP_Message.String400, False, True, True, False)

        Dim Template As String = My.Resources.AP_Message.String401
        Dim Report = New Report(LogFileName, False)
        Dim SummaryTable = CreateDataTableFromSummary(Report.Summary)
        Dim ListTable = CreateDataTableFromList(Report.List)

        Dim Excel As Excel.Application = Nothing
        Dim Workbooks As Excel.Workbooks = Nothing
        Dim Workbook As Excel.Workbook = Nothing
        Dim Sheets As Excel.Sheets = Nothing
        Dim Log1Sheet As Excel.Worksheet = Nothing
        Dim Log2Sheet As Excel.Worksheet = Nothing

        Try
            Excel = New Excel.ApplicationClass
            Excel.DisplayAlerts = False

            Workbooks = Excel.Workbooks
            Workbook = Workbooks.Open(InstallFolder() & Template)
            Sheets = Workbook.Worksheets
            Log1Sheet = Sheets.Item(1)
            Log2Sheet = Sheets.Item(2)

            Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String402, "(1/2)"), False, True, True, False)
            DataTableToExcel(Log1Sheet, SummaryTable)
            Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String402, "(2/2)"), False, True, True, False)
            DataTableToExcel(Log2Sheet, ListTable)

            ' Sorts the table named by String403 by Page, then Line, then Sec., treating text as
            ' numbers.
            With Log2Sheet.ListObjects(My.Resources.AP_Message.String403).Sort
                .SortFields.Clear()
                .SortFields.Add(Log2Sheet.Range(My.Resources.AP_Message.String403 & "[Page]"), XlSortOn.xlSortOnValues, XlSortOrder.xlAscending, Nothing, XlSortDataOption.xlSortTextAsNumbers)
                .SortFields.Add(Log2Sheet.Range(My.Resources.AP_Message.String403 & "[Line]"), XlSortOn.xlSortOnValues, XlSortOrder.xlAscending, Nothing, XlSortDataOption.xlSortTextAsNumbers)
                .SortFields.Add(Log2Sheet.Range(My.Resources.AP_Message.String403 & "[Sec.]"), XlSortOn.xlSortOnValues, XlSortOrder.xlAscending, Nothing, XlSortDataOption.xlSortTextAsNumbers)
                .Header = XlYesNoGuess.xlYes
                .MatchCase = False
                .Apply()
            End With

' Label target for the retry after the user picks a new file name.
SaveAs:
            Try
                Workbook.SaveAs(ExportFileName, _
                                System.Type.Missing, _
                                System.Type.Missing, _
                                System.Type.Missing, _
                                System.Type.Missing, _
                                System.Type.Missing, _
                                XlSaveAsAccessMode.xlNoChange)
                Display_Management.ShowMessage(My.Resources.AP_Message.String404, False, False, True, False)
                Return ExportFileName
            Catch ex As Exception
                ' Declining, or cancelling the dialog, ends the export with an
                ' ApplicationException. ExportToExcel rethrows that unchanged rather than wrapping
                ' it.
                If MsgBox(My.Resources.AP_Message.String405, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    Dim sfd As New SaveFileDialog
                    With sfd
                        .Filter = My.Resources.AP_Message.String406
                        .RestoreDirectory = True
                    End With
                    If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ExportFileName = sfd.FileName
                        GoTo SaveAs
                    Else
                        Throw New ApplicationException(My.Resources.AP_ErrorMessage.String88)
                    End If
                Else
                    Throw New ApplicationException(My.Resources.AP_ErrorMessage.String88)
                End If
            End Try
        Catch ex As ApplicationException
            Throw
        Catch ex As Exception
            Throw New Exception(My.Resources.AP_ErrorMessage.String89 & ex.Message)
        Finally
            ' Releases the COM objects from the sheets upward before closing the workbook and
            ' quitting Excel, so no reference keeps Excel running.
            ReleaseComObject(Log1Sheet)
            ReleaseComObject(Log2Sheet)
            ReleaseComObject(Sheets)
            If Not IsNothing(Workbook) Then Workbook.Close(False)
            ReleaseComObject(Workbook)
            ReleaseComObject(Workbooks)
            If Not IsNothing(Excel) Then Excel.Quit()
            ReleaseComObject(Excel)
        End Try
    End Function

    ''' <summary>
    ''' Builds a two-column name/value table. Columns added only by name are String-typed, so every
    ''' value is stored as text. The "-" rows act as section headings, and CheckerCounter adds one
    ''' row per check type at the end.
    ''' </summary>
    Private Function CreateDataTableFromSummary(ByVal Summary As ReportSummary) As System.Data.DataTable
        CreateDataTableFromSummary = New System.Data.DataTable
        With CreateDataTableFromSummary
            .Columns.Add(My.Resources.AP_Message.String407)
            .Columns.Add(My.Resources.AP_Message.String408)

            With Summary

                Dim dr As DataRow = Nothing

                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String409 : dr.Item(1) = .UserName : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String410 : dr.Item(1) = .DocName : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String411 : dr.Item(1) = .PageCount : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String412 : dr.Item(1) = .TemplateName : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String413 : dr.Item(1) = .TemplateLastAccessTime : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String414 : dr.Item(1) = .TemplateConfigLastAccessTime : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String415 : dr.Item(1) = .StartTime : CreateDataTableFromSummary.Rows.Add(dr)

                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String416 : dr.Item(1) = .CheckTime : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String417 : dr.Item(1) = "-" : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String418 : dr.Item(1) = .Counter.TotalCount : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String294 : dr.Item(1) = .Counter.ErrorCount : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String295 : dr.Item(1) = .Counter.CoutionCount : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String296 : dr.Item(1) = .Counter.InformationCount : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String420 : dr.Item(1) = .Counter.ConvertCount : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String419 : dr.Item(1) = .Counter.ExcludeCount : CreateDataTableFromSummary.Rows.Add(dr)
                ' Shows ConvertCount over InvalidConvertCount with the stored percentage. Example:
                ' "3/4 (75 %)".
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String421 : dr.Item(1) = .Counter.ConvertCount.ToString & "/" & .Counter.InvalidConvertCount.ToString & " (" & .Counter.InvalidConvertPercent.ToString & " %)" : CreateDataTableFromSummary.Rows.Add(dr)
                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String422 : dr.Item(1) = .Counter.ExcludeCount.ToString & "/" & .Counter.ExcludeTotalCount.ToString & " (" & .Counter.ExcludeTotalPercent.ToString & " %)" : CreateDataTableFromSummary.Rows.Add(dr)

                dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = My.Resources.AP_Message.String423 : dr.Item(1) = "-" : CreateDataTableFromSummary.Rows.Add(dr)
                For Each cc In .CheckerCounter
                    dr = CreateDataTableFromSummary.NewRow : dr.Item(0) = cc.CheckerName : dr.Item(1) = cc.Count : CreateDataTableFromSummary.Rows.Add(dr)
                Next
            End With
        End With
    End Function

    ''' <summary>
    ''' Eleven columns whose order must match the Item indexes set below.
    ''' </summary>
    Private Function CreateDataTableFromList(ByVal ReportList As List(Of ReportList)) As System.Data.DataTable
        CreateDataTableFromList = New System.Data.DataTable
        With CreateDataTableFromList
            Dim Columns As String() = {My.Resources.AP_Message.String424, _
                                       My.Resources.AP_Message.String425, _
                                       My.Resources.AP_Message.String426, _
                                       My.Resources.AP_Message.String427, _
                                       My.Resources.AP_Message.String428, _
                                       My.Resources.AP_Message.String429, _
                                       My.Resources.AP_Message.String430, _
                                       My.Resources.AP_Message.String431, _
                                       My.Resources.AP_Message.String420, _
                                       My.Resources.AP_Message.String419, _
                                       My.Resources.AP_Message.String432}
            For Each column In Columns
                .Columns.Add(column)
            Next
            For Each rl In ReportList
                With rl
                    Dim dr = CreateDataTableFromList.NewRow
                    dr.Item(0) = ErrorLevelToString(rl.ErrorLevel)
                    dr.Item(1) = CheckTypeToString(rl.CheckType)
                    dr.Item(2) = rl.Message
                    dr.Item(3) = rl.Detail
                    dr.Item(4) = ObjectTypeToString(rl.ObjType)
                    ' Turns the 99999 placeholder back into an empty cell.
                    dr.Item(5) = IIf(rl.Page = 99999, "", rl.Page)
                    dr.Item(6) = IIf(rl.Line = 99999, "", rl.Line)
                    dr.Item(7) = IIf(rl.SectionIndex = 99999, "", rl.SectionIndex)
                    ' Entries that are not InvalidConvert get a fixed text; the others show
                    ' whether they were converted.
                    If rl.InvalidConvert = False Then
                        dr.Item(8) = My.Resources.AP_Message.String433
                    Else
                        dr.Item(8) = IIf(rl.Converted, My.Resources.AP_Message.String434, My.Resources.AP_Message.String435)
                    End If
                    dr.Item(9) = IIf(rl.Excluded, My.Resources.AP_Message.String419, "")
                    dr.Item(10) = IIf(rl.Excluded, rl.ExcludedReason, "")
                    CreateDataTableFromList.Rows.Add(dr)
                End With
            Next
        End With
    End Function

    ''' <summary>
    ''' Writes the table into the sheet from row 2, column 1, one cell at a time, and does not write
    ''' column headers. Each cell's number format is chosen from the column's data type before its
    ''' value is set. Null values leave the cell empty, but the column still advances.
    ''' </summary>
    Private Sub DataTableToExcel(ByVal xlsSheet As Excel.Worksheet, _
                                 ByVal dt As System.Data.DataTable)
        Dim SetData As Excel.Range = Nothing
        Try
            Dim row As Integer = 2
            For Each DataRow As System.Data.DataRow In dt.Rows
                ' Example: with 4 rows, progress shows 25, 50, 75 and 100.
                Display_Management.ShowProgress(CSng((row - 1) / dt.Rows.Count) * 100)
                Dim col As Integer = 1
                For Each DataColumn As System.Data.DataColumn In dt.Columns
                    If Not DataRow.IsNull(DataColumn) Then
                        SetData = xlsSheet.Cells(row, col)
                        If DataColumn.DataType.Name = "Integer" Or _
                           DataColumn.DataType.Name = "Int32" Or _
                           DataColumn.DataType.Name = "Decimal" Or _
                           DataColumn.DataType.Name = "Long" Or _
                           DataColumn.DataType.Name = "Double" Or _
                           DataColumn.DataType.Name = "Short" Then

                            SetData.NumberFormatLocal = My.Resources.AP_Message.String436

                        ElseIf DataColumn.DataType.Name = "DateTime" Then

                            SetData.NumberFormatLocal = "yyyy/m/d h:mm"

                        Else

                            SetData.NumberFormatLocal = "@"

                        End If
                        SetData.Value = DataRow.Item(DataColumn)
                        ReleaseComObject(SetData)
                    End If
                    col += 1
                    ' Lets the display's cancel event run; a raised Cancel flag stops the fill
                    ' with an ApplicationException.
                    System.Windows.Forms.Application.DoEvents()
                    If Cancel = True Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String90)
                Next
                row += 1
            Next
            Display_Management.RefreshProgress()
        Catch ex As ApplicationException
            Throw
        Catch ex As Exception
            Throw
        Finally
            ReleaseComObject(SetData)
        End Try
    End Sub

    ''' <summary>
    ''' ByRef, so the caller's variable becomes Nothing even when the release fails. A second call
    ''' on the same variable, as in DataTableToExcel's Finally, then does nothing.
    ''' </summary>
    Private Sub ReleaseComObject(ByRef target As Object)
        Try
            ' Only a COM object holds a reference to release; the Excel stand-in's objects are plain .NET objects.
            If Not target Is Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(target) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(target)
        Finally
            target = Nothing
        End Try
    End Sub

#End Region

#Region " New "

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Loads a report saved by Save. The file must exist because it is opened with FileMode.Open,
    ''' and only Summary and List are taken from it, so Saved stays False.
    ''' </summary>
    Public Sub New(ByVal FileName As String, _
                   Optional ByVal SaveMemory As Boolean = False)
        Dim SerializeXml As New XmlSerializer(GetType(Report))
        Dim rp As Report
        Dim Stream = New FileStream(FileName, FileMode.Open)
        Try
            rp = SerializeXml.Deserialize(Stream)
        Finally
            Stream.Close()
        End Try

        'Report.xml에 저장되어 있는 Summary와 List를 선언부로 복사
        Me.Summary = rp.Summary
        Me.List = rp.List

        '메모리를 절약하기 위해 Detail을 Null로 변환
        If SaveMemory = True Then
            For Each rl In Me.List
                rl.Detail = Nothing
            Next
        End If

    End Sub

#End Region

#Region " Display Management "

    ''' <summary>
    ''' Both fields are left out of XML and binary output, so the display and the cancel state never
    ''' persist.
    ''' </summary>
    <NonSerialized()> _
    <System.Xml.Serialization.XmlIgnore()> _
    Private WithEvents wdDsp As Display_Management
    <NonSerialized()> _
    <System.Xml.Serialization.XmlIgnore()> _
    Private Cancel As Boolean = False

    ''' <summary>
    ''' Raised by the display's cancel control; DataTableToExcel checks the flag after each cell.
    ''' </summary>
    Private Sub wdDsp_Cancel() Handles wdDsp.Cancel
        Cancel = True
    End Sub

#End Region

End Class
