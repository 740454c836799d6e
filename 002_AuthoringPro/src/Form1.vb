''' <summary>
''' Empty test window that the ribbon's test button opens.
''' </summary>
Public Class Form1
End Class
