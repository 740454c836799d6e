' Shared helpers that keep a row of a ribbon editor DataGridView and its RibbonProperty in step.
' Set_RibbonItem fills a row's cells from the property, EditorDataGridView_IconClick lets the user
' pick an icon through frmSelectIcon and writes the choice to both, and dgv_RibbonCellEndEdit
' copies an edited cell back into the property. Callers pass the column indices, so each helper
' assumes the cells at those indices are of the matching kind (checkbox, text or image). Icons
' from image files are stored under the template folder's icon subfolder, and the property keeps
' only the file name. Set_WordStyleName separately fills a combo box column with style names from
' the active Word document.
Imports System.IO

Friend Class ucCommon

    ''' <summary>
    ''' Copies Visible, LabelName, icon, KeyTip and SuperTip into the cells at the given indices, so
    ''' the same code serves any grid laid out with those columns.
    ''' </summary>
    Public Shared Sub Set_RibbonItem(ByVal dgvRow As DataGridViewRow, ByVal Ribbon As RibbonProperty, ByVal Visible As Integer, ByVal LabelName As Integer, ByVal Icon As Integer, ByVal KeyTip As Integer, ByVal HintText As Integer)

        With dgvRow
            .Cells(Visible).Value = Ribbon.Visible
            .Cells(LabelName).Value = Ribbon.LabelName

            Dim ImageCell As DataGridViewImageCell = DirectCast(.Cells(Icon), DataGridViewImageCell)


            ' Any failure while loading the icon leaves the cell empty rather than stopping the
            ' fill, and the KeyTip and hint cells below are still set.
            Try
                If Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_None Then
                    ImageCell.Value = Nothing
                ElseIf Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_OfficeImageID Then
                    ' The 16×16 built-in Office image is fetched through the active document's
                    ' command bars, so a Word document must be open.
                    ImageCell.Value = ConvertImage.Convert( _
                                            wdApp.ActiveDocument.CommandBars.GetImageMso( _
                                            Ribbon.OfficeImageID, 16, 16))


                ElseIf Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then
                    Using fs As FileStream = New FileStream( _
                                    Get_LoadTemplateFolderName() _
                                    & My.Settings.LoadTemplateIcon _
                                    & Ribbon.ImageFileName, FileMode.Open, FileAccess.Read, FileShare.Read)
                        Using LoadedImage As Image = Image.FromStream(fs)
                            ' Copying into a new Bitmap detaches the cell image from the stream,
                            ' which lets both Using blocks close the file right away.
                            ImageCell.Value = New Bitmap(LoadedImage)
                        End Using
                    End Using
                End If
            Catch er As Exception
                ImageCell.Value = Nothing
            End Try

            .Cells(KeyTip).Value = Ribbon.KeyTip
            .Cells(HintText).Value = Ribbon.SuperTip
        End With

    End Sub


    ''' <summary>
    ''' 現在のドキュメントに定義されているスタイル名をコンボボックスに登録します
    ''' </summary>
    ''' <param name="dgvComboBox">スタイル名を登録するコンボボックス</param>
    ''' <remarks>
    ''' 段落スタイルのみ有効
    ''' </remarks>
    Public Shared Sub Set_WordStyleName(ByVal dgvComboBox As DataGridViewComboBoxColumn)
        For Each wdStyle As Microsoft.Office.Interop.Word.Style In wdApp.ActiveDocument.Styles
            Try
                ' The read is a probe: a style that throws here is skipped by the empty Catch, so
                ' only styles with paragraph formatting reach the list.
                Dim x As Microsoft.Office.Interop.Word.WdParagraphAlignment = wdStyle.ParagraphFormat.Alignment
                dgvComboBox.Items.Add(wdStyle.NameLocal)
            Catch ex As Exception
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Opens the icon dialog pre-filled with the current icon and, on OK, writes the choice to both
    ''' the RibbonProperty and the icon cell; an image file is first copied into the icon folder
    ''' under a free name.
    ''' </summary>
    Public Shared Sub EditorDataGridView_IconClick(ByVal dgvRow As DataGridViewRow, ByVal Ribbon As RibbonProperty, ByVal ButtonName As Integer, ByVal Icon As Integer)
        Dim frm As New frmSelectIcon
        With frm
            ' The title is the row's button name followed by the form's own caption.
            .Text = dgvRow.Cells(ButtonName).Value & .Text
            Application.DoEvents()

            .IconType = Ribbon.IconType
            If Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_OfficeImageID Then
                .OfficeImageID = Ribbon.OfficeImageID
            ElseIf Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then
                .ImageFile = Get_LoadTemplateFolderName() _
                            & My.Settings.LoadTemplateIcon _
                            & Ribbon.ImageFileName
            End If

            If .ShowDialog() = DialogResult.OK Then
                Dim ImageCell As DataGridViewImageCell = DirectCast(dgvRow.Cells(Icon), DataGridViewImageCell)
                Try
                    If .IconType <> RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then Ribbon.IconType = .IconType
                    If .IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_OfficeImageID Then
                        Ribbon.OfficeImageID = .OfficeImageID
                        ImageCell.Value = ConvertImage.Convert(wdApp.ActiveDocument.CommandBars.GetImageMso( _
                                                .OfficeImageID, 16, 16))
                    ElseIf .IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then
                        ' The chosen file's name, whichever separator its path uses (the dialog gives "/" under Mono).
                        Dim ImageBasePath As String = Get_LoadTemplateFolderName() _
                                                        & My.Settings.LoadTemplateIcon _
                                                        & IO.Path.GetFileName(.ImageFile)

                        ' A file already sitting at the target path in the icon folder is used as
                        ' it is, without a copy.
                        If Not (.ImageFile.Equals(ImageBasePath)) Then
                            Dim CNT As Integer = 2
                            While True
                                ' Each new candidate name is built from the original file name, so
                                ' suffixes never stack: if "logo.png" is taken, LastIndexOf(".")
                                ' is 4, giving "logo_2.png", then "logo_3.png". A name without a
                                ' dot makes Insert throw, and the outer Catch then leaves the cell
                                ' empty.
                                If File.Exists(ImageBasePath) = True Then
                                    Dim FileName As String = IO.Path.GetFileName(.ImageFile)
                                    FileName = FileName.Insert(FileName.LastIndexOf("."), "_" & CNT.ToString())
                                    ImageBasePath = Get_LoadTemplateFolderName() _
                                                        & My.Settings.LoadTemplateIcon _
                                                        & FileName
                                    CNT += 1
                                Else
                                    Try
                                        File.Copy(.ImageFile, ImageBasePath, True)
                                        Exit While
                                    Catch ex As Exception
                                        MsgBox(String.Format(My.Resources.AP_ErrorMessage.String137, .ImageFile, ImageBasePath), MsgBoxStyle.Critical)
                                        ' Exit Sub skips the Dispose at the end, so the form is
                                        ' disposed here.
                                        frm.Dispose()
                                        Exit Sub
                                    End Try
                                End If
                            End While
                        End If
                        ' The full path has the system's separators (under Mono Image.FromFile takes no "\").
                        ImageCell.Value = Image.FromFile(Path.GetFullPath(ImageBasePath))
                        ' The property keeps only the text after the last backslash; the folder
                        ' part is added again whenever the icon is loaded.
                        Ribbon.ImageFileName = ImageBasePath.Substring(ImageBasePath.LastIndexOf("\") + 1)
                        Ribbon.IconType = .IconType
                    Else

                        If .IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_None Then
                            ImageCell.Value = Nothing
                        End If
                    End If
                Catch ex As Exception
                    ImageCell.Value = Nothing
                End Try
            End If
        End With
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' The column index chooses which property gets the edited value. The Icon column has no case
    ''' because icon changes go through EditorDataGridView_IconClick.
    ''' </summary>
    Public Shared Sub dgv_RibbonCellEndEdit(ByVal dgvCell As DataGridViewCell, _
                            ByVal e As DataGridViewCellEventArgs, _
                            ByVal Ribbon As RibbonProperty, _
                            ByVal Visible As Integer, ByVal LabelName As Integer, _
                            ByVal Icon As Integer, ByVal KeyTip As Integer, _
                            ByVal HintText As Integer)
        Select Case e.ColumnIndex

            Case Visible
                Dim chkCell As DataGridViewCheckBoxCell = DirectCast(dgvCell, DataGridViewCheckBoxCell)
                Ribbon.Visible = chkCell.Value
            Case LabelName
                Dim txtCell As DataGridViewTextBoxCell = DirectCast(dgvCell, DataGridViewTextBoxCell)
                Ribbon.LabelName = txtCell.Value

            Case KeyTip
                Dim txtCell As DataGridViewTextBoxCell = DirectCast(dgvCell, DataGridViewTextBoxCell)
                Try
                    'キータイプ文字に"*"が使われている場合、DesignTimeの例外発生を回避する処理
                    'Microsoft.Office.Tools.Ribbon.RibbonButton.KeyTipへの代入時に"*"を含む場合にエラーとなる
                    Dim btn As New Microsoft.Office.Tools.Ribbon.RibbonButton
                    ' A throwaway RibbonButton checks the key tip, since its setter rejects some
                    ' values. On rejection the cell is restored from Ribbon.KeyTip and reselected,
                    ' and the property is left unchanged.
                    btn.KeyTip = txtCell.Value
                Catch ex As Exception
                    MsgBox(My.Resources.AP_ErrorMessage.String138, MsgBoxStyle.Exclamation)

                    ' 恐らくここでEditが抜けるため、先ほどの入力値の破棄
                    Try
                        txtCell.Value = Ribbon.KeyTip
                    Catch ex1 As Exception
                    End Try
                    Try
                        dgvCell.Selected = True
                    Catch ex2 As Exception
                    End Try

                    Exit Sub
                End Try
                Ribbon.KeyTip = txtCell.Value
            Case HintText
                Dim txtCell As DataGridViewTextBoxCell = DirectCast(dgvCell, DataGridViewTextBoxCell)
                Ribbon.SuperTip = txtCell.Value

        End Select
    End Sub

End Class
