' Holds the settings for a caption-aware chart command and opens that command as a custom panel.
' Type picks either ucPasteChart or ucInsertChart, and the nested setting objects are assigned to
' that panel's properties. Caption options live in sInsertTitle and paste-special options in
' sPasteSpecial. Insert options live in sInsertFigure and sInsertTable, with InsertType choosing
' which apply. While the ribbon is visible, Check_Parameter rejects empty selection lists the
' panel needs, and Change_TemplateSetting drops style and table gallery names missing from the
' given style list or the attached template.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

<Serializable()> Public Class TF_InsertPasteChart
    Inherits TF_Core

    Public Enum InsertPasteChartType
        InsertPasteChartType_Insert
        InsertPasteChartType_Paste
    End Enum
    ''' <summary>
    ''' Caption options: whether to insert a caption, above or below, and which caption styles may
    ''' be chosen. Of the Enabled flags, only fInsert is read in this class, in Check_Parameter.
    ''' </summary>
    <Serializable()> Public Class InsertTitle_Setting
        Public Enum InsertTitle_Position
            Position_Top
            Position_Bottom
        End Enum
        <Serializable()> Public Class InsertTitle_Enabled
            Public fInsert As Boolean
            Public fPosition As Boolean
            Public fSelectChartStyle As Boolean
        End Class

        Public Insert As Boolean
        Public Position As InsertTitle_Position
        ''' <summary>
        ''' Caption styles offered; entries whose StyleName is not in the template's style list are
        ''' removed by Change_TemplateSetting.
        ''' </summary>
        Public SelectChartStyle As New List(Of TF_ChartStyle)

        Public Enabled As New InsertTitle_Enabled
    End Class
    ''' <summary>
    ''' Paste-special options: paste formats offered, OLE placement, link, style and alignment, plus
    ''' one Enabled flag per option.
    ''' </summary>
    <Serializable()> Public Class PasteSpecial_Setting
        Implements ICloneable

        Enum PasteSpecial_PasteType
            Paste_OfficeObject
            Paste_RichText
            Paste_Text
            Paste_WindowsMetaFile
            Paste_EnhancedMetaFile
            Paste_HTML
            Paste_UnicodeText
            Paste_Bitmap
            Paste_GIF
            Paste_PNG
            Paste_JPEG
            Paste_OfficeGraphic
        End Enum
        Enum PasteSpecial_Alignment
            Alignment_Left
            Alignment_Center
            Alignment_Right
            Alignment_None
        End Enum
        <Serializable()> Public Class PasteSpecial_Enabled
            Public fSelectPasteType As Boolean
            Public fPlacement As Boolean
            Public fLink As Boolean
            Public fStyle As Boolean
            Public fAlignment As Boolean
        End Class

        ''' <summary>
        ''' Maps each paste type to its display text from resources. Get_PasteType is the inverse,
        ''' so both must keep the same pairing; a value outside the enum returns an empty string.
        ''' </summary>
        Public Shared Function Get_PasteTypeName(ByVal PasteType As PasteSpecial_PasteType) As String
            Select Case PasteType
                Case PasteSpecial_PasteType.Paste_OfficeObject
                    Return My.Resources.AP_Message.String363
                Case PasteSpecial_PasteType.Paste_RichText
                    Return My.Resources.AP_Message.String364
                Case PasteSpecial_PasteType.Paste_Text
                    Return My.Resources.AP_Message.String365
                Case PasteSpecial_PasteType.Paste_WindowsMetaFile
                    Return My.Resources.AP_Message.String366
                Case PasteSpecial_PasteType.Paste_EnhancedMetaFile
                    Return My.Resources.AP_Message.String367
                Case PasteSpecial_PasteType.Paste_HTML
                    Return My.Resources.AP_Message.String368
                Case PasteSpecial_PasteType.Paste_UnicodeText
                    Return My.Resources.AP_Message.String369
                Case PasteSpecial_PasteType.Paste_Bitmap
                    Return My.Resources.AP_Message.String370
                Case PasteSpecial_PasteType.Paste_GIF
                    Return My.Resources.AP_Message.String371
                Case PasteSpecial_PasteType.Paste_PNG
                    Return My.Resources.AP_Message.String372
                Case PasteSpecial_PasteType.Paste_JPEG
                    Return My.Resources.AP_Message.String373
                Case PasteSpecial_PasteType.Paste_OfficeGraphic
                    Return My.Resources.AP_Message.String374
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Case expressions are resource strings compared in order, so the first equal entry wins.
        ''' A name that matches none falls off the end and returns the enum default,
        ''' Paste_OfficeObject.
        ''' </summary>
        Public Shared Function Get_PasteType(ByVal PasteTypeName As String) As PasteSpecial_PasteType
            Select Case PasteTypeName
                Case My.Resources.AP_Message.String363
                    Return PasteSpecial_PasteType.Paste_OfficeObject
                Case My.Resources.AP_Message.String364
                    Return PasteSpecial_PasteType.Paste_RichText
                Case My.Resources.AP_Message.String365
                    Return PasteSpecial_PasteType.Paste_Text
                Case My.Resources.AP_Message.String366
                    Return PasteSpecial_PasteType.Paste_WindowsMetaFile
                Case My.Resources.AP_Message.String367
                    Return PasteSpecial_PasteType.Paste_EnhancedMetaFile
                Case My.Resources.AP_Message.String368
                    Return PasteSpecial_PasteType.Paste_HTML
                Case My.Resources.AP_Message.String369
                    Return PasteSpecial_PasteType.Paste_UnicodeText
                Case My.Resources.AP_Message.String370
                    Return PasteSpecial_PasteType.Paste_Bitmap
                Case My.Resources.AP_Message.String371
                    Return PasteSpecial_PasteType.Paste_GIF
                Case My.Resources.AP_Message.String372
                    Return PasteSpecial_PasteType.Paste_PNG
                Case My.Resources.AP_Message.String373
                    Return PasteSpecial_PasteType.Paste_JPEG
                Case My.Resources.AP_Message.String374
                    Return PasteSpecial_PasteType.Paste_OfficeGraphic
            End Select
        End Function

        ''' <summary>
        ''' Paste types offered; Check_Parameter requires at least one for the paste command.
        ''' </summary>
        Public SelectPasteType As New List(Of PasteSpecial_PasteType)
        Public Placement As Microsoft.Office.Interop.Word.WdOLEPlacement
        Public Link As Boolean
        ''' <summary>
        ''' Change_TemplateSetting resets this to an empty string when the style is missing from the
        ''' template's list, and leaves Nothing as it is.
        ''' </summary>
        Public Style As String
        Public Alignment As PasteSpecial_Alignment

        Public Enabled As New PasteSpecial_Enabled

        ''' <summary>
        ''' Typed wrapper over Clone.
        ''' </summary>
        Public Function CloneCopy() As PasteSpecial_Setting
            Return CType(Clone(), PasteSpecial_Setting)
        End Function

        ''' <summary>
        ''' MemberwiseClone is shallow: the copy shares the SelectPasteType list and the Enabled
        ''' object with the original, so changing either affects both.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return MemberwiseClone()
        End Function

    End Class
    ''' <summary>
    ''' Reuses every paste-special field for figure insertion; Change_TemplateSetting checks its
    ''' Style the same way as the one in sPasteSpecial.
    ''' </summary>
    <Serializable()> Public Class InsertFigure_Setting
        Inherits PasteSpecial_Setting
    End Class
    ''' <summary>
    ''' Table insertion options: names of table building blocks offered. Change_TemplateSetting
    ''' keeps only names found in the attached template, and Check_Parameter requires at least one
    ''' when tables can be inserted.
    ''' </summary>
    <Serializable()> Public Class InsertTable_Setting
        <Serializable()> Public Class InsertTable_Enabled
            Public fSelectGallaryName As Boolean
        End Class

        Public SelectGallaryName As New List(Of String)

        Public Enabled As New InsertTable_Enabled
    End Class

    Public Type As InsertPasteChartType
    Public sInsertTitle As New InsertTitle_Setting
    Public sPasteSpecial As New PasteSpecial_Setting
    ''' <summary>
    ''' Decides which insert options apply; both Table and All require at least one gallery name.
    ''' </summary>
    Public InsertType As InsertPssteChart_InsertType

    Public Enum InsertPssteChart_InsertType
        InsertType_Figure
        InsertType_Table
        InsertType_All
    End Enum
    Public sInsertFigure As New InsertFigure_Setting
    Public sInsertTable As New InsertTable_Setting

#Region "FunctionExecuter"
    Public Overrides Sub FunctionExecuter()
        Select Case Type
            Case InsertPasteChartType.InsertPasteChartType_Paste : Executer_PasteChart()
            Case InsertPasteChartType.InsertPasteChartType_Insert : Executer_InsertChart()
        End Select
    End Sub

    ''' <summary>
    ''' Uses the ribbon button name as panel title, falling back to a resource string when it is
    ''' empty. A new ucPasteChart is built and registered only when Visible_CustomPanel returns
    ''' False for that title.
    ''' </summary>
    Private Sub Executer_PasteChart()
        Dim Title As String = Get_RibbonButtonName()
        If Title = "" Then Title = My.Resources.AP_Message.String375

        Dim dis As New Display_Management()
        If dis.Visible_CustomPanel(Title) = False Then
            Dim PasteChart As New ucPasteChart()
            With PasteChart
                .sInsertTitle = sInsertTitle
                .sPasteSpecial = sPasteSpecial
            End With

            dis.Set_CustomPanel(PasteChart, Title)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the paste panel, but the title is also passed to the ucInsertChart constructor,
    ''' and the figure, table and insert-type settings go with the caption settings.
    ''' </summary>
    Private Sub Executer_InsertChart()
        Dim Title As String = Get_RibbonButtonName()
        If Title = "" Then Title = My.Resources.AP_Message.String376

        Dim dis As New Display_Management()
        If dis.Visible_CustomPanel(Title) = False Then
            Dim InsertChart As New ucInsertChart(Title)
            With InsertChart
                .sInsertTitle = sInsertTitle
                .InsertType = InsertType
                .sInsertFigure = sInsertFigure
                .sInsertTable = sInsertTable
            End With

            dis.Set_CustomPanel(InsertChart, Title)
        End If
    End Sub
#End Region

#Region "Check_Parameter"
    ''' <summary>
    ''' Runs only while Ribbon.Visible is true. The empty first branch accepts an empty caption
    ''' style list only when Insert and fInsert are both False; otherwise at least one caption style
    ''' is required. After that, insert with Table or All needs a gallery name, and paste needs a
    ''' paste type.
    ''' </summary>
    Public Sub Check_Parameter()
        If Ribbon.Visible Then
            If sInsertTitle.Insert = False And sInsertTitle.Enabled.fInsert = False Then
            ElseIf sInsertTitle.SelectChartStyle.Count = 0 Then
                Throw New Exception(My.Resources.AP_ErrorMessage.String58)
            End If

            Select Case Type
                Case InsertPasteChartType.InsertPasteChartType_Insert
                    If InsertType = InsertPssteChart_InsertType.InsertType_Table Or InsertType = InsertPssteChart_InsertType.InsertType_All Then
                        If sInsertTable.SelectGallaryName.Count = 0 Then
                            Throw New Exception(My.Resources.AP_ErrorMessage.String59)
                        End If
                    End If
                Case InsertPasteChartType.InsertPasteChartType_Paste
                    If sPasteSpecial.SelectPasteType.Count = 0 Then
                        Throw New Exception(My.Resources.AP_ErrorMessage.String60)
                    End If
            End Select
        End If
    End Sub
#End Region

#Region "Change_TemplateSetting"
    ''' <summary>
    ''' Brings the stored names in line with the Styles list using case-sensitive String.Equals, and
    ''' does nothing while the ribbon is hidden.
    ''' </summary>
    Public Sub Change_TemplateSetting(ByVal Styles As List(Of String))
        If Ribbon.Visible Then
            Dim Exist As Boolean = False

            'Title
            'Caption style
            For Index As Integer = sInsertTitle.SelectChartStyle.Count - 1 To 0 Step -1
                ' Walking indexes from the end lets RemoveAt drop entries without skipping any not
                ' yet checked. For styles A, B, C and a Styles list of A and C, index 2 keeps C,
                ' index 1 removes B and index 0 keeps A. Entries whose StyleName is Nothing never
                ' match and are removed.
                Exist = False
                For Each StyleName As String In Styles
                    If IsNothing(sInsertTitle.SelectChartStyle(Index).StyleName) = False AndAlso sInsertTitle.SelectChartStyle(Index).StyleName.Equals(StyleName) Then
                        Exist = True

                        Exit For
                    End If
                Next
                If Exist = False Then
                    sInsertTitle.SelectChartStyle.RemoveAt(Index)
                End If
            Next

            'Insert Paste Chart
            'Paste style
            Exist = False
            ' A name missing from Styles becomes an empty string; a Nothing Style is skipped
            ' entirely.
            If IsNothing(sPasteSpecial.Style) = False Then
                For Each StyleName As String In Styles
                    If sPasteSpecial.Style.Equals(StyleName) Then
                        Exist = True

                        Exit For
                    End If
                Next
                If Exist = False Then
                    sPasteSpecial.Style = ""
                End If
            End If

            'Insert Figure style
            Exist = False
            ' The same rule applies to the figure insert style.
            If IsNothing(sInsertFigure.Style) = False Then
                For Each StyleName As String In Styles
                    If sInsertFigure.Style.Equals(StyleName) Then
                        Exist = True

                        Exit For
                    End If
                Next
                If Exist = False Then
                    sInsertFigure.Style = ""
                End If
            End If

            'Auto text
            'Table
            Dim GallaryName As New List(Of String)
            ' Gathers every table building-block name from all categories of the attached
            ' template, walking the 1-based collections.
            With CType(wdApp.ActiveDocument.AttachedTemplate.BuildingBlockTypes(Word.WdBuildingBlockTypes.wdTypeTables), Word.BuildingBlockType)
                For Category As Integer = 1 To .Categories.Count
                    With .Categories.Item(Category).BuildingBlocks
                        For Gallary As Integer = 1 To .Count
                            GallaryName.Add(.Item(Gallary).Name)
                        Next
                    End With
                Next
            End With

            ' The same backward removal: gallery names that are absent from the template, or are
            ' Nothing, are dropped from the selection.
            For Index As Integer = sInsertTable.SelectGallaryName.Count - 1 To 0 Step -1
                Exist = False
                For Each GallaryName_Constant As String In GallaryName
                    If IsNothing(sInsertTable.SelectGallaryName(Index)) = False AndAlso sInsertTable.SelectGallaryName(Index).Equals(GallaryName_Constant) Then
                        Exist = True

                        Exit For
                    End If
                Next
                If Exist = False Then
                    sInsertTable.SelectGallaryName.RemoveAt(Index)
                End If
            Next
        End If
    End Sub
#End Region
End Class
