' Holds a Word field as a special-font finding. When executed, it selects the field and calls
' PhoneticGuide with an empty string on the selected range. The field is not serialized. Export
' saves its index, and Import fetches it again from the active document's Fields collection. Find
' runs the base search and then selects the field. pInvalidConvert is always True.
Imports Microsoft.Office.Interop

<Serializable()> _
Public Class TF_Converter_SpecialFont_PhoneticGuide
    Inherits TF_Converter_SpecialFont

    ''' <summary>
    ''' Live field reference; rebuilt from FieldIndex by Import after deserialization.
    ''' </summary>
    <NonSerialized()>
    Private Value As Word.Field
    ''' <summary>
    ''' Index into the active document's Fields collection; written by Export and read by Import.
    ''' </summary>
    Public FieldIndex As Integer

#Region "Serializable"
    Public Overrides Sub Find()
        MyBase.Find()
        ' Selecting the field after the base Find shows the whole field to the user.
        Value.Select()
    End Sub

    Public Overrides Sub FunctionExecuter()
        Try
            ' The field must be the current selection, because the call below works on
            ' WD_Common.wdApp.Selection.Range rather than on the field's own range.
            Value.Select()
            ' Any exception from selecting or from this call is caught and dropped, so
            ' FunctionExecuter returns normally even when Word refuses the edit.
            WD_Common.wdApp.Selection.Range.PhoneticGuide("")
        Catch ex As Exception
            'Exception: 
            '有一個意外的錯誤，因此不能完成您所要求的動作。 請試著縮小要編輯的範圍，然後重試一次。
        End Try
    End Sub

    Public Overrides Function Export() As Object
        Export = MyBase.Export()
        ' Captured while Value is still live, so that Import can find the field again.
        FieldIndex = Value.Index
        Return Me
    End Function

    Public Overrides Sub Import()
        MyBase.Import()
        ' Lookup by index, so the field order in the active document must not change between
        ' Export and Import.
        Value = WD_Common.wdApp.ActiveDocument.Fields.Item(FieldIndex)
    End Sub
#End Region

#Region "Initial"
#End Region

#Region "Public Property"
    Overrides ReadOnly Property pDetail() As String
        Get
            pDetail = My.Resources.AP_Message.String1030
        End Get
    End Property

    Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    Overrides ReadOnly Property pMessage() As String
        Get
            pMessage = My.Resources.AP_Message.String1031
        End Get
    End Property
#End Region

#Region "Public Function"
#End Region

#Region "Private Sub"
#End Region

#Region "Private Function"
#End Region

    Public Sub New()

    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Value As Word.Field)
        ' The field's Result range is handed to the base as the finding's range.
        MyBase.New(ErrorLevel, Value.Result)
        Me.Value = Value
    End Sub
End Class
