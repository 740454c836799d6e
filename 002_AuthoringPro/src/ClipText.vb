' Records field-related check findings in a Word document: each class wraps the range or field a
' check flagged, builds its detail and message text from resources, and carries its state through
' Export and Import. The abstract base fixes the check type to Field, stores the error level and
' has an empty conversion. Error-field findings snapshot the flagged text and test on export
' whether it is unchanged. The hyperlink finding can convert by unlinking with revision tracking
' suspended, and relocates its field by index on import. Unresolved references map the reference
' type to a label and carry a -1 marker across export and import.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.Windows.Forms

<System.Serializable()> Public MustInherit Class TF_Converter_Field
    Inherits Converter_Core

    Sub New()

    End Sub
    ''' <summary>
    ''' The range goes to the Converter_Core constructor; the parameterless constructor leaves the
    ''' error level at its default.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range)
        MyBase.New(Range)
        Me.ErrorLevel = ErrorLevel
    End Sub
    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_Field
        End Get
    End Property
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property
    ''' <summary>
    ''' Subclasses inherit "not convertible, findable" unless they override; the hyperlink finding
    ''' overrides pInvalidConvert to True.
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
    ''' Empty here, so a conversion request on a finding that does not override it changes nothing.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

    End Sub
End Class
<System.Serializable()> Public Class TF_Converter_Field_ErrorField
    Inherits TF_Converter_Field
    Public FieldText As String
    Public ZeroString As Boolean
    ''' <summary>
    ''' The snapshot of the range text is taken in the constructor and excluded from serialization,
    ''' so only the exported flag outlives a round trip.
    ''' </summary>
    <System.NonSerialized()> _
    Private ErrorFieldText As String
    Public ErrorFieldExists As Boolean
    Public PositionChanged As Boolean

    Sub New()

    End Sub
    ''' <summary>
    ''' ZeroString picks the detail template, String483 when True and String484 otherwise; both are
    ''' formatted with FieldText.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal FieldText As String, Optional ByVal ZeroString As Boolean = False)
        MyBase.New(ErrorLevel, Range)
        Me.FieldText = FieldText
        Me.ZeroString = ZeroString
        Me.ErrorFieldText = Range.Text
    End Sub
    Public Overrides ReadOnly Property pDetail() As String
        Get
            If Me.ZeroString Then
                Return String.Format(My.Resources.AP_Message.String483, Me.FieldText)
            Else
                Return String.Format(My.Resources.AP_Message.String484, Me.FieldText)
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String485
        End Get
    End Property

    ''' <summary>
    ''' ErrorFieldExists becomes True only when the live range text still equals the constructor
    ''' snapshot. A read failure is swallowed and leaves the flag unchanged.
    ''' </summary>
    Public Overrides Function Export() As Object
        MyBase.Export()
        Try
            If Me.ErrorFieldText = Me.Range.Text Then
                Me.ErrorFieldExists = True
            End If
        Catch ex As Exception
        End Try
        Return Me
    End Function

End Class
<Serializable()> _
Public Class TF_Converter_Field_ErrorFieldInVisible
    Inherits TF_Converter_Field
    Public FieldText As String
    Sub New()

    End Sub
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal FieldText As String)
        MyBase.New(ErrorLevel, Range)
        Me.FieldText = FieldText
    End Sub
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String484, Me.FieldText)
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String485
        End Get
    End Property
    ''' <summary>
    ''' Whatever selection the base Find leaves is collapsed to its start, so the caret sits in
    ''' front of the field rather than highlighting it.
    ''' </summary>
    Public Overrides Sub Find()
        MyBase.Find()
        With WD_Common.wdApp.Selection
            .Collapse(Word.WdCollapseDirection.wdCollapseStart)
        End With
    End Sub
End Class
<Serializable()> _
Public Class TF_Converter_Field_HyperLink
    Inherits TF_Converter_Field
    ''' <summary>
    ''' The live field object is not serialized; FieldIndex is what lets Import find it again.
    ''' </summary>
    <System.NonSerialized()> _
    Private Field As Word.Field
    Public FieldIndex As Integer
    Public HyperLinkFieldExists As Boolean
    Public PositionChanged As Boolean

    Sub New()

    End Sub
    ''' <summary>
    ''' The base range is the field's result, the displayed text, not its code.
    ''' </summary>
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Field As Word.Field)
        MyBase.New(ErrorLevel, Field.Result)
        Me.Field = Field
    End Sub
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return My.Resources.AP_Message.String486
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String487
        End Get
    End Property
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Revisions are turned off so the unlink is not tracked, and Finally restores them on success
    ''' or failure. Only hyperlink fields are unlinked; any other type is left alone.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        Dim RevCon As New WD_Common.Revision_Management

        ' Revision Off
        RevCon.RevOff()
        Try
            If Field.Type = Word.WdFieldType.wdFieldHyperlink Then
                Field.Unlink()
            End If
        Catch ex As Exception
            ' The original message is kept after the resource prefix.
            Throw New Exception(My.Resources.AP_ErrorMessage.String93 & ex.Message)
        Finally
            ' Revision Restore
            RevCon.RevRestore()
        End Try

    End Sub
    ''' <summary>
    ''' Stores the field's position in the document's Fields collection; if the field can no longer
    ''' be read, both fields keep their previous values.
    ''' </summary>
    Public Overrides Function Export() As Object
        MyBase.Export()
        Try
            Me.FieldIndex = Me.Field.Index
            Me.HyperLinkFieldExists = True
        Catch ex As Exception
        End Try
        Return Me
    End Function
    ''' <summary>
    ''' Re-resolves the field by stored index before the base Import runs. For example, FieldIndex 3
    ''' reads ActiveDocument.Fields.Item(3), so fields inserted or deleted earlier in the document
    ''' shift which field is found. On failure Evacuate keeps its prior bounds.
    ''' </summary>
    Public Overrides Sub Import()
        Try
            Me.Field = WD_Common.wdApp.ActiveDocument.Fields.Item(Me.FieldIndex)
            Me.Evacuate.RangeStart = Me.Field.Result.Start
            Me.Evacuate.RangeEnd = Me.Field.Result.End
        Catch ex As Exception
        End Try
        MyBase.Import()
    End Sub

    ''' <summary>
    ''' Restore is always reported as allowed, and assignments are ignored.
    ''' </summary>
    Public Overrides Property InvalidRestore() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

End Class
<Serializable()> _
Public Class TF_Converter_Field_UnReference
    Inherits TF_Converter_Field
    Public ReferenceType As Word.WdReferenceType
    Public ReferenceOriginalType As String
    Public ReferenceString As String
    Sub New()

    End Sub
    Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Range As Word.Range, ByVal ReferenceType As Word.WdReferenceType, ByVal ReferenceOriginalType As String, ByVal ReferenceString As String)
        MyBase.New(ErrorLevel, Range)
        Me.ReferenceType = ReferenceType
        Me.ReferenceOriginalType = ReferenceOriginalType
        ' Word uses character 30 for a non-breaking hyphen, so it is shown as a plain hyphen in
        ' the detail text.
        Me.ReferenceString = ReferenceString.Replace(Chr(30), "-")
    End Sub
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Dim RefType As String
            ' Only five reference types get resource labels; any other value, including the -1
            ' marker, falls back to the original type text.
            Select Case ReferenceType
                Case Word.WdReferenceType.wdRefTypeNumberedItem
                    RefType = My.Resources.AP_Message.String488
                Case Word.WdReferenceType.wdRefTypeHeading
                    RefType = My.Resources.AP_Message.String489
                Case Word.WdReferenceType.wdRefTypeBookmark
                    RefType = My.Resources.AP_Message.String490
                Case Word.WdReferenceType.wdRefTypeFootnote
                    RefType = My.Resources.AP_Message.String491
                Case Word.WdReferenceType.wdRefTypeEndnote
                    RefType = My.Resources.AP_Message.String492
                Case Else
                    RefType = Me.ReferenceOriginalType
            End Select
            Return String.Format(My.Resources.AP_Message.String493, Me.ReferenceString, RefType)
        End Get
    End Property
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String494
        End Get
    End Property

    Public Overrides Function Export() As Object
        MyBase.Export()
        ' The -1 marker is replaced with a listed enum value in the exported copy. Import sets it back
        ' when original type text is present.
        If Me.ReferenceType = -1 Then
            ' MemberwiseClone is shallow, and only the copy's type changes, so this instance keeps
            ' -1.
            Dim ExportCopy As TF_Converter_Field_UnReference = CType(Me.MemberwiseClone(), TF_Converter_Field_UnReference)
            ExportCopy.ReferenceType = Word.WdReferenceType.wdRefTypeNumberedItem
            Return ExportCopy
        End If
        Return Me
    End Function
    Public Overrides Sub Import()
        MyBase.Import()
        ' Any non-empty original type text resets the type to -1, even when a listed type was set
        ' at construction, so pDetail then shows the raw text.
        If Me.ReferenceOriginalType <> "" Then
            Me.ReferenceType = -1
        End If
    End Sub
End Class
