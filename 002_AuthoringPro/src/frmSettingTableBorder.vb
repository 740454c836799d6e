''' <summary>
''' Lets the user choose Word table border line styles, colors and widths from three list boxes,
''' which the constructor fills with display strings for every value of the WdLineStyle, WdColor and
''' WdLineWidth enumerations. The three properties turn selections into enum lists and back through
''' WD_Common, so reading and writing only agree while those to-string and from-string conversions
''' mirror each other.
''' </summary>
Public Class frmSettingTableBorder
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For Each enumValue As Object In [Enum].GetValues(GetType(Microsoft.Office.Interop.Word.WdLineStyle))
            ' The list holds display strings, not enum values, so every later read or write must
            ' go through the matching WD_Common conversion.
            lstLineStyle.Items.Add(WD_Common.WdLineStyleToString(enumValue))
        Next
        For Each enumValue As Object In [Enum].GetValues(GetType(Microsoft.Office.Interop.Word.WdColor))
            lstLineColor.Items.Add(WD_Common.wdColorToString(enumValue))
        Next
        For Each enumValue As Object In [Enum].GetValues(GetType(Microsoft.Office.Interop.Word.WdLineWidth))
            lstLineWidth.Items.Add(WD_Common.WdLineWidthToString(enumValue))
        Next
    End Sub

    Public Property AcceptTableBorderStyle() As List(Of Microsoft.Office.Interop.Word.WdLineStyle)
        Get
            Dim LineStyle As New List(Of Microsoft.Office.Interop.Word.WdLineStyle)
            ' A new list is built on each read from whatever is selected now, and an empty
            ' selection gives an empty list.
            For Each LineStyleName As String In Me.lstLineStyle.SelectedItems
                LineStyle.Add(WD_Common.StringToWdLineStyle(LineStyleName))
            Next
            Return LineStyle
        End Get
        Set(ByVal value As List(Of Microsoft.Office.Interop.Word.WdLineStyle))
            ' Selections are only added, never cleared first, so an assignment merges with what is
            ' already selected.
            For Each Item As Microsoft.Office.Interop.Word.WdLineStyle In value
                Me.lstLineStyle.SelectedItems.Add(WD_Common.WdLineStyleToString(Item))
            Next
        End Set
    End Property

    Public Property AcceptTableBorderColor() As List(Of Microsoft.Office.Interop.Word.WdColor)
        Get
            Dim wdColor As New List(Of Microsoft.Office.Interop.Word.WdColor)
            For Each wdColorName As String In Me.lstLineColor.SelectedItems
                wdColor.Add(WD_Common.StringTowdColor(wdColorName))
            Next
            Return wdColor
        End Get
        Set(ByVal value As List(Of Microsoft.Office.Interop.Word.WdColor))
            ' Each color is selected by the same string the constructor added for it.
            For Each Item As Microsoft.Office.Interop.Word.WdColor In value
                Me.lstLineColor.SelectedItems.Add(WD_Common.wdColorToString(Item))
            Next
        End Set
    End Property

    Public Property AcceptTableBorderWidth() As List(Of Microsoft.Office.Interop.Word.WdLineWidth)
        Get
            Dim LineWidth As New List(Of Microsoft.Office.Interop.Word.WdLineWidth)
            ' The loop variable holds a width name despite its name.
            For Each wdColorName As String In Me.lstLineWidth.SelectedItems
                LineWidth.Add(WD_Common.StringToWdLineWidth(wdColorName))
            Next
            Return LineWidth
        End Get
        Set(ByVal value As List(Of Microsoft.Office.Interop.Word.WdLineWidth))
            For Each Item As Microsoft.Office.Interop.Word.WdLineWidth In value
                ' Assigning an empty list leaves the current width selection as it is.
                Me.lstLineWidth.SelectedItems.Add(WD_Common.WdLineWidthToString(Item))
            Next
        End Set
    End Property
End Class
