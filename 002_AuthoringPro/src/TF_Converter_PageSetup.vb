Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Base for converters that apply a template page setup value to one section. The error level is
''' the one configured for that check.
''' </summary>
<Serializable()> Public MustInherit Class TF_Converter_PageSetup
    Inherits Converter_Core

#Region "Member Declaration"
    ''' <summary>
    ''' Backing store for pErrorLevel. Only the parameterized constructor and the property setter
    ''' assign it, so an instance built with New() keeps the enum's default value until a caller
    ''' sets pErrorLevel.
    ''' </summary>
    Private ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
#End Region

    ''' <summary>
    ''' The template's first section is set to the orientation the section has when the fix is
    ''' applied. This may differ from its orientation at check time, and it changes the template
    ''' document's orientation.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()
        ' The section's current orientation is copied onto the template before the subclass hook
        ' runs. As a result, PageSetup_FunctionExecuter implementations that read the template,
        ' such as the TextColumns, Gutter and GutterPos converters, see it in the section's
        ' orientation. An orientation other than the two listed cases leaves the template as it
        ' was.
        Select Case MyBase.Section.PageSetup.Orientation
            Case Word.WdOrientation.wdOrientPortrait
                ucChecker.wdTemplateDoc.Sections.First.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
            Case Word.WdOrientation.wdOrientLandscape
                ucChecker.wdTemplateDoc.Sections.First.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
        End Select

        ' Runs after the orientation step on every path, so subclasses put only their single
        ' property write in the hook and never repeat the orientation logic.
        PageSetup_FunctionExecuter()
    End Sub

    ''' <summary>
    ''' Each subclass fills this hook with one PageSetup assignment on MyBase.Section. In the shown
    ''' code, only FunctionExecuter calls it.
    ''' </summary>
    Public MustOverride Sub PageSetup_FunctionExecuter()

    ''' <summary>
    ''' Declared once here, so every page setup converter reports the same check type whichever
    ''' property it fixes.
    ''' </summary>
    Public Overrides ReadOnly Property pCheckType() As TF_Checker.TF_Checker_CheckType
        Get
            Return TF_Checker.TF_Checker_CheckType.CheckType_PageSetup
        End Get
    End Property

    ''' <summary>
    ''' Unlike pCheckType, this property is read-write, so the level can be changed after
    ''' construction.
    ''' </summary>
    Public Overrides Property pErrorLevel() As TF_Checker.TF_Checker_ErrorLevel
        Get
            Return ErrorLevel
        End Get
        Set(ByVal value As TF_Checker.TF_Checker_ErrorLevel)
            ErrorLevel = value
        End Set
    End Property
    ''' <summary>
    ''' Both this flag and pInvalidFind are fixed at True for every page setup converter, whatever
    ''' the subclass.
    ''' </summary>
    Public Overrides ReadOnly Property pInvalidConvert() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property pInvalidFind() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Passes no section to the base and leaves ErrorLevel at its default, so fields must be filled
    ''' before FunctionExecuter reads MyBase.Section.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' ErrorLevel is stored as given and is returned unchanged by pErrorLevel.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section)
        ' This is the section whose orientation FunctionExecuter reads and whose page setup each
        ' subclass writes.
        MyBase.New(Section)

        Me.ErrorLevel = ErrorLevel
    End Sub
End Class

''' <summary>
''' The fix writes Value, the expected width captured when the check ran (either the template's
''' width or the fixed value). Later changes to the template do not affect it.
''' </summary>
<Serializable()> Public Class TF_Converter_PageSetup_PageWidth
    Inherits TF_Converter_PageSetup

    ''' <summary>
    ''' Width in points, the unit Word's PageSetup uses. For example, 612 points is 8.5 inches at 72
    ''' points per inch. PointToStringDisplayUnit converts it for the detail text.
    ''' </summary>
    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Assigns without comparing to the current width, so applying the fix twice leaves the
        ' same result.
        MyBase.Section.PageSetup.PageWidth = Value
    End Sub

    ''' <summary>
    ''' Built from the stored Value, so the detail still shows the captured width even if the
    ''' section has changed since.
    ''' </summary>
    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String553, PointToStringDisplayUnit(Value))
        End Get
    End Property

    ''' <summary>
    ''' Fixed text that does not depend on Value.
    ''' </summary>
    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String554
        End Get
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Value is stored without range checks, so a zero or negative width reaches the PageWidth
    ''' assignment unchanged.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Follows the width converter's pattern but writes PageHeight. Its Value is fixed at construction,
''' so the orientation change in FunctionExecuter does not alter what is written.
''' </summary>
<Serializable()> Public Class TF_Converter_PageSetup_PageHeight
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Runs after the base class has copied the section's orientation to the template, and it
        ' changes only the section's height.
        MyBase.Section.PageSetup.PageHeight = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String555, PointToStringDisplayUnit(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String556
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Unlike the width, height and margin converters, this one applies a value different from the one
''' it stores. What the fix writes and what the message shows can therefore disagree if the template
''' changes between check and fix.
''' </summary>
<Serializable()> Public Class TF_Converter_PageSetup_TextColumns
    Inherits TF_Converter_PageSetup

    ''' <summary>
    ''' Value holds only the template's column count, and it is used only for the message text.
    ''' </summary>
    Public Value As Integer

    ''' <summary>
    ''' Reads the template's document-level PageSetup, not Sections.First, the section whose
    ''' orientation FunctionExecuter sets.
    ''' </summary>
    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Copies the template document's TextColumns at the time of applying, not the count stored
        ' in Value.
        MyBase.Section.PageSetup.TextColumns = ucChecker.wdTemplateDoc.PageSetup.TextColumns
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' ToString uses the current culture. For example, a Value of 2 appears as "2" in the
            ' detail.
            Return String.Format(My.Resources.AP_Message.String557, Value.ToString)
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String558
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Integer)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' The top, bottom, left and right margin converters all write their stored Value in points
''' straight to the section, as the width converter does.
''' </summary>
<Serializable()> Public Class TF_Converter_PageSetup_TopMargin
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' For example, a Value of 72 sets a one-inch top margin, since the value is in points.
        MyBase.Section.PageSetup.TopMargin = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Formats the captured margin, so the detail matches exactly what the fix will write.
            Return String.Format(My.Resources.AP_Message.String559, PointToStringDisplayUnit(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String560
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

<Serializable()> Public Class TF_Converter_PageSetup_BottomMargin
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Only BottomMargin changes. The other margins and the page size keep their current
        ' values.
        MyBase.Section.PageSetup.BottomMargin = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String561, PointToStringDisplayUnit(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String562
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

<Serializable()> Public Class TF_Converter_PageSetup_LeftMargin
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Only LeftMargin changes. The gutter is handled by a separate converter.
        MyBase.Section.PageSetup.LeftMargin = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String563, PointToStringDisplayUnit(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String564
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

<Serializable()> Public Class TF_Converter_PageSetup_RightMargin
    Inherits TF_Converter_PageSetup

    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Only RightMargin changes, with no check against page width, so a Value wider than the
        ' page is passed through as is.
        MyBase.Section.PageSetup.RightMargin = Value
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            Return String.Format(My.Resources.AP_Message.String565, PointToStringDisplayUnit(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String566
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

''' <summary>
''' Because the fix and the message draw on different sources, the detail can show a gutter width
''' different from the one applied.
''' </summary>
<Serializable()> Public Class TF_Converter_PageSetup_Gutter
    Inherits TF_Converter_PageSetup

    ''' <summary>
    ''' Value is used only in the message. The fix reads the template's gutter again when applied.
    ''' </summary>
    Public Value As Single

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Reads the template's document-level PageSetup each time the fix runs, so repeated
        ' application follows whatever the template currently holds.
        MyBase.Section.PageSetup.Gutter = ucChecker.wdTemplateDoc.PageSetup.Gutter
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Uses the captured Value in points, not the template's current gutter.
            Return String.Format(My.Resources.AP_Message.String567, PointToStringDisplayUnit(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String568
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Single)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class

<Serializable()> Public Class TF_Converter_PageSetup_GutterPos
    Inherits TF_Converter_PageSetup

    ''' <summary>
    ''' Value is used only for the message text. The fix copies the template's gutter position when
    ''' applied.
    ''' </summary>
    Public Value As Word.WdGutterStyle

    Public Overrides Sub PageSetup_FunctionExecuter()
        ' Copies the enum as it stands in the template when applied, after FunctionExecuter has
        ' already set the template's first-section orientation.
        MyBase.Section.PageSetup.GutterPos = ucChecker.wdTemplateDoc.PageSetup.GutterPos
    End Sub

    Public Overrides ReadOnly Property pDetail() As String
        Get
            ' Formats the style captured at construction, so the message names the position
            ' expected when the check ran.
            Return String.Format(My.Resources.AP_Message.String569, wdGutterStyleToString(Value))
        End Get
    End Property

    Public Overrides ReadOnly Property pMessage() As String
        Get
            Return My.Resources.AP_Message.String570
        End Get
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Value is stored as given. Only pDetail reads it.
    ''' </summary>
    Public Sub New(ByVal ErrorLevel As TF_Checker.TF_Checker_ErrorLevel, ByVal Section As Word.Section, ByVal Value As Word.WdGutterStyle)
        MyBase.New(ErrorLevel, Section)
        Me.Value = Value
    End Sub
End Class
