Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.Office.Core

Partial Public Class rbAuthoringPro : Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

End Class
