''' <summary>
''' One finding as it is kept in a check report (Report.ReportList).
''' </summary>
Public Interface iReportList
    Property ErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
    Property CheckType() As TF_Checker.TF_Checker_CheckType
    Property Message() As String
    Property Detail() As String
    Property ExcludedReason() As String
    Property Page() As Integer
    Property Line() As Integer
    Property SectionIndex() As Integer
    Property ObjType() As TF_Checker.ObjectType
    Property Converted() As Boolean
    Property Excluded() As Boolean
    Property InvalidConvert() As Boolean
End Interface
