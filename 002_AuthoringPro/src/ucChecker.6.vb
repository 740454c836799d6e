Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.IO
Imports Word = Microsoft.Office.Interop.Word
Imports System.Runtime.CompilerServices

Partial Public Class ucChecker
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Restores a saved checking session from the folder held in WD_Common.dVarWorkSave and
    ''' rebuilds the checker list from it. The restore first confirms that the folder and its Report
    ''' and List files exist, and clears the stored path when any of them is missing. It then
    ''' imports the report, reads the converter list with a BinaryFormatter, and shifts evacuate
    ''' ranges when WorkSaved is False. Each converter is re-imported and shown as a row, with
    ''' per-state counts kept in ItemCounter. A companion routine deletes the work folder, and small
    ''' holder classes group list rows by paragraph or section.
    ''' </summary>
    Private Sub miRestoreWork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miWorkRestore.Click
        Try
            Dim RestorePath As String = WD_Common.dVarWorkSave

            If Directory.Exists(RestorePath) = False Then
                MsgBox(String.Format(My.Resources.AP_Message.String1147, RestorePath), MsgBoxStyle.Critical)
                WD_Common.dVarWorkSave = ""
                Exit Sub
            Else
                If File.Exists(RestorePath & "\Report") = False Then
                    MsgBox(String.Format(My.Resources.AP_Message.String1147, RestorePath & "\Report"), MsgBoxStyle.Critical)
                    WD_Common.dVarWorkSave = ""
                    Exit Sub
                End If
            End If

            If File.Exists(RestorePath & "\List") = False Then
                MsgBox(String.Format(My.Resources.AP_Message.String1147, RestorePath & "\List"), MsgBoxStyle.Critical)
                WD_Common.dVarWorkSave = ""
                Exit Sub
            End If
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1148, False, True, True, False)
            ' The report is imported before the list is read, because AP_Author is built from the
            ' report's summary start time.
            Reporter = Reporter.Import(RestorePath & "\Report")
            AP_Author = "Authoing Pro: " & Reporter.Summary.StartTime.ToString(My.Resources.AP_Message.String1133)

            Dim Bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' AddInTypeBinder decides which types the formatter may resolve while reading the List
            ' file.
            Bf.Binder = New AddInTypeBinder
            Dim Fs As FileStream = Nothing
            Dim ArrL As ArrayList = Nothing
            Try
                Fs = New FileStream(RestorePath & "\List", FileMode.Open, FileAccess.Read)
                ArrL = Bf.Deserialize(Fs)
            Catch ex As Exception
                Throw
            Finally
                If Fs IsNot Nothing Then Fs.Close()
            End Try

            ' Old converters, rows and counts are cleared only after both files have been read, so
            ' a failed read leaves the previous list in place.
            Converter.Clear()
            lvChecker.Items.Clear()
            Array.Clear(ItemCounter, 0, ItemCounter.Length)

            ' When the work was not saved, evacuate ranges are corrected in two passes: first each
            ' affected item is marked, and then the items after it are shifted.
            If WorkSaved = False Then
                Dim EvacuateStart As New List(Of Integer)
                Dim EvacuateEnd As New List(Of Integer)

                For Each Item In ArrL
                    Select Case Item.GetType.Name
                        Case "TF_Converter_Field_ErrorField"
                            With CType(Item, TF_Converter_Field_ErrorField)
                                If .ZeroString = False Then
                                    ' PositionChanged makes sure an item is adjusted only once,
                                    ' even if it appears again in a later restore.
                                    If .ErrorFieldExists AndAlso (.PositionChanged = False) Then
                                        ' The end is recorded before it grows. For example, an
                                        ' error field ending at 10 records 10 and then ends at 11,
                                        ' so an item starting at 12 later moves to 13 and ends one
                                        ' higher.
                                        EvacuateStart.Add(CType(Item, iConverter).Evacuate.RangeEnd)
                                        CType(Item, iConverter).Evacuate.RangeEnd += 1
                                        .PositionChanged = True
                                    End If
                                End If
                            End With
                        Case "TF_Converter_Field_HyperLink"
                            With CType(Item, TF_Converter_Field_HyperLink)
                                If .HyperLinkFieldExists AndAlso (.PositionChanged = False) Then
                                    ' A hyperlink field ending at 20 records 20, and every item
                                    ' that starts after 20 is later moved back by one.
                                    EvacuateEnd.Add(CType(Item, iConverter).Evacuate.RangeEnd)
                                    .PositionChanged = True
                                End If
                            End With
                    End Select
                Next
                For Each st As Integer In EvacuateStart
                    For Each Item In ArrL
                        If CType(Item, iConverter).Evacuate.RangeStart > st Then
                            CType(Item, iConverter).Evacuate.RangeStart += 1
                            CType(Item, iConverter).Evacuate.RangeEnd += 1
                        End If
                    Next
                Next
                For Each ed As Integer In EvacuateEnd
                    For Each Item In ArrL
                        If CType(Item, iConverter).Evacuate.RangeStart > ed Then
                            CType(Item, iConverter).Evacuate.RangeStart -= 1
                            CType(Item, iConverter).Evacuate.RangeEnd -= 1
                        End If
                    Next
                Next
            End If

            For Each Item In ArrL
                ' An import failure is ignored, and the converter is still added, so it appears in
                ' the list.
                Try
                    CType(Item, iConverter).Import()
                Catch ex As Exception
                End Try
                Converter.Add(CType(Item, iConverter))
            Next

            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1149, False, True, True, False)

            Dim GliChecked As Integer = 0
            Dim CountMax As Integer = Converter.Count
            Status = 1
            Cancel = False

            Dim lvItem As ListViewItem
            For Each Conv As iConverter In Converter
                ' ErrorLevel serves both as the row's image index and, for rows that are neither
                ' converted nor excluded, as the index into ItemCounter.
                lvItem = New ListViewItem(Conv.Message, Conv.ErrorLevel)
                lvItem.Tag = Conv
                lvItem.ToolTipText = Conv.Detail

                If Conv.Converted Then
                    ItemCounter(ConvertState.Converted) += 1
                    lvItem.ForeColor = Color.LightGray
                Else
                    If Conv.Excluded Then
                        ItemCounter(ConvertState.Excluded) += 1
                        lvItem.ForeColor = Color.LightGray
                    Else
                        ItemCounter(Conv.ErrorLevel) += 1
                    End If
                End If

                lvChecker.Items.Add(lvItem)

                GliChecked += 1
                ' The percentage is the share of rows done. For example, 3 of 12 gives 25. An
                ' empty list never enters the loop, so no division by zero happens.
                WD_Common.Display_Management.ShowProgress(CType(CSng(GliChecked / CountMax) * 100, Integer))
                ' Cancel is checked after each row. The exception stops the rebuild and is shown
                ' by the ApplicationException handler.
                If Cancel Then
                    Throw New ApplicationException(My.Resources.AP_Message.String1150)
                End If
            Next
            lvChecker.AutoResizeColumns(System.Windows.Forms.ColumnHeaderAutoResizeStyle.HeaderSize)
            Change_ViewMode()

            ' Available holds the total row count, separate from the per-state tallies counted in
            ' the loop.
            ItemCounter(ConvertState.Available) = lvChecker.Items.Count
            SetItemCounter()

            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1151, False, False, True, False)
        Catch ex As ApplicationException
            WD_Common.Display_Management.ShowMessage(ex.Message, False, False, True, False)
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        Catch ex As Exception
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String124, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the work folder and everything in it, reports a failed delete to the user, and
    ''' clears the stored path in every case.
    ''' </summary>
    Private Sub DeleteWorkRestore()
        Dim RestorePath As String = WD_Common.dVarWorkSave

        If RestorePath <> "" Then
            If Directory.Exists(RestorePath) Then
                Try
                    Directory.Delete(RestorePath, True)
                Catch ex As Exception
                    MsgBox(String.Format(My.Resources.AP_ErrorMessage.String125, RestorePath, ex.Message), MsgBoxStyle.Critical)
                End Try
            End If
        End If

        WD_Common.dVarWorkSave = ""
    End Sub

    Private Sub mniNotInputExcludeReason_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniNotInputExcludeReason.Click
        ' The checked state is read from the sender by late binding and saved at once.
        My.Settings.NotInputExcludeReason = sender.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Holds the list rows that share one page and line number.
    ''' </summary>
    Private Class ParagraphGroup
        Public Page As Integer
        Public Line As Integer
        Public Items As New List(Of ListViewItem)
    End Class

    ''' <summary>
    ''' Holds the list rows that belong to one section index.
    ''' </summary>
    Private Class SectionGroup
        Public SectionIndex As Integer
        Public Items As New List(Of ListViewItem)
    End Class

    ''' <summary>
    ''' Pairs a log's title with the name of its file.
    ''' </summary>
    Public Class CheckerLog
        Public LogTitle As String
        Public LogFileName As String
    End Class

End Class
