' Prepares the Authoring Pro ribbon for the active Word document: on load it sets button images,
' and Set_TemplateInitialize reads the license edition, validates the license, and then shows or
' hides tabs and configuration buttons by edition and by the document's attached template. Free
' and personal-tier editions load configuration from an embedded resource stream, while corporate,
' team and config editions load a config file from the template load folder. Both private
' Load_TemplateConfig overloads wrap their input in an AuthoringPro_Config and forward it to an
' overload taking that object and a flag. The shared edition value is assigned first and read
' later by the Select Case, so the license steps must run before any layout decision.
Imports System.Windows.Forms

Partial Public Class rbAuthoringPro

    Inherits Microsoft.Office.Tools.Ribbon.OfficeRibbon

    ''' <summary>
    ''' The resources are icons, so ToBitmap converts them to the Image type that ribbon buttons
    ''' accept.
    ''' </summary>
    Private Sub rbAuthoringPro_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load
        btnHelp.Image = My.Resources.AP_Resources.Authoring_Pro_Help.ToBitmap
        btnAbort.Image = My.Resources.AP_Resources.Authoring_Pro_Icon.ToBitmap
    End Sub

    ''' <summary>
    ''' Returns True only when the license check passes, the attached template has a path and the
    ''' edition switch finishes without throwing; every failure path yields False.
    ''' </summary>
    Public Function Set_TemplateInitialize() As Boolean
        '******************************************************
        'Check license
        edition = AP_Licence.Checker.Edition
        ' For the free edition, a trial notice is shown at most once: the matching setting flag is
        ' cleared and saved right after the message, and ElseIf keeps it to one message per call.
        If edition = AP_Licence.Checker.EditionType.FreeEdition Then
            ' And does not short-circuit in VB, so the registry flag is read even when the saved
            ' setting is already False.
            If (AP_Licence.Checker.RegTryProfessional And My.Settings.TryProfessional) Then
                MsgBox(My.Resources.AP_ErrorMessage.String1, MsgBoxStyle.Information)
                My.Settings.TryProfessional = False
                My.Settings.Save()
            ElseIf (AP_Licence.Checker.RegTryPerfect And My.Settings.TryPerfect) Then
                MsgBox(My.Resources.AP_ErrorMessage.String1, MsgBoxStyle.Information)
                My.Settings.TryPerfect = False
                My.Settings.Save()
            End If
        End If

        ' Any exception from Check_Licence stops initialization here, before any tab visibility is
        ' changed, and its text is appended to the error message.
        Try
            Dim ChkLicence As AP_Licence.Checker = New AP_Licence.Checker
            ChkLicence.Check_Licence(edition)
        Catch ex As System.Exception
            MsgBox(My.Resources.AP_ErrorMessage.String2 + ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        '******************************************************

        Try
            ' A template with an empty path hides the config buttons and both tabs and returns
            ' False without loading any configuration.
            If WD_Common.wdApp.ActiveDocument.AttachedTemplate.Path = "" Then
                btnNewConfig.Visible = False
                btnEditConfig.Visible = False
                btnUpload.Visible = False
                tabAuthoringPro.Visible = False
                tabSymbolUnit.Visible = False
                Return False
            End If

            ' Records the attached template's full name for the rest of the class before the
            ' edition-specific loading.
            LoadTemplateFileName = WD_Common.Get_AttachedTemplateFullName()

            Select Case edition
                Case AP_Licence.Checker.EditionType.FreeEdition
                    ' Equals is an exact, case-sensitive match, so a template with any other name
                    ' leaves both tabs hidden and loads nothing.
                    If WD_Common.Get_AttachedTemplateName.Equals("Authoring Pro.dotm") Then
                        Load_TemplateConfig(New System.IO.MemoryStream(My.Resources.AP_Resources.Free_Template))
                        tabAuthoringPro.Visible = True
                        ' The symbol tab follows the toggle: it appears only when tglSymbol is
                        ' both visible and checked, a rule repeated in every branch that shows the
                        ' main tab.
                        If (tglSymbol.Visible And tglSymbol.Checked) Then
                            tabSymbolUnit.Visible = True
                        Else
                            tabSymbolUnit.Visible = False
                        End If
                    Else
                        tabAuthoringPro.Visible = False
                        tabSymbolUnit.Visible = False
                    End If
                ' Same flow as the free edition, but the embedded Personal_Template resource is
                ' loaded instead.
                Case AP_Licence.Checker.EditionType.ProfessionalEdition, _
                     AP_Licence.Checker.EditionType.ProfessionalDemoEdition, _
                     AP_Licence.Checker.EditionType.PersonalEdition
                    If WD_Common.Get_AttachedTemplateName.Equals("Authoring Pro.dotm") Then
                        Load_TemplateConfig(New System.IO.MemoryStream(My.Resources.AP_Resources.Personal_Template))
                        tabAuthoringPro.Visible = True
                        If (tglSymbol.Visible And tglSymbol.Checked) Then
                            tabSymbolUnit.Visible = True
                        Else
                            tabSymbolUnit.Visible = False
                        End If
                    Else
                        tabAuthoringPro.Visible = False
                        tabSymbolUnit.Visible = False
                    End If
                ' These editions read a config file from the load folder; a missing folder hides
                ' both tabs and the view button rather than failing.
                Case AP_Licence.Checker.EditionType.ProCorpEdition, _
                     AP_Licence.Checker.EditionType.ProCorpDemoEdition, _
                     AP_Licence.Checker.EditionType.EnterpriseEdition
                    ' The folder name and config name are joined by plain concatenation, so the
                    ' folder string needs its trailing separator, for example "C:\T\" plus
                    ' "cfg.xml" giving "C:\T\cfg.xml".
                    If System.IO.Directory.Exists(WD_Common.Get_LoadTemplateFolderName()) Then
                        If System.IO.File.Exists(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName) Then
                            Load_TemplateConfig(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName)
                        Else
                            ' A folder without the config file throws; the outer Catch reports it
                            ' and the function returns False with tab visibility left unchanged.
                            Throw New System.Exception(System.String.Format(My.Resources.AP_ErrorMessage.String3, WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName))
                        End If

                        tabAuthoringPro.Visible = True
                        If (tglSymbol.Visible And tglSymbol.Checked) Then
                            tabSymbolUnit.Visible = True
                        Else
                            tabSymbolUnit.Visible = False
                        End If

                        btnViewConfig.Visible = True
                    Else
                        tabAuthoringPro.Visible = False
                        tabSymbolUnit.Visible = False
                        btnViewConfig.Visible = False
                    End If
                Case AP_Licence.Checker.EditionType.ProTeamEdition, _
                     AP_Licence.Checker.EditionType.ProTeamDemoEdition, _
                     AP_Licence.Checker.EditionType.EnterpriseTeamEdition
                    If System.IO.Directory.Exists(WD_Common.Get_LoadTemplateFolderName()) Then
                        If System.IO.File.Exists(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName) Then
                            ' Team editions pass True as the PerfectEdition flag to the loader.
                            Load_TemplateConfig(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName, True)
                        Else
                            Throw New System.Exception(String.Format(My.Resources.AP_ErrorMessage.String3, WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName))
                        End If

                        tabAuthoringPro.Visible = True
                        If (tglSymbol.Visible And tglSymbol.Checked) Then
                            tabSymbolUnit.Visible = True
                        Else
                            tabSymbolUnit.Visible = False
                        End If
                        btnViewConfig.Visible = True
                    Else
                        tabAuthoringPro.Visible = False
                        tabSymbolUnit.Visible = False
                        btnViewConfig.Visible = False
                    End If
                ' Config editions always show all four config buttons, and whether a config was
                ' loaded decides which are enabled.
                Case AP_Licence.Checker.EditionType.ConfigEdition, _
                     AP_Licence.Checker.EditionType.ConfigDemoEdition, _
                     AP_Licence.Checker.EditionType.ConfigTeamEdition, _
                     AP_Licence.Checker.EditionType.ConfigPersonalEdition
                    Dim ConfigExisted As Boolean = False
                    If System.IO.Directory.Exists(WD_Common.Get_LoadTemplateFolderName()) Then
                        If System.IO.File.Exists(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName) Then
                            Load_TemplateConfig(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName)
                        Else
                            Throw New System.Exception(String.Format(My.Resources.AP_ErrorMessage.String3, WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName))
                        End If
                        ' Only reached when the file existed and loaded, because a missing file
                        ' throws on the line above.
                        ConfigExisted = True
                    End If
                    btnNewConfig.Visible = True
                    btnEditConfig.Visible = True
                    btnViewConfig.Visible = True
                    btnUpload.Visible = True
                    ' New and the other three buttons are enabled in opposite states: if the
                    ' folder is missing, ConfigExisted stays False, so New is enabled, Edit, View
                    ' and Upload are disabled, and the main tab is hidden.
                    btnNewConfig.Enabled = Not ConfigExisted
                    btnEditConfig.Enabled = ConfigExisted
                    btnViewConfig.Enabled = ConfigExisted
                    btnUpload.Enabled = ConfigExisted

                    tabAuthoringPro.Visible = ConfigExisted
                    If Not ConfigExisted Then
                        tabSymbolUnit.Visible = False
                    Else
                        If (tglSymbol.Visible And tglSymbol.Checked) Then
                            tabSymbolUnit.Visible = True
                        Else
                            tabSymbolUnit.Visible = False
                        End If
                    End If
                ' Same as the config editions above, except the loader is called with
                ' PerfectEdition set to True.
                Case AP_Licence.Checker.EditionType.ConfigProEdition, _
                     AP_Licence.Checker.EditionType.ConfigProDemoEdition, _
                     AP_Licence.Checker.EditionType.ConfigProTeamEdition, _
                     AP_Licence.Checker.EditionType.ConfigProPersonalEdition
                    Dim ProConfigExisted As Boolean = False
                    If System.IO.Directory.Exists(WD_Common.Get_LoadTemplateFolderName()) Then

                        If System.IO.File.Exists(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName) Then
                            Load_TemplateConfig(WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName, True)
                        Else
                            Throw New System.Exception(String.Format(My.Resources.AP_ErrorMessage.String3, WD_Common.Get_LoadTemplateFolderName() + My.Settings.TemplateConfigName))
                        End If
                        ProConfigExisted = True
                    End If
                    btnNewConfig.Visible = True
                    btnEditConfig.Visible = True
                    btnViewConfig.Visible = True
                    btnUpload.Visible = True
                    btnNewConfig.Enabled = Not ProConfigExisted
                    btnEditConfig.Enabled = ProConfigExisted
                    btnViewConfig.Enabled = ProConfigExisted
                    btnUpload.Enabled = ProConfigExisted

                    tabAuthoringPro.Visible = ProConfigExisted
                    If Not ProConfigExisted Then
                        tabSymbolUnit.Visible = False
                    Else
                        If (tglSymbol.Visible And tglSymbol.Checked) Then
                            tabSymbolUnit.Visible = True
                        Else
                            tabSymbolUnit.Visible = False
                        End If
                    End If

            End Select
            ' An edition matched by no Case falls through with no visibility changes and still
            ' returns True.
            Return True
        Catch ex As System.Exception
            ' This Catch has no Return, so the function ends with the default Boolean value,
            ' False.
            MsgBox(My.Resources.AP_ErrorMessage.String4 + vbCrLf + ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function


#Region "New configuration and increase custom style"

    ''' <summary>
    ''' Wraps a file path in a new AuthoringPro_Config, with False as its second constructor
    ''' argument, and passes PerfectEdition through, defaulting to False.
    ''' </summary>
    Private Sub Load_TemplateConfig(ByVal LoadTemplateConfigName As String, Optional ByVal PerfectEdition As Boolean = False)
        Me.Load_TemplateConfig(New AuthoringPro_Config(LoadTemplateConfigName, False), PerfectEdition)
    End Sub

    ''' <summary>
    ''' Stream overload used for the embedded templates; it always passes False as the
    ''' PerfectEdition flag.
    ''' </summary>
    Private Sub Load_TemplateConfig(ByVal LoadTemplateConfig As System.IO.Stream)
        Me.Load_TemplateConfig(New AuthoringPro_Config(LoadTemplateConfig), False)
    End Sub

#End Region

End Class
