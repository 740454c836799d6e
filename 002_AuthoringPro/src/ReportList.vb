' Holds one finding of a check as a plain record: its error level, check type, message, detail
' text and location (page, line, section and object type). It also records whether the finding was
' converted, excluded with a reason, or marked InvalidConvert. Report fills it from converter
' entries, storing 99999 for a location that is missing or not positive, and writes it to XML,
' binary and Excel.
Partial Public Class Report

    <Serializable()> _
    Public Class ReportList
        Implements iReportList

#Region " Const "
#End Region

#Region " Variable "
#End Region

#Region " Properties "

        Public Property ErrorLevel() As TF_Checker.TF_Checker_ErrorLevel Implements iReportList.ErrorLevel

        Public Property CheckType() As TF_Checker.TF_Checker_CheckType Implements iReportList.CheckType

#Region " Property "

        Public Property Message() As String Implements iReportList.Message

        Public Property Detail() As String Implements iReportList.Detail

#End Region

        Public Property Page() As Integer Implements iReportList.Page

        Public Property Line() As Integer Implements iReportList.Line

        Public Property SectionIndex() As Integer Implements iReportList.SectionIndex

        Public Property ObjType() As TF_Checker.ObjectType Implements iReportList.ObjType

#Region " Log 관련 속성 "

        Public Property Converted() As Boolean Implements iReportList.Converted

        Public Property Excluded() As Boolean Implements iReportList.Excluded

        Public Property ExcludedReason() As String Implements iReportList.ExcludedReason

        Public Property InvalidConvert() As Boolean Implements iReportList.InvalidConvert

#End Region

#End Region

#Region " New "

#End Region

    End Class

End Class
