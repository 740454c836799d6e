Imports Microsoft.Office.Interop

''' <summary>
''' A field that the cross-reference update could not bring up to date, as frmFindField lists
''' it: the field, the text shown for it, and whether its result became empty (InVisible), in
''' which case it is selected as a whole instead of being dropped from the list.
''' </summary>
Public Class FindFieldInfo
    Private pField As Word.Field
    Private pDisplay As String
    Private pInVisible As Boolean

    Public Sub New(ByVal Field As Word.Field, ByVal Display As String)
        Me.New(Field, Display, False)
    End Sub

    Public Sub New(ByVal Field As Word.Field, ByVal Display As String, ByVal InVisible As Boolean)
        pField = Field
        pDisplay = Display
        pInVisible = InVisible
    End Sub

    Public ReadOnly Property Field() As Word.Field
        Get
            Return pField
        End Get
    End Property

    Public ReadOnly Property Display() As String
        Get
            Return pDisplay
        End Get
    End Property

    Public ReadOnly Property InVisible() As Boolean
        Get
            Return pInVisible
        End Get
    End Property
End Class
