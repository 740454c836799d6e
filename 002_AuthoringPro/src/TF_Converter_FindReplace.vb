' Applies one find/replace pattern to a match in a Word document, then converts the case and width
' of the selected result and sets its font. Find trims the range to the matched text before the
' base search runs. FunctionExecuter checks that the selection still equals FindText, lets the
' user pick a pattern when there are several, and replaces with Word's Find. For wildcard patterns
' under change tracking, it turns tracking off while it replaces, then writes the result back as a
' tracked change. Restore rejects the given author's revisions, and the properties report the
' message, detail and error level stored in FindReplacePattern.
Option Explicit On

Imports Microsoft.Office.Interop

<Serializable()> _
Partial Public Class TF_Converter_FindReplace : Inherits Converter_Core

    ''' <summary>
    ''' Holds the range text captured by the parameterized constructor. FunctionExecuter compares it
    ''' with the live selection to detect a changed selection, and pMessage builds its default text
    ''' from it.
    ''' </summary>
    Public FindText As String
    Public FindReplacePattern As TF_Checker_FindReplace.FindReplace_Parameter
    Public Overrides Sub Find()
        ' Narrows the range to its last FindText.Length characters. For example, range text
        ' "abcXY" with FindText "XY" moves Start forward by 5 - 2 = 3.
        If Me.InvalidFind = True AndAlso Me.Converted = False AndAlso
            Me.Range.Text.Length > Me.FindText.Length AndAlso Me.Range.Text.IndexOf(Me.FindText) <> -1 Then
            'Word（Exel）のRangeの仕様が一定しないので
            Me.Range.SetRange(Me.Range.Start + (Me.Range.Text.Length - Me.FindText.Length), Me.Range.End)
        End If
        MyBase.Find()
    End Sub
    Public Overrides Sub FunctionExecuter()
        ' Any edit to the selection since the match was recorded stops the conversion here.
        If Me.FindText <> wdApp.Selection.Range.Text Then
            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String105) '選択範囲が変更されました再選択してください。
        End If

        Dim ReplacePattern As TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter
        ' With several patterns, screen updating is turned on so the user sees the match while
        ' choosing. Cancel aborts with an error, Ignore raises DoNothingConvertException, and
        ' Finally turns updating off again on every exit.
        If Me.FindReplacePattern.ReplacePattern.Count > 1 Then
            Try
                wdApp.ScreenUpdating = True
                wdApp.Selection.Range.Select()
                wdApp.ActiveWindow.ScrollIntoView(wdApp.Selection.Range)
                Display_Management.ClearMessage()

                Using frm As New Authoring_Pro.frmSelectReplacePattern
                    With frm
                        .Title = Me.FindText
                        .Items = Me.FindReplacePattern.ReplacePattern
                        .SelectedIndex = 0
                        Dim MsgREsult As System.Windows.Forms.DialogResult = .ShowDialog()
                        If MsgREsult = System.Windows.Forms.DialogResult.Cancel Then
                            Throw New ApplicationException(My.Resources.AP_ErrorMessage.String106) '選択がキャンセルされたので、終了します。
                        ElseIf MsgREsult = System.Windows.Forms.DialogResult.Ignore Then
                            Throw New TF_Checker.DoNothingConvertException("")
                        End If
                        ReplacePattern = Me.FindReplacePattern.ReplacePattern(.SelectedIndex)
                    End With
                End Using
            Catch ex As Exception
                Throw
            Finally
                wdApp.ScreenUpdating = False
            End Try
        Else
            ' First throws on an empty collection, so at least one replace pattern is required.
            ReplacePattern = Me.FindReplacePattern.ReplacePattern.First
        End If

        'Find と Replace　が同じ場合、置換できないようなので、
        'Replaceの場合は検索範囲の検索用文字列を含まない範囲を一旦含む範囲に修正する
        If ReplacePattern.ReplaceString <> "" Then
            ' The extra character widens the selection that Execute below searches within.
            wdApp.Selection.SetRange(wdApp.Selection.Start, wdApp.Selection.End + 1)

            'Set　は、Thisにしないと
            Set_FindSetting(Me.FindReplacePattern.FindPattern)
            wdApp.Selection.Find.Replacement.Text = ReplacePattern.ReplaceString

            'Trackかどうか?、Trackなら、Falseをする印字
            Dim Flag As Boolean = False
            ' Flag records that tracking was switched off here. Every branch that follows turns it
            ' back on.
            If Me.FindReplacePattern.FindPattern.MatchWildcards = True AndAlso wdApp.ActiveDocument.TrackRevisions = True Then
                wdApp.ActiveDocument.TrackRevisions = False
                Flag = True
            End If

            ' wdReplaceOne replaces only the first match inside the selection. A False result
            ' means the text is no longer there and is reported as a changed selection.
            Dim FindResult As Boolean = wdApp.Selection.Find.Execute(Replace:=Word.WdReplace.wdReplaceOne)
            If FindResult = False Then
                If Flag = True Then wdApp.ActiveDocument.TrackRevisions = True
                Throw New ApplicationException(My.Resources.AP_ErrorMessage.String105) '選択範囲が変更されました再選択してください。
            ElseIf Flag = True Then
                '通常一致なら、通常1Ｆょうないのはず
                Dim SectionIndex As Integer = -1
                Dim MultiSection As Boolean = False
                Dim Paragraph As Word.Paragraph
                For Each Paragraph In wdApp.Selection.Range.Paragraphs
                    If SectionIndex <> -1 AndAlso SectionIndex <> Paragraph.Range.Sections.First.Index Then
                        wdApp.ActiveDocument.TrackRevisions = True
                        MultiSection = True
                        Exit For
                    End If
                    SectionIndex = Paragraph.Range.Sections.First.Index
                Next

                ' Captures the replaced text and writes FindText back while tracking is off,
                ' recording its bounds in Me.Range. It then turns tracking on and writes the
                ' replaced text again, so Word records the change as a revision.
                If MultiSection = False Then
                    Dim Text As String = wdApp.Selection.Range.Text
                    Dim SelectionRange As Word.Range = wdApp.Selection.Range
                    SelectionRange.Text = FindText
                    Me.Range.SetRange(SelectionRange.Start, SelectionRange.End)
                    SelectionRange.Select()

                    wdApp.ActiveDocument.TrackRevisions = True
                    wdApp.Selection.Range.Text = Text
                    ' Tracked deletions can stay inside the selection and raise its character
                    ' count. For example, Text of length 3 with a count of 5 moves End back by 2.
                    If wdApp.Selection.Range.Characters.Count > Text.Length Then
                        wdApp.Selection.SetRange(wdApp.Selection.Range.Start, wdApp.Selection.Range.End - (wdApp.Selection.Range.Characters.Count - Text.Length))
                    End If
                End If
            End If
        End If


        '置換文字列は、配列範囲にはいらないために、Selectionから算定
        Dim SetedRange As Word.Range = wdApp.Selection.Range
        ' Case, width and font are applied to the current selection, which holds the replacement
        ' text.
        Set_ReplaceCase(ReplacePattern, SetedRange)
        Set_FontFormat(ReplacePattern.Font, SetedRange)
    End Sub
    ''' <summary>
    ''' The base restore runs first. Each pass copies the selection's revisions into a list before
    ''' rejecting any, because rejecting changes the live collection. Only this author's revisions
    ''' are rejected, and section property changes are skipped. Failures are ignored, and passes
    ''' repeat until one rejects nothing. A second loop does the same over Me.Range after selecting
    ''' it, and stops when the selection has no revisions.
    ''' </summary>
    Public Overrides Sub Restore(ByVal AP_Author As String)
        MyBase.Restore(AP_Author)
        Dim ReturnValue As Boolean
        Do
            Dim Revisions As New List(Of Word.Revision)
            For Each Revision As Word.Revision In wdApp.Selection.Range.Revisions
                Revisions.Add(Revision)
            Next
            ReturnValue = False
            For Each Revision As Word.Revision In Revisions
                Try
                    If Revision.Author = AP_Author AndAlso Revision.Type <> Word.WdRevisionType.wdRevisionSectionProperty Then
                        Revision.Reject()
                        ReturnValue = True
                    End If
                Catch ex As Exception

                End Try
            Next
            If ReturnValue = False Then Exit Do
        Loop

        'prompt出て、一部動作ができない場合があるらしい。
        Do
            Me.Range.Select()
            If wdApp.Selection.Range.Revisions.Count = 0 Then Exit Do
            Dim Revisions As New List(Of Word.Revision)
            For Each Revision As Word.Revision In Me.Range.Revisions
                Revisions.Add(Revision)
            Next
            Dim ReturnValue2 As Boolean = False
            For Each Revision As Word.Revision In Revisions
                Try
                    If Revision.Author = AP_Author AndAlso Revision.Type <> Word.WdRevisionType.wdRevisionSectionProperty Then
                        Revision.Reject()
                        ReturnValue2 = True
                    End If
                Catch ex As Exception
                    '動作すると落ちるみたい
                End Try
            Next

            If ReturnValue2 = False Then Exit Do
        Loop
    End Sub
    Public Overrides Property InvalidRestore() As Boolean
        Get
            ' Header and footer objects report False even when the base reports True. All other
            ' objects report the base value.
            If MyBase.InvalidRestore = True Then
                If Me.ObjType = TF_Checker.ObjectType.Header OrElse Me.ObjType = TF_Checker.ObjectType.Footer Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return MyBase.InvalidRestore
            End If
        End Get
        Set(ByVal value As Boolean)
            MyBase.InvalidRestore = value
        End Set
    End Property

    ''' <summary>
    ''' Uppercase takes precedence over lowercase, and full width over half width. The chosen flags
    ''' are separate bits, so adding them combines them: Uppercase plus Wide converts both in one
    ''' StrConv call. When no flag is set, the text is left untouched.
    ''' </summary>
    Private Sub Set_ReplaceCase(ByVal ReplacePattern As TF_Checker_FindReplace.FindReplace_Parameter.ReplacePattern_Parameter, ByVal Range As Word.Range)
        Dim Vbcase As VbStrConv = VbStrConv.None
        If ReplacePattern.UpperCase = True Then
            Vbcase += VbStrConv.Uppercase
        ElseIf ReplacePattern.LowerCase = True Then
            Vbcase += VbStrConv.Lowercase
        End If

        If ReplacePattern.WidthFullWidth = True Then
            Vbcase += VbStrConv.Wide
        ElseIf ReplacePattern.WidthHalfWidth = True Then
            Vbcase += VbStrConv.Narrow
        End If

        If Vbcase <> VbStrConv.None Then Range.Text = StrConv(Range.Text, Vbcase)
    End Sub
    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_FindReplace
        End Get
    End Property

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return Me.FindReplacePattern.DetailMessage
        End Get
    End Property

    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return Me.FindReplacePattern.ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            Me.FindReplacePattern.ErrorLevel = value
        End Set
    End Property

    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            ' Conversion is allowed unless the pattern is marked UnReplace.
            Return Not Me.FindReplacePattern.UnReplace
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            ' A message set on the pattern wins. Otherwise vertical tab and form feed are labeled
            ' only when FindText is exactly that one character, while each carriage return
            ' anywhere in FindText is replaced by a label.
            If Me.FindReplacePattern.Message = "" Then
                If FindText = vbVerticalTab Then
                    Return FindText.Replace(vbVerticalTab, My.Resources.AP_Message.String539) '垂直タブ(改ページ)
                ElseIf FindText = vbFormFeed Then
                    Return FindText.Replace(vbFormFeed, My.Resources.AP_Message.String540) '用紙を進める文字(改ページ)
                ElseIf FindText.IndexOf(ControlChars.Cr) <> -1 Then
                    Return FindText.Replace(vbCr, My.Resources.AP_Message.String541) '段落記号(改段落)
                Else
                    Return FindText
                End If
            Else
                Return Me.FindReplacePattern.Message
            End If
        End Get
    End Property

    Public Sub New()
        'デシリアライズ用
        MyBase.New()
    End Sub

    ''' <summary>
    ''' FindText is the range's text at construction time, and FunctionExecuter later compares it
    ''' with the selection.
    ''' </summary>
    Public Sub New(ByVal Range As Word.Range, ByVal FindReplacePattern As TF_Checker_FindReplace.FindReplace_Parameter)
        MyBase.New(Range)
        Me.FindText = Range.Text
        Me.FindReplacePattern = FindReplacePattern
    End Sub
End Class
