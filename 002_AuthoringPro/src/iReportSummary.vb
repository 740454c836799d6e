''' <summary>
''' The head of a check report (Report.ReportSummary): document, template, times and counts.
''' </summary>
Public Interface iReportSummary
    Property CheckerCounter() As List(Of Report.ReportSummary.CheckerCount)
    Property Counter() As Report.ReportSummary.Count
    Property DocName() As String
    Property PageCount() As Integer
    Property StartTime() As Date
    Property TemplateConfigLastAccessTime() As Date
    Property TemplateLastAccessTime() As Date
    Property TemplateName() As String
    Property UserName() As String
    Property CheckTime() As String
End Interface
