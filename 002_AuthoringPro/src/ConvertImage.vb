''' <summary>
''' Turns the picture that Office hands out for a built-in icon (CommandBars.GetImageMso) into a
''' System.Drawing.Image for image lists, labels and picture boxes.
''' </summary>
Public NotInheritable Class ConvertImage
    Private Sub New()
    End Sub

    Public Shared Function Convert(ByVal Picture As Object) As System.Drawing.Image
        If Picture Is Nothing Then Return Nothing
        If TypeOf Picture Is System.Drawing.Image Then
            Return CType(Picture, System.Drawing.Image)
        End If
        If TypeOf Picture Is Byte() Then
            Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(CType(Picture, Byte())))
        End If
        ' An OLE picture: its Handle is the bitmap handle.
        Return System.Drawing.Image.FromHbitmap(New IntPtr(CLng(Picture.Handle)))
    End Function
End Class
