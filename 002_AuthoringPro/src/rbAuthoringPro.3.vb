Partial Public Class rbAuthoringPro
End Class
