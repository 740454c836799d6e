' Holds the options for a finalize pass over the active Word document and carries it out.
' FunctionExecuter checks that the document name has an extension, asks the user to confirm with
' the step list built by GetFinalizeName, then runs Exec_Finalize and turns any exception into an
' error message. Exec_Finalize first turns off revision display and the ShowAll view. It then
' applies each enabled step in a fixed order and restores both settings in a Finally block. Last,
' it saves, records a final date in WD_Common, and either marks the document read-only or saves
' again.
Imports System

Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports System.Object
Imports Microsoft.Office.Interop

''' <summary>
''' Marked serializable; every field is a Boolean, String or Integer, so the whole option set
''' serializes as it stands.
''' </summary>
<Serializable()> _
Public Class TF_Checker_Finalize
    Implements ICloneable

    ''' <summary>
    ''' These five step flags drive the document edits in Exec_Finalize and the step list in
    ''' GetFinalizeName.
    ''' </summary>
    Public AcceptRevision As Boolean
    Public DeleeteComment As Boolean
    Public DeleteLineNumbering As Boolean
    Public UpdateFiled As Boolean
    Public UpdateToc As Boolean

    ''' <summary>
    ''' Each bX flag enables writing the String field that follows it into the matching built-in
    ''' document property; when the flag is False that string is ignored.
    ''' </summary>
    Public bAuthor As Boolean
    Public Author As String
    Public bManager As Boolean
    Public Manager As String
    Public bCompany As Boolean
    Public Company As String
    Public bTitle As Boolean
    Public Title As String
    Public bSubject As Boolean
    Public Subject As String
    Public bKeyword As Boolean
    Public Keyword As String
    Public bCategory As Boolean
    Public Category As String
    Public bStatus As Boolean
    Public Status As String
    Public bComment As Boolean
    Public Comment As String


    ''' <summary>
    ''' When bAcceptCheckCount is set, Exec_Finalize refuses to run if AcceptCheckCount is greater
    ''' than WD_Common.dVarCheckCount. Final chooses between marking the document read-only and a
    ''' second plain save at the end.
    ''' </summary>
    Public bAcceptCheckCount As Boolean
    Public AcceptCheckCount As Integer
    Public Final As Boolean

    ''' <summary>
    ''' Typed wrapper over Clone for callers that need a TF_Checker_Finalize rather than an Object.
    ''' </summary>
    Public Function CloneCopy() As TF_Checker_Finalize
        Return CType(Me.Clone(), TF_Checker_Finalize)
    End Function
    ''' <summary>
    ''' MemberwiseClone makes a shallow copy; because every field is a Boolean, Integer or String,
    ''' the copy shares no state that one object can change in the other.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Return MemberwiseClone()
    End Function


    Public Sub FunctionExecuter()
        ' A name without any dot, as with a new document never saved to a file, stops the run
        ' before anything is changed, since Exec_Finalize ends by calling Save.
        If wdApp.ActiveDocument.Name.LastIndexOf(".") = -1 Then
            MsgBox(My.Resources.AP_ErrorMessage.String97, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The confirmation text lists the enabled steps; answering No leaves the document
        ' untouched.
        If MsgBox(String.Format(My.Resources.AP_Message.String509, GetFinalizeName()), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
            Exit Sub
        End If
        Try
            Exec_Finalize()
        Catch ex As Exception
            ' Exceptions from Exec_Finalize, including the check-count and field errors it throws
            ' on purpose, are reported here and not passed to the caller.
            WD_Common.Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String98, ex)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    '''  Finalize
    ''' </summary>
    ''' <param name="UnVisible">”ñ•\Ž¦ƒ‚[ƒh</param>
    Public Sub Exec_Finalize(Optional ByVal UnVisible As Boolean = False)
        ' UnVisible is passed to the field update and affects the last completion message; the
        ' other steps ignore it.
        Dim oDoc As Word.Document = wdApp.ActiveDocument
        'Accepted Check Count
        If bAcceptCheckCount AndAlso AcceptCheckCount > WD_Common.dVarCheckCount Then
            Throw New Exception(String.Format(My.Resources.AP_ErrorMessage.String99, AcceptCheckCount.ToString))
        End If

        Dim oRevMan As New WD_Common.Revision_Management
        ' ShowAll is read before it is turned off so the Finally block can put it back.
        Dim CheckShowAll As Boolean = oDoc.ActiveWindow.ActivePane.View.ShowAll
        Try
            'reviŒ©‰º‚¹‚ðˆê“I‚É‚«‚éB
            oRevMan.RevOff()
            If CheckShowAll Then
                wdApp.ActiveDocument.ActiveWindow.ActivePane.View.ShowAll = False
            End If

            '-----------------------------------------------------
            '                  update filed
            '-----------------------------------------------------
            If UpdateFiled Then
                ' The cross-reference helper updates the fields; if any field is left in an error
                ' state the whole finalize is aborted, and the Finally block still restores the
                ' view.
                Dim oField As New TF_CrossReference
                oField.Type = TF_CrossReference.CrossReferenceType.UpdateField
                oField.Executer_UpdateField(UnVisible)
                If oField.ExistsErrorField Then
                    Throw New Exception(My.Resources.AP_ErrorMessage.String100)
                End If
            End If
            '-----------------------------------------------------
            '                  update TOC
            '-----------------------------------------------------
            If UpdateToc Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String510, False, True, True, False)
                WD_Common.Update_AllTOC()
            End If

            '-----------------------------------------------------
            '                  line numbering
            '-----------------------------------------------------
            If DeleteLineNumbering Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String511, False, True, True, False)
                For Each oSection As Word.Section In oDoc.Sections
                    ' Only sections with line numbering on are written; the others are left
                    ' untouched.
                    If oSection.PageSetup.LineNumbering.Active <> 0 Then
                        oSection.PageSetup.LineNumbering.Active = 0
                    End If
                Next
            End If
            '-----------------------------------------------------
            '                  Delete comment
            '-----------------------------------------------------
            If DeleeteComment AndAlso oDoc.Comments.Count <> 0 Then
                ' Reached only when DeleeteComment is set and the document has at least one
                ' comment, so an empty comment list skips both the message and the delete.
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String512, False, True, True, False)
                oDoc.DeleteAllComments()
            End If
            '-----------------------------------------------------
            '                  Accept all revision
            '-----------------------------------------------------
            If AcceptRevision Then
                ' Runs after the field, TOC, line-numbering and comment steps, in the order
                ' written here.
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String513, False, True, True, False)
                oDoc.AcceptAllRevisions()
            End If
            '-----------------------------------------------------
            '                  Delete Docuemnt property
            '-----------------------------------------------------

            'Author
            If bAuthor Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String514, False, True, True, False)
                ' Each property step writes its paired string as given; the step runs only when
                ' its b flag is True, whatever the string holds.
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyAuthor).Value = _
                Author
            End If
            'Manager
            If bManager Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String515, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyManager).Value = _
                Manager
            End If
            'Company
            If bCompany Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String516, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyCompany).Value = _
                Company
            End If
            'Title
            If bTitle Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String517, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyTitle).Value = _
                Title
            End If
            'Subject
            If bSubject Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String518, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertySubject).Value = _
                Subject
            End If
            'Keywords
            If bKeyword Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String519, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyKeywords).Value = _
                Keyword
            End If
            'Category
            If bCategory Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String520, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyCategory).Value = _
                Category
            End If
            'Status
            If bStatus Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String521, False, True, True, False)
                ' This property is looked up by its name string rather than by a WdBuiltInProperty
                ' value.
                oDoc.BuiltInDocumentProperties("Content status").Value = _
                Status
            End If
            'Comment
            If bComment Then
                WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String522, False, True, True, False)
                oDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyComments).Value = _
                Comment
            End If

        Catch ex As Exception
            ' Any step failure is rethrown carrying only its message, after the Finally block has
            ' restored the view.
            Throw New Exception(ex.Message)
        Finally
            ' Revision display and ShowAll are restored whether or not a step failed, and before
            ' the save below.
            oRevMan.RevRestore()
            If CheckShowAll Then
                ' Runs only when ShowAll was on at the start, so it sets ShowAll back to True.
                wdApp.ActiveDocument.ActiveWindow.ActivePane.View.ShowAll = CheckShowAll
            End If
        End Try


        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String523, False, True, True, False)
        Dim D As TimeSpan
        Try
            Dim d1 As DateTime = Now
            ' D holds how long the save took; Duration makes the span positive even though start
            ' minus end is negative.
            oDoc.Save()
            D = d1.Subtract(Now).Duration
        Catch ex As Exception
            Throw New Exception(My.Resources.AP_ErrorMessage.String101 & ex.Message)
        End Try
        ' The recorded final date is the time after the save plus the save duration; if Save
        ' throws, this line is not reached and the date is left as it was.
        WD_Common.dVarFinalDate = Now.Add(D)


        'Final
        Try
            If Final Then
                ' Final reads the application's WordBasic object through reflection and invokes
                ' its MarkAsReadOnly command by late binding; otherwise the document is saved a
                ' second time.
                Dim SharedWordApp As Object = wdApp.GetType().InvokeMember("WordBasic", _
                                                     BindingFlags.GetProperty, Nothing, wdApp, Nothing)
                SharedWordApp.GetType().InvokeMember("MarkAsReadOnly", _
                    BindingFlags.InvokeMethod, Nothing, SharedWordApp, Nothing)
            Else
                oDoc.Save()
            End If
        Catch ex As Exception
            Throw New Exception(My.Resources.AP_ErrorMessage.String101 & ex.Message)
        End Try
        ' Unlike the step messages, this one passes Not UnVisible as its second argument.
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String524, Not (UnVisible), False, True, False)

    End Sub

    Private Function GetFinalizeName() As String
        ' Builds the confirmation list: the header, a line break, then the name of each enabled
        ' step followed by a slash, in a fixed order that differs from the execution order.
        Dim S As String = My.Resources.AP_Message.String525 & vbCrLf

        If AcceptRevision Then
            S &= My.Resources.AP_Message.String526 & "/"
        End If
        If DeleeteComment Then
            S &= My.Resources.AP_Message.String527 & "/"
        End If
        If DeleteLineNumbering Then
            S &= My.Resources.AP_Message.String528 & "/"
        End If
        If UpdateFiled Then
            S &= My.Resources.AP_Message.String529 & "/"
        End If
        If UpdateToc Then
            S &= My.Resources.AP_Message.String467 & "/"
        End If

        ' All nine property flags share one entry, so setting several of them still adds it once.
        If bAuthor OrElse bManager OrElse bCompany OrElse bTitle OrElse bSubject OrElse bKeyword OrElse bCategory _
            OrElse bStatus OrElse bComment Then
            S &= My.Resources.AP_Message.String530 & "/"
        End If
        If bAcceptCheckCount Then
            S &= My.Resources.AP_Message.String531 & "/"
        End If
        If Final Then
            S &= My.Resources.AP_Message.String532 & "/"
        End If
        ' Only trailing slashes are trimmed. Example: AcceptRevision and Final give the header, a
        ' line break, then the two names joined by one slash; with no option set, the header and
        ' its line break are returned.
        Return S.TrimEnd("/"c)
    End Function

End Class
