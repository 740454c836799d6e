Imports System.Windows.Forms

Imports Microsoft.Office.Tools.Ribbon

Imports MSWord = Microsoft.Office.Interop.Word
Imports MSExcel = Microsoft.Office.Interop.Excel

Imports AP_User
Imports AP_MessageBar
Imports AP_Installation
Imports AP_Licence

Partial Public Class rbAuthoringPro

    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

#Region " Symbols: Row 1 "

#End Region

#Region " Symbols: Row 2 "

#End Region

End Class
