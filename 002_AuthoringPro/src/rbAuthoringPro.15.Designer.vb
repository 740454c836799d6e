Imports Microsoft.Office.Tools.Ribbon

Partial Public Class rbAuthoringPro
    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

End Class
