Imports Microsoft.Office.Tools.Ribbon
Imports msoutil = Microsoft.Office.Core
Imports Microsoft.Office.Interop.Word

Partial Public Class rbAuthoringPro
End Class
