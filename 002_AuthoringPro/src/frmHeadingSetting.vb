''' <summary>
''' Asks for the text put before heading numbers and the number the headings start at.
''' </summary>
Public Class frmHeadingSetting

    Public Property HeadingHeadString() As String
        Get
            Return txtHeadingHeadString.Text
        End Get
        Set(ByVal value As String)
            txtHeadingHeadString.Text = value
        End Set
    End Property

    Public Property HeadingStartNumber() As Integer
        Get
            Return CInt(nudHeadingStartNumber.Value)
        End Get
        Set(ByVal value As Integer)
            nudHeadingStartNumber.Value = value
        End Set
    End Property
End Class
