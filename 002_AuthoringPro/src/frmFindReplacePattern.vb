' Part of a Windows Forms class holding three lists: excluded strings, excluded style names and
' replace-pattern parameters.
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Interop


Imports Office = Microsoft.Office.Core
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of these lists is created with New, so each stays Nothing until assigned.
    ''' </summary>
    Dim pExcludeString As List(Of String)
    Dim pExcludeStyleList As List(Of String)
    Dim pReplacePattern As List(Of TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter)

End Class
