' Holds the settings of one ribbon button that either opens a document checker panel in Word or
' runs a finalize step, and converts its enums to and from localized resource text. The New(Type)
' constructor sets the button label and creates one settings object per check area.
' FunctionExecuter then either hands those objects to a new ucChecker panel, along with a few
' values copied between them, or delegates to the Final object. Check_Parameter validates the
' label and log folder before use, CloneCopy produces a copy with its own sub-checker objects, and
' Compare decides equality by serializing both objects to files and comparing the files.
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Runtime.InteropServices


''' <summary>
''' Compare writes this object with BinaryFormatter, which needs this attribute. Every object
''' reachable from its fields must be serializable too, or serialization throws and Compare returns
''' False.
''' </summary>
<Serializable()> _
Public Class TF_Checker
    Inherits TF_Core
    Implements ICloneable

    ''' <summary>
    ''' Carries only a message, which the constructor passes unchanged to ApplicationException.
    ''' </summary>
    Public Class DoNothingConvertException
        Inherits ApplicationException
        Public Sub New(ByVal errorMessage As String)

            MyBase.New(errorMessage)

        End Sub
    End Class

    ''' <summary>
    ''' The values are explicit and skip 7 to 9, so Etc is 10; ObjectTypeToString maps each member
    ''' to its own resource text.
    ''' </summary>
    Public Enum ObjectType
        Body = 1
        Header = 2
        Footer = 3
        Shape = 4
        FootNote = 5
        EndNote = 6
        Etc = 10
    End Enum
    ''' <summary>
    ''' Selects which branch FunctionExecuter and Check_Parameter take; an object built with the
    ''' parameterless constructor keeps the default 0, Type_Checker.
    ''' </summary>
    Public Enum TF_Checker_Type
        Type_Checker = 0
        Type_Finalize = 1
    End Enum

    'Checker Option
    Public Class MenuItem
        ''' <summary>
        ''' Pairs a checker name with an on/off flag; the parameterless constructor leaves the name
        ''' Nothing and Enabled False.
        ''' </summary>
        Public CheckerName As String
        Public Enabled As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal CheckerName As String, ByVal Enabled As Boolean)
            Me.CheckerName = CheckerName
            Me.Enabled = Enabled
        End Sub
    End Class

    ''' <summary>
    ''' Numbered 0 to 3; ErrorLevelToString and StringToErrorLevel translate these values to and
    ''' from the same four resource strings.
    ''' </summary>
    Public Enum TF_Checker_ErrorLevel
        ErrorLevel_Error = 0
        ErrorLevel_Coution = 1
        ErrorLevel_Information = 2
        ErrorLevel_NoCheck = 3
    End Enum
    ''' <summary>
    ''' Returns the resource text for a level; a value outside the four members falls past the
    ''' Select and yields an empty string.
    ''' </summary>
    Public Shared Function ErrorLevelToString(ByVal ErrorLevel As TF_Checker_ErrorLevel) As String
        Select Case ErrorLevel
            Case TF_Checker_ErrorLevel.ErrorLevel_Error
                Return My.Resources.AP_Message.String294
            Case TF_Checker_ErrorLevel.ErrorLevel_Coution
                Return My.Resources.AP_Message.String295
            Case TF_Checker_ErrorLevel.ErrorLevel_Information
                Return My.Resources.AP_Message.String296
            Case TF_Checker_ErrorLevel.ErrorLevel_NoCheck
                Return My.Resources.AP_Message.String297
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Inverse of ErrorLevelToString, matching by exact text; any text that matches none of the
    ''' four strings becomes ErrorLevel_NoCheck rather than raising an error.
    ''' </summary>
    Public Shared Function StringToErrorLevel(ByVal ErrorLevel As String) As TF_Checker_ErrorLevel
        Select ErrorLevel
            Case My.Resources.AP_Message.String294
                Return TF_Checker_ErrorLevel.ErrorLevel_Error
            Case My.Resources.AP_Message.String295
                Return TF_Checker_ErrorLevel.ErrorLevel_Coution
            Case My.Resources.AP_Message.String296
                Return TF_Checker_ErrorLevel.ErrorLevel_Information
            Case My.Resources.AP_Message.String297
                Return TF_Checker_ErrorLevel.ErrorLevel_NoCheck
        End Select
        Return TF_Checker_ErrorLevel.ErrorLevel_NoCheck
    End Function

    '협의된 바에 따라 CheckType 선언
    Public Enum TF_Checker_CheckType
        ''' <summary>
        ''' Every member's number is set explicitly, 0 through 23, and each of the 24 members is
        ''' paired with one resource string by CheckTypeToString and StringToCheckType.
        ''' </summary>
        CheckType_ExceptionStyle = 0
        CheckType_StyleFormat = 1
        CheckType_Font = 2
        CheckType_Paragraph = 3
        CheckType_TabLearder = 4
        CheckType_Border = 5
        CheckType_Shading = 6
        CheckType_List = 7
        CheckType_BlankLine = 8
        CheckType_Table = 9
        CheckType_SpecialFont = 10
        CheckType_ChartHeading = 11
        CheckType_PageSetup = 12
        CheckType_Figure = 13
        CheckType_Field = 14
        CheckType_FindReplace = 15
        CheckType_PageBreak = 16
        CheckType_HeadingLevel = 17
        CheckType_BlankPage = 18
        CheckType_GrammaticalError = 19
        CheckType_SpellCheck = 20
        CheckType_DoubleByte = 21
        CheckType_TocUpdate = 22
        CheckType_HeaderFooter = 23

    End Enum
    ''' <summary>
    ''' Maps each check type to its display text; HeaderFooter's text comes from String1460 rather
    ''' than the String298 to String320 run used by the others, and an undefined value returns an
    ''' empty string through Case Else.
    ''' </summary>
    Public Shared Function CheckTypeToString(ByVal CheckType As TF_Checker_CheckType) As String
        Select Case CheckType
            Case TF_Checker_CheckType.CheckType_ExceptionStyle
                Return My.Resources.AP_Message.String298
            Case TF_Checker_CheckType.CheckType_StyleFormat
                Return My.Resources.AP_Message.String299
            Case TF_Checker_CheckType.CheckType_Font
                Return My.Resources.AP_Message.String300
            Case TF_Checker_CheckType.CheckType_Paragraph
                Return My.Resources.AP_Message.String301
            Case TF_Checker_CheckType.CheckType_TabLearder
                Return My.Resources.AP_Message.String302
            Case TF_Checker_CheckType.CheckType_Border
                Return My.Resources.AP_Message.String303
            Case TF_Checker_CheckType.CheckType_Shading
                Return My.Resources.AP_Message.String304
            Case TF_Checker_CheckType.CheckType_List
                Return My.Resources.AP_Message.String305
            Case TF_Checker_CheckType.CheckType_BlankLine
                Return My.Resources.AP_Message.String306
            Case TF_Checker_CheckType.CheckType_Table
                Return My.Resources.AP_Message.String307
            Case TF_Checker_CheckType.CheckType_SpecialFont
                Return My.Resources.AP_Message.String308
            Case TF_Checker_CheckType.CheckType_ChartHeading
                Return My.Resources.AP_Message.String309
            Case TF_Checker_CheckType.CheckType_PageSetup
                Return My.Resources.AP_Message.String310
            Case TF_Checker_CheckType.CheckType_Figure
                Return My.Resources.AP_Message.String311
            Case TF_Checker_CheckType.CheckType_Field
                Return My.Resources.AP_Message.String312
            Case TF_Checker_CheckType.CheckType_FindReplace
                Return My.Resources.AP_Message.String313
            Case TF_Checker_CheckType.CheckType_PageBreak
                Return My.Resources.AP_Message.String314
            Case TF_Checker_CheckType.CheckType_HeadingLevel
                Return My.Resources.AP_Message.String315
            Case TF_Checker_CheckType.CheckType_BlankPage
                Return My.Resources.AP_Message.String316
            Case TF_Checker_CheckType.CheckType_GrammaticalError
                Return My.Resources.AP_Message.String317
            Case TF_Checker_CheckType.CheckType_SpellCheck
                Return My.Resources.AP_Message.String318
            Case TF_Checker_CheckType.CheckType_DoubleByte
                Return My.Resources.AP_Message.String319
            Case TF_Checker_CheckType.CheckType_HeaderFooter
                Return My.Resources.AP_Message.String1460
            Case TF_Checker_CheckType.CheckType_TocUpdate
                Return My.Resources.AP_Message.String320
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Reverses CheckTypeToString by exact text comparison, testing cases top to bottom so that the
    ''' first matching resource string decides the result.
    ''' </summary>
    Public Shared Function StringToCheckType(ByVal StringCheckType As String) As TF_Checker_CheckType
        Select Case StringCheckType
            Case My.Resources.AP_Message.String298
                Return TF_Checker_CheckType.CheckType_ExceptionStyle
            Case My.Resources.AP_Message.String299
                Return TF_Checker_CheckType.CheckType_StyleFormat
            Case My.Resources.AP_Message.String300
                Return TF_Checker_CheckType.CheckType_Font
            Case My.Resources.AP_Message.String301
                Return TF_Checker_CheckType.CheckType_Paragraph
            Case My.Resources.AP_Message.String302
                Return TF_Checker_CheckType.CheckType_TabLearder
            Case My.Resources.AP_Message.String303
                Return TF_Checker_CheckType.CheckType_Border
            Case My.Resources.AP_Message.String304
                Return TF_Checker_CheckType.CheckType_Shading
            Case My.Resources.AP_Message.String305
                Return TF_Checker_CheckType.CheckType_List
            Case My.Resources.AP_Message.String306
                Return TF_Checker_CheckType.CheckType_BlankLine
            Case My.Resources.AP_Message.String307
                Return TF_Checker_CheckType.CheckType_Table
            Case My.Resources.AP_Message.String308
                Return TF_Checker_CheckType.CheckType_SpecialFont
            Case My.Resources.AP_Message.String309
                Return TF_Checker_CheckType.CheckType_ChartHeading
            Case My.Resources.AP_Message.String310
                Return TF_Checker_CheckType.CheckType_PageSetup
            Case My.Resources.AP_Message.String311
                Return TF_Checker_CheckType.CheckType_Figure
            Case My.Resources.AP_Message.String312
                Return TF_Checker_CheckType.CheckType_Field
            Case My.Resources.AP_Message.String313
                Return TF_Checker_CheckType.CheckType_FindReplace
            Case My.Resources.AP_Message.String314
                Return TF_Checker_CheckType.CheckType_PageBreak
            Case My.Resources.AP_Message.String315
                Return TF_Checker_CheckType.CheckType_HeadingLevel

            Case My.Resources.AP_Message.String316
                Return TF_Checker_CheckType.CheckType_BlankPage
            Case My.Resources.AP_Message.String317
                Return TF_Checker_CheckType.CheckType_GrammaticalError
            Case My.Resources.AP_Message.String318
                Return TF_Checker_CheckType.CheckType_SpellCheck
            Case My.Resources.AP_Message.String319
                Return TF_Checker_CheckType.CheckType_DoubleByte
            Case My.Resources.AP_Message.String1460
                Return TF_Checker_CheckType.CheckType_HeaderFooter
            Case My.Resources.AP_Message.String320
                Return TF_Checker_CheckType.CheckType_TocUpdate

        End Select
    End Function

    ''' <summary>
    ''' Returns the display text for each ObjectType member; a value that is not one of the seven
    ''' members returns an empty string.
    ''' </summary>
    Public Shared Function ObjectTypeToString(ByVal ObjType As TF_Checker.ObjectType) As String
        Select Case ObjType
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
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Names the source of the log subfolder name; every member except SubFolder_USERNAME matches
    ''' one document property read by GetSaveLogSubFolderTypeToValue.
    ''' </summary>
    Public Enum TF_Checker_SaveLogSubFolderType

        SubFolder_USERNAME = 0
        SubFolder_AUTHOR = 1
        SubFolder_LASTAUTHOR = 2
        SubFolder_MANAGER = 3
        SubFolder_COMPANYNAME = 4
        SubFolder_TITLE = 5
        SubFolder_SUBJECT = 6
        SubFolder_KEYWORD = 7
        SubFolder_CATEGORY = 8
        SubFolder_STATUS = 9
        SubFolder_COMMENT = 10

    End Enum

    ''' <summary>
    ''' Gives the display text for each subfolder option; unknown values return an empty string.
    ''' </summary>
    Public Shared Function SaveLogSubFolderTypeToString(ByVal SaveLogSubFolderType As TF_Checker.TF_Checker_SaveLogSubFolderType) As String
        Select Case SaveLogSubFolderType
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_USERNAME
                Return My.Resources.AP_Message.String321
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_AUTHOR
                Return My.Resources.AP_Message.String322
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_LASTAUTHOR
                Return My.Resources.AP_Message.String323
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_MANAGER
                Return My.Resources.AP_Message.String324
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_COMPANYNAME
                Return My.Resources.AP_Message.String325
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_TITLE
                Return My.Resources.AP_Message.String326
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_SUBJECT
                Return My.Resources.AP_Message.String327
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_KEYWORD
                Return My.Resources.AP_Message.String328
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_CATEGORY
                Return My.Resources.AP_Message.String329
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_STATUS
                Return My.Resources.AP_Message.String330
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_COMMENT
                Return My.Resources.AP_Message.String331
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Reads the chosen property from the document active in WD_Common.wdApp at call time. The
    ''' active document is fetched before the Select, even for SubFolder_USERNAME, which then
    ''' returns an empty string without reading any property.
    ''' </summary>
    Public Shared Function GetSaveLogSubFolderTypeToValue(ByVal SaveLogSubFolderType As TF_Checker.TF_Checker_SaveLogSubFolderType) As String


        Dim Value As String = ""
        Dim CheckDoc As Word.Document = WD_Common.wdApp.ActiveDocument
        Select Case SaveLogSubFolderType
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_USERNAME
                Return ""
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_AUTHOR
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyAuthor).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_LASTAUTHOR
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyLastAuthor).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_MANAGER
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyManager).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_COMPANYNAME
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyCompany).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_TITLE
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyTitle).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_SUBJECT
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertySubject).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_KEYWORD
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyKeywords).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_CATEGORY
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyCategory).Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_STATUS
                ' Content status is looked up by its property name string instead of a
                ' WdBuiltInProperty member.
                Value = CheckDoc.BuiltInDocumentProperties("Content status").Value
            Case TF_Checker.TF_Checker_SaveLogSubFolderType.SubFolder_COMMENT
                Value = CheckDoc.BuiltInDocumentProperties(Word.WdBuiltInProperty.wdPropertyComments).Value
        End Select
        ' An empty value is replaced by None, and so is the untouched Value of an unknown enum
        ' value; for example, a blank Title gives None while a Status of Draft gives Draft. Only
        ' SubFolder_USERNAME returns an empty string.
        If Value = "" Then
            Return "None"
        End If
        Return Value

    End Function

    ''' <summary>
    ''' Start mode passed unchanged to ucChecker.CheckerStartType when the panel is built.
    ''' </summary>
    Public CheckStartType As Integer
    ''' <summary>
    ''' Folder for check logs, which may contain %VARIABLE% references. Check_Parameter expands them
    ''' before testing that the folder exists, while FunctionExecuter passes the unexpanded text to
    ''' the panel.
    ''' </summary>
    Public CheckLogSaveLocation As String
    ''' <summary>
    ''' Chosen source of the log subfolder name, passed to the panel; see
    ''' GetSaveLogSubFolderTypeToValue.
    ''' </summary>
    Public CheckLogSaveSubFolder As TF_Checker_SaveLogSubFolderType
    ''' <summary>
    ''' Chooses between the checker panel branch and the finalize branch.
    ''' </summary>
    Public Type As TF_Checker_Type

    ''' <summary>
    ''' One settings object per check area. The New(Type) constructor creates each, CloneCopy
    ''' replaces each with its own copy, and FunctionExecuter adds all but Final to the panel.
    ''' </summary>
    Public Style As TF_Checker_Style

    Public Table As TF_Checker_Table
    Public ChartHeading As TF_Checker_ChartHeading
    Public PageSetup As TF_Checker_PageSetup
    Public Figure As TF_Checker_Figure
    Public Field As TF_Checker_Field
    Public FindReplace As TF_Checker_FindReplace
    Public PageBreak As TF_Checker_PageBreak
    Public HeaderFooter As TF_Checker_HeaderFooter
    Public Etc As TF_Checker_Etc
    ''' <summary>
    ''' Used only on the Type_Finalize branch, where FunctionExecuter calls its FunctionExecuter
    ''' directly.
    ''' </summary>
    Public Final As TF_Checker_Finalize

    'Button을 클릭했을때의 Action Event Method
    Public Overrides Sub FunctionExecuter()


        ' Runs when the ribbon button is pressed; a Type outside the two handled members does
        ' nothing.
        If Type = TF_Checker_Type.Type_Checker Then

            Dim RibbonName As String = Get_RibbonButtonName()
            Dim Display_Manage As New WD_Common.Display_Management
            '버전 변경에 따른 Setting 초기화 방지를 위한 처리
            Dim Buff As System.Collections.Specialized.StringCollection
            Dim BuffString As String
            ' Copies ExcludeReason entries saved under the previous application version into the
            ' current settings, creating the collection when it is Nothing and skipping entries
            ' already present, so repeated runs add no duplicates; for example, previous {A, B}
            ' and current {B} become {B, A}.
            Buff = My.Settings.GetPreviousVersion("ExcludeReason")
            If Not Buff Is Nothing Then

                If My.Settings.ExcludeReason Is Nothing Then
                    My.Settings.ExcludeReason = New System.Collections.Specialized.StringCollection
                End If
                For Each BuffString In Buff
                    If Not My.Settings.ExcludeReason.Contains(BuffString) Then
                        My.Settings.ExcludeReason.Add(BuffString)
                    End If
                Next
            End If


            ' A fresh ucChecker is built and registered only when Visible_CustomPanel reports that
            ' this button's panel is not showing; otherwise no panel is rebuilt and the current
            ' settings are not pushed to it.
            If Not Display_Manage.Visible_CustomPanel(RibbonName) Then

                Dim ucChecker As New ucChecker

                '지정해 놓은 설정값 SET
                ucChecker.CheckerStartType = CheckStartType
                ucChecker.CheckLogSaveLocation = CheckLogSaveLocation
                ucChecker.CheckLogSaveSubFolder = CheckLogSaveSubFolder


                With ucChecker

                    ' Checkers are added in a fixed order: Style, Table, ChartHeading, PageSetup,
                    ' Figure, Field, FindReplace, PageBreak, HeaderFooter, Etc.
                    .Checker.Add(Style)

                    'Nested Value
                    Table.SpecialFont = Style.SpecialFont
                    ' Table also takes the portrait and landscape UnTemplateValue from PageSetup
                    ' before it is added. Style and PageSetup must therefore already exist, which
                    ' the New(Type) constructor ensures.
                    Table.PortraitUnTemplateValue = PageSetup.Portrait.UnTemplateValue
                    Table.LandscapeUnTemplateValue = PageSetup.Landscape.UnTemplateValue

                    .Checker.Add(Table)
                    .Checker.Add(ChartHeading)
                    .Checker.Add(PageSetup)
                    .Checker.Add(Figure)

                    'Nested Value
                    Figure.PortraitUnTemplateValue = PageSetup.Portrait.UnTemplateValue
                    ' Figure receives the same two PageSetup values as Table, but unlike Table
                    ' this happens after Figure has been added to the panel's Checker list.
                    Figure.LandscapeUnTemplateValue = PageSetup.Landscape.UnTemplateValue

                    .Checker.Add(Field)
                    .Checker.Add(FindReplace)
                    .Checker.Add(PageBreak)
                    .Checker.Add(HeaderFooter)
                    .Checker.Add(Etc)

                End With
                ' Hands the filled panel to Display_Management under the ribbon button's name, the
                ' same key used in the visibility test above.
                Display_Manage.Set_CustomPanel(ucChecker, RibbonName)

            End If

        ElseIf Type = TF_Checker_Type.Type_Finalize Then

            ' Finalize runs skip the settings migration and the panel entirely.
            Final.FunctionExecuter()

        End If

    End Sub

    '기능 실행 전 기본 검사 수행을 위함.
    Public Sub Check_Parameter()

        ' Validation runs only for a visible ribbon button, and a hidden one passes unchecked.
        ' Each failure throws an Exception carrying a resource message, so callers must catch it
        ' to show the message.
        If Ribbon.Visible Then
            If Me.Type = TF_Checker_Type.Type_Checker Then
                'Name Check
                If Ribbon.LabelName = "" Then
                    Throw New Exception(My.Resources.AP_ErrorMessage.String38)
                End If
                ' An empty save location is allowed and skips the folder test.
                If CheckLogSaveLocation <> "" Then
                    Dim sTempAttachPath As String = CheckLogSaveLocation
                    ' Text is expanded only when it contains %; for example, %TEMP%\Logs becomes
                    ' the user's temp folder followed by \Logs, and that expanded path is the one
                    ' that must exist.
                    If sTempAttachPath.Contains("%") Then
                        sTempAttachPath = Environment.ExpandEnvironmentVariables(sTempAttachPath)
                    End If
                    If System.IO.Directory.Exists(sTempAttachPath) = False Then
                        Throw New Exception(System.String.Format(My.Resources.AP_ErrorMessage.String39, sTempAttachPath))
                    End If
                End If
            ElseIf Me.Type = TF_Checker_Type.Type_Finalize Then
                ' Finalize buttons only need a label; they have no log folder to check.
                If Ribbon.LabelName = "" Then
                    Throw New Exception(My.Resources.AP_ErrorMessage.String40)
                End If
            End If
        End If
    End Sub

    Public Sub Change_TemplateSetting()
        If Ribbon.Visible Then


        End If
    End Sub
    ''' <summary>
    ''' Leaves Type at Type_Checker and every sub-checker field Nothing, so those fields must be
    ''' assigned before FunctionExecuter, CloneCopy or Check_Parameter's callers rely on them.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets Type and the ribbon label from the argument and creates a settings object for every
    ''' check area, including Final, whichever Type is given; a Type outside the two members leaves
    ''' the label unset but still creates them.
    ''' </summary>
    Public Sub New(ByVal Type As TF_Checker_Type)

        If Type = TF_Checker_Type.Type_Checker Then
            Me.Type = TF_Checker_Type.Type_Checker
            Ribbon.LabelName = My.Resources.AP_Message.String332
        ElseIf Type = TF_Checker_Type.Type_Finalize Then
            Me.Type = TF_Checker_Type.Type_Finalize
            Ribbon.LabelName = My.Resources.AP_Message.String333
        End If

        Style = New TF_Checker_Style
        Table = New TF_Checker_Table
        ChartHeading = New TF_Checker_ChartHeading
        PageSetup = New TF_Checker_PageSetup
        Figure = New TF_Checker_Figure
        Field = New TF_Checker_Field
        FindReplace = New TF_Checker_FindReplace
        PageBreak = New TF_Checker_PageBreak
        HeaderFooter = New TF_Checker_HeaderFooter
        Etc = New TF_Checker_Etc
        Final = New TF_Checker_Finalize

    End Sub
    'Clone concept 사용 (2010.2.17)
    Public Function CloneCopy() As TF_Checker
        ' Starts from a shallow MemberwiseClone, which shares every sub-checker reference with
        ' this object, then replaces each with that sub-checker's CloneCopy, so the copy no longer
        ' holds the same sub-checker references; a sub-checker field that is Nothing makes this
        ' throw.
        Dim ReturnObject As TF_Checker = Me.Clone
        ReturnObject.Style = Style.CloneCopy
        ReturnObject.Table = Table.CloneCopy
        ReturnObject.ChartHeading = ChartHeading.CloneCopy
        ReturnObject.PageSetup = PageSetup.CloneCopy
        ReturnObject.Figure = Figure.CloneCopy
        ReturnObject.Field = Field.CloneCopy
        ReturnObject.FindReplace = FindReplace.CloneCopy
        ReturnObject.PageBreak = PageBreak.CloneCopy
        ReturnObject.HeaderFooter = HeaderFooter.CloneCopy
        ReturnObject.Etc = Etc.CloneCopy
        ReturnObject.Final = Final.CloneCopy
        Return ReturnObject

    End Function

    ''' <summary>
    ''' A shallow copy only: value fields are duplicated while reference fields, including the
    ''' sub-checkers, point at the same objects; CloneCopy builds on it.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

    Public Function Compare(ByVal CompareObject As TF_Checker) As Boolean
        ' Serializes this object and CompareObject with BinaryFormatter into two temporary files
        ' in the template folder and returns the verdict of AP_Common.FileCompare, so every
        ' serialized field counts toward equality. Any exception, such as a non-serializable
        ' member or an unwritable folder, returns False, which treats a failure the same as a
        ' difference.
        Try
            Dim OriginalPath As String
            Dim CompararePath As String
            OriginalPath = WD_Common.Get_LoadTemplateFolderName + "\OriginalChecker.tmp"
            CompararePath = WD_Common.Get_LoadTemplateFolderName + "\CompareChecker.tmp"
            Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' FileMode.Create overwrites any leftover file of the same name, and each stream is
            ' closed so its contents are written out before the files are compared.
            Dim st As New System.IO.FileStream(OriginalPath, System.IO.FileMode.Create)
            bf.Serialize(st, Me)
            st.Close()
            st = New System.IO.FileStream(CompararePath, System.IO.FileMode.Create)
            bf.Serialize(st, CompareObject)
            st.Close()
            Dim Result As Boolean
            Result = AP_Common.FileCompare(OriginalPath, CompararePath)
            ' Both temporary files are deleted on the success path before the result is returned.
            System.IO.File.Delete(OriginalPath)
            System.IO.File.Delete(CompararePath)
            Return Result
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
