' Shows a read-only style list of parameter errors in a grid. Assigning Items rebuilds the grid
' with one row per TF_ParameterError, in list order, with columns for function name, row number
' and detail.
Imports System.Drawing
Imports System.Windows.Forms

Public Class ucParameterError

#Region "定数"
    ''' <summary>
    ''' 列名
    ''' </summary>
    Private Enum ColumnName
        ''' <summary>
        ''' The enum values are the grid's cell indices, so their order must match the column order
        ''' set up by InitializeComponent.
        ''' </summary>
        ErrorFunctionName = 0
        ErrorRow = 1
        ErrorDetail = 2
    End Enum

#End Region

#Region "データ保持クラスの定義"
    ''' <summary>
    ''' Holds one error entry as plain public fields. The constructor only copies its three
    ''' arguments.
    ''' </summary>
    Public Class TF_ParameterError
        '機能名称
        Public ErrorFunctionName As String
        Public ErrorRow As Integer
        ''' <summary>
        ''' 詳細
        ''' </summary>
        Public ErrorDetail As String

#Region "コンストラクタ"
        Public Sub New(ByVal ErrorFunctionName As String,
                       ByVal ErrorRow As Integer,
                       ByVal ErrorDetail As String)
            Me.ErrorFunctionName = ErrorFunctionName
            Me.ErrorRow = ErrorRow
            Me.ErrorDetail = ErrorDetail
        End Sub
#End Region
    End Class
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Backing list for Items. The getter returns this same list instance.
    ''' </summary>
    Private pItems As List(Of TF_ParameterError)
    ''' <summary>
    '''nothing禁止
    ''' </summary>
    Public Property Items() As List(Of TF_ParameterError)
        Get
            Return pItems
        End Get
        Set(ByVal value As List(Of TF_ParameterError))
            ' Rows are cleared before the new list is shown; Nothing fails at the For Each.
            pItems = value
            EditorDataGridView.Rows.Clear()
            Dim i As Integer
            For Each item As TF_ParameterError In pItems
                i = EditorDataGridView.Rows.Add()

                With EditorDataGridView.Rows(i)
                    .Cells(ColumnName.ErrorFunctionName).Value = item.ErrorFunctionName
                    ' The row number is written as text, so the grid shows its decimal digits
                    ' rather than a numeric cell value.
                    .Cells(ColumnName.ErrorRow).Value = item.ErrorRow.ToString()
                    .Cells(ColumnName.ErrorDetail).Value = item.ErrorDetail

                End With

            Next

        End Set
    End Property
#End Region

#Region "コンストラクタ"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
#End Region

End Class
