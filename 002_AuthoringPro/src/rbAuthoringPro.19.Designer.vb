Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Core

Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

End Class
