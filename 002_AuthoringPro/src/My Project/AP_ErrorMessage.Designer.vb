Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class AP_ErrorMessage
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Authoring_Pro.AP_ErrorMessage", GetType(AP_ErrorMessage).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The trial period has ended. Authoring Pro now runs as the Fr....
        '''</summary>
        Friend Shared ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The licence could not be checked: .
        '''</summary>
        Friend Shared ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration file was not found..
        '''</summary>
        Friend Shared ReadOnly Property String3() As String
            Get
                Return ResourceManager.GetString("String3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template could not be set up..
        '''</summary>
        Friend Shared ReadOnly Property String4() As String
            Get
                Return ResourceManager.GetString("String4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template "{0}" has no configuration folder..
        '''</summary>
        Friend Shared ReadOnly Property String5() As String
            Get
                Return ResourceManager.GetString("String5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The configuration could not be created in the template folde....
        '''</summary>
        Friend Shared ReadOnly Property String6() As String
            Get
                Return ResourceManager.GetString("String6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template editor could not be started..
        '''</summary>
        Friend Shared ReadOnly Property String7() As String
            Get
                Return ResourceManager.GetString("String7", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This is the folder of the template itself. Select another fo....
        '''</summary>
        Friend Shared ReadOnly Property String8() As String
            Get
                Return ResourceManager.GetString("String8", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template could not be uploaded..
        '''</summary>
        Friend Shared ReadOnly Property String9() As String
            Get
                Return ResourceManager.GetString("String9", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The file "{0}" was not found..
        '''</summary>
        Friend Shared ReadOnly Property String10() As String
            Get
                Return ResourceManager.GetString("String10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The Authoring Pro installation folder was not found..
        '''</summary>
        Friend Shared ReadOnly Property String12() As String
            Get
                Return ResourceManager.GetString("String12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0}: the position is empty..
        '''</summary>
        Friend Shared ReadOnly Property String13() As String
            Get
                Return ResourceManager.GetString("String13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0}: the position is not valid. Enter numbers or ranges sepa....
        '''</summary>
        Friend Shared ReadOnly Property String14() As String
            Get
                Return ResourceManager.GetString("String14", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0}: character positions start at 1..
        '''</summary>
        Friend Shared ReadOnly Property String15() As String
            Get
                Return ResourceManager.GetString("String15", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This cannot be inserted in a table. Move the cursor out of t....
        '''</summary>
        Friend Shared ReadOnly Property String16() As String
            Get
                Return ResourceManager.GetString("String16", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This can only be inserted in the body text, not in headers, ....
        '''</summary>
        Friend Shared ReadOnly Property String17() As String
            Get
                Return ResourceManager.GetString("String17", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Place the cursor where it is to be inserted, without selecti....
        '''</summary>
        Friend Shared ReadOnly Property String18() As String
            Get
                Return ResourceManager.GetString("String18", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The selection spans several paragraphs. Place the cursor in ....
        '''</summary>
        Friend Shared ReadOnly Property String19() As String
            Get
                Return ResourceManager.GetString("String19", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This cannot be inserted in a content control..
        '''</summary>
        Friend Shared ReadOnly Property String20() As String
            Get
                Return ResourceManager.GetString("String20", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The style "{0}" could not be applied..
        '''</summary>
        Friend Shared ReadOnly Property String21() As String
            Get
                Return ResourceManager.GetString("String21", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The caption style "{0}" could not be applied..
        '''</summary>
        Friend Shared ReadOnly Property String22() As String
            Get
                Return ResourceManager.GetString("String22", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No heading style with list numbering was found, so the headi....
        '''</summary>
        Friend Shared ReadOnly Property String23() As String
            Get
                Return ResourceManager.GetString("String23", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The configuration file of the reference template was not fou....
        '''</summary>
        Friend Shared ReadOnly Property String25() As String
            Get
                Return ResourceManager.GetString("String25", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The folder of the reference template was not found..
        '''</summary>
        Friend Shared ReadOnly Property String26() As String
            Get
                Return ResourceManager.GetString("String26", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The configuration view could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String27() As String
            Get
                Return ResourceManager.GetString("String27", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The XML file "{0}" could not be written..
        '''</summary>
        Friend Shared ReadOnly Property String28() As String
            Get
                Return ResourceManager.GetString("String28", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration view could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String29() As String
            Get
                Return ResourceManager.GetString("String29", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The checker configuration view could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String30() As String
            Get
                Return ResourceManager.GetString("String30", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Find was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String31() As String
            Get
                Return ResourceManager.GetString("String31", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header or footer could not be opened..
        '''</summary>
        Friend Shared ReadOnly Property String32() As String
            Get
                Return ResourceManager.GetString("String32", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The item could not be selected. It may have been changed or ....
        '''</summary>
        Friend Shared ReadOnly Property String33() As String
            Get
                Return ResourceManager.GetString("String33", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The section could not be selected..
        '''</summary>
        Friend Shared ReadOnly Property String34() As String
            Get
                Return ResourceManager.GetString("String34", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The comment could not be deleted..
        '''</summary>
        Friend Shared ReadOnly Property String35() As String
            Get
                Return ResourceManager.GetString("String35", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The style name is not set..
        '''</summary>
        Friend Shared ReadOnly Property String36() As String
            Get
                Return ResourceManager.GetString("String36", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The heading style that the numbering follows is not set..
        '''</summary>
        Friend Shared ReadOnly Property String37() As String
            Get
                Return ResourceManager.GetString("String37", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The checker name is not set..
        '''</summary>
        Friend Shared ReadOnly Property String38() As String
            Get
                Return ResourceManager.GetString("String38", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The folder for saving logs does not exist..
        '''</summary>
        Friend Shared ReadOnly Property String39() As String
            Get
                Return ResourceManager.GetString("String39", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The finalize name is not set..
        '''</summary>
        Friend Shared ReadOnly Property String40() As String
            Get
                Return ResourceManager.GetString("String40", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The existing cover could not be removed..
        '''</summary>
        Friend Shared ReadOnly Property String41() As String
            Get
                Return ResourceManager.GetString("String41", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The cover "{0}" was not found in the template..
        '''</summary>
        Friend Shared ReadOnly Property String42() As String
            Get
                Return ResourceManager.GetString("String42", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The cover could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String43() As String
            Get
                Return ResourceManager.GetString("String43", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The fields of the document could not be read..
        '''</summary>
        Friend Shared ReadOnly Property String44() As String
            Get
                Return ResourceManager.GetString("String44", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The macro could not be run..
        '''</summary>
        Friend Shared ReadOnly Property String45() As String
            Get
                Return ResourceManager.GetString("String45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has only one section, so there is no section to....
        '''</summary>
        Friend Shared ReadOnly Property String46() As String
            Get
                Return ResourceManager.GetString("String46", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header and footer could not be copied..
        '''</summary>
        Friend Shared ReadOnly Property String47() As String
            Get
                Return ResourceManager.GetString("String47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header of the first section contains a table, which cann....
        '''</summary>
        Friend Shared ReadOnly Property String48() As String
            Get
                Return ResourceManager.GetString("String48", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The footer of the first section contains a table, which cann....
        '''</summary>
        Friend Shared ReadOnly Property String49() As String
            Get
                Return ResourceManager.GetString("String49", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header of the first section contains an inline picture, ....
        '''</summary>
        Friend Shared ReadOnly Property String50() As String
            Get
                Return ResourceManager.GetString("String50", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The footer of the first section contains an inline picture, ....
        '''</summary>
        Friend Shared ReadOnly Property String51() As String
            Get
                Return ResourceManager.GetString("String51", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header distance of the first section is larger than its ....
        '''</summary>
        Friend Shared ReadOnly Property String52() As String
            Get
                Return ResourceManager.GetString("String52", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The footer distance of the first section is larger than its ....
        '''</summary>
        Friend Shared ReadOnly Property String53() As String
            Get
                Return ResourceManager.GetString("String53", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The heading setting could not be applied..
        '''</summary>
        Friend Shared ReadOnly Property String54() As String
            Get
                Return ResourceManager.GetString("String54", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template could not be opened..
        '''</summary>
        Friend Shared ReadOnly Property String55() As String
            Get
                Return ResourceManager.GetString("String55", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a number..
        '''</summary>
        Friend Shared ReadOnly Property String56() As String
            Get
                Return ResourceManager.GetString("String56", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The caption numbers of "{0}" could not be set..
        '''</summary>
        Friend Shared ReadOnly Property String57() As String
            Get
                Return ResourceManager.GetString("String57", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No caption style is selected..
        '''</summary>
        Friend Shared ReadOnly Property String58() As String
            Get
                Return ResourceManager.GetString("String58", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No table style is selected..
        '''</summary>
        Friend Shared ReadOnly Property String59() As String
            Get
                Return ResourceManager.GetString("String59", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No paste format is selected..
        '''</summary>
        Friend Shared ReadOnly Property String60() As String
            Get
                Return ResourceManager.GetString("String60", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page break setting could not be changed..
        '''</summary>
        Friend Shared ReadOnly Property String61() As String
            Get
                Return ResourceManager.GetString("String61", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page break could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String62() As String
            Get
                Return ResourceManager.GetString("String62", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The section break could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String63() As String
            Get
                Return ResourceManager.GetString("String63", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page setup could not be applied..
        '''</summary>
        Friend Shared ReadOnly Property String64() As String
            Get
                Return ResourceManager.GetString("String64", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The range for the page setup is not valid..
        '''</summary>
        Friend Shared ReadOnly Property String65() As String
            Get
                Return ResourceManager.GetString("String65", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No page setup item is selected..
        '''</summary>
        Friend Shared ReadOnly Property String66() As String
            Get
                Return ResourceManager.GetString("String66", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page orientation could not be changed..
        '''</summary>
        Friend Shared ReadOnly Property String67() As String
            Get
                Return ResourceManager.GetString("String67", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The orientation of the section could not be changed..
        '''</summary>
        Friend Shared ReadOnly Property String68() As String
            Get
                Return ResourceManager.GetString("String68", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The symbol {0} could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String69() As String
            Get
                Return ResourceManager.GetString("String69", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The symbol tab could not be shown or hidden..
        '''</summary>
        Friend Shared ReadOnly Property String70() As String
            Get
                Return ResourceManager.GetString("String70", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No symbol is set..
        '''</summary>
        Friend Shared ReadOnly Property String71() As String
            Get
                Return ResourceManager.GetString("String71", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table of contents could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String72() As String
            Get
                Return ResourceManager.GetString("String72", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The external table of contents could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String73() As String
            Get
                Return ResourceManager.GetString("String73", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The tables of contents could not be updated..
        '''</summary>
        Friend Shared ReadOnly Property String74() As String
            Get
                Return ResourceManager.GetString("String74", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document "{0}" could not be opened: .
        '''</summary>
        Friend Shared ReadOnly Property String75() As String
            Get
                Return ResourceManager.GetString("String75", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document "{0}" could not be updated: .
        '''</summary>
        Friend Shared ReadOnly Property String76() As String
            Get
                Return ResourceManager.GetString("String76", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document "{0}" was not found..
        '''</summary>
        Friend Shared ReadOnly Property String78() As String
            Get
                Return ResourceManager.GetString("String78", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No table of contents style is set..
        '''</summary>
        Friend Shared ReadOnly Property String79() As String
            Get
                Return ResourceManager.GetString("String79", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has no file name yet. Save the document first..
        '''</summary>
        Friend Shared ReadOnly Property String80() As String
            Get
                Return ResourceManager.GetString("String80", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The log folder could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String81() As String
            Get
                Return ResourceManager.GetString("String81", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The log folder "{0}" could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String82() As String
            Get
                Return ResourceManager.GetString("String82", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The shared log folder was not found. The log was saved on th....
        '''</summary>
        Friend Shared ReadOnly Property String83() As String
            Get
                Return ResourceManager.GetString("String83", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The folder name given for "{0}" contains characters that can....
        '''</summary>
        Friend Shared ReadOnly Property String84() As String
            Get
                Return ResourceManager.GetString("String84", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The folder "{0}" could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String85() As String
            Get
                Return ResourceManager.GetString("String85", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The log could not be copied to "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String86() As String
            Get
                Return ResourceManager.GetString("String86", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The HTML report could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String87() As String
            Get
                Return ResourceManager.GetString("String87", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The export to Excel was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String88() As String
            Get
                Return ResourceManager.GetString("String88", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check log could not be exported to Excel: .
        '''</summary>
        Friend Shared ReadOnly Property String89() As String
            Get
                Return ResourceManager.GetString("String89", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The export was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String90() As String
            Get
                Return ResourceManager.GetString("String90", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String91() As String
            Get
                Return ResourceManager.GetString("String91", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The paragraphs of the document could not be read..
        '''</summary>
        Friend Shared ReadOnly Property String92() As String
            Get
                Return ResourceManager.GetString("String92", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The hyperlink could not be removed: .
        '''</summary>
        Friend Shared ReadOnly Property String93() As String
            Get
                Return ResourceManager.GetString("String93", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The placement of the figure could not be changed..
        '''</summary>
        Friend Shared ReadOnly Property String96() As String
            Get
                Return ResourceManager.GetString("String96", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has no file name yet. Save the document before ....
        '''</summary>
        Friend Shared ReadOnly Property String97() As String
            Get
                Return ResourceManager.GetString("String97", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document could not be finalized..
        '''</summary>
        Friend Shared ReadOnly Property String98() As String
            Get
                Return ResourceManager.GetString("String98", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document must have been checked at least {0} times befor....
        '''</summary>
        Friend Shared ReadOnly Property String99() As String
            Get
                Return ResourceManager.GetString("String99", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Some fields still show errors after the update. Correct them....
        '''</summary>
        Friend Shared ReadOnly Property String100() As String
            Get
                Return ResourceManager.GetString("String100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document could not be saved: .
        '''</summary>
        Friend Shared ReadOnly Property String101() As String
            Get
                Return ResourceManager.GetString("String101", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The search for "{0}" failed. Check the find pattern..
        '''</summary>
        Friend Shared ReadOnly Property String102() As String
            Get
                Return ResourceManager.GetString("String102", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Files of type "{0}" cannot be exported. Choose a .csv or .da....
        '''</summary>
        Friend Shared ReadOnly Property String103() As String
            Get
                Return ResourceManager.GetString("String103", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Files of type "{0}" cannot be imported. Choose a .csv or .da....
        '''</summary>
        Friend Shared ReadOnly Property String104() As String
            Get
                Return ResourceManager.GetString("String104", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The selection has changed. Select the item again..
        '''</summary>
        Friend Shared ReadOnly Property String105() As String
            Get
                Return ResourceManager.GetString("String105", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No replacement was chosen, so the conversion was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String106() As String
            Get
                Return ResourceManager.GetString("String106", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text here has changed since the check. Run the check aga....
        '''</summary>
        Friend Shared ReadOnly Property String109() As String
            Get
                Return ResourceManager.GetString("String109", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The field could not be selected..
        '''</summary>
        Friend Shared ReadOnly Property String111() As String
            Get
                Return ResourceManager.GetString("String111", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template folder for "{0}" was not found..
        '''</summary>
        Friend Shared ReadOnly Property String112() As String
            Get
                Return ResourceManager.GetString("String112", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration for "{0}" could not be read..
        '''</summary>
        Friend Shared ReadOnly Property String113() As String
            Get
                Return ResourceManager.GetString("String113", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template of "{0}" has no checker..
        '''</summary>
        Friend Shared ReadOnly Property String114() As String
            Get
                Return ResourceManager.GetString("String114", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check could not be completed..
        '''</summary>
        Friend Shared ReadOnly Property String115() As String
            Get
                Return ResourceManager.GetString("String115", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The finding could not be found in the document..
        '''</summary>
        Friend Shared ReadOnly Property String116() As String
            Get
                Return ResourceManager.GetString("String116", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The finding could not be converted..
        '''</summary>
        Friend Shared ReadOnly Property String117() As String
            Get
                Return ResourceManager.GetString("String117", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The finding could not be restored..
        '''</summary>
        Friend Shared ReadOnly Property String118() As String
            Get
                Return ResourceManager.GetString("String118", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The comment could not be added..
        '''</summary>
        Friend Shared ReadOnly Property String119() As String
            Get
                Return ResourceManager.GetString("String119", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The comment could not be deleted..
        '''</summary>
        Friend Shared ReadOnly Property String120() As String
            Get
                Return ResourceManager.GetString("String120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The export failed..
        '''</summary>
        Friend Shared ReadOnly Property String121() As String
            Get
                Return ResourceManager.GetString("String121", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The folder "{0}" could not be created..
        '''</summary>
        Friend Shared ReadOnly Property String122() As String
            Get
                Return ResourceManager.GetString("String122", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The work could not be saved..
        '''</summary>
        Friend Shared ReadOnly Property String123() As String
            Get
                Return ResourceManager.GetString("String123", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The saved work could not be loaded..
        '''</summary>
        Friend Shared ReadOnly Property String124() As String
            Get
                Return ResourceManager.GetString("String124", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The folder "{0}" could not be deleted..
        '''</summary>
        Friend Shared ReadOnly Property String125() As String
            Get
                Return ResourceManager.GetString("String125", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The external reference could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String126() As String
            Get
                Return ResourceManager.GetString("String126", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String127() As String
            Get
                Return ResourceManager.GetString("String127", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String128() As String
            Get
                Return ResourceManager.GetString("String128", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The cross-reference could not be inserted..
        '''</summary>
        Friend Shared ReadOnly Property String129() As String
            Get
                Return ResourceManager.GetString("String129", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The contents could not be pasted..
        '''</summary>
        Friend Shared ReadOnly Property String130() As String
            Get
                Return ResourceManager.GetString("String130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The import failed..
        '''</summary>
        Friend Shared ReadOnly Property String136() As String
            Get
                Return ResourceManager.GetString("String136", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The icon file "{0}" could not be copied to "{1}"..
        '''</summary>
        Friend Shared ReadOnly Property String137() As String
            Get
                Return ResourceManager.GetString("String137", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This key tip cannot be used. Enter other characters..
        '''</summary>
        Friend Shared ReadOnly Property String138() As String
            Get
                Return ResourceManager.GetString("String138", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check was canceled..
        '''</summary>
        Friend Shared ReadOnly Property Canceled() As String
            Get
                Return ResourceManager.GetString("Canceled", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The file "{0}" could not be opened..
        '''</summary>
        Friend Shared ReadOnly Property File_NotOpened() As String
            Get
                Return ResourceManager.GetString("File_NotOpened", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
