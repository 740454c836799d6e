''' <summary>
''' Asks which allowed table border setting (colour, line style or width) replaces one that is not
''' allowed, and how far the choice reaches. The same instance is shown again for each border.
''' </summary>
Public Class frmSelectTableSetting

    Public Enum SelectTableSettingResult
        ''' <summary>Applies the choice here and to later borders of this type with the same setting.</summary>
        SelectTableSettingResult_AndSoOn
        ''' <summary>Applies the choice here and to every later border without asking.</summary>
        SelectTableSettingResult_AllConvert
        ''' <summary>Leaves this border as it is.</summary>
        SelectTableSettingResult_DoNothing
        ''' <summary>Stops the conversion. Closing the window counts as this.</summary>
        SelectTableSettingResult_Cancel
    End Enum

    Private pItems As IList
    Private pResult As SelectTableSettingResult = SelectTableSettingResult.SelectTableSettingResult_Cancel

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property

    Public Property DetectedSettingName() As String
        Get
            Return txtDetected.Text
        End Get
        Set(ByVal value As String)
            txtDetected.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The allowed settings, a List(Of WdColor), List(Of WdLineStyle) or List(Of WdLineWidth). Each
    ''' is shown by its WD_Common text and the first one is selected.
    ''' </summary>
    Public Property Items() As IList
        Get
            Return pItems
        End Get
        Set(ByVal value As IList)
            pItems = value
            lstItems.Items.Clear()
            For Each Item As Object In value
                If TypeOf Item Is Microsoft.Office.Interop.Word.WdColor Then
                    lstItems.Items.Add(WD_Common.wdColorToString(Item))
                ElseIf TypeOf Item Is Microsoft.Office.Interop.Word.WdLineStyle Then
                    lstItems.Items.Add(WD_Common.WdLineStyleToString(Item))
                ElseIf TypeOf Item Is Microsoft.Office.Interop.Word.WdLineWidth Then
                    lstItems.Items.Add(WD_Common.WdLineWidthToString(Item))
                Else
                    lstItems.Items.Add(Item.ToString)
                End If
            Next
            If lstItems.Items.Count > 0 Then lstItems.SelectedIndex = 0
        End Set
    End Property

    Public ReadOnly Property SelectedItem() As Object
        Get
            Return pItems(lstItems.SelectedIndex)
        End Get
    End Property

    Public ReadOnly Property Result() As SelectTableSettingResult
        Get
            Return pResult
        End Get
    End Property

    Private Sub frmSelectTableSetting_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        pResult = SelectTableSettingResult.SelectTableSettingResult_Cancel
    End Sub

    ''' <summary>
    ''' Each button's DialogResult closes the form; this only records which one it was.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAndSoOn.Click, btnAllConvert.Click, btnDoNothing.Click, btnCancel.Click
        If sender Is btnAndSoOn Then
            pResult = SelectTableSettingResult.SelectTableSettingResult_AndSoOn
        ElseIf sender Is btnAllConvert Then
            pResult = SelectTableSettingResult.SelectTableSettingResult_AllConvert
        ElseIf sender Is btnDoNothing Then
            pResult = SelectTableSettingResult.SelectTableSettingResult_DoNothing
        Else
            pResult = SelectTableSettingResult.SelectTableSettingResult_Cancel
        End If
    End Sub
End Class
