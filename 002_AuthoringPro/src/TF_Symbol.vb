' Inserts a configured character sequence at the selection with per-character italic, bold,
' superscript and subscript, or toggles a ribbon tab. FunctionExecuter dispatches on Type. The
' symbol path walks Symbol.Code, calls Set_Format before each character and once after the last,
' moves the caret with Move_Cursor, and reports the text built by GetStrCode. The nested
' SymbolSetting classes hold the codes, the formatting ranges and the cursor movement.
Imports Word = Microsoft.Office.Interop.Word

<Serializable()> Public Class TF_Symbol
    Inherits TF_Core

#Region "Property"
    Public Enum SymbolType
        Symbol
        VisibleTab
    End Enum
    Public Type As SymbolType
    Public sSymbol As List(Of SymbolSetting)
    ''' <summary>
    ''' Excluded from serialization, unlike sSymbol. Executer_Symbol and Move_Cursor read only this
    ''' field, so it must be set before a symbol insert runs.
    ''' </summary>
    <NonSerialized()> Public Symbol As SymbolSetting
#End Region

#Region "Constrtuctor & Destructor"
    Public Sub New()
        sSymbol = New List(Of SymbolSetting)
    End Sub

    ''' <summary>
    ''' Only the parameterless constructor creates sSymbol, which Check_Parameter counts; this one
    ''' sets only Symbol.
    ''' </summary>
    Public Sub New(ByVal SymbolUnit As SymbolSetting)
        Me.Symbol = SymbolUnit
    End Sub
#End Region

#Region "Function"
    Public Overrides Sub FunctionExecuter()
        Select Case Type
            Case SymbolType.Symbol
                Executer_Symbol()
            Case SymbolType.VisibleTab
                Executer_VisibleTab()
        End Select
    End Sub

    Private Sub Executer_Symbol()
        Try
            ' One-based position of the character about to be inserted, matched against the
            ' inclusive ranges in Set_Format.
            Dim InsertCharCount As Integer = 1
            For Each HexCode As Integer In Me.Symbol.Code
                Me.Set_Format(Me.Symbol.Format, InsertCharCount)

                'Following is to insert symbol character
                '------------------------------------------
                Try
                    ' If inserting as a symbol in the current ASCII font throws, the code is typed
                    ' as a Unicode character instead and the loop carries on.
                    wdApp.Selection.InsertSymbol(HexCode, wdApp.Selection.Font.NameAscii, True)
                Catch ex As Exception
                    'Case Insert Symbol Fail
                    wdApp.Selection.TypeText(ChrW(HexCode))
                End Try
                '-------------------------------------------
                InsertCharCount += 1
            Next
            ' Calling again with Code.Count + 1 switches off formatting used on the last
            ' characters before further typing, unless a range extends past the end.
            Me.Set_Format(Me.Symbol.Format, InsertCharCount)

            Me.Move_Cursor()

            Display_Management.ShowMessage(String.Format(My.Resources.AP_Message.String388, Me.Symbol.GetStrCode), False, False, True, False)

        Catch ex As Exception
            Display_Management.ShowErrorMessage(String.Format(My.Resources.AP_ErrorMessage.String69, Me.Symbol.GetStrCode), ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' An attribute is touched only when its flag is set; it is turned on if any range contains
    ''' InsertCharCount and off otherwise. Example: Bold with PositionBold 2..3 and three codes
    ''' leaves character 1 plain, bolds 2 and 3, and the final call with 4 turns bold off.
    ''' </summary>
    Private Sub Set_Format(ByVal Format As SymbolSetting.SymbolFormatSetting, ByVal InsertCharCount As Integer)
        With Format
            If .Italic Then
                Dim Italic As Boolean = False
                For Each intalicPos As SymbolSetting.SymbolFormatSetting.FormatPosition In Format.PositionItalic
                    If ((intalicPos.StartPos <= InsertCharCount) And (intalicPos.EndPos >= InsertCharCount)) Then
                        wdApp.Selection.Font.Italic = True
                        Italic = True
                        Exit For
                    End If
                Next
                If Not Italic Then
                    wdApp.Selection.Font.Italic = False
                End If
            End If

            If .Bold Then
                Dim Bold As Boolean = False
                For Each boldPos As SymbolSetting.SymbolFormatSetting.FormatPosition In Format.PositionBold
                    If ((boldPos.StartPos <= InsertCharCount) And (boldPos.EndPos >= InsertCharCount)) Then
                        wdApp.Selection.Font.Bold = True
                        Bold = True
                        Exit For
                    End If
                Next
                If Not Bold Then
                    wdApp.Selection.Font.Bold = False
                End If
            End If

            If .Superscript Then
                Dim Superscript As Boolean = False
                For Each superPos As SymbolSetting.SymbolFormatSetting.FormatPosition In Format.PositionSuperscript
                    If ((superPos.StartPos <= InsertCharCount) And (superPos.EndPos >= InsertCharCount)) Then
                        wdApp.Selection.Font.Superscript = True
                        Superscript = True
                        Exit For
                    End If
                Next
                If Not Superscript Then
                    wdApp.Selection.Font.Superscript = False
                End If
            End If

            If .Subscript Then
                Dim Subscript As Boolean = False
                For Each subPos As SymbolSetting.SymbolFormatSetting.FormatPosition In Format.PositionSubscript
                    If ((subPos.StartPos <= InsertCharCount) And (subPos.EndPos >= InsertCharCount)) Then
                        wdApp.Selection.Font.Subscript = True
                        Subscript = True
                        Exit For
                    End If
                Next
                If Not Subscript Then
                    wdApp.Selection.Font.Subscript = False
                End If
            End If
        End With
    End Sub

    Private Sub Move_Cursor()
        If Symbol.MoveCursor.MoveRight Then
            ' Right runs before left, so 2 right and 1 left leaves the caret one character right
            ' of the insertion.
            wdApp.Selection.MoveRight(Word.WdUnits.wdCharacter, Symbol.MoveCursor.MoveRightCount)
        End If
        If Symbol.MoveCursor.MoveLeft Then
            wdApp.Selection.MoveLeft(Word.WdUnits.wdCharacter, Symbol.MoveCursor.MoveLeftCount)
        End If
    End Sub

    Private Sub Executer_VisibleTab()
        Try
            ThisAddIn.rbAP.tabSymbolUnit.Visible = Not ThisAddIn.rbAP.tabSymbolUnit.Visible
        Catch ex As Exception
            Display_Management.ShowErrorMessage(My.Resources.AP_ErrorMessage.String70, ex)
            Exit Sub
        End Try
    End Sub
#End Region

    Public Sub Check_Parameter()
        If Ribbon.Visible Then
            If Me.Type = SymbolType.Symbol Then
                ' Only the Symbol type is checked, and only while the ribbon is visible; an empty
                ' sSymbol list is rejected.
                If sSymbol.Count = 0 Then
                    Throw New Exception(My.Resources.AP_ErrorMessage.String71)
                End If
            End If
        End If
    End Sub

    Public Sub Change_TemplateSetting()

    End Sub

#Region "Class Container"
    ''' <summary>
    ''' One insertable entry: character codes in insertion order, formatting ranges on the same
    ''' one-based positions, and the cursor movement applied afterwards.
    ''' </summary>
    <Serializable()> Public Class SymbolSetting
        Public Code As New List(Of Integer)
        Public Format As New SymbolFormatSetting
        Public MoveCursor As New MoveCursorSetting
        Public SuperTip As String
        Public Visible As Boolean
        Public Function GetStrCode(Optional ByVal Replace As Boolean = True) As String
            Dim retStr As String = String.Empty
            For Each itemCode As Integer In Me.Code
                ' With the default Replace, code 30 becomes "-", so codes x, 30, y give ChrW(x) &
                ' "-" & ChrW(y); passing False keeps ChrW(30).
                If Replace AndAlso itemCode = 30 Then
                    retStr &= "-"
                Else
                    retStr &= ChrW(itemCode)
                End If
            Next
            Return retStr
        End Function

        <Serializable()> Public Class SymbolFormatSetting
            Public Italic, Bold, Superscript, Subscript As Boolean
            Public PositionItalic As List(Of FormatPosition)
            Public PositionBold As List(Of FormatPosition)
            Public PositionSuperscript As List(Of FormatPosition)
            Public PositionSubscript As List(Of FormatPosition)

            <Serializable()> Public Class FormatPosition
                Implements ICloneable

                ''' <summary>
                ''' Both bounds are inclusive and one-based: StartPos 1 with EndPos 1 covers only
                ''' the first inserted character.
                ''' </summary>
                Public StartPos, EndPos As Integer

#Region "ICloneable Members"

                Public Function CloneCopy() As FormatPosition
                    Return Me.Clone()
                End Function

                Public Function Clone() As Object Implements System.ICloneable.Clone
                    ' MemberwiseClone copies both integer bounds by value, so changing a clone
                    ' leaves the original intact; CloneCopy returns the same copy typed.
                    Return Me.MemberwiseClone()
                End Function

#End Region
            End Class
        End Class

        <Serializable()> Public Class MoveCursorSetting
            Public MoveRight, MoveLeft As Boolean
            Public MoveRightCount, MoveLeftCount As Integer
        End Class
    End Class
#End Region
End Class
