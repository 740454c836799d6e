''' <summary>
''' A dialog for choosing where a ribbon icon comes from: a built-in Office image id, an image file
''' on disk, or no image. The caller sets IconType, OfficeImageID and ImageFile before showing it
''' and reads them back after it closes with OK. Each radio button's CheckedChanged handler enables
''' the matching input and shows its preview. The text boxes' TextChanged handlers rebuild those
''' previews, the Office one through the host application's command bars and the file one by loading
''' a bitmap. The form owns the file preview bitmap and disposes it when it is replaced and when the
''' form is disposed.
''' </summary>
Public Class frmSelectIcon
    Public Property IconType() As RibbonProperty.RibbonProperty_IconType
        Get
            ' If no radio button is checked, none of these returns runs and the getter yields the
            ' enum's default value.
            If optOfficeID.Checked Then Return RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_OfficeImageID
            If optImageFile.Checked Then Return RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile
            If optImageNone.Checked Then Return RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_None
        End Get
        Set(ByVal value As RibbonProperty.RibbonProperty_IconType)
            ' A value that matches none of the three branches leaves the radio buttons as they
            ' were.
            If value = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_OfficeImageID Then
                optOfficeID.Checked = True
                optImageFile.Checked = False
                optImageNone.Checked = False
            ElseIf value = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then
                optOfficeID.Checked = False
                optImageFile.Checked = True
                optImageNone.Checked = False
            ElseIf value = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_None Then
                optOfficeID.Checked = False
                optImageFile.Checked = False
                optImageNone.Checked = True
            End If
        End Set
    End Property
    Public Property OfficeImageID() As String
        Get
            Return txtOfficeImageID.Text
        End Get
        Set(ByVal value As String)

            txtOfficeImageID.Text = value

        End Set
    End Property
    Public Property ImageFile() As String
        Get
            Return txtImageFileName.Text
        End Get
        Set(ByVal value As String)
            txtImageFileName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' This runs both when the button becomes checked and when it becomes unchecked, so an
    ''' unchecked event sets each control to the opposite state.
    ''' </summary>
    Private Sub optOfficeID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOfficeID.CheckedChanged
        Dim c As RadioButton = CType(sender, RadioButton)

        '-- OfficeImageID.
        txtOfficeImageID.Enabled = c.Checked
        picOfficeImageIDIcon.Visible = c.Checked
        '-- File.
        txtImageFileName.Enabled = Not c.Checked
        cmdFileOpen.Enabled = Not c.Checked
        picImageFileIcon.Visible = Not c.Checked

    End Sub

    Private Sub optImageFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optImageFile.CheckedChanged
        Dim c As RadioButton = CType(sender, RadioButton)

        '-- OfficeImageID.
        txtOfficeImageID.Enabled = Not c.Checked
        picOfficeImageIDIcon.Visible = Not c.Checked
        '-- File.
        txtImageFileName.Enabled = c.Checked
        cmdFileOpen.Enabled = c.Checked
        picImageFileIcon.Visible = c.Checked

    End Sub
    Private Sub optImageNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optImageNone.CheckedChanged
        Dim c As RadioButton = CType(sender, RadioButton)

        '-- OfficeImageID.
        txtOfficeImageID.Enabled = Not c.Checked
        picOfficeImageIDIcon.Visible = Not c.Checked
        '-- File.
        txtImageFileName.Enabled = Not c.Checked
        cmdFileOpen.Enabled = Not c.Checked
        picImageFileIcon.Visible = Not c.Checked
    End Sub
    Private Sub txtOfficeImageID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOfficeImageID.TextChanged
        Dim c As TextBox = CType(sender, TextBox)

        Try

            ' The text is looked up as an Office image id at 16x16 pixels, so every keystroke
            ' retries the lookup. Any exception, such as an id the command bars do not recognise,
            ' blanks the preview.
            picOfficeImageIDIcon.Image = ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso(c.Text, 16, 16))

        Catch ex As Exception
            picOfficeImageIDIcon.Image = Nothing

        End Try

    End Sub

    Private Sub cmdFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileOpen.Click
        Dim dlg As New OpenFileDialog
        Dim retdlg As DialogResult

        ' Filter and title text come from the resource strings, not from literals.
        dlg.Filter = My.Resources.AP_Message.String1397
        dlg.Title = My.Resources.AP_Message.String1398
        ' The dialog opens on the path already typed, if any.
        dlg.FileName = txtImageFileName.Text

        retdlg = dlg.ShowDialog

        If retdlg = System.Windows.Forms.DialogResult.OK Then
            txtImageFileName.Text = dlg.FileName
        End If

        ' The dialog is released whether or not the user picked a file.
        dlg.Dispose()
    End Sub

    Private Sub txtImageFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImageFileName.TextChanged
        Dim c As TextBox = CType(sender, TextBox)

        Try
            ' A path that does not exist leaves the previous preview untouched, and only a failed
            ' load clears it.
            If IO.File.Exists(c.Text) Then
                Using img As Image = Image.FromFile(c.Text)
                    ' A new Bitmap is copied before the Using block disposes the loaded image,
                    ' because Image.FromFile keeps the file locked until its image is disposed.
                    SetImageFileIcon(New Bitmap(img))
                End Using
            End If
        Catch ex As Exception
            SetImageFileIcon(Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The new image is assigned before the old one is disposed, so the picture box never holds a
    ''' disposed image.
    ''' </summary>
    Private Sub SetImageFileIcon(ByVal img As Image)
        Dim old As Image = picImageFileIcon.Image
        picImageFileIcon.Image = img
        If old IsNot Nothing Then old.Dispose()
    End Sub

    Private Sub frmSelectIcon_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' This releases the last file preview bitmap that the form owns.
        SetImageFileIcon(Nothing)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Setting DialogResult before Close passes OK back to the caller of ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
