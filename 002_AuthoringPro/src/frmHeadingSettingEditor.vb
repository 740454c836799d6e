''' <summary>
''' Edits the indent, in points, that a heading setting adds to the headings.
''' </summary>
Public Class frmHeadingSettingEditor

    Public Property AddIndent() As Single
        Get
            Return CSng(nudAddIndent.Value)
        End Get
        Set(ByVal value As Single)
            nudAddIndent.Value = CDec(value)
        End Set
    End Property
End Class
