' Checks the figures in the active Word document against template settings and returns one
' converter object for each figure that breaks a rule. The figures are inline shapes and floating
' shapes, and the rules cover width, text wrapping, paragraph style and paragraph alignment.
' FunctionExecuter binds wdDoc to the active document, then Figure_Check runs up to three passes,
' each switched on by the error-level fields. Each pass walks the shape collections, skips figures
' that lie inside tracked deletions, advances a shared progress bar and polls the Cancel flag. The
' converter classes keep the offending shape with its error level, and
' TF_Converter_Figure_PlacementInLine turns a floating shape into an inline one when executed.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools
<Serializable()> _
Public Class TF_Checker_Figure
    Inherits Checker_Core
    Implements ICloneable

#Region "共有変数"
    ''' <summary>
    ''' Expected figure settings: Placement picks which wrap mode is correct, and Style and
    ''' Alignment are the target paragraph style name and alignment handed to converters.
    ''' </summary>
    Public CheckParameter As New TF_InsertPasteChart.InsertFigure_Setting
    ''' <summary>
    ''' Each TF_Checker_ErrorLevel field switches one check; ErrorLevel_NoCheck turns it off, and
    ''' any other value is passed unchanged to the converters it produces.
    ''' </summary>
    Public FigureWidth As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' Extra allowance in millimetres added to the page's inner width; Figure_Check converts it to
    ''' points with MillimetersToPoints before comparing widths.
    ''' </summary>
    Public FigureWidthMargin As Single
    Public Placement As TF_Checker.TF_Checker_ErrorLevel
    ''' <summary>
    ''' オートシェイプの配置(配置はインラインにする)を行うか否か
    ''' </summary>
    ''' <remarks></remarks>
    Public CheckPlacementAutoShape As Boolean
    ''' <summary>
    ''' Style and Alignment gate the style and alignment sub-checks, which run only when
    ''' CheckParameter.Placement is inline.
    ''' </summary>
    Public Style As TF_Checker.TF_Checker_ErrorLevel
    Public Alignment As TF_Checker.TF_Checker_ErrorLevel

    'ページ設定チェックの設定値を取得するために必要
    <NonSerialized()> Public PortraitUnTemplateValue As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue
    <NonSerialized()> Public LandscapeUnTemplateValue As TF_Checker_PageSetup.PageSetup_Parameter.PageSetup_UnTemplateValue
#End Region

#Region "Function"
    ''' <summary>
    ''' Set by FunctionExecuter before Figure_Check is called; Figure_Check reads it throughout and
    ''' does not set it itself.
    ''' </summary>
    <NonSerialized()> Private wdDoc As Word.Document

    ''チェック結果の変換機能を配列にして返す
    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim arrConverter As New List(Of iConverter)

        wdDoc = WD_Common.wdApp.ActiveDocument

        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.Figures_for_checking, False, True, True, False)
        'Figureのチェック
        arrConverter.AddRange(Figure_Check())

        WD_Common.Display_Management.RefreshProgress()

        Return arrConverter
    End Function

#Region "Figureのチェック"
    ''' <summary>
    ''' Runs the width pass, the placement pass and the style/alignment pass in that order,
    ''' appending converters to one list, so a single figure can appear several times, once per
    ''' failed rule. A cancel request raises ApplicationException out of whichever pass is running,
    ''' and the converters gathered so far are discarded.
    ''' </summary>
    Private Function Figure_Check() As List(Of iConverter)
        Dim arrConverter As New List(Of iConverter)
        ' Allowed width in points for each orientation. With a 5 mm margin, MillimetersToPoints
        ' adds about 14.17 pt to the inner width, so a figure may stick out by that much before it
        ' is reported.
        Dim width As Single = WD_Common.GetPortraitInnerWidth(PortraitUnTemplateValue) + WD_Common.wdApp.MillimetersToPoints(FigureWidthMargin)
        Dim landWidth As Single = WD_Common.GetLandscapeInnerWidth(LandscapeUnTemplateValue) + WD_Common.wdApp.MillimetersToPoints(FigureWidthMargin)

        'Figure幅のチェック
        If FigureWidth <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            'インラインシェイプ
            If wdDoc.InlineShapes.Count <> 0 Then
                ' The counters drive the progress bar, and the width pass uses 0–20 for inline
                ' shapes. With 3 of 4 shapes done, 3/4 × 20 gives 15.
                Dim count As Integer = 0
                Dim total As Integer = wdDoc.InlineShapes.Count
                For Each inlineshp As Word.InlineShape In wdDoc.InlineShapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                    count = count + 1

                    '進捗表示
                    WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 20))

                    ' Figures already marked for deletion by track changes are not checked, so no
                    ' converter targets an object that is being removed.
                    If Check_RevsionInlineShape(inlineshp) = True Then
                        'TrackChangeがある場合は何にもしない
                    Else
                        ' Orientation comes from the first section of the figure's own range, so a
                        ' figure in a landscape section is measured against the landscape width.
                        Select Case inlineshp.Range.Sections.First.PageSetup.Orientation
                            Case Word.WdOrientation.wdOrientPortrait
                                If inlineshp.Width > width Then
                                    arrConverter.Add(New TF_Converter_Figure_Width(FigureWidth, inlineshp))
                                End If
                            Case Word.WdOrientation.wdOrientLandscape
                                If inlineshp.Width > landWidth Then
                                    arrConverter.Add(New TF_Converter_Figure_Width(FigureWidth, inlineshp))
                                End If
                        End Select

                        'キャンセルの判定
                        System.Windows.Forms.Application.DoEvents()
                        ' Cancel is set through pCancel; the DoEvents call just before it lets
                        ' pending window messages run so that a cancel request can arrive while
                        ' this loop is busy.
                        If Cancel = True Then
                            Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                        End If
                    End If
                Next
            End If
            'オートシェイプ
            If wdDoc.Shapes.Count <> 0 Then
                Dim count As Integer = 0
                Dim total As Integer = wdDoc.Shapes.Count
                ' Floating shapes use the 20–40 band; for 1 of 3 shapes, 1/3 × 20 + 20 rounds to
                ' 27.
                For Each shp As Word.Shape In wdDoc.Shapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                    count = count + 1

                    '進捗表示
                    WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 20 + 20))

                    If Check_RevsionShape(shp) = True Then
                        'TrackChangeがある場合は何にもしない
                    Else

                        ' Floating shapes take their orientation from the section that holds their
                        ' anchor paragraph.
                        Select Case shp.Anchor.Sections.First.PageSetup.Orientation
                            Case Word.WdOrientation.wdOrientPortrait
                                If shp.Width > width Then
                                    arrConverter.Add(New TF_Converter_Figure_Width(FigureWidth, shp))
                                End If
                            Case Word.WdOrientation.wdOrientLandscape
                                If shp.Width > landWidth Then
                                    arrConverter.Add(New TF_Converter_Figure_Width(FigureWidth, shp))
                                End If
                        End Select

                        'キャンセルの判定
                        System.Windows.Forms.Application.DoEvents()
                        If Cancel = True Then
                            Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                        End If
                    End If
                Next
            End If
        End If

        'Figureの配置チェック
        If Placement <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
            '文字列の折返し
            Select Case CheckParameter.Placement
                ' When the template wants inline figures, every floating shape that is not already
                ' wrapped inline is reported; other placement values produce no placement
                ' findings.
                Case Word.WdOLEPlacement.wdInLine
                    'オートシェイプ
                    Dim count As Integer = 0
                    ' This pass has no Count guard, but For Each over an empty collection never
                    ' runs its body, so count / total is never evaluated with a zero total.
                    Dim total As Integer = wdDoc.Shapes.Count
                    For Each shp As Word.Shape In wdDoc.Shapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                        count = count + 1

                        '進捗表示
                        WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 20 + 40))

                        If Check_RevsionShape(shp) = True Then
                            'TrackChangeがある場合は何にもしない
                        Else
                            ' With CheckPlacementAutoShape on, only embedded or linked OLE objects
                            ' and pictures are examined; all other shape types are skipped before
                            ' the cancel poll.
                            If CheckPlacementAutoShape Then
                                Select Case shp.Type
                                    Case Microsoft.Office.Core.MsoShapeType.msoEmbeddedOLEObject, Microsoft.Office.Core.MsoShapeType.msoLinkedOLEObject, Microsoft.Office.Core.MsoShapeType.msoPicture, Microsoft.Office.Core.MsoShapeType.msoLinkedPicture
                                    Case Else
                                        Continue For
                                End Select
                            End If
                            ' If reading the wrap type throws, the shape is skipped and is not
                            ' compared below.
                            Dim WrapType As Word.WdWrapType
                            Try
                                WrapType = shp.WrapFormat.Type
                            Catch ex As Exception
                                Continue For
                            End Try
                            If WrapType <> Word.WdWrapType.wdWrapInline Then
                                ' The template style and alignment are handed to the converter so
                                ' that it can apply them once the shape is inline.
                                arrConverter.Add(New TF_Converter_Figure_PlacementInLine(Placement, shp, CheckParameter.Style, CheckParameter.Alignment))
                            End If

                            'キャンセルの判定
                            System.Windows.Forms.Application.DoEvents()
                            If Cancel = True Then
                                Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                            End If
                        End If
                    Next
                ' When the template wants floating figures, every inline shape not under a
                ' deletion revision is reported, with no further test.
                Case Word.WdOLEPlacement.wdFloatOverText
                    'インラインシェイプ
                    Dim count As Integer = 0
                    Dim total As Integer = wdDoc.InlineShapes.Count
                    For Each inlineshp As Word.InlineShape In wdDoc.InlineShapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                        count = count + 1

                        '進捗表示
                        WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 30 + 40))

                        If Check_RevsionInlineShape(inlineshp) = True Then
                            'TrackChangeがある場合は何にもしない
                        Else
                            arrConverter.Add(New TF_Converter_Figure_PlacementFloatOverText(Placement, inlineshp))

                            'キャンセルの判定
                            System.Windows.Forms.Application.DoEvents()
                            If Cancel = True Then
                                Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                            End If
                        End If
                    Next
                    'オートシェイプ
                    count = 0
                    total = wdDoc.Shapes.Count
                    For Each shp As Word.Shape In wdDoc.Shapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                        count = count + 1
                        '進捗表示
                        WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 30 + 70))

                        If Check_RevsionShape(shp) = True Then
                            'TrackChangeがある場合は何にもしない
                        Else
                            If CheckPlacementAutoShape Then
                                Select Case shp.Type
                                    Case Microsoft.Office.Core.MsoShapeType.msoEmbeddedOLEObject, Microsoft.Office.Core.MsoShapeType.msoLinkedOLEObject, Microsoft.Office.Core.MsoShapeType.msoPicture, Microsoft.Office.Core.MsoShapeType.msoLinkedPicture
                                    Case Else
                                        Continue For
                                End Select
                            End If
                            ' Unlike the other loops, a failure to read the wrap type here does
                            ' not skip the shape: WrapType keeps the enum's zero default and the
                            ' comparison below uses that value.
                            Dim WrapType As Word.WdWrapType
                            Try
                                WrapType = shp.WrapFormat.Type
                            Catch ex As Exception
                            End Try
                            ' A floating shape whose wrap type reads as inline is reported for
                            ' conversion to floating placement.
                            If WrapType = Word.WdWrapType.wdWrapInline Then
                                arrConverter.Add(New TF_Converter_Figure_PlacementFloatOverText(Placement, shp))
                            End If

                            'キャンセルの判定
                            System.Windows.Forms.Application.DoEvents()
                            If Cancel = True Then
                                Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                            End If
                        End If
                    Next
            End Select
        End If

        'Figureのスタイルと配置のチェック
        'インラインオブジェクト
        If CheckParameter.Placement = Word.WdOLEPlacement.wdInLine Then
            Dim count As Integer = 0
            Dim total As Integer = wdDoc.InlineShapes.Count
            For Each inlineshp As Word.InlineShape In wdDoc.InlineShapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                count = count + 1

                '進捗表示
                WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 20 + 60))

                If Check_RevsionInlineShape(inlineshp) = True Then
                    'TrackChangeがある場合は何にもしない
                Else

                    'スタイルのチェック
                    If Style <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso (inlineshp.Range.Style.NameLocal.Equals(CheckParameter.Style) = False) Then
                        arrConverter.Add(New TF_Converter_Figure_Style(Style, inlineshp, CheckParameter.Style))
                    End If

                    '配置のチェック
                    If Alignment <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                        With inlineshp.Range.ParagraphFormat
                            Select Case CheckParameter.Alignment
                                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                                    ' Left and center alignment also require zero left and
                                    ' first-line indents in both character units and points. A
                                    ' centered paragraph with a 10 pt first-line indent is
                                    ' therefore still reported. Because `Or` does not
                                    ' short-circuit, every property is read.
                                    If .CharacterUnitLeftIndent <> 0 Or .LeftIndent <> 0 Or .CharacterUnitFirstLineIndent <> 0 Or .FirstLineIndent <> 0 Or .Alignment <> Word.WdParagraphAlignment.wdAlignParagraphLeft Then
                                        arrConverter.Add(New TF_Converter_Figure_Alignment(Alignment, inlineshp, CheckParameter.Alignment))
                                    End If
                                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                                    If .CharacterUnitLeftIndent <> 0 Or .LeftIndent <> 0 Or .CharacterUnitFirstLineIndent <> 0 Or .FirstLineIndent <> 0 Or .Alignment <> Word.WdParagraphAlignment.wdAlignParagraphCenter Then
                                        arrConverter.Add(New TF_Converter_Figure_Alignment(Alignment, inlineshp, CheckParameter.Alignment))
                                    End If
                                Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                                    ' Right alignment checks only the right indents and the
                                    ' alignment; left indents are ignored.
                                    If .CharacterUnitRightIndent <> 0 Or .RightIndent <> 0 Or .Alignment <> Word.WdParagraphAlignment.wdAlignParagraphRight Then
                                        arrConverter.Add(New TF_Converter_Figure_Alignment(Alignment, inlineshp, CheckParameter.Alignment))
                                    End If
                            End Select
                        End With
                    End If
                    'キャンセルの判定
                    System.Windows.Forms.Application.DoEvents()
                    If Cancel = True Then
                        Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                    End If
                End If
            Next


            count = 0
            total = wdDoc.Shapes.Count
            ' Only floating shapes whose wrap type reads as inline get the style and alignment
            ' checks; the other shapes are left to the placement pass.
            For Each shp As Word.Shape In wdDoc.Shapes 'オートシェイプを検索し，ヒットしたもの全てを変換
                count = count + 1

                '進捗表示
                WD_Common.Display_Management.ShowProgress(CInt(CSng(count / total) * 20 + 80))

                If Check_RevsionShape(shp) = True Then
                    'TrackChangeがある場合は何にもしない
                Else
                    If CheckPlacementAutoShape Then
                        Select Case shp.Type
                            Case Microsoft.Office.Core.MsoShapeType.msoEmbeddedOLEObject, Microsoft.Office.Core.MsoShapeType.msoLinkedOLEObject, Microsoft.Office.Core.MsoShapeType.msoPicture, Microsoft.Office.Core.MsoShapeType.msoLinkedPicture
                            Case Else
                                Continue For
                        End Select

                    End If
                    Dim WrapType As Word.WdWrapType
                    Try
                        WrapType = shp.WrapFormat.Type
                    Catch ex As Exception
                        ' Shapes whose wrap type cannot be read are skipped here, as in the
                        ' inline-mode placement pass.
                        Continue For
                    End Try
                    If WrapType = Word.WdWrapType.wdWrapInline Then


                        'スタイルのチェック
                        If Style <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck AndAlso (shp.Anchor.Style.NameLocal.Equals(CheckParameter.Style) = False) Then
                            arrConverter.Add(New TF_Converter_Figure_Style(Style, shp, CheckParameter.Style))
                        End If

                        '配置のチェック
                        If Alignment <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                            ' Floating shapes use the paragraph that holds their anchor, with the
                            ' same indent and alignment rules as the inline shapes above.
                            With shp.Anchor.ParagraphFormat
                                Select Case CheckParameter.Alignment
                                    Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Left
                                        If .CharacterUnitLeftIndent <> 0 Or .LeftIndent <> 0 Or .CharacterUnitFirstLineIndent <> 0 Or .FirstLineIndent <> 0 Or .Alignment <> Word.WdParagraphAlignment.wdAlignParagraphLeft Then
                                            arrConverter.Add(New TF_Converter_Figure_Alignment(Alignment, shp, CheckParameter.Alignment))
                                        End If
                                    Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Center
                                        If .CharacterUnitLeftIndent <> 0 Or .LeftIndent <> 0 Or .CharacterUnitFirstLineIndent <> 0 Or .FirstLineIndent <> 0 Or .Alignment <> Word.WdParagraphAlignment.wdAlignParagraphCenter Then
                                            arrConverter.Add(New TF_Converter_Figure_Alignment(Alignment, shp, CheckParameter.Alignment))
                                        End If
                                    Case TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment.Alignment_Right
                                        If .CharacterUnitRightIndent <> 0 Or .RightIndent <> 0 Or .Alignment <> Word.WdParagraphAlignment.wdAlignParagraphRight Then
                                            arrConverter.Add(New TF_Converter_Figure_Alignment(Alignment, shp, CheckParameter.Alignment))
                                        End If
                                End Select
                            End With
                        End If
                    End If
                    'キャンセルの判定
                    System.Windows.Forms.Application.DoEvents()
                    If Cancel = True Then
                        Throw New System.ApplicationException(My.Resources.AP_ErrorMessage.Canceled)
                    End If
                End If
            Next
        End If

        Return arrConverter
    End Function
#End Region

    ''' <summary>
    ''' Returns True when any deletion revision over the shape's anchor contains a shape anchored at
    ''' the same start position. Errors while reading a revision are swallowed and that revision is
    ''' ignored, so the answer falls back to False.
    ''' </summary>
    Private Function Check_RevsionShape(ByVal Shape As Word.Shape) As Boolean
        If Shape.Anchor.Revisions.Count > 0 Then
            For Each revItem As Word.Revision In Shape.Anchor.Revisions
                Try
                    If revItem.Type = Word.WdRevisionType.wdRevisionDelete Then
                        For Each checkShape As Word.Shape In revItem.Range.ShapeRange
                            If Shape.Anchor.Start = checkShape.Anchor.Start Then Return True
                        Next
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Matches inline shapes in deletion revisions by the start position of their ranges; it
    ''' returns False when the range has no revisions or none of them match.
    ''' </summary>
    Private Function Check_RevsionInlineShape(ByVal InlineShape As Word.InlineShape) As Boolean
        If InlineShape.Range.Revisions.Count > 0 Then
            For Each revItem As Word.Revision In InlineShape.Range.Revisions
                Try
                    If revItem.Type = Word.WdRevisionType.wdRevisionDelete Then
                        For Each checkShape As Word.InlineShape In revItem.Range.InlineShapes
                            If InlineShape.Range.Start = checkShape.Range.Start Then Return True
                        Next
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Write-only hook used to request cancellation; the flag it sets is polled after DoEvents in
    ''' every loop of Figure_Check.
    ''' </summary>
    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Cancel = value
        End Set
    End Property
    Dim Cancel As Boolean = False

#End Region

#Region "Property"
    ''' <summary>
    ''' MemberwiseClone copies references, so CheckParameter is replaced with its own CloneCopy to
    ''' keep the clone's settings from changing the original's. The other fields are value types or
    ''' references that are copied as they are.
    ''' </summary>
    Public Overloads Overrides Function CloneCopy() As iChecker
        Dim obj As TF_Checker_Figure = Me.Clone

        'Clone内に存在しないデータは個別にCloneCopyを追加
        obj.CheckParameter = obj.CheckParameter.CloneCopy

        Return obj
    End Function

    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

    ''チェック機能の名称
    Public Overrides ReadOnly Property CheckerName() As String
        Get
            CheckerName = My.Resources.AP_Message.During_Check_of_Figures
        End Get
    End Property

    ''' <summary>
    ''' SubCheckerArray(0) matches the single menu entry from SubCheckerNames. When it is False, the
    ''' placement, style and alignment checks are all switched off, while FigureWidth keeps its
    ''' level. The list must hold at least one item, or the indexer throws.
    ''' </summary>
    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        '設定データを既存顧客向けToolBar表示抑止
        If SubCheckerArray(0) = False Then
            Placement = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            Style = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            Alignment = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        End If
    End Sub

    ''' <summary>
    ''' それぞれのチェック機能が無効かどうかを返す
    ''' </summary>
    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            ' True as soon as any of Placement, Style or Alignment is set to a level other than
            ' NoCheck; FigureWidth is not consulted.
            If Placement <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If Style <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            If Alignment <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' サブチェック機能（ラジオボタンの名称）
    ''' </summary>
    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            ' Exactly one sub-checker entry, and it is the one indexed as 0 by DisabledSubChecker.
            Dim arrList As New List(Of TF_Checker.MenuItem)
            arrList.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.Figure_Placement, True))
            Return arrList
        End Get
    End Property

    ''不一致項目（タスクペイン表示用)
    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            ' At most one entry: the same guide message is returned whichever of the three levels
            ' is active, checked in the order Placement, Style, Alignment.
            Dim arrList As New List(Of String)
            If Placement <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrList.Add(My.Resources.AP_Message.TF_FigureSettingGuide)
                Return arrList
            End If
            If Style <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrList.Add(My.Resources.AP_Message.TF_FigureSettingGuide)
                Return arrList
            End If
            If Alignment <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                arrList.Add(My.Resources.AP_Message.TF_FigureSettingGuide)
                Return arrList
            End If
            Return arrList
        End Get
    End Property
#End Region

End Class

#Region "チェック結果変換基本機能クラス"

''' <summary>
''' Base for figure converters: holds the error level plus either an InlineShape or a Shape, and
''' reports the CheckType_Figure category.
''' </summary>
<Serializable()> _
Public MustInherit Class TF_Converter_Figure
    Inherits Converter_Core

#Region "共有変数"
    ''' <summary>
    ''' The Word objects are not serialized; bInlineShape and bShape, filled in Export, keep which
    ''' kind of object the converter held.
    ''' </summary>
    <NonSerialized()> Protected InlineShape As Word.InlineShape
    <NonSerialized()> Protected Shape As Word.Shape
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public bInlineShape As Boolean
    Public bShape As Boolean


    'チェックエラーの分類
    Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            pCheckType = TF_Checker.TF_Checker_CheckType.CheckType_Figure
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
        Get
            Return ErrorLevel
        End Get
    End Property

    ''' <summary>
    ''' Both flags read True in this base class; TF_Converter_Figure_Width overrides pInvalidConvert
    ''' to False.
    ''' </summary>
    Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "Function"
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Range is the location handed to Converter_Core: the figure's own range for inline shapes and
    ''' the anchor paragraph for floating shapes.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

    ''' <summary>
    ''' Records which object type was held before returning itself, because after serialization only
    ''' the Boolean flags survive.
    ''' </summary>
    Public Overrides Function Export() As Object
        MyBase.Export()
        If Not InlineShape Is Nothing Then
            bInlineShape = True
        End If
        If Not Shape Is Nothing Then
            bShape = True
        End If
        Return Me
    End Function
#End Region

End Class

''Figure幅を指定幅にそろえる
<Serializable()> _
Public Class TF_Converter_Figure_Width
    Inherits TF_Converter_Figure

#Region "Function"
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' An inline figure is located by its own range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal InlineShape As Word.InlineShape)
        MyBase.New(ErrorLevel, InlineShape.Range)
        Me.InlineShape = InlineShape
    End Sub
    ''' <summary>
    ''' A floating figure is located by its anchor range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Shape As Word.Shape)
        MyBase.New(ErrorLevel, Shape.Anchor)
        Me.Shape = Shape
    End Sub

    Public Overrides Sub FunctionExecuter()

    End Sub
#End Region

#Region "Property"
    Public Overrides ReadOnly Property pDetail() As String
        Get
            pDetail = My.Resources.AP_Message.Change_Figure_width
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            pMessage = My.Resources.AP_Message.TF_Guide_TF_Figure_Width
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base value of True.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Always reads False; assigned values are discarded.
    ''' </summary>
    Public Overrides Property InvalidRestore() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
#End Region

End Class

''インラインに配置
<Serializable()> _
Public Class TF_Converter_Figure_PlacementInLine
    Inherits TF_Converter_Figure

#Region "共有変数"
    ''' <summary>
    ''' Target paragraph style name and alignment, applied after the shape becomes inline.
    ''' </summary>
    Public Style As String
    Public Alignment As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment
#End Region

#Region "Function"
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Takes only floating shapes, since FunctionExecuter calls ConvertToInlineShape on Shape.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Shape As Word.Shape, ByVal Style As String, ByVal Alignment As TF_InsertPasteChart.PasteSpecial_Setting.PasteSpecial_Alignment)
        MyBase.New(ErrorLevel, Shape.Anchor)
        Me.Shape = Shape
        Me.Style = Style
        Me.Alignment = Alignment
    End Sub

    ''' <summary>
    ''' Puts the floating shape in line with the text, as in TF_Converter_Figure_PlacementFloatOverText,
    ''' then gives its paragraph the template's style (when one is set) and alignment.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' Revision tracking is turned off around the conversion and restored in Finally, so the
        ' user's tracking setting comes back even when ConvertToInlineShape fails. A failure is
        ' rethrown as a new exception carrying only the resource message.
        Dim Rev As New WD_Common.Revision_Management
        Try
            Rev.RevOff()
            InlineShape = Shape.ConvertToInlineShape()
        Catch ex As Exception
            Throw New Exception(My.Resources.AP_ErrorMessage.String96)
        Finally
            Rev.RevRestore()
        End Try
        ' In Visual Basic, a Nothing string compares equal to "", so both an empty and an unset
        ' style leave the paragraph style untouched.
        If Style <> "" Then InlineShape.Range.Style = Style
        ' The alignment rules are reused by running a TF_Converter_Figure_Alignment built for the
        ' new inline shape with the same error level.
        Call New TF_Converter_Figure_Alignment(pErrorLevel, InlineShape, Alignment).FunctionExecuter()
    End Sub
#End Region

#Region "Property"
    Public Overrides ReadOnly Property pDetail() As String
        Get
            pDetail = My.Resources.AP_Message.Place_Figures_in_the_InLine
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            pMessage = My.Resources.AP_Message.TF_Guide_Place_Figure_in_InLine
        End Get
    End Property

    Public Overrides Property InvalidRestore() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
#End Region

End Class

#End Region
