' Searches a Microsoft Active Accessibility tree depth first for the object with an exact name and
' role, using the oleacc AccessibleChildren import and role constants. Each node is tested itself
' first, then its children are fetched and searched in order.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Tools.Ribbon
Imports msoutil = Microsoft.Office.Core

Partial Public Class rbAuthoringPro

    Private Const CHILDID_SELF As Integer = 0
    Private Const NAVDIR_FIRSTCHILD As Integer = 7
    Private Const ROLE_SYSTEM_PROPERTYPAGE As Integer = 38
    Private Const ROLE_SYSTEM_TOOLBAR As Integer = 22
    Private Const ROLE_SYSTEM_PAGETABLIST As Integer = 60
    Private Const ROLE_SYSTEM_PANE As Integer = 16
    Private Const ROLE_SYSTEM_GROUPING As Integer = 20
    Private Const ROLE_SYSTEM_PAGETAB As Integer = 37
    Private Const ROLE_SYSTEM_BUTTONDROPDOWNGRID As Integer = 58
    Private Const ROLE_SYSTEM_PUSHBUTTON As Integer = 43

    Public Declare Function AccessibleChildren Lib "oleacc.dll" (ByVal paccContainer As msoutil.IAccessible, ByVal iChildStart As Integer, _
        ByVal cChildren As Integer, <Out()> ByVal rgvarChildren() As Object, _
        ByRef pcObtained As Integer) As UInteger

    ''' <summary>
    ''' Searches the accessibility tree below acc, depth first, for the object with the given
    ''' name and role (ROLE_SYSTEM_PAGETABLIST, ROLE_SYSTEM_PAGETAB ...). Nothing when there is
    ''' none.
    ''' </summary>
    Private Function GetAcc(ByVal acc As msoutil.IAccessible, ByVal AccName As String, ByVal AccRole As Integer) As msoutil.IAccessible
        If acc Is Nothing Then Return Nothing
        ' CHILDID_SELF makes accName and accRole describe the object itself rather than one of its
        ' simple children.
        If CStr(acc.accName(CHILDID_SELF)) = AccName AndAlso CInt(acc.accRole(CHILDID_SELF)) = AccRole Then
            Return acc
        End If

        Dim Count As Integer = acc.accChildCount
        ' A leaf ends this branch without calling AccessibleChildren.
        If Count <= 0 Then Return Nothing
        Dim Children(Count - 1) As Object
        Dim Obtained As Integer = 0
        ' 0 is S_OK.
        If AccessibleChildren(acc, 0, Count, Children, Obtained) <> 0 Then Return Nothing

        ' Obtained, not Count, bounds the loop, since the call may return fewer children than
        ' accChildCount reported.
        For i As Integer = 0 To Obtained - 1
            ' Simple elements come back as child IDs, not IAccessible objects, so they are
            ' skipped.
            If TypeOf Children(i) Is msoutil.IAccessible Then
                Dim Found As msoutil.IAccessible = GetAcc(CType(Children(i), msoutil.IAccessible), AccName, AccRole)
                ' The first match in depth-first order wins.
                If Not Found Is Nothing Then Return Found
            End If
        Next
        Return Nothing
    End Function

End Class
