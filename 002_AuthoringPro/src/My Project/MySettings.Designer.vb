Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\Template.config")>  _
        Public Property TemplateConfigName() As String
            Get
                Return CType(Me("TemplateConfigName"),String)
            End Get
            Set
                Me("TemplateConfigName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\Icon\")>  _
        Public Property LoadTemplateIcon() As String
            Get
                Return CType(Me("LoadTemplateIcon"),String)
            End Get
            Set
                Me("LoadTemplateIcon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Authoring Pro\LocalTemplate\")>  _
        Public Property LocalTemplateConfigName() As String
            Get
                Return CType(Me("LocalTemplateConfigName"),String)
            End Get
            Set
                Me("LocalTemplateConfigName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TryProfessional() As Boolean
            Get
                Return CType(Me("TryProfessional"),Boolean)
            End Get
            Set
                Me("TryProfessional") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TryPerfect() As Boolean
            Get
                Return CType(Me("TryPerfect"),Boolean)
            End Get
            Set
                Me("TryPerfect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExcludeReason() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ExcludeReason"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ExcludeReason") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CheckerViewMode() As Integer
            Get
                Return CType(Me("CheckerViewMode"),Integer)
            End Get
            Set
                Me("CheckerViewMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property AfterFind() As Integer
            Get
                Return CType(Me("AfterFind"),Integer)
            End Get
            Set
                Me("AfterFind") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckerRecord() As Boolean
            Get
                Return CType(Me("CheckerRecord"),Boolean)
            End Get
            Set
                Me("CheckerRecord") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AllConvertToSave() As Boolean
            Get
                Return CType(Me("AllConvertToSave"),Boolean)
            End Get
            Set
                Me("AllConvertToSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NotInputExcludeReason() As Boolean
            Get
                Return CType(Me("NotInputExcludeReason"),Boolean)
            End Get
            Set
                Me("NotInputExcludeReason") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VisibleSaveLogAliasUser() As Boolean
            Get
                Return CType(Me("VisibleSaveLogAliasUser"),Boolean)
            End Get
            Set
                Me("VisibleSaveLogAliasUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenceSetting() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ReferenceSetting"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ReferenceSetting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExternalReferenceSetting() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ExternalReferenceSetting"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ExternalReferenceSetting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExternalReferenceRecentlyFiles() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ExternalReferenceRecentlyFiles"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ExternalReferenceRecentlyFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MultiCheckerLeft() As Integer
            Get
                Return CType(Me("MultiCheckerLeft"),Integer)
            End Get
            Set
                Me("MultiCheckerLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MultiCheckerTop() As Integer
            Get
                Return CType(Me("MultiCheckerTop"),Integer)
            End Get
            Set
                Me("MultiCheckerTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property SelectOperationPoint() As Global.System.Drawing.Point
            Get
                Return CType(Me("SelectOperationPoint"),Global.System.Drawing.Point)
            End Get
            Set
                Me("SelectOperationPoint") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Authoring_Pro.My.MySettings
            Get
                Return Global.Authoring_Pro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
