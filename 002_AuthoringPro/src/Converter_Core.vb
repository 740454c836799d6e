' Models one check finding tied to a place in the active Word document: a range, a section, or
' neither. Subclasses supply the conversion and the find, convert, message, detail, error-level
' and check-type properties. Executer runs the conversion and, when change tracking is on, keeps
' the resulting revisions so Restore can reject those made by a given author. GetPosition
' classifies where the range sits, and that classification drives Find, AddComment, Export and
' Import. Word objects are left out of serialization, so Export must run before saving and Import
' after loading to rebuild them from the Converter_Evacuate record.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports stdole
Imports Microsoft.Office.Interop


<Serializable()> _
Public MustInherit Class Converter_Core
    Implements iConverter

    ''' <summary>
    ''' The located text. When it is set, it takes priority over pSection in GetPosition, Export,
    ''' Import and Find. It is not serialized, so it stays Nothing after loading until Import
    ''' rebuilds it.
    ''' </summary>
    <NonSerialized(), XmlIgnore()> _
    Private pRange As Word.Range = Nothing
    <NonSerialized(), XmlIgnore()> _
    Private pSection As Word.Section = Nothing
    ''' <summary>
    ''' Page of the range's first character, filled by GetPosition and used as a heading in
    ''' AddComment.
    ''' </summary>
    Private pPage As Integer
    ''' <summary>
    ''' Line of the first character; GetPosition treats -1 as text outside the main body.
    ''' </summary>
    Private pLine As Integer
    Private pSectionIndex As Integer
    ''' <summary>
    ''' Set by GetPosition or the ObjType setter. Export and Import read it to choose which story to
    ''' search or rebuild.
    ''' </summary>
    Private pObjType As TF_Checker.ObjectType

    ''' <summary>
    ''' Set by Executer. Cleared by Restore, and by CheckRestoreRevision when no kept revision still
    ''' qualifies.
    ''' </summary>
    Protected pConverted As Boolean = False
    ' boolean - was converted
    Protected pInvalidRestore As Boolean = False
    ' boolean - can Restore
    Private pExcluded As Boolean = False
    ' boolean - Excluded
    Private pExcludedReason As String
    ''' <summary>
    ''' Marked XmlIgnore but not NonSerialized, so binary serialization keeps it while XML drops it.
    ''' Import uses it to decide whether to look the comment up again.
    ''' </summary>
    <XmlIgnore()> _
    Private pCommented As Boolean = False
    ' boolean - Commented
    <NonSerialized(), XmlIgnore()> _
    Private Comment As Word.Comment = Nothing
    ''' <summary>
    ''' The exact text passed to Comments.Add. DelComment and Import compare comment text against
    ''' it, so two comments with identical text cannot be told apart.
    ''' </summary>
    <XmlIgnore()> _
    Private AddCommentString As String = ""
    ''' <summary>
    ''' Scope of the added comment. DelComment searches its paragraphs when the stored Comment no
    ''' longer carries the stored text.
    ''' </summary>
    <NonSerialized(), XmlIgnore()> _
    Private AddCommentRange As Word.Range = Nothing
    ' RANGE - comment range
    <NonSerialized(), XmlIgnore()> _
    Protected RestoreRev As Generic.List(Of Word.Revision) = New Generic.List(Of Word.Revision)

    ''' <summary>
    ''' Filled by Export or the Evacuate setter and read by Import. While it is Nothing, Import only
    ''' makes sure RestoreRev exists.
    ''' </summary>
    <XmlIgnore()> _
    Private pEvacuate As Converter_Evacuate

    ''' <summary>
    ''' Serializable record of where the finding sat. It holds only numbers and names, so it
    ''' survives saving when the Word objects do not.
    ''' </summary>
    <Serializable()> _
    Public Class Converter_Evacuate
        ''' <summary>
        ''' Offset within the story that holds the text, not within the whole document. -1 in both
        ''' fields means no range was recorded.
        ''' </summary>
        Public RangeStart As Integer
        Public RangeEnd As Integer
        Public SectionIndex As Integer
        Public HeaderFooterIndex As Word.WdHeaderFooterIndex
        ''' <summary>
        ''' A 1-based position in the document's Footnotes collection. 0 means no footnote matched,
        ''' and Import then falls back to main-document offsets.
        ''' </summary>
        Public FootNoteIndex As Integer
        Public EndNoteIndex As Integer
        ''' <summary>
        ''' Empty when the range was not found in a shape's text frame.
        ''' </summary>
        Public ShapeName As String
        ''' <summary>
        ''' A 1-based position in the document's Comments collection. 0 means the range is not
        ''' inside comment text.
        ''' </summary>
        Public CommentIndex As Integer
    End Class

#Region "Public Method"
    ''' <summary>
    ''' Performs the actual change. It is called only from Executer, and only when pInvalidConvert
    ''' is true.
    ''' </summary>
    Public MustOverride Sub FunctionExecuter()

    ''' <summary>
    ''' Runs the conversion when the subclass says it applies, then records what restore needs. With
    ''' a range present and change tracking on, the revisions in the current selection's range are
    ''' copied to RestoreRev and restore is enabled. Otherwise restore is switched off, so Restore
    ''' will not undo that conversion.
    ''' </summary>
    Public Sub Executer() Implements iConverter.Executer
        If pInvalidConvert Then
            FunctionExecuter()
            pConverted = True

            If Not pRange Is Nothing AndAlso WD_Common.wdApp.ActiveDocument.TrackRevisions Then
                pInvalidRestore = True
                RestoreRev.Clear()

                For Each revision As Word.Revision In WD_Common.wdApp.Selection.Range.Revisions
                    RestoreRev.Add(revision)
                Next
            Else
                pInvalidRestore = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Must run before Export, Find and AddComment, because they rely on pObjType, pPage, pLine and
    ''' pSectionIndex. A section without a range counts as Body, and a finding with neither counts
    ''' as Etc.
    ''' </summary>
    Public Sub GetPosition() Implements iConverter.GetPosition
        If Not pRange Is Nothing Then
            Dim ranFirstChar As Word.Range = pRange.Characters.First
            pPage = CType(ranFirstChar.Information(Word.WdInformation.wdActiveEndPageNumber), Integer)
            pLine = CType(ranFirstChar.Information(Word.WdInformation.wdFirstCharacterLineNumber), Integer)
            pSectionIndex = pRange.Sections.First.Index

            ' Word reports line -1 for text outside the main story, so only that case tests the
            ' other story types. For example, a first-page footer gives line -1 and header/footer
            ' type 5, so the range becomes Footer.
            Select Case pLine
                Case -1
                    If CType(pRange.Information(Word.WdInformation.wdInHeaderFooter), Boolean) Then
                        ' IN TO HEADER OR FOOTER
                        Select Case DirectCast(pRange.Information(Word.WdInformation.wdHeaderFooterType), Integer)
                            Case 0, 1, 4 ' EVEN, ODD, FIRST PAGE HEADER
                                pObjType = TF_Checker.ObjectType.Header
                            Case 2, 3, 5 ' EVEN, ODD, FIRST PAGE FOOTER
                                pObjType = TF_Checker.ObjectType.Footer
                        End Select
                    Else
                        ' Whatever is outside the body and is not a header, footer, footnote or
                        ' endnote falls through to Shape, including comment text.
                        If pRange.Information(Word.WdInformation.wdInFootnote) = True Then
                            pObjType = TF_Checker.ObjectType.FootNote
                        ElseIf pRange.Information(Word.WdInformation.wdInEndnote) = True Then
                            pObjType = TF_Checker.ObjectType.EndNote
                        Else
                            pObjType = TF_Checker.ObjectType.Shape
                        End If
                    End If
                Case Else
                    pObjType = TF_Checker.ObjectType.Body
            End Select

        ElseIf Not pSection Is Nothing Then
            pSectionIndex = Section.Index
            pObjType = TF_Checker.ObjectType.Body
        Else
            pObjType = TF_Checker.ObjectType.Etc
        End If
    End Sub
#End Region

#Region "Serializable"
    ''' <summary>
    ''' Word objects are not serialized, so before a finding is saved its place is written to
    ''' Evacuate: the range's offsets in its story (-1 when there is no range), the section, and
    ''' the header/footer, footnote, endnote, comment or shape whose text holds it. Overrides call
    ''' this first and then add their own data. Returns the finding itself, ready to serialize.
    ''' </summary>
    Public Overridable Function Export() As Object Implements iConverter.Export
        Dim ev As New Converter_Evacuate
        ' Defaults that Import reads as "no range" and "no shape".
        ev.RangeStart = -1
        ev.RangeEnd = -1
        ev.SectionIndex = pSectionIndex
        ev.ShapeName = ""

        If Not pRange Is Nothing Then
            ev.RangeStart = pRange.Start
            ev.RangeEnd = pRange.End
            Dim doc As Word.Document = WD_Common.wdApp.ActiveDocument
            Select Case pObjType
                Case TF_Checker.ObjectType.Header, TF_Checker.ObjectType.Footer
                    ' The same 0 to 5 numbering as in GetPosition and Find.
                    Select Case DirectCast(pRange.Information(Word.WdInformation.wdHeaderFooterType), Integer)
                        ' For example, type 2 (even page footer) maps to the even-pages index, and
                        ' type 3 falls to primary.
                        Case 0, 2
                            ev.HeaderFooterIndex = Word.WdHeaderFooterIndex.wdHeaderFooterEvenPages
                        Case 4, 5
                            ev.HeaderFooterIndex = Word.WdHeaderFooterIndex.wdHeaderFooterFirstPage
                        Case Else
                            ev.HeaderFooterIndex = Word.WdHeaderFooterIndex.wdHeaderFooterPrimary
                    End Select
                Case TF_Checker.ObjectType.FootNote
                    ' The first footnote whose range contains the range wins. If none does,
                    ' FootNoteIndex stays 0.
                    For i As Integer = 1 To doc.Footnotes.Count
                        If pRange.InRange(doc.Footnotes(i).Range) Then ev.FootNoteIndex = i : Exit For
                    Next
                Case TF_Checker.ObjectType.EndNote
                    For i As Integer = 1 To doc.Endnotes.Count
                        If pRange.InRange(doc.Endnotes(i).Range) Then ev.EndNoteIndex = i : Exit For
                    Next
                Case TF_Checker.ObjectType.Shape
                    ' GetPosition counts every other story as a shape, comments included.
                    For i As Integer = 1 To doc.Comments.Count
                        If pRange.InRange(doc.Comments(i).Range) Then ev.CommentIndex = i : Exit For
                    Next
                    ' Shape text frames are searched only when no comment contains the range, so a
                    ' comment match takes priority.
                    If ev.CommentIndex = 0 Then
                        For Each shp As Word.Shape In doc.Shapes
                            Try
                                If pRange.InRange(shp.TextFrame.TextRange) Then ev.ShapeName = shp.Name : Exit For
                            Catch ex As Exception
                                ' A shape without a text frame cannot hold the range.
                            End Try
                        Next
                    End If
            End Select
        ElseIf Not pSection Is Nothing Then
            ' With no range, only the section is recorded and RangeStart stays -1.
            ev.SectionIndex = pSection.Index
        End If

        ' The record travels inside the finding, so serializing the returned object carries the
        ' location with it.
        pEvacuate = ev
        Return Me
    End Function

    ''' <summary>
    ''' Joins a deserialized finding to the active document again: the range (or section) is
    ''' rebuilt from Evacuate, the revisions now in the range stand for the recorded ones, and the
    ''' comment added earlier is looked up by its text.
    ''' </summary>
    Public Overridable Sub Import() Implements iConverter.Import
        ' Field initializers do not run during binary deserialization, so this NonSerialized list
        ' can arrive as Nothing.
        If RestoreRev Is Nothing Then RestoreRev = New Generic.List(Of Word.Revision)
        If pEvacuate Is Nothing Then Exit Sub

        Dim doc As Word.Document = WD_Common.wdApp.ActiveDocument
        With pEvacuate
            ' -1 means no range was recorded. In that case only a section index within the current
            ' document's section count is used.
            If .RangeStart >= 0 Then
                Dim story As Word.Range = Nothing
                Select Case pObjType
                    Case TF_Checker.ObjectType.Header
                        story = doc.Sections(.SectionIndex).Headers(.HeaderFooterIndex).Range
                    Case TF_Checker.ObjectType.Footer
                        story = doc.Sections(.SectionIndex).Footers(.HeaderFooterIndex).Range
                    Case TF_Checker.ObjectType.FootNote
                        If .FootNoteIndex > 0 Then story = doc.Footnotes(.FootNoteIndex).Range
                    Case TF_Checker.ObjectType.EndNote
                        If .EndNoteIndex > 0 Then story = doc.Endnotes(.EndNoteIndex).Range
                    Case TF_Checker.ObjectType.Shape
                        If .CommentIndex > 0 Then
                            story = doc.Comments(.CommentIndex).Range
                        ElseIf .ShapeName <> "" Then
                            story = doc.Shapes.Item(.ShapeName).TextFrame.TextRange
                        End If
                End Select

                ' Body ranges, and stories that could not be matched, are rebuilt as main-document
                ' offsets.
                If story Is Nothing Then
                    pRange = doc.Range(.RangeStart, .RangeEnd)
                Else
                    ' Duplicate gives an independent range in the right story, so SetRange moves
                    ' it to the stored offsets without altering the story range itself.
                    pRange = story.Duplicate
                    pRange.SetRange(.RangeStart, .RangeEnd)
                End If
                pSection = Nothing
            ElseIf .SectionIndex > 0 AndAlso .SectionIndex <= doc.Sections.Count Then
                pSection = doc.Sections(.SectionIndex)
            End If
        End With

        ' Revision objects are not kept across saving. The revisions now inside the rebuilt range
        ' are taken as the ones to restore.
        RestoreRev.Clear()
        If pInvalidRestore AndAlso Not pRange Is Nothing Then
            For Each revision As Word.Revision In pRange.Revisions
                RestoreRev.Add(revision)
            Next
        End If

        ' The match is by full text, and the first comment with the same text is taken.
        If pCommented AndAlso Comment Is Nothing Then
            For Each AddedComment As Word.Comment In doc.Comments
                If AddedComment.Range.Text = AddCommentString Then
                    Comment = AddedComment
                    AddCommentRange = AddedComment.Scope
                    Exit For
                End If
            Next
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shows the finding in the window. It switches to print layout once the user agrees, opens the
    ''' matching header or footer view, and selects the range or section. Cancelling, or any Word
    ''' error, becomes an ApplicationException with a resource message, so callers must catch it.
    ''' </summary>
    Public Overridable Sub Find() Implements iConverter.Find
        If pInvalidFind Then
            ' Cancelling the prompt aborts Find by throwing. Agreeing switches the pane to print
            ' layout before any seek or selection.
            If WD_Common.wdApp.ActiveWindow.ActivePane.View.Type <> Word.WdViewType.wdPrintView Then
                If MsgBox(My.Resources.AP_Message.String277, MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Throw New ApplicationException(My.Resources.AP_ErrorMessage.String31)
                Else
                    WD_Common.wdApp.ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
                End If
            End If

            If Not IsNothing(pRange) Then ' Range 시작 지점 확보
                If (pObjType = TF_Checker.ObjectType.Header Or pObjType = TF_Checker.ObjectType.Footer) Then
                    Try
                        ' Moves the selection into the range's section first, so the seek view
                        ' opens that section's header or footer.
                        If WD_Common.wdApp.Selection.Sections.First.Index <> pRange.Sections.First.Index Then
                            WD_Common.wdApp.Selection.GoTo(What:=Word.WdGoToItem.wdGoToSection, Which:=Word.WdGoToDirection.wdGoToAbsolute, Count:=pRange.Sections.First.Index)
                        End If

                        With WD_Common.wdApp.ActiveWindow.ActivePane.View
                            Select Case DirectCast(pRange.Information(Word.WdInformation.wdHeaderFooterType), Integer)
                                Case 0 ' EVEN PAGE HEADER
                                    .SeekView = Word.WdSeekView.wdSeekEvenPagesHeader
                                Case 1 ' PRIMARY HEADER
                                    .SeekView = Word.WdSeekView.wdSeekPrimaryHeader
                                Case 4 ' FIRST PAGE HEADER
                                    .SeekView = Word.WdSeekView.wdSeekFirstPageHeader
                                Case 2 ' EVEN PAGE FOOTER
                                    .SeekView = Word.WdSeekView.wdSeekEvenPagesFooter
                                Case 3 ' PRIMARY FOOTER
                                    .SeekView = Word.WdSeekView.wdSeekPrimaryFooter
                                Case 5 ' FIRST PAGE FOOTER
                                    .SeekView = Word.WdSeekView.wdSeekFirstPageFooter
                            End Select
                        End With
                    Catch ex As Exception
                        Throw New ApplicationException(My.Resources.AP_ErrorMessage.String32)
                    End Try
                Else
                    ' Ranges outside headers and footers are selected from the main document view.
                    If WD_Common.wdApp.ActiveWindow.ActivePane.View.SeekView <> Word.WdSeekView.wdSeekMainDocument Then
                        WD_Common.wdApp.ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
                    End If
                End If

                Try
                    pRange.Select()

                    Dim rangeStartValue As Integer = pRange.Start
                    Dim selectionStartValue As Integer = WD_Common.wdApp.Selection.Range.Start
                    ' If the selection starts before the range after Select, it is reset to the
                    ' range minus its last character. For example, a range of 100 to 120 becomes a
                    ' selection of 100 to 119.
                    If rangeStartValue > selectionStartValue Then
                        WD_Common.wdApp.Selection.SetRange(pRange.Start, pRange.End - 1)
                    End If
                    WD_Common.wdApp.ActiveWindow.ScrollIntoView(WD_Common.wdApp.Selection.Range)

                Catch ex As Exception
                    Throw New ApplicationException(My.Resources.AP_ErrorMessage.String33)
                End Try

            ElseIf Not IsNothing(pSection) Then
                If WD_Common.wdApp.ActiveWindow.ActivePane.View.SeekView <> Word.WdSeekView.wdSeekMainDocument Then
                    WD_Common.wdApp.ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
                End If

                Try
                    pSection.Range.Select()
                    WD_Common.wdApp.ActiveWindow.ScrollIntoView(WD_Common.wdApp.Selection.Range)

                Catch ex As Exception
                    Throw New ApplicationException(My.Resources.AP_ErrorMessage.String34)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects the kept revisions by AP_Author that start at or after the range start, skipping
    ''' section-property changes. A revision whose check or reject throws is skipped. Afterwards the
    ''' finding counts as not converted and not restorable, even if some rejects failed.
    ''' </summary>
    Public Overridable Sub Restore(ByVal AP_Author As String) Implements iConverter.Restore
        If InvalidRestore Then
            For Each rev As Word.Revision In RestoreRev
                Try
                    If rev.Author = AP_Author AndAlso pRange.Start <= rev.Range.Start AndAlso rev.Type <> Word.WdRevisionType.wdRevisionSectionProperty Then
                        rev.Reject()
                    End If
                Catch ex As Exception
                End Try
            Next

            pConverted = False
            pInvalidRestore = False
        End If
    End Sub

    ''' <summary>
    ''' Subclass answers for whether the finding can be located. InvalidFind exposes it through the
    ''' interface.
    ''' </summary>
    Public MustOverride ReadOnly Property pInvalidFind() As Boolean
    ''' <summary>
    ''' Subclass answers for whether conversion applies. Executer and InvalidConvert read it.
    ''' </summary>
    Public MustOverride ReadOnly Property pInvalidConvert() As Boolean
    Public MustOverride ReadOnly Property pMessage() As String
    Public MustOverride ReadOnly Property pDetail() As String
    Public ReadOnly Property InvalidFind() As Boolean Implements iConverter.InvalidFind
        Get
            Return pInvalidFind
        End Get
    End Property
    Public ReadOnly Property InvalidConvert() As Boolean Implements iConverter.InvalidConvert
        Get
            Return pInvalidConvert
        End Get
    End Property
    Public Overridable Property InvalidRestore() As Boolean Implements iConverter.InvalidRestore
        Get
            Return pInvalidRestore
        End Get
        Set(ByVal value As Boolean)
            pInvalidRestore = value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same test as Restore. It returns True when restore is off or at least one kept
    ''' revision still qualifies. When none qualifies, the finding is marked not converted and not
    ''' restorable and False is returned. A revision whose check throws counts as not qualifying.
    ''' </summary>
    Public Function CheckRestoreRevision(ByVal AP_Author As String) As Boolean Implements iConverter.CheckRestoreRevision
        If pInvalidRestore Then
            Dim hasRestoreRev As Boolean = False

            For i As Integer = 0 To RestoreRev.Count - 1
                Try
                    If RestoreRev(i).Author = AP_Author AndAlso pRange.Start <= RestoreRev(i).Range.Start AndAlso RestoreRev(i).Type <> Word.WdRevisionType.wdRevisionSectionProperty Then
                        hasRestoreRev = True
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next

            If Not hasRestoreRev Then
                pConverted = False
                pInvalidRestore = False
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    Public ReadOnly Property Range() As Word.Range Implements iConverter.Range
        Get
            Return pRange
        End Get
    End Property
    Public ReadOnly Property Section() As Word.Section Implements iConverter.Section
        Get
            Return pSection
        End Get
    End Property
    Public Property Line() As Integer Implements iConverter.Line
        Get
            Return pLine
        End Get
        Set(ByVal value As Integer)
            pLine = value
        End Set
    End Property
    Public Property Page() As Integer Implements iConverter.Page
        Get
            Return pPage
        End Get
        Set(ByVal value As Integer)
            pPage = value
        End Set
    End Property
    Public Property SectionIndex() As Integer Implements iConverter.SectionIndex
        Get
            Return pSectionIndex
        End Get
        Set(ByVal value As Integer)
            pSectionIndex = value
        End Set
    End Property
    Public Property ObjType() As TF_Checker.ObjectType Implements iConverter.ObjType
        Get
            Return pObjType
        End Get
        Set(ByVal value As TF_Checker.ObjectType)
            pObjType = value
        End Set
    End Property
    ''' <summary>
    ''' Any character with code 30 in the subclass text is shown as a hyphen; Detail does the same.
    ''' </summary>
    Public ReadOnly Property Message() As String Implements iConverter.Message
        Get
            Dim result As String = pMessage
            result = result.Replace(ChrW(30), "-")
            Return result
        End Get
    End Property
    Public ReadOnly Property Detail() As String Implements iConverter.Detail
        Get
            Dim result As String = pDetail
            result = result.Replace(ChrW(30), "-")
            Return result
        End Get
    End Property
    ''' <summary>
    ''' ErrorLevel reads and writes through this subclass property.
    ''' </summary>
    Public MustOverride Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
    Public Property ErrorLevel() As TF_Checker.TF_Checker_ErrorLevel Implements iConverter.ErrorLevel
        Get
            Return pErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            pErrorLevel = value
        End Set
    End Property
    Public MustOverride ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
    Public ReadOnly Property CheckType() As TF_Checker.TF_Checker_CheckType Implements iConverter.CheckType
        Get
            Return pCheckType()
        End Get
    End Property
    Public Property Converted() As Boolean Implements iConverter.Converted
        Get
            Return pConverted
        End Get
        Set(ByVal value As Boolean)
            pConverted = value
        End Set
    End Property
    Public Property Excluded() As Boolean Implements iConverter.Excluded
        Get
            Return pExcluded
        End Get
        Set(ByVal value As Boolean)
            pExcluded = value
        End Set
    End Property
    Public Property ExcludedReason() As String Implements iConverter.ExcludedReason
        Get
            Return pExcludedReason
        End Get
        Set(ByVal value As String)
            pExcludedReason = value
        End Set
    End Property
    Public Property Commented() As Boolean Implements iConverter.Commented
        Get
            Return pCommented
        End Get
        Set(ByVal value As Boolean)
            pCommented = value
        End Set
    End Property

    ''' <summary>
    ''' The caller must still call GetPosition to fill page, line, section and object type.
    ''' </summary>
    Public Sub New(ByVal Range As Word.Range)
        MyBase.New()

        pRange = Range
    End Sub
    Public Sub New(ByVal Section As Word.Section)
        MyBase.New()
        pSection = Section
    End Sub
    ''' <summary>
    ''' Parameterless constructor for deserialization. It leaves both Word objects Nothing until
    ''' Import runs.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Adds one Word comment describing the finding, unless one was already added. Body ranges are
    ''' commented on the found selection, headed by page and line. Other stories are commented on
    ''' the first paragraph of their section, headed by section or page and the object kind. Section
    ''' findings are headed by the section number. Findings that cannot be located are anchored at
    ''' the document start.
    ''' </summary>
    Public Overridable Sub AddComment() Implements iConverter.AddComment
        If Commented Then Exit Sub

        ' Line breaks are reduced to bare carriage returns, matching Word's paragraph marks, so
        ' the stored text can later equal Comment.Range.Text.
        Dim commentText As String = Me.Message.Replace(vbCrLf, vbCr) + vbCr + Me.Detail.Replace(vbCrLf, vbCr)
        Dim commentRange As Word.Range = Nothing

        If pInvalidFind Then
            If Not IsNothing(pRange) Then
                Select Case ObjType
                    Case TF_Checker.ObjectType.Body
                        ' Find selects the range, so the comment attaches to that selection. This
                        ' also moves the user's view.
                        Me.Find()
                        commentRange = WD_Common.wdApp.Selection.Range
                        commentText = String.Format(My.Resources.AP_Message.String278, pPage.ToString, pLine.ToString) & vbCr & commentText
                    Case Else
                        ' Uses pSectionIndex from GetPosition. A range whose position was never
                        ' taken would use section 0 here.
                        commentRange = WD_Common.wdApp.ActiveDocument.Sections(pSectionIndex).Range.Paragraphs.First.Range
                        Dim strObjType As String = GetStrObjType()
                        Select Case pObjType
                            Case TF_Checker.ObjectType.Header, TF_Checker.ObjectType.Footer
                                strObjType = String.Format(My.Resources.AP_Message.String279, pSectionIndex.ToString, strObjType)
                            Case TF_Checker.ObjectType.Shape, TF_Checker.ObjectType.FootNote, TF_Checker.ObjectType.EndNote
                                strObjType = String.Format(My.Resources.AP_Message.String280, pPage.ToString, strObjType)
                        End Select
                        commentText = strObjType & vbCr & commentText
                End Select

            ElseIf Not IsNothing(pSection) Then
                commentRange = WD_Common.wdApp.ActiveDocument.Sections(pSectionIndex).Range.Paragraphs.First.Range
                Dim strObjType As String = String.Format(My.Resources.AP_Message.String281, pSectionIndex)
                commentText = strObjType & vbCr & commentText
            End If
        Else
            ' Findings that cannot be located get a zero-length anchor at the start of the
            ' document.
            commentRange = WD_Common.wdApp.ActiveDocument.Range(0, 0)
            commentText = GetStrObjType() & vbCr & commentText
        End If

        Me.Comment = WD_Common.wdApp.ActiveDocument.Comments.Add(commentRange, commentText)
        AddCommentString = commentText
        AddCommentRange = Me.Comment.Scope
        pCommented = True
    End Sub
    ''' <summary>
    ''' Deletes the comment added by AddComment. It deletes directly if the stored comment still has
    ''' the stored text, and otherwise searches comments in the paragraphs of the original scope.
    ''' Commented is cleared either way. An ApplicationException is thrown when nothing was deleted,
    ''' including when a Word call failed.
    ''' </summary>
    Public Sub DelComment() Implements iConverter.DelComment
        If Not Commented Then Exit Sub

        Dim _Succeessed As Boolean = False
        Try
            If Not Comment Is Nothing Then
                If AddCommentString = Comment.Range.Text Then
                    Comment.Delete()
                    _Succeessed = True
                Else
                    For Each AddCommentParagraph As Word.Paragraph In AddCommentRange.Paragraphs
                        ' Exit For leaves only this inner loop, so later paragraphs are still
                        ' searched.
                        For Each AddedComment As Word.Comment In AddCommentParagraph.Range.Comments
                            If AddedComment.Range.Text = AddCommentString Then
                                AddedComment.Delete()
                                _Succeessed = True
                                Exit For
                            End If
                        Next
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
        pCommented = False

        If Not _Succeessed Then
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String35)
        End If
    End Sub

    ''' <summary>
    ''' Resource text naming the object kind, used as the heading of added comments. An unknown kind
    ''' yields an empty string.
    ''' </summary>
    Private Function GetStrObjType() As String
        Select Case pObjType
            Case TF_Checker.ObjectType.Body
                Return My.Resources.AP_Message.String282
            Case TF_Checker.ObjectType.Header
                Return My.Resources.AP_Message.String283
            Case TF_Checker.ObjectType.Footer
                Return My.Resources.AP_Message.String284
            Case TF_Checker.ObjectType.Shape
                Return My.Resources.AP_Message.String285
            Case TF_Checker.ObjectType.FootNote
                Return My.Resources.AP_Message.String286
            Case TF_Checker.ObjectType.EndNote
                Return My.Resources.AP_Message.String287
            Case TF_Checker.ObjectType.Etc
                Return My.Resources.AP_Message.String288
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Lets the location record be reached through the interface. Export sets it and Import reads
    ''' it.
    ''' </summary>
    Public Property Evacuate() As Converter_Evacuate Implements iConverter.Evacuate
        Get
            Return pEvacuate
        End Get
        Set(ByVal Value As Converter_Evacuate)
            pEvacuate = Value
        End Set
    End Property

End Class
