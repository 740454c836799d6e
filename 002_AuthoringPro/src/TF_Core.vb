' Base for template functions shown as ribbon buttons. Execute forwards to the subclass's
' FunctionExecuter. SetRibbonButton copies the RibbonProperty settings onto a late-bound ribbon
' control: visibility, label, icon, key tip and tips. Get_RibbonButtonName derives a display name
' from the same settings.
Imports System.IO
<Serializable()> Public MustInherit Class TF_Core
    Implements TemplateFunction_Interface

    Public Ribbon As New RibbonProperty
    Public Sub Execute() Implements Authoring_Pro.TemplateFunction_Interface.Execute
        Me.FunctionExecuter()
    End Sub
    ''' <summary>
    ''' NonSerialized, so the flag is not kept when an instance is serialized, and reads False after
    ''' deserialization.
    ''' </summary>
    <NonSerialized()> Public ParameterError As Boolean = False
    Public MustOverride Sub FunctionExecuter()

    ''' <summary>
    ''' RibbonObject is typed Object, so every member below is resolved at run time. If Ribbon is
    ''' Nothing, only Visible is set.
    ''' </summary>
    Public Sub SetRibbonButton(ByVal RibbonObject As Object, ByVal OpenConfigFileName As String, ByVal ReferenceTemplateName As String)
        If Not IsNothing(Me.Ribbon) Then
            With RibbonObject
                If Me.Ribbon.Visible Then
                    .Visible = True
                    If (Me.Ribbon.LabelName = "") Then
                        .ShowLabel = False
                    Else
                        .Label = Me.Ribbon.LabelName
                        .ShowLabel = True
                    End If

                    If Me.Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_None Then
                        .ShowImage = False
                    ElseIf Me.Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_OfficeImageID Then
                        .ShowImage = True
                        ' Clearing Image stops a bitmap from an earlier ImageFile setting from
                        ' staying on the control next to the Office image id.
                        .Image = Nothing
                        .OfficeImageId = Me.Ribbon.OfficeImageID
                    ElseIf Me.Ribbon.IconType = RibbonProperty.RibbonProperty_IconType.RibbonProperty_IconType_ImageFile Then
                        .ShowImage = True
                        .OfficeImageId = ""
                        ' Any failure to build the path or load the file is swallowed. ShowImage
                        ' stays True and the control keeps its previous Image.
                        Try
                            ' The parts are joined by plain concatenation, so the LoadTemplateIcon
                            ' setting must supply the separators. For example, "C:\t\ref.dotx"
                            ' yields the base "C:\t\ref".
                            If ReferenceTemplateName = "" Then
                                Using ImageStream As New FileStream(Path.GetDirectoryName(OpenConfigFileName) + My.MySettings.Default.LoadTemplateIcon + Me.Ribbon.ImageFileName, System.IO.FileMode.Open, FileAccess.Read, FileShare.Read)
                                    ' Image.FromStream needs its stream kept open, so the image is
                                    ' copied into a new Bitmap before both are disposed.
                                    Using LoadedImage As Image = Image.FromStream(ImageStream)
                                        .Image = New Bitmap(LoadedImage)
                                    End Using
                                End Using
                            Else
                                Using ImageStream As New FileStream(ReferenceTemplateName.Substring(0, ReferenceTemplateName.LastIndexOf(".")) + My.MySettings.Default.LoadTemplateIcon + Me.Ribbon.ImageFileName, System.IO.FileMode.Open, FileAccess.Read, FileShare.Read)
                                    Using LoadedImage As Image = Image.FromStream(ImageStream)
                                        .Image = New Bitmap(LoadedImage)
                                    End Using
                                End Using
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                    .KeyTip = Me.Ribbon.KeyTip
                    If Not IsNothing(Me.Ribbon.SuperTip) Then
                        ' For example, "Save;Saves the file" sets ScreenTip "Save" and SuperTip
                        ' "Saves the file", and any further parts are ignored. A value with no ';'
                        ' sets only ScreenTip.
                        Dim SuperTip() As String = Me.Ribbon.SuperTip.Split(CChar(";"))
                        If SuperTip.Length = 0 Then
                            .ScreenTip = ""
                            .SuperTip = ""
                        Else
                            If SuperTip.Length >= 1 Then .ScreenTip = SuperTip(0)
                            If SuperTip.Length >= 2 Then .SuperTip = SuperTip(1)
                        End If
                    Else
                        .ScreenTip = ""
                        .SuperTip = ""
                    End If
                    .Tag = Me
                Else
                    .Visible = False
                End If
            End With
        Else
            RibbonObject.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Falls back from the label, to the first ';' part of SuperTip, to "". For example, an empty
    ''' label with SuperTip "Save;..." returns "Save".
    ''' </summary>
    Public Function Get_RibbonButtonName() As String
        If Me.Ribbon.LabelName <> "" Then Return Me.Ribbon.LabelName
        If Not IsNothing(Me.Ribbon.SuperTip) Then
            Dim TIP() As String = Me.Ribbon.SuperTip.Split(CChar(";"))
            Return TIP(0)
        End If
        Return ""
    End Function
End Class

<Serializable()> Public Class RibbonProperty
    Enum RibbonProperty_IconType
        RibbonProperty_IconType_None
        RibbonProperty_IconType_OfficeImageID
        RibbonProperty_IconType_ImageFile
    End Enum
    Public LabelName As String
    Public IconType As RibbonProperty_IconType = RibbonProperty_IconType.RibbonProperty_IconType_None
    Public OfficeImageID, ImageFileName As String
    Public KeyTip, SuperTip As String
    ''' <summary>
    ''' Defaults to False, so a button is hidden until its settings explicitly enable it.
    ''' </summary>
    Public Visible As Boolean = False
End Class
