Imports Microsoft.Office.Tools.Ribbon

''' <summary>
''' The add-in itself: Word creates it, it gives Word the Authoring Pro ribbon and, at Startup,
''' hands the Word application to WD_Common.wdApp, through which every function reaches Word.
''' </summary>
Public Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddIn

    ''' <summary>
    ''' The ribbon, for functions that change its groups (heading styles, symbol units).
    ''' </summary>
    Public Shared rbAP As rbAuthoringPro
    ''' <summary>
    ''' True while a checker runs.
    ''' </summary>
    Public Shared Checking As Boolean

    Protected Overrides Function CreateRibbonObjects() As OfficeRibbon()
        rbAP = New rbAuthoringPro
        Return New OfficeRibbon() {rbAP}
    End Function

    Private Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        WD_Common.wdApp = Me.Application
    End Sub
End Class
