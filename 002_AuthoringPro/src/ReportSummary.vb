' Holds the header of a check report: the user, the document and its page count, the template and
' its config file with their write times, and the start time and elapsed time. It also holds a
' Count block of totals and a CheckerCounter list with one name/count pair per check type. Report
' fills these in CheckStart, CheckEnd, Save and SetSummaryCount, then writes them to XML and to
' the summary sheet of the Excel export. Count's percentage fields are Integers, so Report's
' Single results are rounded when stored. ReportFileName is left out of XML, but binary export
' still carries it.
Partial Public Class Report

    <Serializable()> _
    Public Class ReportSummary
        Implements iReportSummary

#Region " 변수 "
#End Region

#Region " 속성 "

        Public Property CheckerCounter() As New List(Of CheckerCount) Implements iReportSummary.CheckerCounter

        <Serializable()> _
        Public Class CheckerCount
            Public CheckerName As String
            Public Count As Integer

            Public Sub New()

            End Sub

            Public Sub New(ByVal CheckerName As String)
                Me.CheckerName = CheckerName
            End Sub

            Public Sub New(ByVal CheckerName As String, _
                           ByVal Count As Integer)
                Me.CheckerName = CheckerName
                Me.Count = Count
            End Sub

        End Class

        ''' <summary>
        ''' Counter를 생성합니다.
        ''' </summary>
        <Serializable()> _
        Public Class Count
            Public ErrorCount As Integer
            Public CoutionCount As Integer
            Public InformationCount As Integer
            Public ExcludeCount As Integer
            Public TotalCount As Integer
            Public ConvertCount As Integer
            Public InvalidConvertCount As Integer
            Public InvalidConvertPercent As Integer
            Public ExcludeTotalCount As Integer
            Public ExcludeTotalPercent As Integer
        End Class
        ''' <summary>
        ''' Counter를 선언합니다.
        ''' </summary>
        Public Property Counter() As New Count Implements iReportSummary.Counter

        Public Property DocName() As String Implements iReportSummary.DocName

        Public Property PageCount() As Integer Implements iReportSummary.PageCount

        Public Property StartTime() As Date Implements iReportSummary.StartTime

        Public Property TemplateConfigLastAccessTime() As Date Implements iReportSummary.TemplateConfigLastAccessTime

        Public Property TemplateLastAccessTime() As Date Implements iReportSummary.TemplateLastAccessTime

        Public Property TemplateName() As String Implements iReportSummary.TemplateName

        Public Property UserName() As String Implements iReportSummary.UserName

        Public Property CheckTime() As String Implements iReportSummary.CheckTime

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ReportFileName As String

#End Region

#Region " 함수 및 서브루틴 "
#End Region

#Region " New "

        Public Sub New()

        End Sub

#End Region

    End Class

End Class
