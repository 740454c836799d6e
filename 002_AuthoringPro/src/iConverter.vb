Imports Microsoft.Office.Interop

''' <summary>
''' One finding of a checker: where it is, what it says, and how it is converted, restored,
''' commented and saved. Converter_Core implements it for every converter.
''' </summary>
Public Interface iConverter
    Sub Executer()
    Sub GetPosition()
    Sub Find()
    Sub Restore(ByVal AP_Author As String)
    ReadOnly Property InvalidFind() As Boolean
    ReadOnly Property InvalidConvert() As Boolean
    Property InvalidRestore() As Boolean
    Function CheckRestoreRevision(ByVal AP_Author As String) As Boolean
    ReadOnly Property Range() As Word.Range
    ReadOnly Property Section() As Word.Section
    Property Line() As Integer
    Property Page() As Integer
    Property SectionIndex() As Integer
    Property ObjType() As TF_Checker.ObjectType
    ReadOnly Property Message() As String
    ReadOnly Property Detail() As String
    Property ErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
    ReadOnly Property CheckType() As TF_Checker.TF_Checker_CheckType
    Property Converted() As Boolean
    Property Excluded() As Boolean
    Property ExcludedReason() As String
    Property Commented() As Boolean
    Sub AddComment()
    Sub DelComment()
    Property Evacuate() As Converter_Core.Converter_Evacuate
    ''' <summary>
    ''' Makes the finding ready for binary serialization and returns the object to save.
    ''' </summary>
    Function Export() As Object
    ''' <summary>
    ''' Joins a deserialized finding to the active document again.
    ''' </summary>
    Sub Import()
End Interface
