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
    ''' True while a checker runs: it activates other documents, which must not reload the ribbon.
    ''' </summary>
    Public Shared Checking As Boolean

    Protected Overrides Function CreateRibbonObjects() As OfficeRibbon()
        ' The ribbon's labels come from its resources, so the language is set before it is made.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(AP_Common.GetRegLanguage())
        rbAP = New rbAuthoringPro
        Return New OfficeRibbon() {rbAP}
    End Function

    Private Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        WD_Common.wdApp = Me.Application
        WD_Common.Display_Management.CustomTaskPanes = Me.CustomTaskPanes
        AddHandler Me.Application.DocumentChange, AddressOf Application_DocumentChange
    End Sub

    ''' <summary>
    ''' Another document became active (opened, created or switched to): the ribbon loads the
    ''' configuration of its attached template.
    ''' </summary>
    Private Sub Application_DocumentChange()
        If Not Checking AndAlso Me.Application.Documents.Count > 0 Then rbAP.Set_TemplateInitialize()
    End Sub
End Class
