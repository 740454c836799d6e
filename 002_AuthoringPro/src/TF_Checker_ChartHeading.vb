' Holds the settings for checking figure, table and appendix headings in the active Word document,
' and yields a list of result objects. Each ChartHeading_Parameter carries an error level, a
' ribbon button name and a template style. FunctionExecuter stores the active document, shows a
' status message, collects the results of ChartHeading_Check and refreshes progress.
' DisabledSubChecker, Invalid and InvalidCheckerNames all read or reset the parameters' error
' levels. The document reference and each parameter's style are NonSerialized, so after
' deserialization they stay Nothing until they are assigned again.
<Serializable()> _
Partial Public Class TF_Checker_ChartHeading
    Inherits Checker_Core
    Implements ICloneable

    ''' <summary>
    ''' Starts empty in the constructor; with no entries, Invalid is False and InvalidCheckerNames
    ''' is empty.
    ''' </summary>
    Public ChartHeading As List(Of ChartHeading_Parameter)



    Public Overrides Function FunctionExecuter() As System.Collections.Generic.List(Of iConverter)
        Dim TmpTFCheckList As New List(Of iConverter)
        ' Taken fresh on each run, because the field is not restored by deserialization.
        Me.wdDoc = WD_Common.wdApp.ActiveDocument
        WD_Common.Display_Management.ShowMessage(My.Resources.AP_Message.String437, False, True, True, False)

        'Converter List Check
        TmpTFCheckList.AddRange(Me.ChartHeading_Check())
        ' Progress is refreshed only once, after every result has been gathered.
        WD_Common.Display_Management.RefreshProgress()
        Return TmpTFCheckList
    End Function

    ''' <summary>
    ''' Links each parameter to the style whose ribbon button name matches its ButtonName exactly
    ''' (String.Equals is case-sensitive). Figure styles are checked first, then table styles, then
    ''' appendix styles. A later match overwrites an earlier one, so a name that appears under both
    ''' Figure and Appendix ends up with the appendix style. A parameter with no match keeps
    ''' whatever TemplateConfig it already had.
    ''' </summary>
    Private Sub GetChartHeadingTemplateConfig()
        For Each T As TF_ChartStyle In rbAuthoringPro.tConfig.FigureHeadingStyle
            For Each CH As ChartHeading_Parameter In Me.ChartHeading
                If T.Get_RibbonButtonName.Equals(CH.ButtonName) = True Then
                    CH.TemplateConfig = T
                    ' Exit For leaves only the inner loop, so each style is given to at most the
                    ' first parameter with its name.
                    Exit For
                End If
            Next

        Next
        For Each T As TF_ChartStyle In rbAuthoringPro.tConfig.TableHeadingStyle
            For Each CH As ChartHeading_Parameter In Me.ChartHeading
                If T.Get_RibbonButtonName.Equals(CH.ButtonName) = True Then
                    CH.TemplateConfig = T
                    Exit For
                End If
            Next

        Next
        For Each T As TF_ChartStyle In rbAuthoringPro.tConfig.AppendixHeadingStyle
            For Each CH As ChartHeading_Parameter In Me.ChartHeading
                If T.Get_RibbonButtonName.Equals(CH.ButtonName) = True Then
                    CH.TemplateConfig = T
                    Exit For
                End If
            Next

        Next
    End Sub


    <NonSerialized()> Private wdDoc As Microsoft.Office.Interop.Word.Document
    Private Cancel As Boolean = False

    Public Overrides WriteOnly Property pCancel() As Boolean
        Set(ByVal value As Boolean)
            Me.Cancel = value
        End Set
    End Property

    Sub New()
        ChartHeading = New List(Of ChartHeading_Parameter)
    End Sub

    Public Overrides Function CloneCopy() As iChecker
        ' MemberwiseClone shares the list with the original, so the list is rebuilt below.
        Dim TmpTFChecker_ChartHeading = DirectCast(Me.Clone, TF_Checker_ChartHeading)
        Dim TmpChartHeading As New List(Of ChartHeading_Parameter)
        For Each CHParam As ChartHeading_Parameter In TmpTFChecker_ChartHeading.ChartHeading
            TmpChartHeading.Add(CHParam.CloneCopy)
        Next
        ' The copy gets its own parameter objects, so changing an error level on the copy leaves
        ' the original unchanged; TemplateConfig references are still shared.
        TmpTFChecker_ChartHeading.ChartHeading = TmpChartHeading
        Return TmpTFChecker_ChartHeading
    End Function

    Public Overloads Function Clone() As Object Implements ICloneable.Clone
        Return Me.MemberwiseClone()
    End Function


    Public Overrides ReadOnly Property CheckerName() As String
        Get
            Return My.Resources.AP_Message.String309
        End Get
    End Property

    Public Overrides Sub DisabledSubChecker(ByVal SubCheckerArray As System.Collections.Generic.List(Of Boolean))
        ' Index 0 is the only entry listed by SubCheckerNames. False sets every parameter to
        ' NoCheck, while True leaves the levels as they are, so this can disable but never
        ' re-enable. An empty array throws.
        If SubCheckerArray(0) = False Then
            For Each CHreadingParam As ChartHeading_Parameter In Me.ChartHeading
                CHreadingParam.ErrorLevel = TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck
            Next
        End If
    End Sub

    Public Overrides ReadOnly Property Invalid() As Boolean
        Get
            For Each P As ChartHeading_Parameter In Me.ChartHeading
                ' True as soon as one parameter is still checked.
                If P.ErrorLevel <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    Return True
                End If
            Next

            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property SubCheckerNames() As System.Collections.Generic.List(Of TF_Checker.MenuItem)
        Get
            Dim SubCheckerArray As New List(Of TF_Checker.MenuItem)
            SubCheckerArray.Add(New TF_Checker.MenuItem(My.Resources.AP_Message.String438, True))
            Return SubCheckerArray
        End Get
    End Property

    Public Overrides ReadOnly Property InvalidCheckerNames() As System.Collections.Generic.List(Of String)
        Get
            Dim TmpList As New System.Collections.Generic.List(Of String)
            For Each P As ChartHeading_Parameter In Me.ChartHeading
                If P.ErrorLevel <> TF_Checker.TF_Checker_ErrorLevel.ErrorLevel_NoCheck Then
                    ' Returns right after the first checked parameter, so the list holds at most
                    ' one name.
                    TmpList.Add(My.Resources.AP_Message.String439)
                    Return TmpList
                End If
            Next
            Return TmpList
        End Get
    End Property


    <Serializable()> _
    Public Class ChartHeading_Parameter
        Implements ICloneable
        Public ErrorLevel As TF_Checker.TF_Checker_ErrorLevel
        Public ButtonName As String

        ''' <summary>
        ''' Not serialized, so it is Nothing after deserialization until it is matched again.
        ''' </summary>
        <NonSerialized()> _
        Public TemplateConfig As TF_ChartStyle

        Public Overloads Function CloneCopy() As ChartHeading_Parameter
            Return DirectCast(Me.Clone, ChartHeading_Parameter)
        End Function

        Public Overloads Function Clone() As Object Implements ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class
End Class
