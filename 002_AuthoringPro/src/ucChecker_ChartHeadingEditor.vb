' Shows the figure, table and appendix heading styles from the configuration in a grid and lets
' the user pick an error level per style from an icon-drawn drop-down. The constructor fills one
' row per named style, and assigning Items then reconciles the checker's heading list with those
' rows by button name. Once a combo cell starts editing, its selected index is written straight
' back into the matching entry, so that entry stays current while the user edits.
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Public Class ucChecker_ChartHeadingEditor
#Region "Enum"
    ''' <summary>
    ''' Member order mirrors the literal cell indexes used below: error level in 0, button name in
    ''' 1, first text in 2, numbering type in 3, base heading style in 4, separator in 5 and last
    ''' text in 6.
    ''' </summary>
    Private Enum ColumnName
        ErrorLevel
        ButtonName
        FirstText
        CreateChartHeadingNumberType
        BaseHeadingStyle
        SeparateSymbol
        LastText
    End Enum
#End Region

#Region "Property"
    ''' <summary>
    ''' Backing store for Items; the selection handler edits its entries in place.
    ''' </summary>
    Private pItems As TF_Checker_ChartHeading
    Public Property Items() As TF_Checker_ChartHeading
        Get
            Return pItems
        End Get

        Set(ByVal value As TF_Checker_ChartHeading)
            ' The grid rows must already exist, so the constructor has to run before this setter;
            ' the row Tag marks rows that have a matching entry.
            pItems = value

            '画面に設定
            '削除用のIndex配列
            Dim index As Integer = 0
            Dim list1 As New List(Of Integer)

            For Each w In value.ChartHeading
                Dim bFind As Boolean = False
                For Each w1 As DataGridViewRow In Me.EditorDataGridView.Rows
                    ' Rows and entries are matched only by the button name held in cell 1.
                    If w1.Cells(1).Value.ToString.Equals(w.ButtonName) Then
                        w1.Cells(0).Value = TF_Checker.ErrorLevelToString(w.ErrorLevel)
                        w1.Tag = True
                        '削除しないので、Tagを設定
                        bFind = True
                        Exit For
                    End If
                Next
                ' Entries with no row are remembered by position; the list is in ascending order.
                If bFind = False Then list1.Add(index)

                index = index + 1
            Next

            '存在しない行を削除
            For index = list1.Count - 1 To 0 Step -1
                pItems.ChartHeading.RemoveAt(list1.Item(index))
            Next

            ' Any row still without a Tag had no entry, so one is added at NoCheck, giving every
            ' row an entry.
            For Each w1 As DataGridViewRow In Me.EditorDataGridView.Rows
                If IsNothing(w1.Tag) = True Then
                    Dim w As New TF_Checker_ChartHeading.ChartHeading_Parameter
                    w.ButtonName = w1.Cells(1).Value
                    w.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                    pItems.ChartHeading.Add(w)
                    w1.Cells(0).Value = TF_Checker.ErrorLevelToString(TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck)
                    w1.Tag = True
                End If
            Next
        End Set
    End Property
#End Region

#Region "Member Variables"
    '再描画用のイベントハンドラー
    Private drawItemHandler As DrawItemEventHandler
    'UserControl内に表示されているDataGridViewComboBoxEditingControl
    Private WithEvents dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
#End Region

    ''' <summary>
    ''' Builds the icon list, the error-level choices and one row per configured style whose
    ''' StyleName is not empty.
    ''' </summary>
    Public Sub New()
        ' このメソッド呼び出しはデザイナーで必要です。
        InitializeComponent()

        '再描画用のイベントハンドラー
        drawItemHandler = AddressOf cmb_DrawItem

        'ImageListにデータを追加
        imgErrorLevel.Images.Add("Error", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("CancelRequest", 16, 16)))
        imgErrorLevel.Images.Add("Coution", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Risks", 16, 16)))
        imgErrorLevel.Images.Add("Information", ConvertImage.Convert(WD_Common.wdApp.ActiveDocument.CommandBars.GetImageMso("Info", 16, 16)))

        'エラーレベルのセルを設定
        '★注意：データグリッドビューの設定で列追加、セルタイプをコンボボックスセルにしておかないとエラー
        cmbErrorLevel.Items.Clear()
        ' The selection handler stores the combo's SelectedIndex as the error level, so these four
        ' items must stay in the same order as the error-level values.
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String294) 'Error
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String295) 'Coution
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String296) 'Information
        cmbErrorLevel.Items.Add(My.Resources.AP_Message.String297) 'NoCheck

        '図スタイル用のデータを追加
        For Each w1 In rbAuthoringPro.tConfig.FigureHeadingStyle
            If w1.StyleName <> "" Then
                ' Rows.Add returns the new row's index, which is used to fill its cells.
                Dim index As Integer = Me.EditorDataGridView.Rows.Add
                Me.EditorDataGridView.Rows(index).Cells(1).Value = w1.Get_RibbonButtonName
                Me.EditorDataGridView.Rows(index).Cells(2).Value = w1.sChartStyle.FirstText
                Me.EditorDataGridView.Rows(index).Cells(3).Value = w1.sChartStyle.CreateChartHeadingNumberTypeToString
                ' The base heading style cell is filled only for heading-sequence numbering and is
                ' left empty otherwise.
                If w1.sChartStyle.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_HeadingSequence Then
                    Me.EditorDataGridView.Rows(index).Cells(4).Value = w1.sChartStyle.BaseHeadingStyle
                End If
                Me.EditorDataGridView.Rows(index).Cells(5).Value = w1.sChartStyle.SeparateSymbol
                Me.EditorDataGridView.Rows(index).Cells(6).Value = w1.sChartStyle.LastText
            End If
        Next

        '表スタイル用のデータを追加
        For Each w1 In rbAuthoringPro.tConfig.TableHeadingStyle
            If w1.StyleName <> "" Then
                Dim index As Integer = Me.EditorDataGridView.Rows.Add
                Me.EditorDataGridView.Rows(index).Cells(1).Value = w1.Get_RibbonButtonName
                Me.EditorDataGridView.Rows(index).Cells(2).Value = w1.sChartStyle.FirstText
                Me.EditorDataGridView.Rows(index).Cells(3).Value = w1.sChartStyle.CreateChartHeadingNumberTypeToString
                If w1.sChartStyle.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_HeadingSequence Then
                    Me.EditorDataGridView.Rows(index).Cells(4).Value = w1.sChartStyle.BaseHeadingStyle
                End If
                Me.EditorDataGridView.Rows(index).Cells(5).Value = w1.sChartStyle.SeparateSymbol
                Me.EditorDataGridView.Rows(index).Cells(6).Value = w1.sChartStyle.LastText
            End If
        Next

        '付録見出しスタイル用のデータを追加
        For Each w1 In rbAuthoringPro.tConfig.AppendixHeadingStyle
            If w1.StyleName <> "" Then
                Dim index As Integer = Me.EditorDataGridView.Rows.Add
                Me.EditorDataGridView.Rows(index).Cells(1).Value = w1.Get_RibbonButtonName
                Me.EditorDataGridView.Rows(index).Cells(2).Value = w1.sChartStyle.FirstText
                Me.EditorDataGridView.Rows(index).Cells(3).Value = w1.sChartStyle.CreateChartHeadingNumberTypeToString
                If w1.sChartStyle.CreateChartHeadingNumberType = TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType.ChartStyle_CreateHeadingNumberType_HeadingSequence Then
                    Me.EditorDataGridView.Rows(index).Cells(4).Value = w1.sChartStyle.BaseHeadingStyle
                End If
                Me.EditorDataGridView.Rows(index).Cells(5).Value = w1.sChartStyle.SeparateSymbol
                Me.EditorDataGridView.Rows(index).Cells(6).Value = w1.sChartStyle.LastText
            End If
        Next
    End Sub

#Region "Private Sub"
    ''' <summary>
    ''' Finds the entry for the row holding the current cell and stores the new index as its error
    ''' level.
    ''' </summary>
    Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        'コンボボックスの選択が変わったことにより、該当ボタンのエラーレベルを更新
        Dim comboBox As DataGridViewComboBoxEditingControl = CType(sender, DataGridViewComboBoxEditingControl)

        For Each w In pItems.ChartHeading
            ' Compares against the current row's button name; the loop stops at the first match.
            If w.ButtonName.Equals(EditorDataGridView.Rows(EditorDataGridView.CurrentCell.RowIndex).Cells(1).Value.ToString) Then
                w.ErrorLevel = comboBox.SelectedIndex
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws each drop-down item as its error-level icon followed by its text.
    ''' </summary>
    Private Sub cmb_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        'ComboBoxの再描画イベントハンドラ、背景と枠を描画するメソッドを呼び出す
        e.DrawBackground()
        e.DrawFocusRectangle()
        Dim rect As Rectangle = e.Bounds

        ' An index below zero means there is no item to draw, so only the background and focus are
        ' painted.
        If e.Index < 0 Then Return
        Dim str As String = sender.Items(e.Index)
        Using textBrush As New SolidBrush(e.ForeColor)
        Try
            ' Any nonzero image count counts as True here.
            If imgErrorLevel.Images.Count Then
                imgErrorLevel.Draw(e.Graphics, rect.Left, rect.Top, e.Index)
                ' The text is shifted right by the width of the image at the same index, so icons
                ' and items are paired by position.
                e.Graphics.DrawString(str, e.Font, textBrush, rect.Left + imgErrorLevel.Images.Item(e.Index).Width, rect.Top)
            Else
                e.Graphics.DrawString(str, e.Font, textBrush, rect.Left, rect.Top)
            End If
        Catch ex As Exception
            ' If drawing the icon throws, the text is still drawn at the left edge, so the item
            ' stays readable.
            e.Graphics.DrawString(str, e.Font, textBrush, rect.Left, rect.Top)
        End Try
        End Using
    End Sub

    ''' <summary>
    ''' The grid reuses its editing control, so each handler is removed before it is added to keep a
    ''' single subscription.
    ''' </summary>
    Private Sub EditorDataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles EditorDataGridView.EditingControlShowing
        'セルの編集を開始した際に実行される処理

        '再描画を指定
        Dim cb As ComboBox = e.Control
        If cb IsNot Nothing Then
            cb.DrawMode = DrawMode.OwnerDrawFixed
            ' Item height matches the 16 by 16 icons loaded in the constructor.
            cb.ItemHeight = 16
            RemoveHandler cb.DrawItem, drawItemHandler
            AddHandler cb.DrawItem, drawItemHandler
            ' Kept so the selection handler is tied to the control currently being edited.
            Me.dataGridViewComboBox = e.Control '現在編集中のコントロールを格納しておく
            RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf Me.dataGridViewComboBox_SelectedIndexChanged
            AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf Me.dataGridViewComboBox_SelectedIndexChanged
        End If
    End Sub

    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles EditorDataGridView.CellEnter
        '現在のセルがコンボボックスなら、クリックした時点でリストを開く
        Dim dataGridView As DataGridView = CType(sender, DataGridView)

        ' The cell type is checked by its type name, so only combo box columns react.
        If dataGridView.Columns(e.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" Then
            ' Sends F4, which opens the combo list at once and saves the user a second click.
            SendKeys.Send("{F4}")
        End If
    End Sub
#End Region
End Class
