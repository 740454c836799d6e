Partial Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

End Class
