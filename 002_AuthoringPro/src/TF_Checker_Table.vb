' Checks the tables of the active Word document: a row width check, a border style, color and
' width check, and the inherited paragraph style checks run on each table's paragraphs.
' FunctionExecuter sets wdDoc first and then calls the private checks, each of which walks
' wdDoc.Tables and returns converter objects describing what it found. Tables whose whole range is
' a tracked deletion are skipped by both table checks. Long loops call DoEvents and then read
' Cancel, which pCancel sets, so the user can stop a run; stopping throws an ApplicationException.
Imports Microsoft.Office.Interop.Word
<Serializable()> _
Public Class TF_Checker_Table
    Inherits TF_Checker_Style

    ''' <summary>
    ''' Set only through pCancel and read after DoEvents in both table loops, so a cancel request
    ''' raised from the UI is seen between tables or cells.
    ''' </summary>
    Private Cancel As Boolean = False

    '表格寬度
    Public TableWidth As TF_Checker.TF_Checker_ErrorLevel
    '超過版面寬度的指定範圍
    Public TableWidthMargin As Single
    '表格邊框樣式
    Public TableBorder As TF_Checker.TF_Checker_ErrorLevel
    '所有接受的樣式
    Public AcceptTableBorderStyle As List(Of WdLineStyle)
    ''' <summary>
    ''' An empty accepted list switches that border aspect off, because Check_TableBorder starts its
    ''' flag for that aspect as already reported.
    ''' </summary>
    Public AcceptTableBorderColor As List(Of WdColor)
    Public AcceptTableBorderWidth As List(Of WdLineWidth)

    '直式頁面用來取得最小寬度
    <NonSerialized()> _
    Public PortraitUnTemplateValue As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue
    '橫式頁面用來取得最小寬度
    <NonSerialized()> _
    Public LandscapeUnTemplateValue As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue

    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim ConverterList As New List(Of iConverter)
        ' This must run before the checks below, since Check_TableWidth and Check_TableBorder read
        ' wdDoc.Tables rather than taking the document as an argument.
        wdDoc = WD_Common.wdApp.ActiveDocument

        If Not TableWidth = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1429, False, True, True, False)
            ConverterList.AddRange(Check_TableWidth())
        End If
        If Not TableBorder = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1430, False, True, True, False)
            ConverterList.AddRange(Check_TableBorder())
        End If

        ' The template style list is replaced with a new empty list before the inherited
        ' StyleFormat_Check runs, so nothing left from an earlier run is compared.
        TemplateStyleSetting = New List(Of Style_Setting)
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String604, False, True, True, False)
        ConverterList.AddRange(StyleFormat_Check)

        WD_Common.Display_Management.RefreshProgress()
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String1431, False, True, True, False)

        Dim Percent As Integer = 0
        ' When the document has no tables, the loop body never runs, so the zero count is never
        ' used as a divisor.
        Dim PercentCount As Integer = wdDoc.Tables.Count
        For Each oTable As Table In wdDoc.Tables
            Percent += 1
            WD_Common.Display_Management.ShowProgress(CSng(Percent / PercentCount) * 100)
            ConverterList.AddRange(Style_Check(oTable.Range.Paragraphs, True, True))
        Next

        WD_Common.Display_Management.RefreshProgress()
        Return ConverterList
    End Function
    Private Function Check_TableWidth() As List(Of iConverter)
        Dim ConverterList As New List(Of iConverter)

        ' The limit is the page's inner width plus the allowed margin converted from millimetres
        ' to points. For example, an inner width of 450 pt with a 5 mm margin gives about 450 +
        ' 14.17 = 464.17 pt, so a row of cells 200, 150 and 120 pt wide (470 pt) is reported.
        Dim PortraitInnerWidth As Single = WD_Common.GetPortraitInnerWidth(PortraitUnTemplateValue) + WD_Common.wdApp.MillimetersToPoints(TableWidthMargin)
        Dim LandscapeInnerWidth As Single = WD_Common.GetLandscapeInnerWidth(LandscapeUnTemplateValue) + WD_Common.wdApp.MillimetersToPoints(TableWidthMargin)

        Dim Percent As Integer = 0
        Dim PercentCount As Integer = wdDoc.Tables.Count
        For Each oTable As Table In wdDoc.Tables
            '計算百分比
            Percent += 1
            WD_Common.Display_Management.ShowProgress(CSng(Percent / PercentCount) * 100)

            ' Tables already marked as deleted under tracked changes are not measured.
            If Check_RevisionTable(oTable) Then 'table = True
                Continue For
            End If

            Dim Largest As Single = 0
            Dim TotalWidth As Integer = 0

            Dim bRowIndex As Integer = 1
            ' Cells arrive row by row. When RowIndex changes, the finished row's total is compared
            ' with Largest and a new total starts from the current cell. Example: rows of 100+200
            ' and 150+180+50 give totals 300 and 380, so Largest becomes 380. A cell that throws
            ' is skipped by the empty Catch.
            For Each oCell As Cell In oTable.Range.Cells
                Try
                    If oCell.RowIndex <> bRowIndex Then
                        bRowIndex = oCell.RowIndex
                        If Largest < TotalWidth Then Largest = TotalWidth
                        TotalWidth = 0

                        ' A cell reporting a width of 9999999 adds nothing. When such a cell
                        ' starts a row, the new row's total stays 0.
                        If oCell.Width = 9999999 Then Continue For
                        TotalWidth = oCell.Width
                    Else
                        If Not oCell.Width = 9999999 Then TotalWidth += oCell.Width
                    End If
                Catch ex As Exception

                End Try
            Next
            ' The last row never meets a RowIndex change, so its total is compared here.
            If Largest < TotalWidth Then Largest = TotalWidth

            ' Only the orientation of the first section the table touches decides which limit
            ' applies. A table that exceeds its limit produces one width converter carrying the
            ' TableWidth error level.
            Select Case oTable.Range.Sections.First.PageSetup.Orientation
                Case WdOrientation.wdOrientPortrait
                    If Largest > PortraitInnerWidth Then
                        ConverterList.Add(New TF_Converter_Table_Width(TableWidth, oTable.Range))
                    End If
                Case WdOrientation.wdOrientLandscape
                    If Largest > LandscapeInnerWidth Then
                        ConverterList.Add(New TF_Converter_Table_Width(TableWidth, oTable.Range))
                    End If
            End Select
            '回應事件
            System.Windows.Forms.Application.DoEvents()
            ' A cancel request aborts the whole run by exception, not by returning the converters
            ' found so far.
            If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
        Next

        WD_Common.Display_Management.RefreshProgress()
        Return ConverterList
    End Function
    Private Function Check_RevisionTable(ByVal Table As Table) As Boolean

        ' Returns True when any deletion revision ends exactly where the table ends and starts
        ' before the table starts. Revisions that throw while being read are ignored, and a table
        ' with no such revision returns False.
        For Each oRevision As Revision In Table.Range.Revisions
            Try
                If oRevision.Type = WdRevisionType.wdRevisionDelete Then
                    If oRevision.Range.Start < Table.Range.Start And oRevision.Range.End = Table.Range.End Then
                        Return True
                    End If
                End If
            Catch ex As Exception

            End Try
        Next

        Return False
    End Function
    Private Function Check_TableBorder() As List(Of iConverter)
        Dim ConverterList As New List(Of iConverter)

        Dim BorderType() As WdBorderType = _
            {WdBorderType.wdBorderTop, WdBorderType.wdBorderLeft, WdBorderType.wdBorderBottom, _
             WdBorderType.wdBorderRight, WdBorderType.wdBorderDiagonalDown, WdBorderType.wdBorderDiagonalUp}

        Dim Percent As Integer = 0
        Dim PercentCount As Integer = wdDoc.Tables.Count

        For Each oTable As Table In wdDoc.Tables
            '計算百分比
            Percent += 1
            WD_Common.Display_Management.ShowProgress(CSng(Percent / PercentCount) * 100)
            If Check_RevisionTable(oTable) Then 'table = True
                Continue For
            End If

            ' Each flag starts as True when its accepted list is empty, which turns that check off
            ' for the table. Otherwise it becomes True after the first violation, so each table
            ' yields at most one style, one color and one width converter.
            Dim IsBorderStyleInvalid As Boolean = IIf(AcceptTableBorderStyle.Count = 0, True, False)
            Dim IsBorderColorInvalid As Boolean = IIf(AcceptTableBorderColor.Count = 0, True, False)
            Dim IsBorderWidthInvalid As Boolean = IIf(AcceptTableBorderWidth.Count = 0, True, False)

            For Each oCell As Cell In oTable.Range.Cells
                Try
                    For Each BT As WdBorderType In BorderType
                        ' All six border types of every cell are examined, including both
                        ' diagonals.
                        Dim BL As WdLineStyle = oCell.Borders(BT).LineStyle

                        If Not IsBorderStyleInvalid Then
                            '偵測外框樣式
                            Dim BL_IsAccept As Boolean = False
                            For Each AcceptBorderType As WdLineStyle In AcceptTableBorderStyle
                                If BL = AcceptBorderType Then
                                    BL_IsAccept = True
                                    Exit For
                                End If
                            Next
                            ' The converter carries the whole accepted list and the table range,
                            ' not the offending cell.
                            If Not BL_IsAccept Then
                                '接受樣式不包含此選項才回報錯誤
                                ConverterList.Add(New TF_Converter_Table_BorderStyle(TableBorder, oTable.Range, AcceptTableBorderStyle))
                                IsBorderStyleInvalid = True
                            End If
                        End If

                        ' Color and width are checked only for borders whose line style is not
                        ' wdLineStyleNone.
                        If Not BL = WdLineStyle.wdLineStyleNone Then
                            If Not IsBorderColorInvalid Then
                                '偵測外框顏色
                                Dim BC As WdColor = oCell.Borders(BT).Color
                                'format painter出來的格子會有顏色異常
                                If BC = -587137025 Then BC = 0
                                Dim BC_IsAccept As Boolean = False
                                For Each AcceptBorderColor As WdColor In AcceptTableBorderColor
                                    If BC = AcceptBorderColor Then
                                        BC_IsAccept = True
                                        Exit For
                                    End If
                                Next
                                If Not BC_IsAccept Then
                                    '接受顏色不包含此選項才回報錯誤
                                    ConverterList.Add(New TF_Converter_Table_BorderColor(TableBorder, oTable.Range, AcceptTableBorderColor))
                                    IsBorderColorInvalid = True
                                End If
                            End If
                            If Not IsBorderWidthInvalid Then
                                '偵測外框寬度
                                Dim BW As WdLineWidth = oCell.Borders(BT).LineWidth
                                Dim BW_IsAccept As Boolean = False
                                For Each AcceptBorderWidth As WdLineWidth In AcceptTableBorderWidth
                                    If BW = AcceptBorderWidth Then
                                        BW_IsAccept = True
                                        Exit For
                                    End If
                                Next
                                If Not BW_IsAccept Then
                                    '接受寬度不包含此選項才回報錯誤
                                    ConverterList.Add(New TF_Converter_Table_BorderWidth(TableBorder, oTable.Range, AcceptTableBorderWidth))
                                    IsBorderWidthInvalid = True
                                End If
                            End If
                        End If
                        ' Once all three aspects are reported or switched off, this cell's
                        ' remaining border types are skipped. The loop still moves on to the
                        ' table's next cell.
                        If IsBorderStyleInvalid = True And IsBorderColorInvalid = True And IsBorderWidthInvalid = True Then
                            Exit For
                        End If
                    Next
                    '回應事件
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception

                End Try
                ' Cancel is checked after every cell, including cells whose border reading threw
                ' and was swallowed above.
                If Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String91)
            Next
        Next

        WD_Common.Display_Management.RefreshProgress()
        Return ConverterList
    End Function

    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String307
        End Get
    End Property
    ''' <summary>
    ''' Builds four items in a fixed order: style exceptions, special fonts, table width and table
    ''' border. DisabledSubChecker relies on the last two sitting at positions 2 and 3. The first
    ''' item is enabled when ExceptionStyle is checked or any CheckerStyle entry is Invalid. The
    ''' second is enabled when any of the six SpecialFont checks is active.
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            Dim MenuList As New List(Of TF_Checker.MenuItem)

            Dim Enable As Boolean = False
            If Not ExceptionStyle = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                Enable = True
            Else
                For Each Para As Style_Parameter In CheckerStyle
                    If Para.Invalid = True Then
                        Enable = True
                        Exit For
                    End If
                Next
            End If
            MenuList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1432, Enable))

            Enable = False
            If Not SpecialFont.HighlightColor = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Enable = True
            If Not SpecialFont.Shading = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Enable = True
            If Not SpecialFont.PhoneticGuide = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Enable = True
            If Not SpecialFont.Border = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Enable = True
            If Not SpecialFont.ModifyEnclosure = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Enable = True
            If Not SpecialFont.Animation = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Enable = True
            MenuList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1433, Enable))

            If Not TableWidth = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                MenuList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1434, True))
            Else
                MenuList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1434, False))
            End If

            If Not TableBorder = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                MenuList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1435, True))
            Else
                MenuList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String1435, False))
            End If

            Return MenuList
        End Get
    End Property
    ''' <summary>
    ''' Index 2 turns off the width check and index 3 the border check, matching the menu order from
    ''' SubCheckerNames. The base class handles the array first.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        MyBase.DisabledSubChecker(SubCheckerArray)
        If Not SubCheckerArray(2) Then TableWidth = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        If Not SubCheckerArray(3) Then TableBorder = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
    End Sub
    ''' <summary>
    ''' True when the base checker is Invalid or when either table check is set to a level other
    ''' than ErrorLevel_NoCheck.
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            If Not MyBase.Invalid Then
                If Not TableWidth = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
                If Not TableBorder = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
                Return False
            End If
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            ' Extends the base list, adding a name for each active table check.
            Dim InvalidNames As List(Of String) = MyBase.InvalidCheckerNames
            If Not TableWidth = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then InvalidNames.Add(My.Resources.AP_Message.String1436)
            If Not TableBorder = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then InvalidNames.Add(My.Resources.AP_Message.String1436)
            Return InvalidNames
        End Get
    End Property
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            MyBase.pCancel = value
            Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' Default accepted values are no line or a single line, automatic color, and a 0.5 pt line
    ''' width.
    ''' </summary>
    Public Sub New()
        AcceptTableBorderStyle = New List(Of WdLineStyle)
        AcceptTableBorderStyle.Add(WdLineStyle.wdLineStyleNone)
        AcceptTableBorderStyle.Add(WdLineStyle.wdLineStyleSingle)
        AcceptTableBorderColor = New List(Of WdColor)
        AcceptTableBorderColor.Add(WdColor.wdColorAutomatic)
        AcceptTableBorderWidth = New List(Of WdLineWidth)
        AcceptTableBorderWidth.Add(WdLineWidth.wdLineWidth050pt)
    End Sub
    ''' <summary>
    ''' The three accepted-value lists are rebuilt as new lists, so changing them on the returned
    ''' instance does not change the lists they were copied from.
    ''' </summary>
    Public Overrides Function CloneCopy() As iChecker
        Dim Instance As TF_Checker_Table = DirectCast(Clone(), TF_Checker_Table)
        Instance = MyBase.CloneCopy
        Dim cloneList1 As New List(Of WdLineStyle)
        Dim cloneList2 As New List(Of WdColor)
        Dim cloneList3 As New List(Of WdLineWidth)
        For Each value As WdLineStyle In Instance.AcceptTableBorderStyle
            cloneList1.Add(value)
        Next
        For Each value As WdColor In Instance.AcceptTableBorderColor
            cloneList2.Add(value)
        Next
        For Each value As WdLineWidth In Instance.AcceptTableBorderWidth
            cloneList3.Add(value)
        Next
        Instance.AcceptTableBorderStyle = cloneList1
        Instance.AcceptTableBorderColor = cloneList2
        Instance.AcceptTableBorderWidth = cloneList3

        Return Instance
    End Function

End Class
