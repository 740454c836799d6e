''' <summary>
''' Abstract base that adapts the iChecker interface to subclasses. Executer forwards to
''' FunctionExecuter, and the Cancel setter forwards to the write-only pCancel, so subclasses
''' implement only the MustOverride members while the interface names stay fixed. The remaining
''' interface members are declared MustOverride directly. Subclasses are serializable only if their
''' own fields can be serialized too.
''' </summary>
<Serializable()> Public MustInherit Class Checker_Core
    Implements iChecker

    Public Function Executer() As System.Collections.Generic.List(Of iConverter) Implements Authoring_Pro.iChecker.Executer
        Return Me.FunctionExecuter
    End Function

    Public MustOverride Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)

    Public MustOverride WriteOnly Property pCancel() As Boolean

    ''' <summary>
    ''' Cancel has no getter, so only the subclass can read the value it stores through pCancel.
    ''' </summary>
    Public WriteOnly Property Cancel() As Boolean Implements Authoring_Pro.iChecker.Cancel
        Set(ByVal value As Boolean)
            pCancel = value
        End Set
    End Property

    Public MustOverride ReadOnly Property Invalid() As Boolean Implements Authoring_Pro.iChecker.Invalid

    Public MustOverride ReadOnly Property CheckerName() As String Implements Authoring_Pro.iChecker.CheckerName

    Public MustOverride ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem) Implements Authoring_Pro.iChecker.SubCheckerNames

    Public MustOverride ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String) Implements Authoring_Pro.iChecker.InvalidCheckerNames
    Public MustOverride Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean)) Implements Authoring_Pro.iChecker.DisabledSubChecker

    Public MustOverride Function CloneCopy() As iChecker Implements Authoring_Pro.iChecker.CloneCopy
End Class
