''' <summary>
''' Edits how a figure or table heading is built: leading text, the kind of number, the heading
''' style the number follows, the separator and the trailing text.
''' </summary>
Public Class frmCreateChartHeadingEditor

    ''' <summary>
    ''' HeadingStyle gives the heading styles a number can follow, by style name.
    ''' </summary>
    Public Sub New(ByVal HeadingStyle As List(Of TF_Style))
        InitializeComponent()
        For Each Style As TF_Style In HeadingStyle
            If Style.StyleName <> "" AndAlso Not cmbBaseHeadingStyle.Items.Contains(Style.StyleName) Then cmbBaseHeadingStyle.Items.Add(Style.StyleName)
        Next
        ' Item n is number type n, each shown by the setting's own text.
        Dim NumberType As New TF_ChartStyle.ChartStyleSetting
        For Each Value As TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType In [Enum].GetValues(GetType(TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType))
            NumberType.CreateChartHeadingNumberType = Value
            cmbCreateChartHeadingNumberType.Items.Add(NumberType.CreateChartHeadingNumberTypeToString)
        Next
    End Sub

    ''' <summary>
    ''' The getter returns a new setting, so the one given is never changed.
    ''' </summary>
    Public Property sChartStyle() As TF_ChartStyle.ChartStyleSetting
        Get
            Dim Setting As New TF_ChartStyle.ChartStyleSetting
            With Setting
                .FirstText = txtFirstText.Text
                .CreateChartHeadingNumberType = CType(cmbCreateChartHeadingNumberType.SelectedIndex, TF_ChartStyle.ChartStyle_CreateChartHeadingNumberType)
                .BaseHeadingStyle = cmbBaseHeadingStyle.Text
                .SeparateSymbol = txtSeparateSymbol.Text
                .LastText = txtLastText.Text
            End With
            Return Setting
        End Get
        Set(ByVal value As TF_ChartStyle.ChartStyleSetting)
            With value
                txtFirstText.Text = .FirstText
                cmbCreateChartHeadingNumberType.SelectedIndex = CInt(.CreateChartHeadingNumberType)
                cmbBaseHeadingStyle.Text = .BaseHeadingStyle
                txtSeparateSymbol.Text = .SeparateSymbol
                txtLastText.Text = .LastText
            End With
        End Set
    End Property
End Class
