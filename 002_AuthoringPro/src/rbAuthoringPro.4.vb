Imports System.Runtime.InteropServices
Imports Microsoft.Office.Tools.Ribbon
Imports msoutil = Microsoft.Office.Core

Partial Public Class rbAuthoringPro

    ''' <summary>
    ''' These must equal the Active Accessibility values in oleacc, since IAccessible roles and
    ''' navigation use these numbers.
    ''' </summary>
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

    ''' <summary>
    ''' Caller allocates rgvarChildren with cChildren slots; pcObtained reports how many were
    ''' filled, possibly fewer.
    ''' </summary>
    Public Declare Function AccessibleChildren Lib "oleacc.dll" (ByVal paccContainer As msoutil.IAccessible, ByVal iChildStart As Integer, _
        ByVal cChildren As Integer, <Out()> ByVal rgvarChildren() As Object, _
        ByRef pcObtained As Integer) As UInteger

End Class
