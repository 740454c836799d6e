''' <summary>
''' A document checker: runs its check, names itself and its sub-checks, can be cancelled and
''' cloned. Checker_Core implements it for every checker.
''' </summary>
Public Interface iChecker
    Function Executer() As List(Of iConverter)
    ReadOnly Property Invalid() As Boolean
    ReadOnly Property CheckerName() As String
    ReadOnly Property SubCheckerNames() As List(Of TF_Checker.MenuItem)
    ReadOnly Property InvalidCheckerNames() As List(Of String)
    Sub DisabledSubChecker(ByVal SubCheckerArray As List(Of Boolean))
    Function CloneCopy() As iChecker
    WriteOnly Property Cancel() As Boolean
End Interface
