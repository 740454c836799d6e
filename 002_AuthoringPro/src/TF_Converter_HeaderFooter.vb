''' <summary>
''' Wordファイル ヘッダー・フッター 用　Converter基底クラス
''' </summary>
<Serializable()> Public MustInherit Class TF_Converter_HeaderFooter
    Inherits Converter_Core

    ''' <summary>
    ''' The error level of the sub-check that produced this result, handed over by the checker when
    ''' the result is created.
    ''' </summary>
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel

    ''' <summary>
    ''' Executing a header or footer result makes no change to the document.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

    End Sub

    ''' <summary>
    ''' チェックタイプ:ヘッダー・フッター 設定
    ''' </summary>
    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            ' Every header and footer result reports the same check type, whichever subclass
            ' created it.
            Return TF_Checker.TF_Checker_CheckType.CheckType_HeaderFooter
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            Me.ErrorLevel = value
        End Set
    End Property
    ''' <summary>
    ''' No subclass shown here overrides pInvalidConvert or pInvalidFind, so these two values hold
    ''' for every header and footer result.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Leaves ErrorLevel at its default and gives the base no range.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        ' The range goes to the base class, and the Find overrides below read it back as Me.Range.
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub

End Class

''' <summary>
''' ヘッダー・フッター ヘッダー内容
''' </summary>
<Serializable()> Public Class TF_Converter_HeaderFooter_HeaderContents
    Inherits TF_Converter_HeaderFooter
    ''' <summary>
    ''' The one-based Word section index of the reported section, which Find uses to move the
    ''' selection there.
    ''' </summary>
    Public SelectionSectionIndex As Integer
    ''' <summary>
    ''' Copied from the checker so that pDetail can choose the text that matches how the comparison
    ''' was run.
    ''' </summary>
    Public UnCheck_DiffOrientation_HeaderContentsCheck As Boolean

    ''' <summary>
    ''' 検索・表示
    ''' </summary>
    Public Overrides Sub Find()
        ' Switches the view to print layout before seeking the header, but only after the user
        ' agrees. Cancel aborts with an ApplicationException.
        If wdApp.ActiveWindow.ActivePane.View.Type <> Microsoft.Office.Interop.Word.WdViewType.wdPrintView Then
            Dim wdMRet As MsgBoxResult = MsgBox(My.Resources.AP_Message.String277, MsgBoxStyle.OkCancel)
            If wdMRet = MsgBoxResult.Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String31)
            wdApp.ActiveWindow.ActivePane.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
        End If

        ' Without a range, only the view switch happens.
        If IsNothing(Me.Range) = True Then Exit Sub

        Try
            ' Moves the selection to the reported section only when it is not already there. The
            ' current-page header opened next then belongs to that section.
            If wdApp.Selection.Sections.First.Index <> Me.SelectionSectionIndex Then
                wdApp.Selection.GoTo(Microsoft.Office.Interop.Word.WdGoToItem.wdGoToSection, Microsoft.Office.Interop.Word.WdGoToDirection.wdGoToAbsolute, Me.SelectionSectionIndex)
            End If
            wdApp.ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageHeader
        Catch ex As Exception
            ' Navigation failures and selection failures are wrapped in different messages, so the
            ' caller can tell which stage failed.
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String32)
        End Try

        Try
            ' Selects the header range itself and scrolls it into view.
            Me.Range.Select()
            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
        Catch ex As Exception
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String33)
        End Try

    End Sub

    ''' <summary>
    ''' チェック結果表示文字設定：詳細情報
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Uses a different detail text when sections of a different orientation were left out
            ' of the comparison.
            If UnCheck_DiffOrientation_HeaderContentsCheck = True Then
                Return My.Resources.AP_Message.String1469
            Else
                Return My.Resources.AP_Message.String1468
            End If
        End Get
    End Property

    ''' <summary>
    ''' チェック結果表示文字設定：メッセージ
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1467
        End Get
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores the reported section index and the orientation option alongside the level and range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal SelectionSectionIndex As Integer, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal UnCheck_DiffOrientation_HeaderContentsCheck As Boolean)
        MyBase.New(ErrorLevel, Range)
        Me.SelectionSectionIndex = SelectionSectionIndex
        Me.UnCheck_DiffOrientation_HeaderContentsCheck = UnCheck_DiffOrientation_HeaderContentsCheck
    End Sub
End Class

''' <summary>
''' ヘッダー・フッター ヘッダー有無
''' </summary>
<Serializable()> Public Class TF_Converter_HeaderFooter_ExistsHeader
    Inherits TF_Converter_HeaderFooter

    ''' <summary>
    ''' Defines no Find of its own, so locating this result follows the base behaviour.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String1472
        End Get
    End Property

    ''' <summary>
    ''' チェック結果表示文字設定：メッセージ
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1471
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Microsoft.Office.Interop.Word.Range)
        MyBase.New(ErrorLevel, Range)
    End Sub
End Class

''' <summary>
''' ヘッダー・フッター フッター内容
''' </summary>
<Serializable()> Public Class TF_Converter_HeaderFooter_FooterContents
    Inherits TF_Converter_HeaderFooter
    Public SelectionSectionIndex As Integer
    Public UnCheck_DiffOrientation_FooterContentsCheck As Boolean

    ''' <summary>
    ''' Same steps as the header Find, except that the footer is opened with
    ''' wdSeekCurrentPageFooter.
    ''' </summary>
    Public Overrides Sub Find()
        If wdApp.ActiveWindow.ActivePane.View.Type <> Microsoft.Office.Interop.Word.WdViewType.wdPrintView Then
            Dim wdMRet As MsgBoxResult = MsgBox(My.Resources.AP_Message.String277, MsgBoxStyle.OkCancel)
            If wdMRet = MsgBoxResult.Cancel Then Throw New ApplicationException(My.Resources.AP_ErrorMessage.String31)
            wdApp.ActiveWindow.ActivePane.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
        End If

        If IsNothing(Me.Range) = True Then Exit Sub

        Try
            If wdApp.Selection.Sections.First.Index <> Me.SelectionSectionIndex Then
                wdApp.Selection.GoTo(Microsoft.Office.Interop.Word.WdGoToItem.wdGoToSection, Microsoft.Office.Interop.Word.WdGoToDirection.wdGoToAbsolute, Me.SelectionSectionIndex)
            End If
            wdApp.ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageFooter
        Catch ex As Exception
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String32)
        End Try

        Try
            Me.Range.Select()
            wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
        Catch ex As Exception
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String33)
        End Try

    End Sub

    ''' <summary>
    ''' チェック結果表示文字設定：詳細情報
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Uses a different detail text when sections of a different orientation were left out
            ' of the footer comparison.
            If UnCheck_DiffOrientation_FooterContentsCheck = True Then
                Return My.Resources.AP_Message.String1475
            Else
                Return My.Resources.AP_Message.String1474
            End If
        End Get
    End Property

    ''' <summary>
    ''' チェック結果表示文字設定：メッセージ
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String1473
        End Get
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores the reported section index and the footer orientation option alongside the level and
    ''' range.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal SelectionSectionIndex As Integer, ByVal Range As Microsoft.Office.Interop.Word.Range, ByVal UnCheck_DiffOrientation_FooterContentsCheck As Boolean)
        MyBase.New(ErrorLevel, Range)
        Me.SelectionSectionIndex = SelectionSectionIndex
        Me.UnCheck_DiffOrientation_FooterContentsCheck = UnCheck_DiffOrientation_FooterContentsCheck
    End Sub
End Class
