Imports Word = Microsoft.Office.Interop.Word
Imports System.Windows.Forms
Imports AP_Installation.bcAuthoringPro_Properties
Imports AP_Installation.bcFunctions_Variables
Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

End Class
