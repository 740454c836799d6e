Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class AP_Message
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Authoring_Pro.AP_Message", GetType(AP_Message).Assembly)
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
        '''  Looks up a localized string similar to The loaded configuration belongs to another template:.
        '''</summary>
        Friend Shared ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration has been loaded..
        '''</summary>
        Friend Shared ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The attached template has no configuration yet..
        '''</summary>
        Friend Shared ReadOnly Property String3() As String
            Get
                Return ResourceManager.GetString("String3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the template whose configuration to copy.
        '''</summary>
        Friend Shared ReadOnly Property String4() As String
            Get
                Return ResourceManager.GetString("String4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copying the template configuration....
        '''</summary>
        Friend Shared ReadOnly Property String5() As String
            Get
                Return ResourceManager.GetString("String5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration has been copied..
        '''</summary>
        Friend Shared ReadOnly Property String6() As String
            Get
                Return ResourceManager.GetString("String6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Starting the template editor....
        '''</summary>
        Friend Shared ReadOnly Property String7() As String
            Get
                Return ResourceManager.GetString("String7", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration has been changed..
        '''</summary>
        Friend Shared ReadOnly Property String8() As String
            Get
                Return ResourceManager.GetString("String8", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the folder to upload the template and its configurati....
        '''</summary>
        Friend Shared ReadOnly Property String9() As String
            Get
                Return ResourceManager.GetString("String9", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Upload the template "{0}" and its configuration to.
        '''</summary>
        Friend Shared ReadOnly Property String10() As String
            Get
                Return ResourceManager.GetString("String10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Uploading the template and its configuration....
        '''</summary>
        Friend Shared ReadOnly Property String11() As String
            Get
                Return ResourceManager.GetString("String11", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template and its configuration have been uploaded..
        '''</summary>
        Friend Shared ReadOnly Property String12() As String
            Get
                Return ResourceManager.GetString("String12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The loaded configuration belongs to another template:.
        '''</summary>
        Friend Shared ReadOnly Property String13() As String
            Get
                Return ResourceManager.GetString("String13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Word documents (*.doc;*.docx;*.docm)|*.doc;*.docx;*.docm|All....
        '''</summary>
        Friend Shared ReadOnly Property String14() As String
            Get
                Return ResourceManager.GetString("String14", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a document.
        '''</summary>
        Friend Shared ReadOnly Property String15() As String
            Get
                Return ResourceManager.GetString("String15", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Word templates (*.dot;*.dotx;*.dotm)|*.dot;*.dotx;*.dotm|All....
        '''</summary>
        Friend Shared ReadOnly Property String16() As String
            Get
                Return ResourceManager.GetString("String16", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a template.
        '''</summary>
        Friend Shared ReadOnly Property String17() As String
            Get
                Return ResourceManager.GetString("String17", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The style "{0}" has been applied..
        '''</summary>
        Friend Shared ReadOnly Property String18() As String
            Get
                Return ResourceManager.GetString("String18", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The caption style "{0}" has been applied..
        '''</summary>
        Friend Shared ReadOnly Property String19() As String
            Get
                Return ResourceManager.GetString("String19", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "{0}" is not a value that Word accepts here..
        '''</summary>
        Friend Shared ReadOnly Property String20() As String
            Get
                Return ResourceManager.GetString("String20", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} characters.
        '''</summary>
        Friend Shared ReadOnly Property String21() As String
            Get
                Return ResourceManager.GetString("String21", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to None.
        '''</summary>
        Friend Shared ReadOnly Property String22() As String
            Get
                Return ResourceManager.GetString("String22", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line numbers.
        '''</summary>
        Friend Shared ReadOnly Property String23() As String
            Get
                Return ResourceManager.GetString("String23", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Start at {0}, count by {1}.
        '''</summary>
        Friend Shared ReadOnly Property String24() As String
            Get
                Return ResourceManager.GetString("String24", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Normal.
        '''</summary>
        Friend Shared ReadOnly Property String25() As String
            Get
                Return ResourceManager.GetString("String25", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Mirror margins.
        '''</summary>
        Friend Shared ReadOnly Property String26() As String
            Get
                Return ResourceManager.GetString("String26", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to 2 pages per sheet.
        '''</summary>
        Friend Shared ReadOnly Property String27() As String
            Get
                Return ResourceManager.GetString("String27", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Book fold.
        '''</summary>
        Friend Shared ReadOnly Property String28() As String
            Get
                Return ResourceManager.GetString("String28", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reverse book fold.
        '''</summary>
        Friend Shared ReadOnly Property String29() As String
            Get
                Return ResourceManager.GetString("String29", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to ({0} sheets per booklet).
        '''</summary>
        Friend Shared ReadOnly Property String30() As String
            Get
                Return ResourceManager.GetString("String30", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (no reason given).
        '''</summary>
        Friend Shared ReadOnly Property String120() As String
            Get
                Return ResourceManager.GetString("String120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copying the template configuration to this computer....
        '''</summary>
        Friend Shared ReadOnly Property String251() As String
            Get
                Return ResourceManager.GetString("String251", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The template configuration has been copied to this computer..
        '''</summary>
        Friend Shared ReadOnly Property String252() As String
            Get
                Return ResourceManager.GetString("String252", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading style.
        '''</summary>
        Friend Shared ReadOnly Property String253() As String
            Get
                Return ResourceManager.GetString("String253", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure heading style.
        '''</summary>
        Friend Shared ReadOnly Property String254() As String
            Get
                Return ResourceManager.GetString("String254", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table heading style.
        '''</summary>
        Friend Shared ReadOnly Property String255() As String
            Get
                Return ResourceManager.GetString("String255", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Appendix heading style.
        '''</summary>
        Friend Shared ReadOnly Property String256() As String
            Get
                Return ResourceManager.GetString("String256", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Other heading style.
        '''</summary>
        Friend Shared ReadOnly Property String257() As String
            Get
                Return ResourceManager.GetString("String257", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Body style.
        '''</summary>
        Friend Shared ReadOnly Property String258() As String
            Get
                Return ResourceManager.GetString("String258", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table style.
        '''</summary>
        Friend Shared ReadOnly Property String259() As String
            Get
                Return ResourceManager.GetString("String259", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Legend style.
        '''</summary>
        Friend Shared ReadOnly Property String260() As String
            Get
                Return ResourceManager.GetString("String260", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Other body style.
        '''</summary>
        Friend Shared ReadOnly Property String261() As String
            Get
                Return ResourceManager.GetString("String261", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paragraph number style.
        '''</summary>
        Friend Shared ReadOnly Property String262() As String
            Get
                Return ResourceManager.GetString("String262", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bullet style.
        '''</summary>
        Friend Shared ReadOnly Property String263() As String
            Get
                Return ResourceManager.GetString("String263", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reference style.
        '''</summary>
        Friend Shared ReadOnly Property String264() As String
            Get
                Return ResourceManager.GetString("String264", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header/Footer.
        '''</summary>
        Friend Shared ReadOnly Property String265() As String
            Get
                Return ResourceManager.GetString("String265", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page break.
        '''</summary>
        Friend Shared ReadOnly Property String266() As String
            Get
                Return ResourceManager.GetString("String266", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rotate page.
        '''</summary>
        Friend Shared ReadOnly Property String267() As String
            Get
                Return ResourceManager.GetString("String267", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page setup.
        '''</summary>
        Friend Shared ReadOnly Property String268() As String
            Get
                Return ResourceManager.GetString("String268", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Insert/Paste chart.
        '''</summary>
        Friend Shared ReadOnly Property String269() As String
            Get
                Return ResourceManager.GetString("String269", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cross-reference.
        '''</summary>
        Friend Shared ReadOnly Property String270() As String
            Get
                Return ResourceManager.GetString("String270", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table of contents.
        '''</summary>
        Friend Shared ReadOnly Property String271() As String
            Get
                Return ResourceManager.GetString("String271", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cover.
        '''</summary>
        Friend Shared ReadOnly Property String272() As String
            Get
                Return ResourceManager.GetString("String272", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading setting.
        '''</summary>
        Friend Shared ReadOnly Property String273() As String
            Get
                Return ResourceManager.GetString("String273", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Symbol.
        '''</summary>
        Friend Shared ReadOnly Property String274() As String
            Get
                Return ResourceManager.GetString("String274", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Custom.
        '''</summary>
        Friend Shared ReadOnly Property String275() As String
            Get
                Return ResourceManager.GetString("String275", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checker.
        '''</summary>
        Friend Shared ReadOnly Property String276() As String
            Get
                Return ResourceManager.GetString("String276", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to To find this item, the document must be shown in Print Layou....
        '''</summary>
        Friend Shared ReadOnly Property String277() As String
            Get
                Return ResourceManager.GetString("String277", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page {0}, line {1}.
        '''</summary>
        Friend Shared ReadOnly Property String278() As String
            Get
                Return ResourceManager.GetString("String278", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section {0}, {1}.
        '''</summary>
        Friend Shared ReadOnly Property String279() As String
            Get
                Return ResourceManager.GetString("String279", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page {0}, {1}.
        '''</summary>
        Friend Shared ReadOnly Property String280() As String
            Get
                Return ResourceManager.GetString("String280", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section {0}.
        '''</summary>
        Friend Shared ReadOnly Property String281() As String
            Get
                Return ResourceManager.GetString("String281", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Body.
        '''</summary>
        Friend Shared ReadOnly Property String282() As String
            Get
                Return ResourceManager.GetString("String282", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header.
        '''</summary>
        Friend Shared ReadOnly Property String283() As String
            Get
                Return ResourceManager.GetString("String283", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer.
        '''</summary>
        Friend Shared ReadOnly Property String284() As String
            Get
                Return ResourceManager.GetString("String284", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shape.
        '''</summary>
        Friend Shared ReadOnly Property String285() As String
            Get
                Return ResourceManager.GetString("String285", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footnote.
        '''</summary>
        Friend Shared ReadOnly Property String286() As String
            Get
                Return ResourceManager.GetString("String286", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Endnote.
        '''</summary>
        Friend Shared ReadOnly Property String287() As String
            Get
                Return ResourceManager.GetString("String287", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Other.
        '''</summary>
        Friend Shared ReadOnly Property String288() As String
            Get
                Return ResourceManager.GetString("String288", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Numbered through the document.
        '''</summary>
        Friend Shared ReadOnly Property String289() As String
            Get
                Return ResourceManager.GetString("String289", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Numbered within each heading.
        '''</summary>
        Friend Shared ReadOnly Property String290() As String
            Get
                Return ResourceManager.GetString("String290", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Numbered within the nearest heading.
        '''</summary>
        Friend Shared ReadOnly Property String291() As String
            Get
                Return ResourceManager.GetString("String291", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Numbered by outline level.
        '''</summary>
        Friend Shared ReadOnly Property String292() As String
            Get
                Return ResourceManager.GetString("String292", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No number.
        '''</summary>
        Friend Shared ReadOnly Property String293() As String
            Get
                Return ResourceManager.GetString("String293", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error.
        '''</summary>
        Friend Shared ReadOnly Property String294() As String
            Get
                Return ResourceManager.GetString("String294", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caution.
        '''</summary>
        Friend Shared ReadOnly Property String295() As String
            Get
                Return ResourceManager.GetString("String295", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Information.
        '''</summary>
        Friend Shared ReadOnly Property String296() As String
            Get
                Return ResourceManager.GetString("String296", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No check.
        '''</summary>
        Friend Shared ReadOnly Property String297() As String
            Get
                Return ResourceManager.GetString("String297", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Non-template style.
        '''</summary>
        Friend Shared ReadOnly Property String298() As String
            Get
                Return ResourceManager.GetString("String298", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style format.
        '''</summary>
        Friend Shared ReadOnly Property String299() As String
            Get
                Return ResourceManager.GetString("String299", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font.
        '''</summary>
        Friend Shared ReadOnly Property String300() As String
            Get
                Return ResourceManager.GetString("String300", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paragraph.
        '''</summary>
        Friend Shared ReadOnly Property String301() As String
            Get
                Return ResourceManager.GetString("String301", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tab leader.
        '''</summary>
        Friend Shared ReadOnly Property String302() As String
            Get
                Return ResourceManager.GetString("String302", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Border.
        '''</summary>
        Friend Shared ReadOnly Property String303() As String
            Get
                Return ResourceManager.GetString("String303", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shading.
        '''</summary>
        Friend Shared ReadOnly Property String304() As String
            Get
                Return ResourceManager.GetString("String304", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List.
        '''</summary>
        Friend Shared ReadOnly Property String305() As String
            Get
                Return ResourceManager.GetString("String305", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Blank line.
        '''</summary>
        Friend Shared ReadOnly Property String306() As String
            Get
                Return ResourceManager.GetString("String306", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table.
        '''</summary>
        Friend Shared ReadOnly Property String307() As String
            Get
                Return ResourceManager.GetString("String307", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Special font.
        '''</summary>
        Friend Shared ReadOnly Property String308() As String
            Get
                Return ResourceManager.GetString("String308", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure and table captions.
        '''</summary>
        Friend Shared ReadOnly Property String309() As String
            Get
                Return ResourceManager.GetString("String309", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page setup.
        '''</summary>
        Friend Shared ReadOnly Property String310() As String
            Get
                Return ResourceManager.GetString("String310", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure.
        '''</summary>
        Friend Shared ReadOnly Property String311() As String
            Get
                Return ResourceManager.GetString("String311", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Field.
        '''</summary>
        Friend Shared ReadOnly Property String312() As String
            Get
                Return ResourceManager.GetString("String312", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Find/Replace.
        '''</summary>
        Friend Shared ReadOnly Property String313() As String
            Get
                Return ResourceManager.GetString("String313", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page break.
        '''</summary>
        Friend Shared ReadOnly Property String314() As String
            Get
                Return ResourceManager.GetString("String314", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading level.
        '''</summary>
        Friend Shared ReadOnly Property String315() As String
            Get
                Return ResourceManager.GetString("String315", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Blank page.
        '''</summary>
        Friend Shared ReadOnly Property String316() As String
            Get
                Return ResourceManager.GetString("String316", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grammar.
        '''</summary>
        Friend Shared ReadOnly Property String317() As String
            Get
                Return ResourceManager.GetString("String317", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Spelling.
        '''</summary>
        Friend Shared ReadOnly Property String318() As String
            Get
                Return ResourceManager.GetString("String318", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Full-width characters.
        '''</summary>
        Friend Shared ReadOnly Property String319() As String
            Get
                Return ResourceManager.GetString("String319", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table of contents update.
        '''</summary>
        Friend Shared ReadOnly Property String320() As String
            Get
                Return ResourceManager.GetString("String320", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to User name.
        '''</summary>
        Friend Shared ReadOnly Property String321() As String
            Get
                Return ResourceManager.GetString("String321", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Author.
        '''</summary>
        Friend Shared ReadOnly Property String322() As String
            Get
                Return ResourceManager.GetString("String322", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Last saved by.
        '''</summary>
        Friend Shared ReadOnly Property String323() As String
            Get
                Return ResourceManager.GetString("String323", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Manager.
        '''</summary>
        Friend Shared ReadOnly Property String324() As String
            Get
                Return ResourceManager.GetString("String324", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Company.
        '''</summary>
        Friend Shared ReadOnly Property String325() As String
            Get
                Return ResourceManager.GetString("String325", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Title.
        '''</summary>
        Friend Shared ReadOnly Property String326() As String
            Get
                Return ResourceManager.GetString("String326", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Subject.
        '''</summary>
        Friend Shared ReadOnly Property String327() As String
            Get
                Return ResourceManager.GetString("String327", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Keywords.
        '''</summary>
        Friend Shared ReadOnly Property String328() As String
            Get
                Return ResourceManager.GetString("String328", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Category.
        '''</summary>
        Friend Shared ReadOnly Property String329() As String
            Get
                Return ResourceManager.GetString("String329", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Status.
        '''</summary>
        Friend Shared ReadOnly Property String330() As String
            Get
                Return ResourceManager.GetString("String330", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Comments.
        '''</summary>
        Friend Shared ReadOnly Property String331() As String
            Get
                Return ResourceManager.GetString("String331", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checker.
        '''</summary>
        Friend Shared ReadOnly Property String332() As String
            Get
                Return ResourceManager.GetString("String332", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Finalize.
        '''</summary>
        Friend Shared ReadOnly Property String333() As String
            Get
                Return ResourceManager.GetString("String333", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The cover "{0}" has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String334() As String
            Get
                Return ResourceManager.GetString("String334", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cross-reference.
        '''</summary>
        Friend Shared ReadOnly Property String335() As String
            Get
                Return ResourceManager.GetString("String335", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to External reference.
        '''</summary>
        Friend Shared ReadOnly Property String336() As String
            Get
                Return ResourceManager.GetString("String336", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking fields....
        '''</summary>
        Friend Shared ReadOnly Property String337() As String
            Get
                Return ResourceManager.GetString("String337", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has no fields..
        '''</summary>
        Friend Shared ReadOnly Property String338() As String
            Get
                Return ResourceManager.GetString("String338", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Updating fields....
        '''</summary>
        Friend Shared ReadOnly Property String339() As String
            Get
                Return ResourceManager.GetString("String339", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Before the update: .
        '''</summary>
        Friend Shared ReadOnly Property String340() As String
            Get
                Return ResourceManager.GetString("String340", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  (the result has changed).
        '''</summary>
        Friend Shared ReadOnly Property String341() As String
            Get
                Return ResourceManager.GetString("String341", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The fields have been updated..
        '''</summary>
        Friend Shared ReadOnly Property String342() As String
            Get
                Return ResourceManager.GetString("String342", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fields to check.
        '''</summary>
        Friend Shared ReadOnly Property String343() As String
            Get
                Return ResourceManager.GetString("String343", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to These fields could not be updated or their results have chan....
        '''</summary>
        Friend Shared ReadOnly Property String344() As String
            Get
                Return ResourceManager.GetString("String344", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The macro "{0}" has been run..
        '''</summary>
        Friend Shared ReadOnly Property String345() As String
            Get
                Return ResourceManager.GetString("String345", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No macro name is set..
        '''</summary>
        Friend Shared ReadOnly Property String346() As String
            Get
                Return ResourceManager.GetString("String346", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copying the header and footer of the first section into text....
        '''</summary>
        Friend Shared ReadOnly Property String347() As String
            Get
                Return ResourceManager.GetString("String347", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copying the header and footer to all sections....
        '''</summary>
        Friend Shared ReadOnly Property String348() As String
            Get
                Return ResourceManager.GetString("String348", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Removing the header and footer from sections with a differen....
        '''</summary>
        Friend Shared ReadOnly Property String349() As String
            Get
                Return ResourceManager.GetString("String349", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Linking the headers and footers of all sections....
        '''</summary>
        Friend Shared ReadOnly Property String350() As String
            Get
                Return ResourceManager.GetString("String350", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header and footer have been copied to all sections..
        '''</summary>
        Friend Shared ReadOnly Property String351() As String
            Get
                Return ResourceManager.GetString("String351", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header of the first section contains shapes, which may n....
        '''</summary>
        Friend Shared ReadOnly Property String352() As String
            Get
                Return ResourceManager.GetString("String352", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The footer of the first section contains shapes, which may n....
        '''</summary>
        Friend Shared ReadOnly Property String353() As String
            Get
                Return ResourceManager.GetString("String353", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copying the paragraphs of the header and footer....
        '''</summary>
        Friend Shared ReadOnly Property String354() As String
            Get
                Return ResourceManager.GetString("String354", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The heading prefix does not end with a period..
        '''</summary>
        Friend Shared ReadOnly Property String355() As String
            Get
                Return ResourceManager.GetString("String355", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The heading setting has been applied..
        '''</summary>
        Friend Shared ReadOnly Property String356() As String
            Get
                Return ResourceManager.GetString("String356", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The heading numbers have changed..
        '''</summary>
        Friend Shared ReadOnly Property String357() As String
            Get
                Return ResourceManager.GetString("String357", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has no captions that are numbered through the d....
        '''</summary>
        Friend Shared ReadOnly Property String358() As String
            Get
                Return ResourceManager.GetString("String358", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the number for the first caption (1 or more)..
        '''</summary>
        Friend Shared ReadOnly Property String359() As String
            Get
                Return ResourceManager.GetString("String359", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a number of 1 or more..
        '''</summary>
        Friend Shared ReadOnly Property String360() As String
            Get
                Return ResourceManager.GetString("String360", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No caption numbers were found..
        '''</summary>
        Friend Shared ReadOnly Property String361() As String
            Get
                Return ResourceManager.GetString("String361", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The caption numbers of "{0}" have been set..
        '''</summary>
        Friend Shared ReadOnly Property String362() As String
            Get
                Return ResourceManager.GetString("String362", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Microsoft Office object.
        '''</summary>
        Friend Shared ReadOnly Property String363() As String
            Get
                Return ResourceManager.GetString("String363", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Formatted text (RTF).
        '''</summary>
        Friend Shared ReadOnly Property String364() As String
            Get
                Return ResourceManager.GetString("String364", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unformatted text.
        '''</summary>
        Friend Shared ReadOnly Property String365() As String
            Get
                Return ResourceManager.GetString("String365", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picture (Windows metafile).
        '''</summary>
        Friend Shared ReadOnly Property String366() As String
            Get
                Return ResourceManager.GetString("String366", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picture (enhanced metafile).
        '''</summary>
        Friend Shared ReadOnly Property String367() As String
            Get
                Return ResourceManager.GetString("String367", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to HTML format.
        '''</summary>
        Friend Shared ReadOnly Property String368() As String
            Get
                Return ResourceManager.GetString("String368", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unformatted Unicode text.
        '''</summary>
        Friend Shared ReadOnly Property String369() As String
            Get
                Return ResourceManager.GetString("String369", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property String370() As String
            Get
                Return ResourceManager.GetString("String370", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picture (GIF).
        '''</summary>
        Friend Shared ReadOnly Property String371() As String
            Get
                Return ResourceManager.GetString("String371", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picture (PNG).
        '''</summary>
        Friend Shared ReadOnly Property String372() As String
            Get
                Return ResourceManager.GetString("String372", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Picture (JPEG).
        '''</summary>
        Friend Shared ReadOnly Property String373() As String
            Get
                Return ResourceManager.GetString("String373", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Microsoft Office drawing object.
        '''</summary>
        Friend Shared ReadOnly Property String374() As String
            Get
                Return ResourceManager.GetString("String374", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paste figure/table.
        '''</summary>
        Friend Shared ReadOnly Property String375() As String
            Get
                Return ResourceManager.GetString("String375", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Insert figure/table.
        '''</summary>
        Friend Shared ReadOnly Property String376() As String
            Get
                Return ResourceManager.GetString("String376", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Page break before" has been set for this paragraph..
        '''</summary>
        Friend Shared ReadOnly Property String377() As String
            Get
                Return ResourceManager.GetString("String377", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Page break before" has been removed from this paragraph..
        '''</summary>
        Friend Shared ReadOnly Property String378() As String
            Get
                Return ResourceManager.GetString("String378", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A page break has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String379() As String
            Get
                Return ResourceManager.GetString("String379", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A section break has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String380() As String
            Get
                Return ResourceManager.GetString("String380", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Applying the portrait page setup....
        '''</summary>
        Friend Shared ReadOnly Property String381() As String
            Get
                Return ResourceManager.GetString("String381", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Applying the landscape page setup....
        '''</summary>
        Friend Shared ReadOnly Property String382() As String
            Get
                Return ResourceManager.GetString("String382", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page setup has been applied to all sections..
        '''</summary>
        Friend Shared ReadOnly Property String383() As String
            Get
                Return ResourceManager.GetString("String383", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page setup has been applied to the selected section..
        '''</summary>
        Friend Shared ReadOnly Property String384() As String
            Get
                Return ResourceManager.GetString("String384", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The orientation of this page has been changed..
        '''</summary>
        Friend Shared ReadOnly Property String385() As String
            Get
                Return ResourceManager.GetString("String385", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The orientation of the selected pages has been changed..
        '''</summary>
        Friend Shared ReadOnly Property String386() As String
            Get
                Return ResourceManager.GetString("String386", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The orientation of this section has been changed..
        '''</summary>
        Friend Shared ReadOnly Property String387() As String
            Get
                Return ResourceManager.GetString("String387", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The symbol {0} has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String388() As String
            Get
                Return ResourceManager.GetString("String388", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document already has a "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String389() As String
            Get
                Return ResourceManager.GetString("String389", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Inserting the table of contents was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String390() As String
            Get
                Return ResourceManager.GetString("String390", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table of contents has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String391() As String
            Get
                Return ResourceManager.GetString("String391", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Inserting the external table of contents was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String392() As String
            Get
                Return ResourceManager.GetString("String392", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the documents for the table of contents.
        '''</summary>
        Friend Shared ReadOnly Property String393() As String
            Get
                Return ResourceManager.GetString("String393", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the start page numbers of the documents....
        '''</summary>
        Friend Shared ReadOnly Property String394() As String
            Get
                Return ResourceManager.GetString("String394", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The external table of contents has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String395() As String
            Get
                Return ResourceManager.GetString("String395", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has no table of contents to update..
        '''</summary>
        Friend Shared ReadOnly Property String396() As String
            Get
                Return ResourceManager.GetString("String396", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The tables of contents have been updated..
        '''</summary>
        Friend Shared ReadOnly Property String397() As String
            Get
                Return ResourceManager.GetString("String397", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page numbers of the documents do not continue from one d....
        '''</summary>
        Friend Shared ReadOnly Property String398() As String
            Get
                Return ResourceManager.GetString("String398", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The update of the table of contents was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String399() As String
            Get
                Return ResourceManager.GetString("String399", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Exporting the check log to Excel....
        '''</summary>
        Friend Shared ReadOnly Property String400() As String
            Get
                Return ResourceManager.GetString("String400", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CheckLog_Template.xlsx.
        '''</summary>
        Friend Shared ReadOnly Property String401() As String
            Get
                Return ResourceManager.GetString("String401", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Writing the check log to Excel {0}....
        '''</summary>
        Friend Shared ReadOnly Property String402() As String
            Get
                Return ResourceManager.GetString("String402", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LogTable.
        '''</summary>
        Friend Shared ReadOnly Property String403() As String
            Get
                Return ResourceManager.GetString("String403", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check log has been exported to Excel..
        '''</summary>
        Friend Shared ReadOnly Property String404() As String
            Get
                Return ResourceManager.GetString("String404", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The Excel file could not be saved..
        '''</summary>
        Friend Shared ReadOnly Property String405() As String
            Get
                Return ResourceManager.GetString("String405", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excel workbook (*.xlsx)|*.xlsx.
        '''</summary>
        Friend Shared ReadOnly Property String406() As String
            Get
                Return ResourceManager.GetString("String406", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Item.
        '''</summary>
        Friend Shared ReadOnly Property String407() As String
            Get
                Return ResourceManager.GetString("String407", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Value.
        '''</summary>
        Friend Shared ReadOnly Property String408() As String
            Get
                Return ResourceManager.GetString("String408", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to User.
        '''</summary>
        Friend Shared ReadOnly Property String409() As String
            Get
                Return ResourceManager.GetString("String409", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Document.
        '''</summary>
        Friend Shared ReadOnly Property String410() As String
            Get
                Return ResourceManager.GetString("String410", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pages.
        '''</summary>
        Friend Shared ReadOnly Property String411() As String
            Get
                Return ResourceManager.GetString("String411", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Template.
        '''</summary>
        Friend Shared ReadOnly Property String412() As String
            Get
                Return ResourceManager.GetString("String412", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Template last modified.
        '''</summary>
        Friend Shared ReadOnly Property String413() As String
            Get
                Return ResourceManager.GetString("String413", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Template configuration last modified.
        '''</summary>
        Friend Shared ReadOnly Property String414() As String
            Get
                Return ResourceManager.GetString("String414", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check started.
        '''</summary>
        Friend Shared ReadOnly Property String415() As String
            Get
                Return ResourceManager.GetString("String415", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check time.
        '''</summary>
        Friend Shared ReadOnly Property String416() As String
            Get
                Return ResourceManager.GetString("String416", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Results.
        '''</summary>
        Friend Shared ReadOnly Property String417() As String
            Get
                Return ResourceManager.GetString("String417", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total.
        '''</summary>
        Friend Shared ReadOnly Property String418() As String
            Get
                Return ResourceManager.GetString("String418", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excluded.
        '''</summary>
        Friend Shared ReadOnly Property String419() As String
            Get
                Return ResourceManager.GetString("String419", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Converted.
        '''</summary>
        Friend Shared ReadOnly Property String420() As String
            Get
                Return ResourceManager.GetString("String420", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Converted/Convertible.
        '''</summary>
        Friend Shared ReadOnly Property String421() As String
            Get
                Return ResourceManager.GetString("String421", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excluded/Excludable.
        '''</summary>
        Friend Shared ReadOnly Property String422() As String
            Get
                Return ResourceManager.GetString("String422", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Findings by check.
        '''</summary>
        Friend Shared ReadOnly Property String423() As String
            Get
                Return ResourceManager.GetString("String423", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Level.
        '''</summary>
        Friend Shared ReadOnly Property String424() As String
            Get
                Return ResourceManager.GetString("String424", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check.
        '''</summary>
        Friend Shared ReadOnly Property String425() As String
            Get
                Return ResourceManager.GetString("String425", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Message.
        '''</summary>
        Friend Shared ReadOnly Property String426() As String
            Get
                Return ResourceManager.GetString("String426", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Detail.
        '''</summary>
        Friend Shared ReadOnly Property String427() As String
            Get
                Return ResourceManager.GetString("String427", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Object.
        '''</summary>
        Friend Shared ReadOnly Property String428() As String
            Get
                Return ResourceManager.GetString("String428", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page.
        '''</summary>
        Friend Shared ReadOnly Property String429() As String
            Get
                Return ResourceManager.GetString("String429", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line.
        '''</summary>
        Friend Shared ReadOnly Property String430() As String
            Get
                Return ResourceManager.GetString("String430", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sec..
        '''</summary>
        Friend Shared ReadOnly Property String431() As String
            Get
                Return ResourceManager.GetString("String431", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Exclude reason.
        '''</summary>
        Friend Shared ReadOnly Property String432() As String
            Get
                Return ResourceManager.GetString("String432", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to -.
        '''</summary>
        Friend Shared ReadOnly Property String433() As String
            Get
                Return ResourceManager.GetString("String433", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Converted.
        '''</summary>
        Friend Shared ReadOnly Property String434() As String
            Get
                Return ResourceManager.GetString("String434", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Not converted.
        '''</summary>
        Friend Shared ReadOnly Property String435() As String
            Get
                Return ResourceManager.GetString("String435", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to 0.
        '''</summary>
        Friend Shared ReadOnly Property String436() As String
            Get
                Return ResourceManager.GetString("String436", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking figure and table captions....
        '''</summary>
        Friend Shared ReadOnly Property String437() As String
            Get
                Return ResourceManager.GetString("String437", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caption.
        '''</summary>
        Friend Shared ReadOnly Property String438() As String
            Get
                Return ResourceManager.GetString("String438", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caption.
        '''</summary>
        Friend Shared ReadOnly Property String439() As String
            Get
                Return ResourceManager.GetString("String439", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text before the caption number should be "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String440() As String
            Get
                Return ResourceManager.GetString("String440", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text before the caption number.
        '''</summary>
        Friend Shared ReadOnly Property String441() As String
            Get
                Return ResourceManager.GetString("String441", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The caption number does not follow the numbering that the te....
        '''</summary>
        Friend Shared ReadOnly Property String442() As String
            Get
                Return ResourceManager.GetString("String442", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caption numbering.
        '''</summary>
        Friend Shared ReadOnly Property String443() As String
            Get
                Return ResourceManager.GetString("String443", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The separator after the caption number should be "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String444() As String
            Get
                Return ResourceManager.GetString("String444", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caption separator.
        '''</summary>
        Friend Shared ReadOnly Property String445() As String
            Get
                Return ResourceManager.GetString("String445", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text after the caption number should be "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String446() As String
            Get
                Return ResourceManager.GetString("String446", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text after the caption number.
        '''</summary>
        Friend Shared ReadOnly Property String447() As String
            Get
                Return ResourceManager.GetString("String447", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking heading levels....
        '''</summary>
        Friend Shared ReadOnly Property String448() As String
            Get
                Return ResourceManager.GetString("String448", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking for blank pages....
        '''</summary>
        Friend Shared ReadOnly Property String449() As String
            Get
                Return ResourceManager.GetString("String449", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking grammar....
        '''</summary>
        Friend Shared ReadOnly Property String450() As String
            Get
                Return ResourceManager.GetString("String450", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking spelling....
        '''</summary>
        Friend Shared ReadOnly Property String451() As String
            Get
                Return ResourceManager.GetString("String451", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Collecting the paragraphs of the document....
        '''</summary>
        Friend Shared ReadOnly Property String452() As String
            Get
                Return ResourceManager.GetString("String452", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking for full-width characters....
        '''</summary>
        Friend Shared ReadOnly Property String453() As String
            Get
                Return ResourceManager.GetString("String453", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking tables of contents....
        '''</summary>
        Friend Shared ReadOnly Property String454() As String
            Get
                Return ResourceManager.GetString("String454", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Other checks.
        '''</summary>
        Friend Shared ReadOnly Property String455() As String
            Get
                Return ResourceManager.GetString("String455", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading levels.
        '''</summary>
        Friend Shared ReadOnly Property String456() As String
            Get
                Return ResourceManager.GetString("String456", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Blank pages.
        '''</summary>
        Friend Shared ReadOnly Property String457() As String
            Get
                Return ResourceManager.GetString("String457", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grammar.
        '''</summary>
        Friend Shared ReadOnly Property String458() As String
            Get
                Return ResourceManager.GetString("String458", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Spelling.
        '''</summary>
        Friend Shared ReadOnly Property String459() As String
            Get
                Return ResourceManager.GetString("String459", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Full-width characters.
        '''</summary>
        Friend Shared ReadOnly Property String460() As String
            Get
                Return ResourceManager.GetString("String460", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table of contents update.
        '''</summary>
        Friend Shared ReadOnly Property String461() As String
            Get
                Return ResourceManager.GetString("String461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Skipped heading level.
        '''</summary>
        Friend Shared ReadOnly Property String462() As String
            Get
                Return ResourceManager.GetString("String462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Blank page.
        '''</summary>
        Friend Shared ReadOnly Property String463() As String
            Get
                Return ResourceManager.GetString("String463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Grammatical error.
        '''</summary>
        Friend Shared ReadOnly Property String464() As String
            Get
                Return ResourceManager.GetString("String464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Spelling error.
        '''</summary>
        Friend Shared ReadOnly Property String465() As String
            Get
                Return ResourceManager.GetString("String465", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Full-width characters.
        '''</summary>
        Friend Shared ReadOnly Property String466() As String
            Get
                Return ResourceManager.GetString("String466", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table of contents may be out of date.
        '''</summary>
        Friend Shared ReadOnly Property String467() As String
            Get
                Return ResourceManager.GetString("String467", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A heading level is skipped here (for example, a level 3 head....
        '''</summary>
        Friend Shared ReadOnly Property String468() As String
            Get
                Return ResourceManager.GetString("String468", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This page contains no text..
        '''</summary>
        Friend Shared ReadOnly Property String469() As String
            Get
                Return ResourceManager.GetString("String469", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Word marks a possible grammatical error here. Check the text....
        '''</summary>
        Friend Shared ReadOnly Property String470() As String
            Get
                Return ResourceManager.GetString("String470", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Word marks a possible spelling error here. Check the spellin....
        '''</summary>
        Friend Shared ReadOnly Property String471() As String
            Get
                Return ResourceManager.GetString("String471", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Spelling error.
        '''</summary>
        Friend Shared ReadOnly Property String472() As String
            Get
                Return ResourceManager.GetString("String472", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Full-width characters are used here. Check whether half-widt....
        '''</summary>
        Friend Shared ReadOnly Property String473() As String
            Get
                Return ResourceManager.GetString("String473", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Full-width characters.
        '''</summary>
        Friend Shared ReadOnly Property String474() As String
            Get
                Return ResourceManager.GetString("String474", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has tables of contents or tables of figures. Co....
        '''</summary>
        Friend Shared ReadOnly Property String475() As String
            Get
                Return ResourceManager.GetString("String475", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Update tables of contents.
        '''</summary>
        Friend Shared ReadOnly Property String476() As String
            Get
                Return ResourceManager.GetString("String476", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking for field errors....
        '''</summary>
        Friend Shared ReadOnly Property String477() As String
            Get
                Return ResourceManager.GetString("String477", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking hyperlinks....
        '''</summary>
        Friend Shared ReadOnly Property String478() As String
            Get
                Return ResourceManager.GetString("String478", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Collecting cross-reference targets....
        '''</summary>
        Friend Shared ReadOnly Property String479() As String
            Get
                Return ResourceManager.GetString("String479", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking cross-references....
        '''</summary>
        Friend Shared ReadOnly Property String480() As String
            Get
                Return ResourceManager.GetString("String480", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fields.
        '''</summary>
        Friend Shared ReadOnly Property String481() As String
            Get
                Return ResourceManager.GetString("String481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fields.
        '''</summary>
        Friend Shared ReadOnly Property String482() As String
            Get
                Return ResourceManager.GetString("String482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The field "{0}" has no result text..
        '''</summary>
        Friend Shared ReadOnly Property String483() As String
            Get
                Return ResourceManager.GetString("String483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The field "{0}" shows an error instead of its result..
        '''</summary>
        Friend Shared ReadOnly Property String484() As String
            Get
                Return ResourceManager.GetString("String484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Field error.
        '''</summary>
        Friend Shared ReadOnly Property String485() As String
            Get
                Return ResourceManager.GetString("String485", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A hyperlink is set here. Converting removes the link and kee....
        '''</summary>
        Friend Shared ReadOnly Property String486() As String
            Get
                Return ResourceManager.GetString("String486", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hyperlink.
        '''</summary>
        Friend Shared ReadOnly Property String487() As String
            Get
                Return ResourceManager.GetString("String487", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Numbered item.
        '''</summary>
        Friend Shared ReadOnly Property String488() As String
            Get
                Return ResourceManager.GetString("String488", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading.
        '''</summary>
        Friend Shared ReadOnly Property String489() As String
            Get
                Return ResourceManager.GetString("String489", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bookmark.
        '''</summary>
        Friend Shared ReadOnly Property String490() As String
            Get
                Return ResourceManager.GetString("String490", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footnote.
        '''</summary>
        Friend Shared ReadOnly Property String491() As String
            Get
                Return ResourceManager.GetString("String491", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Endnote.
        '''</summary>
        Friend Shared ReadOnly Property String492() As String
            Get
                Return ResourceManager.GetString("String492", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The cross-reference "{0}" ({1}) cannot find its target..
        '''</summary>
        Friend Shared ReadOnly Property String493() As String
            Get
                Return ResourceManager.GetString("String493", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Broken cross-reference.
        '''</summary>
        Friend Shared ReadOnly Property String494() As String
            Get
                Return ResourceManager.GetString("String494", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure placement.
        '''</summary>
        Friend Shared ReadOnly Property String501() As String
            Get
                Return ResourceManager.GetString("String501", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure should float over the text. Converting changes it....
        '''</summary>
        Friend Shared ReadOnly Property String502() As String
            Get
                Return ResourceManager.GetString("String502", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The paragraph of the figure should have the style "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String503() As String
            Get
                Return ResourceManager.GetString("String503", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure style.
        '''</summary>
        Friend Shared ReadOnly Property String504() As String
            Get
                Return ResourceManager.GetString("String504", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure should be aligned left..
        '''</summary>
        Friend Shared ReadOnly Property String505() As String
            Get
                Return ResourceManager.GetString("String505", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure should be centered..
        '''</summary>
        Friend Shared ReadOnly Property String506() As String
            Get
                Return ResourceManager.GetString("String506", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure should be aligned right..
        '''</summary>
        Friend Shared ReadOnly Property String507() As String
            Get
                Return ResourceManager.GetString("String507", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure alignment.
        '''</summary>
        Friend Shared ReadOnly Property String508() As String
            Get
                Return ResourceManager.GetString("String508", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0}.
        '''</summary>
        Friend Shared ReadOnly Property String509() As String
            Get
                Return ResourceManager.GetString("String509", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Updating tables of contents....
        '''</summary>
        Friend Shared ReadOnly Property String510() As String
            Get
                Return ResourceManager.GetString("String510", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Removing line numbers....
        '''</summary>
        Friend Shared ReadOnly Property String511() As String
            Get
                Return ResourceManager.GetString("String511", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deleting comments....
        '''</summary>
        Friend Shared ReadOnly Property String512() As String
            Get
                Return ResourceManager.GetString("String512", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Accepting all revisions....
        '''</summary>
        Friend Shared ReadOnly Property String513() As String
            Get
                Return ResourceManager.GetString("String513", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the author....
        '''</summary>
        Friend Shared ReadOnly Property String514() As String
            Get
                Return ResourceManager.GetString("String514", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the manager....
        '''</summary>
        Friend Shared ReadOnly Property String515() As String
            Get
                Return ResourceManager.GetString("String515", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the company....
        '''</summary>
        Friend Shared ReadOnly Property String516() As String
            Get
                Return ResourceManager.GetString("String516", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the title....
        '''</summary>
        Friend Shared ReadOnly Property String517() As String
            Get
                Return ResourceManager.GetString("String517", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the subject....
        '''</summary>
        Friend Shared ReadOnly Property String518() As String
            Get
                Return ResourceManager.GetString("String518", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the keywords....
        '''</summary>
        Friend Shared ReadOnly Property String519() As String
            Get
                Return ResourceManager.GetString("String519", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the category....
        '''</summary>
        Friend Shared ReadOnly Property String520() As String
            Get
                Return ResourceManager.GetString("String520", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the status....
        '''</summary>
        Friend Shared ReadOnly Property String521() As String
            Get
                Return ResourceManager.GetString("String521", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Setting the comments....
        '''</summary>
        Friend Shared ReadOnly Property String522() As String
            Get
                Return ResourceManager.GetString("String522", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Saving the document....
        '''</summary>
        Friend Shared ReadOnly Property String523() As String
            Get
                Return ResourceManager.GetString("String523", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has been finalized..
        '''</summary>
        Friend Shared ReadOnly Property String524() As String
            Get
                Return ResourceManager.GetString("String524", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The following steps will be carried out:.
        '''</summary>
        Friend Shared ReadOnly Property String525() As String
            Get
                Return ResourceManager.GetString("String525", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Accept all revisions.
        '''</summary>
        Friend Shared ReadOnly Property String526() As String
            Get
                Return ResourceManager.GetString("String526", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete comments.
        '''</summary>
        Friend Shared ReadOnly Property String527() As String
            Get
                Return ResourceManager.GetString("String527", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Remove line numbers.
        '''</summary>
        Friend Shared ReadOnly Property String528() As String
            Get
                Return ResourceManager.GetString("String528", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Update fields.
        '''</summary>
        Friend Shared ReadOnly Property String529() As String
            Get
                Return ResourceManager.GetString("String529", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Set document properties.
        '''</summary>
        Friend Shared ReadOnly Property String530() As String
            Get
                Return ResourceManager.GetString("String530", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Required number of checks.
        '''</summary>
        Friend Shared ReadOnly Property String531() As String
            Get
                Return ResourceManager.GetString("String531", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Mark as final.
        '''</summary>
        Friend Shared ReadOnly Property String532() As String
            Get
                Return ResourceManager.GetString("String532", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Searching the paragraphs for find patterns....
        '''</summary>
        Friend Shared ReadOnly Property String533() As String
            Get
                Return ResourceManager.GetString("String533", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Find/Replace.
        '''</summary>
        Friend Shared ReadOnly Property String534() As String
            Get
                Return ResourceManager.GetString("String534", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Find/Replace patterns.
        '''</summary>
        Friend Shared ReadOnly Property String535() As String
            Get
                Return ResourceManager.GetString("String535", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Exporting the find/replace patterns....
        '''</summary>
        Friend Shared ReadOnly Property String536() As String
            Get
                Return ResourceManager.GetString("String536", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error level,Find text,Replace text,Detail message.
        '''</summary>
        Friend Shared ReadOnly Property String537() As String
            Get
                Return ResourceManager.GetString("String537", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Importing the find/replace patterns....
        '''</summary>
        Friend Shared ReadOnly Property String538() As String
            Get
                Return ResourceManager.GetString("String538", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to [Vertical tab (page break)].
        '''</summary>
        Friend Shared ReadOnly Property String539() As String
            Get
                Return ResourceManager.GetString("String539", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to [Form feed (page break)].
        '''</summary>
        Friend Shared ReadOnly Property String540() As String
            Get
                Return ResourceManager.GetString("String540", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to [Paragraph mark].
        '''</summary>
        Friend Shared ReadOnly Property String541() As String
            Get
                Return ResourceManager.GetString("String541", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking page breaks....
        '''</summary>
        Friend Shared ReadOnly Property String542() As String
            Get
                Return ResourceManager.GetString("String542", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page breaks.
        '''</summary>
        Friend Shared ReadOnly Property String543() As String
            Get
                Return ResourceManager.GetString("String543", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A manual page break is used. Converting deletes it and sets ....
        '''</summary>
        Friend Shared ReadOnly Property String544() As String
            Get
                Return ResourceManager.GetString("String544", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A section break is used where the template does not allow on....
        '''</summary>
        Friend Shared ReadOnly Property String545() As String
            Get
                Return ResourceManager.GetString("String545", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section break.
        '''</summary>
        Friend Shared ReadOnly Property String546() As String
            Get
                Return ResourceManager.GetString("String546", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A column break is used. Converting deletes it..
        '''</summary>
        Friend Shared ReadOnly Property String547() As String
            Get
                Return ResourceManager.GetString("String547", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Column break.
        '''</summary>
        Friend Shared ReadOnly Property String548() As String
            Get
                Return ResourceManager.GetString("String548", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line breaks follow one another. Converting deletes them..
        '''</summary>
        Friend Shared ReadOnly Property String549() As String
            Get
                Return ResourceManager.GetString("String549", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Consecutive line breaks.
        '''</summary>
        Friend Shared ReadOnly Property String550() As String
            Get
                Return ResourceManager.GetString("String550", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking page setup....
        '''</summary>
        Friend Shared ReadOnly Property String551() As String
            Get
                Return ResourceManager.GetString("String551", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page setup.
        '''</summary>
        Friend Shared ReadOnly Property String552() As String
            Get
                Return ResourceManager.GetString("String552", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page width should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String553() As String
            Get
                Return ResourceManager.GetString("String553", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page width differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String554() As String
            Get
                Return ResourceManager.GetString("String554", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page height should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String555() As String
            Get
                Return ResourceManager.GetString("String555", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page height differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String556() As String
            Get
                Return ResourceManager.GetString("String556", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The number of text columns should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String557() As String
            Get
                Return ResourceManager.GetString("String557", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Number of columns differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String558() As String
            Get
                Return ResourceManager.GetString("String558", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The top margin should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String559() As String
            Get
                Return ResourceManager.GetString("String559", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Top margin differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String560() As String
            Get
                Return ResourceManager.GetString("String560", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The bottom margin should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String561() As String
            Get
                Return ResourceManager.GetString("String561", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bottom margin differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String562() As String
            Get
                Return ResourceManager.GetString("String562", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The left margin should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String563() As String
            Get
                Return ResourceManager.GetString("String563", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Left margin differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String564() As String
            Get
                Return ResourceManager.GetString("String564", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The right margin should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String565() As String
            Get
                Return ResourceManager.GetString("String565", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Right margin differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String566() As String
            Get
                Return ResourceManager.GetString("String566", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The gutter should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String567() As String
            Get
                Return ResourceManager.GetString("String567", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gutter differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String568() As String
            Get
                Return ResourceManager.GetString("String568", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The gutter position should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String569() As String
            Get
                Return ResourceManager.GetString("String569", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gutter position differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String570() As String
            Get
                Return ResourceManager.GetString("String570", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The printing setting for multiple pages should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String571() As String
            Get
                Return ResourceManager.GetString("String571", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Multiple pages setting differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String572() As String
            Get
                Return ResourceManager.GetString("String572", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The paper tray for the first page should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String573() As String
            Get
                Return ResourceManager.GetString("String573", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to First page paper tray differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String574() As String
            Get
                Return ResourceManager.GetString("String574", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The paper tray for the other pages should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String575() As String
            Get
                Return ResourceManager.GetString("String575", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Other pages paper tray differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String576() As String
            Get
                Return ResourceManager.GetString("String576", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The section start should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String577() As String
            Get
                Return ResourceManager.GetString("String577", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section start differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String578() As String
            Get
                Return ResourceManager.GetString("String578", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Suppress endnotes" should be turned on..
        '''</summary>
        Friend Shared ReadOnly Property String579() As String
            Get
                Return ResourceManager.GetString("String579", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Suppress endnotes" should be turned off..
        '''</summary>
        Friend Shared ReadOnly Property String580() As String
            Get
                Return ResourceManager.GetString("String580", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Suppress endnotes setting differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String581() As String
            Get
                Return ResourceManager.GetString("String581", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Different odd and even" headers and footers should be turne....
        '''</summary>
        Friend Shared ReadOnly Property String582() As String
            Get
                Return ResourceManager.GetString("String582", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Different odd and even" headers and footers should be turne....
        '''</summary>
        Friend Shared ReadOnly Property String583() As String
            Get
                Return ResourceManager.GetString("String583", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different odd and even headers and footers setting differs f....
        '''</summary>
        Friend Shared ReadOnly Property String584() As String
            Get
                Return ResourceManager.GetString("String584", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Different first page" header and footer should be turned on....
        '''</summary>
        Friend Shared ReadOnly Property String585() As String
            Get
                Return ResourceManager.GetString("String585", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "Different first page" header and footer should be turned of....
        '''</summary>
        Friend Shared ReadOnly Property String586() As String
            Get
                Return ResourceManager.GetString("String586", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different first page header and footer setting differs from ....
        '''</summary>
        Friend Shared ReadOnly Property String587() As String
            Get
                Return ResourceManager.GetString("String587", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The distance of the header from the edge should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String588() As String
            Get
                Return ResourceManager.GetString("String588", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header distance from edge differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String589() As String
            Get
                Return ResourceManager.GetString("String589", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The distance of the footer from the edge should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String590() As String
            Get
                Return ResourceManager.GetString("String590", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer distance from edge differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String591() As String
            Get
                Return ResourceManager.GetString("String591", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The vertical alignment should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String592() As String
            Get
                Return ResourceManager.GetString("String592", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Vertical alignment differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String593() As String
            Get
                Return ResourceManager.GetString("String593", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The line numbering should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String594() As String
            Get
                Return ResourceManager.GetString("String594", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line numbering differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String595() As String
            Get
                Return ResourceManager.GetString("String595", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document grid setting should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String596() As String
            Get
                Return ResourceManager.GetString("String596", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Document grid differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String597() As String
            Get
                Return ResourceManager.GetString("String597", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The number of characters per line should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String598() As String
            Get
                Return ResourceManager.GetString("String598", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Characters per line differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String599() As String
            Get
                Return ResourceManager.GetString("String599", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The number of lines per page should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String600() As String
            Get
                Return ResourceManager.GetString("String600", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lines per page differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String601() As String
            Get
                Return ResourceManager.GetString("String601", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page border should be {0}..
        '''</summary>
        Friend Shared ReadOnly Property String602() As String
            Get
                Return ResourceManager.GetString("String602", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page border differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String603() As String
            Get
                Return ResourceManager.GetString("String603", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking style names and formats....
        '''</summary>
        Friend Shared ReadOnly Property String604() As String
            Get
                Return ResourceManager.GetString("String604", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking the formatting of the paragraphs....
        '''</summary>
        Friend Shared ReadOnly Property String605() As String
            Get
                Return ResourceManager.GetString("String605", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Styles.
        '''</summary>
        Friend Shared ReadOnly Property String606() As String
            Get
                Return ResourceManager.GetString("String606", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Styles.
        '''</summary>
        Friend Shared ReadOnly Property String607() As String
            Get
                Return ResourceManager.GetString("String607", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Special fonts.
        '''</summary>
        Friend Shared ReadOnly Property String608() As String
            Get
                Return ResourceManager.GetString("String608", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style.
        '''</summary>
        Friend Shared ReadOnly Property String609() As String
            Get
                Return ResourceManager.GetString("String609", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Special font.
        '''</summary>
        Friend Shared ReadOnly Property String610() As String
            Get
                Return ResourceManager.GetString("String610", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" is not a style of the template. Apply a template....
        '''</summary>
        Friend Shared ReadOnly Property String611() As String
            Get
                Return ResourceManager.GetString("String611", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Non-template style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String612() As String
            Get
                Return ResourceManager.GetString("String612", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The base style of style "{0}" should be "{1}"..
        '''</summary>
        Friend Shared ReadOnly Property String613() As String
            Get
                Return ResourceManager.GetString("String613", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Base style of "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String614() As String
            Get
                Return ResourceManager.GetString("String614", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The style for the following paragraph of style "{0}" should ....
        '''</summary>
        Friend Shared ReadOnly Property String615() As String
            Get
                Return ResourceManager.GetString("String615", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Following paragraph style of "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String616() As String
            Get
                Return ResourceManager.GetString("String616", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asian text font: {0}.
        '''</summary>
        Friend Shared ReadOnly Property String617() As String
            Get
                Return ResourceManager.GetString("String617", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Latin text font: {0}.
        '''</summary>
        Friend Shared ReadOnly Property String618() As String
            Get
                Return ResourceManager.GetString("String618", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String619() As String
            Get
                Return ResourceManager.GetString("String619", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font of this text (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String620() As String
            Get
                Return ResourceManager.GetString("String620", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String621() As String
            Get
                Return ResourceManager.GetString("String621", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String622() As String
            Get
                Return ResourceManager.GetString("String622", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be italic..
        '''</summary>
        Friend Shared ReadOnly Property String623() As String
            Get
                Return ResourceManager.GetString("String623", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be italic..
        '''</summary>
        Friend Shared ReadOnly Property String624() As String
            Get
                Return ResourceManager.GetString("String624", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be italic..
        '''</summary>
        Friend Shared ReadOnly Property String625() As String
            Get
                Return ResourceManager.GetString("String625", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be italic..
        '''</summary>
        Friend Shared ReadOnly Property String626() As String
            Get
                Return ResourceManager.GetString("String626", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Italic of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String627() As String
            Get
                Return ResourceManager.GetString("String627", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Italic differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String628() As String
            Get
                Return ResourceManager.GetString("String628", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be bold..
        '''</summary>
        Friend Shared ReadOnly Property String629() As String
            Get
                Return ResourceManager.GetString("String629", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be bold..
        '''</summary>
        Friend Shared ReadOnly Property String630() As String
            Get
                Return ResourceManager.GetString("String630", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be bold..
        '''</summary>
        Friend Shared ReadOnly Property String631() As String
            Get
                Return ResourceManager.GetString("String631", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be bold..
        '''</summary>
        Friend Shared ReadOnly Property String632() As String
            Get
                Return ResourceManager.GetString("String632", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bold of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String633() As String
            Get
                Return ResourceManager.GetString("String633", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bold differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String634() As String
            Get
                Return ResourceManager.GetString("String634", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font size of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String635() As String
            Get
                Return ResourceManager.GetString("String635", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font size of this text (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String636() As String
            Get
                Return ResourceManager.GetString("String636", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font size of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String637() As String
            Get
                Return ResourceManager.GetString("String637", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font size differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String638() As String
            Get
                Return ResourceManager.GetString("String638", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font color of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String639() As String
            Get
                Return ResourceManager.GetString("String639", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font color of this text (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String640() As String
            Get
                Return ResourceManager.GetString("String640", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font color of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String641() As String
            Get
                Return ResourceManager.GetString("String641", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font color differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String642() As String
            Get
                Return ResourceManager.GetString("String642", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String643() As String
            Get
                Return ResourceManager.GetString("String643", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline of this text (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String644() As String
            Get
                Return ResourceManager.GetString("String644", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Underline of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String645() As String
            Get
                Return ResourceManager.GetString("String645", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Underline differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String646() As String
            Get
                Return ResourceManager.GetString("String646", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline color of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String647() As String
            Get
                Return ResourceManager.GetString("String647", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline color of this text (style "{0}") should be {1}....
        '''</summary>
        Friend Shared ReadOnly Property String648() As String
            Get
                Return ResourceManager.GetString("String648", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Underline color of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String649() As String
            Get
                Return ResourceManager.GetString("String649", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Underline color differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String650() As String
            Get
                Return ResourceManager.GetString("String650", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The emphasis mark of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String651() As String
            Get
                Return ResourceManager.GetString("String651", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The emphasis mark of this text (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String652() As String
            Get
                Return ResourceManager.GetString("String652", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Emphasis mark of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String653() As String
            Get
                Return ResourceManager.GetString("String653", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Emphasis mark differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String654() As String
            Get
                Return ResourceManager.GetString("String654", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String655() As String
            Get
                Return ResourceManager.GetString("String655", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String656() As String
            Get
                Return ResourceManager.GetString("String656", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String657() As String
            Get
                Return ResourceManager.GetString("String657", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String658() As String
            Get
                Return ResourceManager.GetString("String658", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Strikethrough of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String659() As String
            Get
                Return ResourceManager.GetString("String659", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Strikethrough differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String660() As String
            Get
                Return ResourceManager.GetString("String660", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be double struck through..
        '''</summary>
        Friend Shared ReadOnly Property String661() As String
            Get
                Return ResourceManager.GetString("String661", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be double struck through..
        '''</summary>
        Friend Shared ReadOnly Property String662() As String
            Get
                Return ResourceManager.GetString("String662", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be double struck through..
        '''</summary>
        Friend Shared ReadOnly Property String663() As String
            Get
                Return ResourceManager.GetString("String663", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be double struck through..
        '''</summary>
        Friend Shared ReadOnly Property String664() As String
            Get
                Return ResourceManager.GetString("String664", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Double strikethrough of style "{0}" differs from the templat....
        '''</summary>
        Friend Shared ReadOnly Property String665() As String
            Get
                Return ResourceManager.GetString("String665", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Double strikethrough differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String666() As String
            Get
                Return ResourceManager.GetString("String666", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String667() As String
            Get
                Return ResourceManager.GetString("String667", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String668() As String
            Get
                Return ResourceManager.GetString("String668", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String669() As String
            Get
                Return ResourceManager.GetString("String669", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String670() As String
            Get
                Return ResourceManager.GetString("String670", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Superscript of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String671() As String
            Get
                Return ResourceManager.GetString("String671", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Superscript differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String672() As String
            Get
                Return ResourceManager.GetString("String672", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String673() As String
            Get
                Return ResourceManager.GetString("String673", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String674() As String
            Get
                Return ResourceManager.GetString("String674", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String675() As String
            Get
                Return ResourceManager.GetString("String675", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String676() As String
            Get
                Return ResourceManager.GetString("String676", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Subscript of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String677() As String
            Get
                Return ResourceManager.GetString("String677", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Subscript differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String678() As String
            Get
                Return ResourceManager.GetString("String678", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String679() As String
            Get
                Return ResourceManager.GetString("String679", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String680() As String
            Get
                Return ResourceManager.GetString("String680", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String681() As String
            Get
                Return ResourceManager.GetString("String681", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String682() As String
            Get
                Return ResourceManager.GetString("String682", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shadow of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String683() As String
            Get
                Return ResourceManager.GetString("String683", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shadow differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String684() As String
            Get
                Return ResourceManager.GetString("String684", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String685() As String
            Get
                Return ResourceManager.GetString("String685", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String686() As String
            Get
                Return ResourceManager.GetString("String686", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String687() As String
            Get
                Return ResourceManager.GetString("String687", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String688() As String
            Get
                Return ResourceManager.GetString("String688", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Outline of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String689() As String
            Get
                Return ResourceManager.GetString("String689", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Outline differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String690() As String
            Get
                Return ResourceManager.GetString("String690", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String691() As String
            Get
                Return ResourceManager.GetString("String691", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String692() As String
            Get
                Return ResourceManager.GetString("String692", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String693() As String
            Get
                Return ResourceManager.GetString("String693", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String694() As String
            Get
                Return ResourceManager.GetString("String694", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Emboss of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String695() As String
            Get
                Return ResourceManager.GetString("String695", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Emboss differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String696() As String
            Get
                Return ResourceManager.GetString("String696", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String697() As String
            Get
                Return ResourceManager.GetString("String697", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String698() As String
            Get
                Return ResourceManager.GetString("String698", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String699() As String
            Get
                Return ResourceManager.GetString("String699", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String700() As String
            Get
                Return ResourceManager.GetString("String700", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Engrave of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String701() As String
            Get
                Return ResourceManager.GetString("String701", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Engrave differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String702() As String
            Get
                Return ResourceManager.GetString("String702", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be in small capitals..
        '''</summary>
        Friend Shared ReadOnly Property String703() As String
            Get
                Return ResourceManager.GetString("String703", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be in small capitals..
        '''</summary>
        Friend Shared ReadOnly Property String704() As String
            Get
                Return ResourceManager.GetString("String704", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be in small capitals..
        '''</summary>
        Friend Shared ReadOnly Property String705() As String
            Get
                Return ResourceManager.GetString("String705", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be in small capitals..
        '''</summary>
        Friend Shared ReadOnly Property String706() As String
            Get
                Return ResourceManager.GetString("String706", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Small caps of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String707() As String
            Get
                Return ResourceManager.GetString("String707", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Small caps differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String708() As String
            Get
                Return ResourceManager.GetString("String708", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String709() As String
            Get
                Return ResourceManager.GetString("String709", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String710() As String
            Get
                Return ResourceManager.GetString("String710", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String711() As String
            Get
                Return ResourceManager.GetString("String711", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String712() As String
            Get
                Return ResourceManager.GetString("String712", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to All caps of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String713() As String
            Get
                Return ResourceManager.GetString("String713", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to All caps differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String714() As String
            Get
                Return ResourceManager.GetString("String714", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String715() As String
            Get
                Return ResourceManager.GetString("String715", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String716() As String
            Get
                Return ResourceManager.GetString("String716", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String717() As String
            Get
                Return ResourceManager.GetString("String717", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String718() As String
            Get
                Return ResourceManager.GetString("String718", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hidden text of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String719() As String
            Get
                Return ResourceManager.GetString("String719", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hidden text differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String720() As String
            Get
                Return ResourceManager.GetString("String720", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character scale of style "{0}" should be {1}%..
        '''</summary>
        Friend Shared ReadOnly Property String721() As String
            Get
                Return ResourceManager.GetString("String721", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character scale of this text (style "{0}") should be {1}....
        '''</summary>
        Friend Shared ReadOnly Property String722() As String
            Get
                Return ResourceManager.GetString("String722", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Character scale of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String723() As String
            Get
                Return ResourceManager.GetString("String723", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Character scale differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String724() As String
            Get
                Return ResourceManager.GetString("String724", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of style "{0}" should be normal..
        '''</summary>
        Friend Shared ReadOnly Property String725() As String
            Get
                Return ResourceManager.GetString("String725", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of style "{0}" should be {1} pt..
        '''</summary>
        Friend Shared ReadOnly Property String726() As String
            Get
                Return ResourceManager.GetString("String726", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of this text (style "{0}") should be n....
        '''</summary>
        Friend Shared ReadOnly Property String727() As String
            Get
                Return ResourceManager.GetString("String727", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of this text (style "{0}") should be {....
        '''</summary>
        Friend Shared ReadOnly Property String728() As String
            Get
                Return ResourceManager.GetString("String728", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Character spacing of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String729() As String
            Get
                Return ResourceManager.GetString("String729", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Character spacing differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String730() As String
            Get
                Return ResourceManager.GetString("String730", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The position of style "{0}" should be normal..
        '''</summary>
        Friend Shared ReadOnly Property String731() As String
            Get
                Return ResourceManager.GetString("String731", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should be raised or lowered by {1} pt..
        '''</summary>
        Friend Shared ReadOnly Property String732() As String
            Get
                Return ResourceManager.GetString("String732", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The position of this text (style "{0}") should be normal..
        '''</summary>
        Friend Shared ReadOnly Property String733() As String
            Get
                Return ResourceManager.GetString("String733", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should be raised or lowered by {1} p....
        '''</summary>
        Friend Shared ReadOnly Property String734() As String
            Get
                Return ResourceManager.GetString("String734", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Position of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String735() As String
            Get
                Return ResourceManager.GetString("String735", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Position differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String736() As String
            Get
                Return ResourceManager.GetString("String736", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Kerning of style "{0}" should apply from {1} pt (0 = off)..
        '''</summary>
        Friend Shared ReadOnly Property String737() As String
            Get
                Return ResourceManager.GetString("String737", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Kerning of this text (style "{0}") should apply from {1} pt ....
        '''</summary>
        Friend Shared ReadOnly Property String738() As String
            Get
                Return ResourceManager.GetString("String738", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Kerning of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String739() As String
            Get
                Return ResourceManager.GetString("String739", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Kerning differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String740() As String
            Get
                Return ResourceManager.GetString("String740", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should not snap to the document grid..
        '''</summary>
        Friend Shared ReadOnly Property String741() As String
            Get
                Return ResourceManager.GetString("String741", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Style "{0}" should snap to the document grid..
        '''</summary>
        Friend Shared ReadOnly Property String742() As String
            Get
                Return ResourceManager.GetString("String742", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should not snap to the document grid....
        '''</summary>
        Friend Shared ReadOnly Property String743() As String
            Get
                Return ResourceManager.GetString("String743", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This text (style "{0}") should snap to the document grid..
        '''</summary>
        Friend Shared ReadOnly Property String744() As String
            Get
                Return ResourceManager.GetString("String744", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Document grid setting of style "{0}" differs from the templa....
        '''</summary>
        Friend Shared ReadOnly Property String745() As String
            Get
                Return ResourceManager.GetString("String745", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Document grid setting differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String746() As String
            Get
                Return ResourceManager.GetString("String746", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font of the list number in style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String747() As String
            Get
                Return ResourceManager.GetString("String747", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font of this list number (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String748() As String
            Get
                Return ResourceManager.GetString("String748", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number font of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String749() As String
            Get
                Return ResourceManager.GetString("String749", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number font differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String750() As String
            Get
                Return ResourceManager.GetString("String750", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be italic..
        '''</summary>
        Friend Shared ReadOnly Property String751() As String
            Get
                Return ResourceManager.GetString("String751", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be italic..
        '''</summary>
        Friend Shared ReadOnly Property String752() As String
            Get
                Return ResourceManager.GetString("String752", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be italic..
        '''</summary>
        Friend Shared ReadOnly Property String753() As String
            Get
                Return ResourceManager.GetString("String753", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be italic..
        '''</summary>
        Friend Shared ReadOnly Property String754() As String
            Get
                Return ResourceManager.GetString("String754", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number italic of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String755() As String
            Get
                Return ResourceManager.GetString("String755", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number italic differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String756() As String
            Get
                Return ResourceManager.GetString("String756", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be bold..
        '''</summary>
        Friend Shared ReadOnly Property String757() As String
            Get
                Return ResourceManager.GetString("String757", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be bold..
        '''</summary>
        Friend Shared ReadOnly Property String758() As String
            Get
                Return ResourceManager.GetString("String758", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be bold..
        '''</summary>
        Friend Shared ReadOnly Property String759() As String
            Get
                Return ResourceManager.GetString("String759", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be bold..
        '''</summary>
        Friend Shared ReadOnly Property String760() As String
            Get
                Return ResourceManager.GetString("String760", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number bold of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String761() As String
            Get
                Return ResourceManager.GetString("String761", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number bold differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String762() As String
            Get
                Return ResourceManager.GetString("String762", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font size of the list number in style "{0}" should be {1....
        '''</summary>
        Friend Shared ReadOnly Property String763() As String
            Get
                Return ResourceManager.GetString("String763", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font size of this list number (style "{0}") should be {1....
        '''</summary>
        Friend Shared ReadOnly Property String764() As String
            Get
                Return ResourceManager.GetString("String764", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number font size of style "{0}" differs from the templa....
        '''</summary>
        Friend Shared ReadOnly Property String765() As String
            Get
                Return ResourceManager.GetString("String765", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number font size differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String766() As String
            Get
                Return ResourceManager.GetString("String766", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font color of the list number in style "{0}" should be {....
        '''</summary>
        Friend Shared ReadOnly Property String767() As String
            Get
                Return ResourceManager.GetString("String767", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font color of this list number (style "{0}") should be {....
        '''</summary>
        Friend Shared ReadOnly Property String768() As String
            Get
                Return ResourceManager.GetString("String768", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number font color of style "{0}" differs from the templ....
        '''</summary>
        Friend Shared ReadOnly Property String769() As String
            Get
                Return ResourceManager.GetString("String769", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number font color differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String770() As String
            Get
                Return ResourceManager.GetString("String770", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline of the list number in style "{0}" should be {1....
        '''</summary>
        Friend Shared ReadOnly Property String771() As String
            Get
                Return ResourceManager.GetString("String771", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline of this list number (style "{0}") should be {1....
        '''</summary>
        Friend Shared ReadOnly Property String772() As String
            Get
                Return ResourceManager.GetString("String772", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number underline of style "{0}" differs from the templa....
        '''</summary>
        Friend Shared ReadOnly Property String773() As String
            Get
                Return ResourceManager.GetString("String773", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number underline differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String774() As String
            Get
                Return ResourceManager.GetString("String774", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline color of the list number in style "{0}" should....
        '''</summary>
        Friend Shared ReadOnly Property String775() As String
            Get
                Return ResourceManager.GetString("String775", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The underline color of this list number (style "{0}") should....
        '''</summary>
        Friend Shared ReadOnly Property String776() As String
            Get
                Return ResourceManager.GetString("String776", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number underline color of style "{0}" differs from the ....
        '''</summary>
        Friend Shared ReadOnly Property String777() As String
            Get
                Return ResourceManager.GetString("String777", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number underline color differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String778() As String
            Get
                Return ResourceManager.GetString("String778", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The emphasis mark of the list number in style "{0}" should b....
        '''</summary>
        Friend Shared ReadOnly Property String779() As String
            Get
                Return ResourceManager.GetString("String779", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The emphasis mark of this list number (style "{0}") should b....
        '''</summary>
        Friend Shared ReadOnly Property String780() As String
            Get
                Return ResourceManager.GetString("String780", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number emphasis mark of style "{0}" differs from the te....
        '''</summary>
        Friend Shared ReadOnly Property String781() As String
            Get
                Return ResourceManager.GetString("String781", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number emphasis mark differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String782() As String
            Get
                Return ResourceManager.GetString("String782", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String783() As String
            Get
                Return ResourceManager.GetString("String783", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String784() As String
            Get
                Return ResourceManager.GetString("String784", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String785() As String
            Get
                Return ResourceManager.GetString("String785", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be struck through..
        '''</summary>
        Friend Shared ReadOnly Property String786() As String
            Get
                Return ResourceManager.GetString("String786", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number strikethrough of style "{0}" differs from the te....
        '''</summary>
        Friend Shared ReadOnly Property String787() As String
            Get
                Return ResourceManager.GetString("String787", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number strikethrough differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String788() As String
            Get
                Return ResourceManager.GetString("String788", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be double struck throu....
        '''</summary>
        Friend Shared ReadOnly Property String789() As String
            Get
                Return ResourceManager.GetString("String789", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be double struck t....
        '''</summary>
        Friend Shared ReadOnly Property String790() As String
            Get
                Return ResourceManager.GetString("String790", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be double struck throu....
        '''</summary>
        Friend Shared ReadOnly Property String791() As String
            Get
                Return ResourceManager.GetString("String791", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be double struck t....
        '''</summary>
        Friend Shared ReadOnly Property String792() As String
            Get
                Return ResourceManager.GetString("String792", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number double strikethrough of style "{0}" differs from....
        '''</summary>
        Friend Shared ReadOnly Property String793() As String
            Get
                Return ResourceManager.GetString("String793", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number double strikethrough differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String794() As String
            Get
                Return ResourceManager.GetString("String794", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String795() As String
            Get
                Return ResourceManager.GetString("String795", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String796() As String
            Get
                Return ResourceManager.GetString("String796", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String797() As String
            Get
                Return ResourceManager.GetString("String797", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be superscript..
        '''</summary>
        Friend Shared ReadOnly Property String798() As String
            Get
                Return ResourceManager.GetString("String798", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number superscript of style "{0}" differs from the temp....
        '''</summary>
        Friend Shared ReadOnly Property String799() As String
            Get
                Return ResourceManager.GetString("String799", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number superscript differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String800() As String
            Get
                Return ResourceManager.GetString("String800", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String801() As String
            Get
                Return ResourceManager.GetString("String801", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String802() As String
            Get
                Return ResourceManager.GetString("String802", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String803() As String
            Get
                Return ResourceManager.GetString("String803", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be subscript..
        '''</summary>
        Friend Shared ReadOnly Property String804() As String
            Get
                Return ResourceManager.GetString("String804", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number subscript of style "{0}" differs from the templa....
        '''</summary>
        Friend Shared ReadOnly Property String805() As String
            Get
                Return ResourceManager.GetString("String805", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number subscript differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String806() As String
            Get
                Return ResourceManager.GetString("String806", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String807() As String
            Get
                Return ResourceManager.GetString("String807", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String808() As String
            Get
                Return ResourceManager.GetString("String808", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String809() As String
            Get
                Return ResourceManager.GetString("String809", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be shadowed..
        '''</summary>
        Friend Shared ReadOnly Property String810() As String
            Get
                Return ResourceManager.GetString("String810", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number shadow of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String811() As String
            Get
                Return ResourceManager.GetString("String811", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number shadow differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String812() As String
            Get
                Return ResourceManager.GetString("String812", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String813() As String
            Get
                Return ResourceManager.GetString("String813", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String814() As String
            Get
                Return ResourceManager.GetString("String814", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String815() As String
            Get
                Return ResourceManager.GetString("String815", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be outlined..
        '''</summary>
        Friend Shared ReadOnly Property String816() As String
            Get
                Return ResourceManager.GetString("String816", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number outline of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String817() As String
            Get
                Return ResourceManager.GetString("String817", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number outline differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String818() As String
            Get
                Return ResourceManager.GetString("String818", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String819() As String
            Get
                Return ResourceManager.GetString("String819", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String820() As String
            Get
                Return ResourceManager.GetString("String820", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String821() As String
            Get
                Return ResourceManager.GetString("String821", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be embossed..
        '''</summary>
        Friend Shared ReadOnly Property String822() As String
            Get
                Return ResourceManager.GetString("String822", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number emboss of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String823() As String
            Get
                Return ResourceManager.GetString("String823", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number emboss differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String824() As String
            Get
                Return ResourceManager.GetString("String824", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String825() As String
            Get
                Return ResourceManager.GetString("String825", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String826() As String
            Get
                Return ResourceManager.GetString("String826", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String827() As String
            Get
                Return ResourceManager.GetString("String827", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be engraved..
        '''</summary>
        Friend Shared ReadOnly Property String828() As String
            Get
                Return ResourceManager.GetString("String828", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number engrave of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String829() As String
            Get
                Return ResourceManager.GetString("String829", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number engrave differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String830() As String
            Get
                Return ResourceManager.GetString("String830", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be in small capitals..
        '''</summary>
        Friend Shared ReadOnly Property String831() As String
            Get
                Return ResourceManager.GetString("String831", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be in small capita....
        '''</summary>
        Friend Shared ReadOnly Property String832() As String
            Get
                Return ResourceManager.GetString("String832", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be in small capitals..
        '''</summary>
        Friend Shared ReadOnly Property String833() As String
            Get
                Return ResourceManager.GetString("String833", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be in small capita....
        '''</summary>
        Friend Shared ReadOnly Property String834() As String
            Get
                Return ResourceManager.GetString("String834", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number small caps of style "{0}" differs from the templ....
        '''</summary>
        Friend Shared ReadOnly Property String835() As String
            Get
                Return ResourceManager.GetString("String835", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number small caps differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String836() As String
            Get
                Return ResourceManager.GetString("String836", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String837() As String
            Get
                Return ResourceManager.GetString("String837", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String838() As String
            Get
                Return ResourceManager.GetString("String838", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String839() As String
            Get
                Return ResourceManager.GetString("String839", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be in capitals..
        '''</summary>
        Friend Shared ReadOnly Property String840() As String
            Get
                Return ResourceManager.GetString("String840", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number all caps of style "{0}" differs from the templat....
        '''</summary>
        Friend Shared ReadOnly Property String841() As String
            Get
                Return ResourceManager.GetString("String841", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number all caps differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String842() As String
            Get
                Return ResourceManager.GetString("String842", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String843() As String
            Get
                Return ResourceManager.GetString("String843", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String844() As String
            Get
                Return ResourceManager.GetString("String844", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String845() As String
            Get
                Return ResourceManager.GetString("String845", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not be hidden..
        '''</summary>
        Friend Shared ReadOnly Property String846() As String
            Get
                Return ResourceManager.GetString("String846", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number hidden text of style "{0}" differs from the temp....
        '''</summary>
        Friend Shared ReadOnly Property String847() As String
            Get
                Return ResourceManager.GetString("String847", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number hidden text differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String848() As String
            Get
                Return ResourceManager.GetString("String848", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character scale of the list number in style "{0}" should....
        '''</summary>
        Friend Shared ReadOnly Property String849() As String
            Get
                Return ResourceManager.GetString("String849", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character scale of this list number (style "{0}") should....
        '''</summary>
        Friend Shared ReadOnly Property String850() As String
            Get
                Return ResourceManager.GetString("String850", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number character scale of style "{0}" differs from the ....
        '''</summary>
        Friend Shared ReadOnly Property String851() As String
            Get
                Return ResourceManager.GetString("String851", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number character scale differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String852() As String
            Get
                Return ResourceManager.GetString("String852", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of the list number in style "{0}" shou....
        '''</summary>
        Friend Shared ReadOnly Property String853() As String
            Get
                Return ResourceManager.GetString("String853", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of the list number in style "{0}" shou....
        '''</summary>
        Friend Shared ReadOnly Property String854() As String
            Get
                Return ResourceManager.GetString("String854", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of this list number (style "{0}") shou....
        '''</summary>
        Friend Shared ReadOnly Property String855() As String
            Get
                Return ResourceManager.GetString("String855", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The character spacing of this list number (style "{0}") shou....
        '''</summary>
        Friend Shared ReadOnly Property String856() As String
            Get
                Return ResourceManager.GetString("String856", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number character spacing of style "{0}" differs from th....
        '''</summary>
        Friend Shared ReadOnly Property String857() As String
            Get
                Return ResourceManager.GetString("String857", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number character spacing differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String858() As String
            Get
                Return ResourceManager.GetString("String858", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The position of the list number in style "{0}" should be nor....
        '''</summary>
        Friend Shared ReadOnly Property String859() As String
            Get
                Return ResourceManager.GetString("String859", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should be raised or lowered b....
        '''</summary>
        Friend Shared ReadOnly Property String860() As String
            Get
                Return ResourceManager.GetString("String860", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The position of this list number (style "{0}") should be nor....
        '''</summary>
        Friend Shared ReadOnly Property String861() As String
            Get
                Return ResourceManager.GetString("String861", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should be raised or lowered b....
        '''</summary>
        Friend Shared ReadOnly Property String862() As String
            Get
                Return ResourceManager.GetString("String862", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number position of style "{0}" differs from the templat....
        '''</summary>
        Friend Shared ReadOnly Property String863() As String
            Get
                Return ResourceManager.GetString("String863", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number position differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String864() As String
            Get
                Return ResourceManager.GetString("String864", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Kerning of the list number in style "{0}" should apply from ....
        '''</summary>
        Friend Shared ReadOnly Property String865() As String
            Get
                Return ResourceManager.GetString("String865", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Kerning of this list number (style "{0}") should apply from ....
        '''</summary>
        Friend Shared ReadOnly Property String866() As String
            Get
                Return ResourceManager.GetString("String866", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number kerning of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String867() As String
            Get
                Return ResourceManager.GetString("String867", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number kerning differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String868() As String
            Get
                Return ResourceManager.GetString("String868", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should not snap to the docume....
        '''</summary>
        Friend Shared ReadOnly Property String869() As String
            Get
                Return ResourceManager.GetString("String869", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list number in style "{0}" should snap to the document g....
        '''</summary>
        Friend Shared ReadOnly Property String870() As String
            Get
                Return ResourceManager.GetString("String870", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should not snap to the docume....
        '''</summary>
        Friend Shared ReadOnly Property String871() As String
            Get
                Return ResourceManager.GetString("String871", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This list number (style "{0}") should snap to the document g....
        '''</summary>
        Friend Shared ReadOnly Property String872() As String
            Get
                Return ResourceManager.GetString("String872", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number document grid of style "{0}" differs from the te....
        '''</summary>
        Friend Shared ReadOnly Property String873() As String
            Get
                Return ResourceManager.GetString("String873", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List number document grid differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String874() As String
            Get
                Return ResourceManager.GetString("String874", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The alignment of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String875() As String
            Get
                Return ResourceManager.GetString("String875", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The alignment of this paragraph (style "{0}") should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String876() As String
            Get
                Return ResourceManager.GetString("String876", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Alignment of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String877() As String
            Get
                Return ResourceManager.GetString("String877", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Alignment differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String878() As String
            Get
                Return ResourceManager.GetString("String878", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The outline level of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String879() As String
            Get
                Return ResourceManager.GetString("String879", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The outline level of this paragraph (style "{0}") should be ....
        '''</summary>
        Friend Shared ReadOnly Property String880() As String
            Get
                Return ResourceManager.GetString("String880", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Outline level of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String881() As String
            Get
                Return ResourceManager.GetString("String881", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Outline level differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String882() As String
            Get
                Return ResourceManager.GetString("String882", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The left indent of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String883() As String
            Get
                Return ResourceManager.GetString("String883", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The left indent of this paragraph (style "{0}") should be {1....
        '''</summary>
        Friend Shared ReadOnly Property String884() As String
            Get
                Return ResourceManager.GetString("String884", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Left indent of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String885() As String
            Get
                Return ResourceManager.GetString("String885", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Left indent differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String886() As String
            Get
                Return ResourceManager.GetString("String886", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The first line indent of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String887() As String
            Get
                Return ResourceManager.GetString("String887", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The first line indent of this paragraph (style "{0}") should....
        '''</summary>
        Friend Shared ReadOnly Property String888() As String
            Get
                Return ResourceManager.GetString("String888", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to First line indent of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String889() As String
            Get
                Return ResourceManager.GetString("String889", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to First line indent differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String890() As String
            Get
                Return ResourceManager.GetString("String890", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The right indent of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String891() As String
            Get
                Return ResourceManager.GetString("String891", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The right indent of this paragraph (style "{0}") should be {....
        '''</summary>
        Friend Shared ReadOnly Property String892() As String
            Get
                Return ResourceManager.GetString("String892", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Right indent of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String893() As String
            Get
                Return ResourceManager.GetString("String893", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Right indent differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String894() As String
            Get
                Return ResourceManager.GetString("String894", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", indents should be mirrored..
        '''</summary>
        Friend Shared ReadOnly Property String895() As String
            Get
                Return ResourceManager.GetString("String895", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", indents should not be mirrored..
        '''</summary>
        Friend Shared ReadOnly Property String896() As String
            Get
                Return ResourceManager.GetString("String896", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), indents should be mirrored..
        '''</summary>
        Friend Shared ReadOnly Property String897() As String
            Get
                Return ResourceManager.GetString("String897", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), indents should not be mirro....
        '''</summary>
        Friend Shared ReadOnly Property String898() As String
            Get
                Return ResourceManager.GetString("String898", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Mirror indents of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String899() As String
            Get
                Return ResourceManager.GetString("String899", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Mirror indents differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String900() As String
            Get
                Return ResourceManager.GetString("String900", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", the right indent should be adjusted automati....
        '''</summary>
        Friend Shared ReadOnly Property String901() As String
            Get
                Return ResourceManager.GetString("String901", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", the right indent should not be adjusted auto....
        '''</summary>
        Friend Shared ReadOnly Property String902() As String
            Get
                Return ResourceManager.GetString("String902", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), the right indent should be ....
        '''</summary>
        Friend Shared ReadOnly Property String903() As String
            Get
                Return ResourceManager.GetString("String903", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), the right indent should not....
        '''</summary>
        Friend Shared ReadOnly Property String904() As String
            Get
                Return ResourceManager.GetString("String904", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Right indent adjustment of style "{0}" differs from the temp....
        '''</summary>
        Friend Shared ReadOnly Property String905() As String
            Get
                Return ResourceManager.GetString("String905", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Right indent adjustment differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String906() As String
            Get
                Return ResourceManager.GetString("String906", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space before paragraphs of style "{0}" should be 0 pt..
        '''</summary>
        Friend Shared ReadOnly Property String907() As String
            Get
                Return ResourceManager.GetString("String907", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space before paragraphs of style "{0}" should be {1} pt..
        '''</summary>
        Friend Shared ReadOnly Property String908() As String
            Get
                Return ResourceManager.GetString("String908", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space before this paragraph (style "{0}") should be 0 pt....
        '''</summary>
        Friend Shared ReadOnly Property String909() As String
            Get
                Return ResourceManager.GetString("String909", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space before this paragraph (style "{0}") should be {1} ....
        '''</summary>
        Friend Shared ReadOnly Property String910() As String
            Get
                Return ResourceManager.GetString("String910", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space before of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String911() As String
            Get
                Return ResourceManager.GetString("String911", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space before differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String912() As String
            Get
                Return ResourceManager.GetString("String912", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space after paragraphs of style "{0}" should be 0 pt..
        '''</summary>
        Friend Shared ReadOnly Property String913() As String
            Get
                Return ResourceManager.GetString("String913", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space after paragraphs of style "{0}" should be {1} pt..
        '''</summary>
        Friend Shared ReadOnly Property String914() As String
            Get
                Return ResourceManager.GetString("String914", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space after this paragraph (style "{0}") should be 0 pt..
        '''</summary>
        Friend Shared ReadOnly Property String915() As String
            Get
                Return ResourceManager.GetString("String915", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The space after this paragraph (style "{0}") should be {1} p....
        '''</summary>
        Friend Shared ReadOnly Property String916() As String
            Get
                Return ResourceManager.GetString("String916", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space after of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String917() As String
            Get
                Return ResourceManager.GetString("String917", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space after differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String918() As String
            Get
                Return ResourceManager.GetString("String918", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The line spacing of style "{0}" should be {1} lines ({2} pt)....
        '''</summary>
        Friend Shared ReadOnly Property String919() As String
            Get
                Return ResourceManager.GetString("String919", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The line spacing of this paragraph (style "{0}") should be {....
        '''</summary>
        Friend Shared ReadOnly Property String920() As String
            Get
                Return ResourceManager.GetString("String920", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line spacing of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String921() As String
            Get
                Return ResourceManager.GetString("String921", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line spacing differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String922() As String
            Get
                Return ResourceManager.GetString("String922", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", no space should be added between paragraphs ....
        '''</summary>
        Friend Shared ReadOnly Property String923() As String
            Get
                Return ResourceManager.GetString("String923", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", space should be added between paragraphs of ....
        '''</summary>
        Friend Shared ReadOnly Property String924() As String
            Get
                Return ResourceManager.GetString("String924", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Spacing between paragraphs of the same style differs for sty....
        '''</summary>
        Friend Shared ReadOnly Property String925() As String
            Get
                Return ResourceManager.GetString("String925", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", lines should not snap to the document grid..
        '''</summary>
        Friend Shared ReadOnly Property String926() As String
            Get
                Return ResourceManager.GetString("String926", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", lines should snap to the document grid..
        '''</summary>
        Friend Shared ReadOnly Property String927() As String
            Get
                Return ResourceManager.GetString("String927", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), lines should not snap to th....
        '''</summary>
        Friend Shared ReadOnly Property String928() As String
            Get
                Return ResourceManager.GetString("String928", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), lines should snap to the do....
        '''</summary>
        Friend Shared ReadOnly Property String929() As String
            Get
                Return ResourceManager.GetString("String929", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Snap to grid of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String930() As String
            Get
                Return ResourceManager.GetString("String930", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Snap to grid differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String931() As String
            Get
                Return ResourceManager.GetString("String931", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", widow/orphan control should be on..
        '''</summary>
        Friend Shared ReadOnly Property String932() As String
            Get
                Return ResourceManager.GetString("String932", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", widow/orphan control should be off..
        '''</summary>
        Friend Shared ReadOnly Property String933() As String
            Get
                Return ResourceManager.GetString("String933", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), widow/orphan control should....
        '''</summary>
        Friend Shared ReadOnly Property String934() As String
            Get
                Return ResourceManager.GetString("String934", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), widow/orphan control should....
        '''</summary>
        Friend Shared ReadOnly Property String935() As String
            Get
                Return ResourceManager.GetString("String935", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Widow/orphan control of style "{0}" differs from the templat....
        '''</summary>
        Friend Shared ReadOnly Property String936() As String
            Get
                Return ResourceManager.GetString("String936", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Widow/orphan control differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String937() As String
            Get
                Return ResourceManager.GetString("String937", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", "Keep with next" should be on..
        '''</summary>
        Friend Shared ReadOnly Property String938() As String
            Get
                Return ResourceManager.GetString("String938", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", "Keep with next" should be off..
        '''</summary>
        Friend Shared ReadOnly Property String939() As String
            Get
                Return ResourceManager.GetString("String939", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), "Keep with next" should be ....
        '''</summary>
        Friend Shared ReadOnly Property String940() As String
            Get
                Return ResourceManager.GetString("String940", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), "Keep with next" should be ....
        '''</summary>
        Friend Shared ReadOnly Property String941() As String
            Get
                Return ResourceManager.GetString("String941", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Keep with next of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String942() As String
            Get
                Return ResourceManager.GetString("String942", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Keep with next differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String943() As String
            Get
                Return ResourceManager.GetString("String943", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", "Keep lines together" should be on..
        '''</summary>
        Friend Shared ReadOnly Property String944() As String
            Get
                Return ResourceManager.GetString("String944", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", "Keep lines together" should be off..
        '''</summary>
        Friend Shared ReadOnly Property String945() As String
            Get
                Return ResourceManager.GetString("String945", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), "Keep lines together" shoul....
        '''</summary>
        Friend Shared ReadOnly Property String946() As String
            Get
                Return ResourceManager.GetString("String946", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), "Keep lines together" shoul....
        '''</summary>
        Friend Shared ReadOnly Property String947() As String
            Get
                Return ResourceManager.GetString("String947", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Keep lines together of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String948() As String
            Get
                Return ResourceManager.GetString("String948", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Keep lines together differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String949() As String
            Get
                Return ResourceManager.GetString("String949", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", "Page break before" should be on..
        '''</summary>
        Friend Shared ReadOnly Property String950() As String
            Get
                Return ResourceManager.GetString("String950", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", "Page break before" should be off..
        '''</summary>
        Friend Shared ReadOnly Property String951() As String
            Get
                Return ResourceManager.GetString("String951", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), "Page break before" should ....
        '''</summary>
        Friend Shared ReadOnly Property String952() As String
            Get
                Return ResourceManager.GetString("String952", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), "Page break before" should ....
        '''</summary>
        Friend Shared ReadOnly Property String953() As String
            Get
                Return ResourceManager.GetString("String953", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page break before of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String954() As String
            Get
                Return ResourceManager.GetString("String954", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page break before differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String955() As String
            Get
                Return ResourceManager.GetString("String955", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", line numbers should be suppressed..
        '''</summary>
        Friend Shared ReadOnly Property String956() As String
            Get
                Return ResourceManager.GetString("String956", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", line numbers should not be suppressed..
        '''</summary>
        Friend Shared ReadOnly Property String957() As String
            Get
                Return ResourceManager.GetString("String957", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), line numbers should be supp....
        '''</summary>
        Friend Shared ReadOnly Property String958() As String
            Get
                Return ResourceManager.GetString("String958", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), line numbers should not be ....
        '''</summary>
        Friend Shared ReadOnly Property String959() As String
            Get
                Return ResourceManager.GetString("String959", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Suppress line numbers of style "{0}" differs from the templa....
        '''</summary>
        Friend Shared ReadOnly Property String960() As String
            Get
                Return ResourceManager.GetString("String960", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Suppress line numbers differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String961() As String
            Get
                Return ResourceManager.GetString("String961", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", automatic hyphenation should be on..
        '''</summary>
        Friend Shared ReadOnly Property String962() As String
            Get
                Return ResourceManager.GetString("String962", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", automatic hyphenation should be off..
        '''</summary>
        Friend Shared ReadOnly Property String963() As String
            Get
                Return ResourceManager.GetString("String963", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), automatic hyphenation shoul....
        '''</summary>
        Friend Shared ReadOnly Property String964() As String
            Get
                Return ResourceManager.GetString("String964", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), automatic hyphenation shoul....
        '''</summary>
        Friend Shared ReadOnly Property String965() As String
            Get
                Return ResourceManager.GetString("String965", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hyphenation of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String966() As String
            Get
                Return ResourceManager.GetString("String966", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hyphenation differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String967() As String
            Get
                Return ResourceManager.GetString("String967", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The tight wrap of text boxes of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String968() As String
            Get
                Return ResourceManager.GetString("String968", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The tight wrap of text boxes of this paragraph (style "{0}")....
        '''</summary>
        Friend Shared ReadOnly Property String969() As String
            Get
                Return ResourceManager.GetString("String969", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text box tight wrap of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String970() As String
            Get
                Return ResourceManager.GetString("String970", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text box tight wrap differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String971() As String
            Get
                Return ResourceManager.GetString("String971", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", Asian line break rules should be applied..
        '''</summary>
        Friend Shared ReadOnly Property String972() As String
            Get
                Return ResourceManager.GetString("String972", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", Asian line break rules should not be applied....
        '''</summary>
        Friend Shared ReadOnly Property String973() As String
            Get
                Return ResourceManager.GetString("String973", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), Asian line break rules shou....
        '''</summary>
        Friend Shared ReadOnly Property String974() As String
            Get
                Return ResourceManager.GetString("String974", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), Asian line break rules shou....
        '''</summary>
        Friend Shared ReadOnly Property String975() As String
            Get
                Return ResourceManager.GetString("String975", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asian line break control of style "{0}" differs from the tem....
        '''</summary>
        Friend Shared ReadOnly Property String976() As String
            Get
                Return ResourceManager.GetString("String976", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Asian line break control differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String977() As String
            Get
                Return ResourceManager.GetString("String977", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", Latin text should wrap in the middle of a wo....
        '''</summary>
        Friend Shared ReadOnly Property String978() As String
            Get
                Return ResourceManager.GetString("String978", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", Latin text should not wrap in the middle of ....
        '''</summary>
        Friend Shared ReadOnly Property String979() As String
            Get
                Return ResourceManager.GetString("String979", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), Latin text should wrap in t....
        '''</summary>
        Friend Shared ReadOnly Property String980() As String
            Get
                Return ResourceManager.GetString("String980", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), Latin text should not wrap ....
        '''</summary>
        Friend Shared ReadOnly Property String981() As String
            Get
                Return ResourceManager.GetString("String981", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Word wrap of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String982() As String
            Get
                Return ResourceManager.GetString("String982", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Word wrap differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String983() As String
            Get
                Return ResourceManager.GetString("String983", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", punctuation should be allowed to hang over t....
        '''</summary>
        Friend Shared ReadOnly Property String984() As String
            Get
                Return ResourceManager.GetString("String984", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", punctuation should not hang over the margin..
        '''</summary>
        Friend Shared ReadOnly Property String985() As String
            Get
                Return ResourceManager.GetString("String985", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), punctuation should be allow....
        '''</summary>
        Friend Shared ReadOnly Property String986() As String
            Get
                Return ResourceManager.GetString("String986", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), punctuation should not hang....
        '''</summary>
        Friend Shared ReadOnly Property String987() As String
            Get
                Return ResourceManager.GetString("String987", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hanging punctuation of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String988() As String
            Get
                Return ResourceManager.GetString("String988", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Hanging punctuation differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String989() As String
            Get
                Return ResourceManager.GetString("String989", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", punctuation at the start of a line should be....
        '''</summary>
        Friend Shared ReadOnly Property String990() As String
            Get
                Return ResourceManager.GetString("String990", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", punctuation at the start of a line should no....
        '''</summary>
        Friend Shared ReadOnly Property String991() As String
            Get
                Return ResourceManager.GetString("String991", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), punctuation at the start of....
        '''</summary>
        Friend Shared ReadOnly Property String992() As String
            Get
                Return ResourceManager.GetString("String992", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), punctuation at the start of....
        '''</summary>
        Friend Shared ReadOnly Property String993() As String
            Get
                Return ResourceManager.GetString("String993", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Punctuation compression at line start of style "{0}" differs....
        '''</summary>
        Friend Shared ReadOnly Property String994() As String
            Get
                Return ResourceManager.GetString("String994", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Punctuation compression at line start differs from style "{0....
        '''</summary>
        Friend Shared ReadOnly Property String995() As String
            Get
                Return ResourceManager.GetString("String995", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", space between Asian and Latin text should be....
        '''</summary>
        Friend Shared ReadOnly Property String996() As String
            Get
                Return ResourceManager.GetString("String996", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", space between Asian and Latin text should no....
        '''</summary>
        Friend Shared ReadOnly Property String997() As String
            Get
                Return ResourceManager.GetString("String997", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), space between Asian and Lat....
        '''</summary>
        Friend Shared ReadOnly Property String998() As String
            Get
                Return ResourceManager.GetString("String998", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), space between Asian and Lat....
        '''</summary>
        Friend Shared ReadOnly Property String999() As String
            Get
                Return ResourceManager.GetString("String999", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space between Asian and Latin text of style "{0}" differs fr....
        '''</summary>
        Friend Shared ReadOnly Property String1000() As String
            Get
                Return ResourceManager.GetString("String1000", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space between Asian and Latin text differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String1001() As String
            Get
                Return ResourceManager.GetString("String1001", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", space between Asian text and numbers should ....
        '''</summary>
        Friend Shared ReadOnly Property String1002() As String
            Get
                Return ResourceManager.GetString("String1002", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In style "{0}", space between Asian text and numbers should ....
        '''</summary>
        Friend Shared ReadOnly Property String1003() As String
            Get
                Return ResourceManager.GetString("String1003", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), space between Asian text an....
        '''</summary>
        Friend Shared ReadOnly Property String1004() As String
            Get
                Return ResourceManager.GetString("String1004", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this paragraph (style "{0}"), space between Asian text an....
        '''</summary>
        Friend Shared ReadOnly Property String1005() As String
            Get
                Return ResourceManager.GetString("String1005", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space between Asian text and numbers of style "{0}" differs ....
        '''</summary>
        Friend Shared ReadOnly Property String1006() As String
            Get
                Return ResourceManager.GetString("String1006", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Space between Asian text and numbers differs from style "{0}....
        '''</summary>
        Friend Shared ReadOnly Property String1007() As String
            Get
                Return ResourceManager.GetString("String1007", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font alignment of style "{0}" should be {1}..
        '''</summary>
        Friend Shared ReadOnly Property String1008() As String
            Get
                Return ResourceManager.GetString("String1008", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The font alignment of this paragraph (style "{0}") should be....
        '''</summary>
        Friend Shared ReadOnly Property String1009() As String
            Get
                Return ResourceManager.GetString("String1009", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font alignment of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String1010() As String
            Get
                Return ResourceManager.GetString("String1010", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Font alignment differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String1011() As String
            Get
                Return ResourceManager.GetString("String1011", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The tab settings of style "{0}" differ from the template..
        '''</summary>
        Friend Shared ReadOnly Property String1012() As String
            Get
                Return ResourceManager.GetString("String1012", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The tab settings of this paragraph (style "{0}") differ from....
        '''</summary>
        Friend Shared ReadOnly Property String1013() As String
            Get
                Return ResourceManager.GetString("String1013", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tabs of style "{0}" differ from the template.
        '''</summary>
        Friend Shared ReadOnly Property String1014() As String
            Get
                Return ResourceManager.GetString("String1014", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Tabs differ from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String1015() As String
            Get
                Return ResourceManager.GetString("String1015", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The shading of style "{0}" differs from the template..
        '''</summary>
        Friend Shared ReadOnly Property String1016() As String
            Get
                Return ResourceManager.GetString("String1016", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The shading of this paragraph (style "{0}") differs from its....
        '''</summary>
        Friend Shared ReadOnly Property String1017() As String
            Get
                Return ResourceManager.GetString("String1017", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shading of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String1018() As String
            Get
                Return ResourceManager.GetString("String1018", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shading differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String1019() As String
            Get
                Return ResourceManager.GetString("String1019", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The shading of this paragraph in a table differs from the te....
        '''</summary>
        Friend Shared ReadOnly Property String1020() As String
            Get
                Return ResourceManager.GetString("String1020", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shading in a table.
        '''</summary>
        Friend Shared ReadOnly Property String1021() As String
            Get
                Return ResourceManager.GetString("String1021", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list setting of style "{0}" differs from the template..
        '''</summary>
        Friend Shared ReadOnly Property String1022() As String
            Get
                Return ResourceManager.GetString("String1022", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The list setting of this paragraph (style "{0}") differs fro....
        '''</summary>
        Friend Shared ReadOnly Property String1023() As String
            Get
                Return ResourceManager.GetString("String1023", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List setting of style "{0}" differs from the template.
        '''</summary>
        Friend Shared ReadOnly Property String1024() As String
            Get
                Return ResourceManager.GetString("String1024", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to List setting differs from style "{0}".
        '''</summary>
        Friend Shared ReadOnly Property String1025() As String
            Get
                Return ResourceManager.GetString("String1025", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text is highlighted. Remove the highlight if it is not n....
        '''</summary>
        Friend Shared ReadOnly Property String1026() As String
            Get
                Return ResourceManager.GetString("String1026", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Highlight.
        '''</summary>
        Friend Shared ReadOnly Property String1027() As String
            Get
                Return ResourceManager.GetString("String1027", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text has character shading. Remove it if it is not neede....
        '''</summary>
        Friend Shared ReadOnly Property String1028() As String
            Get
                Return ResourceManager.GetString("String1028", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Character shading.
        '''</summary>
        Friend Shared ReadOnly Property String1029() As String
            Get
                Return ResourceManager.GetString("String1029", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text has phonetic guides. Check whether they are needed..
        '''</summary>
        Friend Shared ReadOnly Property String1030() As String
            Get
                Return ResourceManager.GetString("String1030", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Phonetic guide.
        '''</summary>
        Friend Shared ReadOnly Property String1031() As String
            Get
                Return ResourceManager.GetString("String1031", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text has a character border. Remove it if it is not need....
        '''</summary>
        Friend Shared ReadOnly Property String1032() As String
            Get
                Return ResourceManager.GetString("String1032", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Character border.
        '''</summary>
        Friend Shared ReadOnly Property String1033() As String
            Get
                Return ResourceManager.GetString("String1033", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enclosed characters are used. Check whether they are needed..
        '''</summary>
        Friend Shared ReadOnly Property String1034() As String
            Get
                Return ResourceManager.GetString("String1034", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enclosed characters.
        '''</summary>
        Friend Shared ReadOnly Property String1035() As String
            Get
                Return ResourceManager.GetString("String1035", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The text has a text effect (animation). Remove it if it is n....
        '''</summary>
        Friend Shared ReadOnly Property String1036() As String
            Get
                Return ResourceManager.GetString("String1036", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text effect.
        '''</summary>
        Friend Shared ReadOnly Property String1037() As String
            Get
                Return ResourceManager.GetString("String1037", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to An empty paragraph (style "{0}") is used for spacing. Conver....
        '''</summary>
        Friend Shared ReadOnly Property String1038() As String
            Get
                Return ResourceManager.GetString("String1038", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Blank line (style "{0}").
        '''</summary>
        Friend Shared ReadOnly Property String1039() As String
            Get
                Return ResourceManager.GetString("String1039", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Convert.
        '''</summary>
        Friend Shared ReadOnly Property String1040() As String
            Get
                Return ResourceManager.GetString("String1040", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Restore.
        '''</summary>
        Friend Shared ReadOnly Property String1041() As String
            Get
                Return ResourceManager.GetString("String1041", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Exclude.
        '''</summary>
        Friend Shared ReadOnly Property String1042() As String
            Get
                Return ResourceManager.GetString("String1042", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Include.
        '''</summary>
        Friend Shared ReadOnly Property String1043() As String
            Get
                Return ResourceManager.GetString("String1043", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Add comment.
        '''</summary>
        Friend Shared ReadOnly Property String1044() As String
            Get
                Return ResourceManager.GetString("String1044", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete comment.
        '''</summary>
        Friend Shared ReadOnly Property String1045() As String
            Get
                Return ResourceManager.GetString("String1045", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reading the documents....
        '''</summary>
        Friend Shared ReadOnly Property String1063() As String
            Get
                Return ResourceManager.GetString("String1063", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document "{0}" is open. Close it and try again..
        '''</summary>
        Friend Shared ReadOnly Property String1064() As String
            Get
                Return ResourceManager.GetString("String1064", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The new start page numbers will be saved in the documents..
        '''</summary>
        Friend Shared ReadOnly Property String1065() As String
            Get
                Return ResourceManager.GetString("String1065", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Add documents.
        '''</summary>
        Friend Shared ReadOnly Property String1066() As String
            Get
                Return ResourceManager.GetString("String1066", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the document to edit..
        '''</summary>
        Friend Shared ReadOnly Property String1067() As String
            Get
                Return ResourceManager.GetString("String1067", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the start page number..
        '''</summary>
        Friend Shared ReadOnly Property String1068() As String
            Get
                Return ResourceManager.GetString("String1068", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a number..
        '''</summary>
        Friend Shared ReadOnly Property String1069() As String
            Get
                Return ResourceManager.GetString("String1069", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a number of 1 or more..
        '''</summary>
        Friend Shared ReadOnly Property String1070() As String
            Get
                Return ResourceManager.GetString("String1070", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Renumber the documents below so that their pages continue fr....
        '''</summary>
        Friend Shared ReadOnly Property String1071() As String
            Get
                Return ResourceManager.GetString("String1071", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the items to delete..
        '''</summary>
        Friend Shared ReadOnly Property String1072() As String
            Get
                Return ResourceManager.GetString("String1072", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Remove the {0} selected items from the list?.
        '''</summary>
        Friend Shared ReadOnly Property String1073() As String
            Get
                Return ResourceManager.GetString("String1073", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No fields are left to check..
        '''</summary>
        Friend Shared ReadOnly Property String1074() As String
            Get
                Return ResourceManager.GetString("String1074", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a cover..
        '''</summary>
        Friend Shared ReadOnly Property String1075() As String
            Get
                Return ResourceManager.GetString("String1075", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the documents to check.
        '''</summary>
        Friend Shared ReadOnly Property String1076() As String
            Get
                Return ResourceManager.GetString("String1076", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Adding the documents....
        '''</summary>
        Friend Shared ReadOnly Property String1077() As String
            Get
                Return ResourceManager.GetString("String1077", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Not checked.
        '''</summary>
        Friend Shared ReadOnly Property String1078() As String
            Get
                Return ResourceManager.GetString("String1078", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No documents were added..
        '''</summary>
        Friend Shared ReadOnly Property String1079() As String
            Get
                Return ResourceManager.GetString("String1079", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} documents were added..
        '''</summary>
        Friend Shared ReadOnly Property String1080() As String
            Get
                Return ResourceManager.GetString("String1080", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Add the documents to check to the list first..
        '''</summary>
        Friend Shared ReadOnly Property String1081() As String
            Get
                Return ResourceManager.GetString("String1081", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to All documents have been checked..
        '''</summary>
        Friend Shared ReadOnly Property String1082() As String
            Get
                Return ResourceManager.GetString("String1082", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking....
        '''</summary>
        Friend Shared ReadOnly Property String1083() As String
            Get
                Return ResourceManager.GetString("String1083", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Canceled.
        '''</summary>
        Friend Shared ReadOnly Property String1084() As String
            Get
                Return ResourceManager.GetString("String1084", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error.
        '''</summary>
        Friend Shared ReadOnly Property String1085() As String
            Get
                Return ResourceManager.GetString("String1085", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checked.
        '''</summary>
        Friend Shared ReadOnly Property String1086() As String
            Get
                Return ResourceManager.GetString("String1086", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select at least one item..
        '''</summary>
        Friend Shared ReadOnly Property String1087() As String
            Get
                Return ResourceManager.GetString("String1087", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The full check runs all checks on the whole document..
        '''</summary>
        Friend Shared ReadOnly Property String1088() As String
            Get
                Return ResourceManager.GetString("String1088", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Listing the findings....
        '''</summary>
        Friend Shared ReadOnly Property String1089() As String
            Get
                Return ResourceManager.GetString("String1089", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings to find..
        '''</summary>
        Friend Shared ReadOnly Property String1090() As String
            Get
                Return ResourceManager.GetString("String1090", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to [Cannot be located].
        '''</summary>
        Friend Shared ReadOnly Property String1091() As String
            Get
                Return ResourceManager.GetString("String1091", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Stepping through the findings was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1092() As String
            Get
                Return ResourceManager.GetString("String1092", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings to convert..
        '''</summary>
        Friend Shared ReadOnly Property String1093() As String
            Get
                Return ResourceManager.GetString("String1093", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Converting....
        '''</summary>
        Friend Shared ReadOnly Property String1094() As String
            Get
                Return ResourceManager.GetString("String1094", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The conversion was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1095() As String
            Get
                Return ResourceManager.GetString("String1095", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The conversion is complete..
        '''</summary>
        Friend Shared ReadOnly Property String1096() As String
            Get
                Return ResourceManager.GetString("String1096", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to All findings have been dealt with..
        '''</summary>
        Friend Shared ReadOnly Property String1097() As String
            Get
                Return ResourceManager.GetString("String1097", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings to restore..
        '''</summary>
        Friend Shared ReadOnly Property String1098() As String
            Get
                Return ResourceManager.GetString("String1098", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Restoring....
        '''</summary>
        Friend Shared ReadOnly Property String1099() As String
            Get
                Return ResourceManager.GetString("String1099", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Restoring was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1100() As String
            Get
                Return ResourceManager.GetString("String1100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The findings have been restored..
        '''</summary>
        Friend Shared ReadOnly Property String1101() As String
            Get
                Return ResourceManager.GetString("String1101", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} findings on the same lines were restored as well and hav....
        '''</summary>
        Friend Shared ReadOnly Property String1102() As String
            Get
                Return ResourceManager.GetString("String1102", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings to exclude..
        '''</summary>
        Friend Shared ReadOnly Property String1103() As String
            Get
                Return ResourceManager.GetString("String1103", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} findings have been excluded..
        '''</summary>
        Friend Shared ReadOnly Property String1104() As String
            Get
                Return ResourceManager.GetString("String1104", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings to include again..
        '''</summary>
        Friend Shared ReadOnly Property String1105() As String
            Get
                Return ResourceManager.GetString("String1105", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} findings have been included again..
        '''</summary>
        Friend Shared ReadOnly Property String1106() As String
            Get
                Return ResourceManager.GetString("String1106", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings to add comments to..
        '''</summary>
        Friend Shared ReadOnly Property String1107() As String
            Get
                Return ResourceManager.GetString("String1107", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Adding comments....
        '''</summary>
        Friend Shared ReadOnly Property String1108() As String
            Get
                Return ResourceManager.GetString("String1108", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Adding comments was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1109() As String
            Get
                Return ResourceManager.GetString("String1109", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The comments have been added..
        '''</summary>
        Friend Shared ReadOnly Property String1110() As String
            Get
                Return ResourceManager.GetString("String1110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the findings whose comments to delete..
        '''</summary>
        Friend Shared ReadOnly Property String1111() As String
            Get
                Return ResourceManager.GetString("String1111", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deleting comments....
        '''</summary>
        Friend Shared ReadOnly Property String1112() As String
            Get
                Return ResourceManager.GetString("String1112", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deleting comments was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1113() As String
            Get
                Return ResourceManager.GetString("String1113", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The comments have been deleted..
        '''</summary>
        Friend Shared ReadOnly Property String1114() As String
            Get
                Return ResourceManager.GetString("String1114", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No check.
        '''</summary>
        Friend Shared ReadOnly Property String1115() As String
            Get
                Return ResourceManager.GetString("String1115", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page {0}, line {1}.
        '''</summary>
        Friend Shared ReadOnly Property String1116() As String
            Get
                Return ResourceManager.GetString("String1116", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header of section {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1117() As String
            Get
                Return ResourceManager.GetString("String1117", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer of section {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1118() As String
            Get
                Return ResourceManager.GetString("String1118", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Shapes on page {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1119() As String
            Get
                Return ResourceManager.GetString("String1119", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footnotes on page {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1120() As String
            Get
                Return ResourceManager.GetString("String1120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Endnotes on page {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1121() As String
            Get
                Return ResourceManager.GetString("String1121", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1122() As String
            Get
                Return ResourceManager.GetString("String1122", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Whole document.
        '''</summary>
        Friend Shared ReadOnly Property String1123() As String
            Get
                Return ResourceManager.GetString("String1123", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Not dealt with.
        '''</summary>
        Friend Shared ReadOnly Property String1124() As String
            Get
                Return ResourceManager.GetString("String1124", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Converted.
        '''</summary>
        Friend Shared ReadOnly Property String1125() As String
            Get
                Return ResourceManager.GetString("String1125", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excluded.
        '''</summary>
        Friend Shared ReadOnly Property String1126() As String
            Get
                Return ResourceManager.GetString("String1126", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Commented.
        '''</summary>
        Friend Shared ReadOnly Property String1127() As String
            Get
                Return ResourceManager.GetString("String1127", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} selected.
        '''</summary>
        Friend Shared ReadOnly Property String1128() As String
            Get
                Return ResourceManager.GetString("String1128", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check several documents.
        '''</summary>
        Friend Shared ReadOnly Property String1129() As String
            Get
                Return ResourceManager.GetString("String1129", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checks run:.
        '''</summary>
        Friend Shared ReadOnly Property String1130() As String
            Get
                Return ResourceManager.GetString("String1130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Last checked by:.
        '''</summary>
        Friend Shared ReadOnly Property String1131() As String
            Get
                Return ResourceManager.GetString("String1131", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Last checked on:.
        '''</summary>
        Friend Shared ReadOnly Property String1132() As String
            Get
                Return ResourceManager.GetString("String1132", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to yyyy-MM-dd HH:mm:ss.
        '''</summary>
        Friend Shared ReadOnly Property String1133() As String
            Get
                Return ResourceManager.GetString("String1133", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check log has been saved..
        '''</summary>
        Friend Shared ReadOnly Property String1134() As String
            Get
                Return ResourceManager.GetString("String1134", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the user name to save the log under..
        '''</summary>
        Friend Shared ReadOnly Property String1135() As String
            Get
                Return ResourceManager.GetString("String1135", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a user name..
        '''</summary>
        Friend Shared ReadOnly Property String1136() As String
            Get
                Return ResourceManager.GetString("String1136", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The log file was not found..
        '''</summary>
        Friend Shared ReadOnly Property String1137() As String
            Get
                Return ResourceManager.GetString("String1137", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The XML file of the log was not found..
        '''</summary>
        Friend Shared ReadOnly Property String1138() As String
            Get
                Return ResourceManager.GetString("String1138", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The check log has been exported to Excel..
        '''</summary>
        Friend Shared ReadOnly Property String1139() As String
            Get
                Return ResourceManager.GetString("String1139", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (No logs).
        '''</summary>
        Friend Shared ReadOnly Property String1140() As String
            Get
                Return ResourceManager.GetString("String1140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Clear all.
        '''</summary>
        Friend Shared ReadOnly Property String1141() As String
            Get
                Return ResourceManager.GetString("String1141", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Saving the work....
        '''</summary>
        Friend Shared ReadOnly Property String1142() As String
            Get
                Return ResourceManager.GetString("String1142", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Saving the work was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1143() As String
            Get
                Return ResourceManager.GetString("String1143", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The work has been saved..
        '''</summary>
        Friend Shared ReadOnly Property String1144() As String
            Get
                Return ResourceManager.GetString("String1144", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The work and the document have been saved..
        '''</summary>
        Friend Shared ReadOnly Property String1145() As String
            Get
                Return ResourceManager.GetString("String1145", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The work has been saved. The document was not saved..
        '''</summary>
        Friend Shared ReadOnly Property String1146() As String
            Get
                Return ResourceManager.GetString("String1146", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The saved work was not found..
        '''</summary>
        Friend Shared ReadOnly Property String1147() As String
            Get
                Return ResourceManager.GetString("String1147", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Loading the saved work....
        '''</summary>
        Friend Shared ReadOnly Property String1148() As String
            Get
                Return ResourceManager.GetString("String1148", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Listing the saved findings....
        '''</summary>
        Friend Shared ReadOnly Property String1149() As String
            Get
                Return ResourceManager.GetString("String1149", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Loading the saved work was canceled..
        '''</summary>
        Friend Shared ReadOnly Property String1150() As String
            Get
                Return ResourceManager.GetString("String1150", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The saved work has been loaded..
        '''</summary>
        Friend Shared ReadOnly Property String1151() As String
            Get
                Return ResourceManager.GetString("String1151", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Number.
        '''</summary>
        Friend Shared ReadOnly Property String1152() As String
            Get
                Return ResourceManager.GetString("String1152", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text.
        '''</summary>
        Friend Shared ReadOnly Property String1153() As String
            Get
                Return ResourceManager.GetString("String1153", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Number and text.
        '''</summary>
        Friend Shared ReadOnly Property String1154() As String
            Get
                Return ResourceManager.GetString("String1154", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading and number.
        '''</summary>
        Friend Shared ReadOnly Property String1155() As String
            Get
                Return ResourceManager.GetString("String1155", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading and text.
        '''</summary>
        Friend Shared ReadOnly Property String1156() As String
            Get
                Return ResourceManager.GetString("String1156", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading, number and text.
        '''</summary>
        Friend Shared ReadOnly Property String1157() As String
            Get
                Return ResourceManager.GetString("String1157", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page number.
        '''</summary>
        Friend Shared ReadOnly Property String1158() As String
            Get
                Return ResourceManager.GetString("String1158", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The file "{0}" was not found..
        '''</summary>
        Friend Shared ReadOnly Property String1159() As String
            Get
                Return ResourceManager.GetString("String1159", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The current paragraph starts on a new page ("Page break befo....
        '''</summary>
        Friend Shared ReadOnly Property String1162() As String
            Get
                Return ResourceManager.GetString("String1162", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Only one picture can float over the text. The other pictures....
        '''</summary>
        Friend Shared ReadOnly Property String1163() As String
            Get
                Return ResourceManager.GetString("String1163", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} figures have been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String1164() As String
            Get
                Return ResourceManager.GetString("String1164", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A table takes a typed caption. Enter the caption in the text....
        '''</summary>
        Friend Shared ReadOnly Property String1165() As String
            Get
                Return ResourceManager.GetString("String1165", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a table style..
        '''</summary>
        Friend Shared ReadOnly Property String1166() As String
            Get
                Return ResourceManager.GetString("String1166", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String1167() As String
            Get
                Return ResourceManager.GetString("String1167", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A floating figure cannot have its caption below it. The capt....
        '''</summary>
        Friend Shared ReadOnly Property String1168() As String
            Get
                Return ResourceManager.GetString("String1168", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Captions - {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1169() As String
            Get
                Return ResourceManager.GetString("String1169", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page number.
        '''</summary>
        Friend Shared ReadOnly Property String1170() As String
            Get
                Return ResourceManager.GetString("String1170", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paragraph number.
        '''</summary>
        Friend Shared ReadOnly Property String1171() As String
            Get
                Return ResourceManager.GetString("String1171", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paragraph number (no context).
        '''</summary>
        Friend Shared ReadOnly Property String1172() As String
            Get
                Return ResourceManager.GetString("String1172", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paragraph number (full context).
        '''</summary>
        Friend Shared ReadOnly Property String1173() As String
            Get
                Return ResourceManager.GetString("String1173", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paragraph text.
        '''</summary>
        Friend Shared ReadOnly Property String1174() As String
            Get
                Return ResourceManager.GetString("String1174", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Above/below.
        '''</summary>
        Friend Shared ReadOnly Property String1175() As String
            Get
                Return ResourceManager.GetString("String1175", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading text.
        '''</summary>
        Friend Shared ReadOnly Property String1176() As String
            Get
                Return ResourceManager.GetString("String1176", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading number.
        '''</summary>
        Friend Shared ReadOnly Property String1177() As String
            Get
                Return ResourceManager.GetString("String1177", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading number (no context).
        '''</summary>
        Friend Shared ReadOnly Property String1178() As String
            Get
                Return ResourceManager.GetString("String1178", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading number (full context).
        '''</summary>
        Friend Shared ReadOnly Property String1179() As String
            Get
                Return ResourceManager.GetString("String1179", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bookmark text.
        '''</summary>
        Friend Shared ReadOnly Property String1180() As String
            Get
                Return ResourceManager.GetString("String1180", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footnote number.
        '''</summary>
        Friend Shared ReadOnly Property String1181() As String
            Get
                Return ResourceManager.GetString("String1181", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footnote number (formatted).
        '''</summary>
        Friend Shared ReadOnly Property String1182() As String
            Get
                Return ResourceManager.GetString("String1182", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Endnote number.
        '''</summary>
        Friend Shared ReadOnly Property String1183() As String
            Get
                Return ResourceManager.GetString("String1183", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Endnote number (formatted).
        '''</summary>
        Friend Shared ReadOnly Property String1184() As String
            Get
                Return ResourceManager.GetString("String1184", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Entire caption.
        '''</summary>
        Friend Shared ReadOnly Property String1185() As String
            Get
                Return ResourceManager.GetString("String1185", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Only label and number.
        '''</summary>
        Friend Shared ReadOnly Property String1186() As String
            Get
                Return ResourceManager.GetString("String1186", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Only caption text.
        '''</summary>
        Friend Shared ReadOnly Property String1187() As String
            Get
                Return ResourceManager.GetString("String1187", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Numbered item.
        '''</summary>
        Friend Shared ReadOnly Property String1188() As String
            Get
                Return ResourceManager.GetString("String1188", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heading.
        '''</summary>
        Friend Shared ReadOnly Property String1189() As String
            Get
                Return ResourceManager.GetString("String1189", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bookmark.
        '''</summary>
        Friend Shared ReadOnly Property String1190() As String
            Get
                Return ResourceManager.GetString("String1190", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footnote.
        '''</summary>
        Friend Shared ReadOnly Property String1191() As String
            Get
                Return ResourceManager.GetString("String1191", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Endnote.
        '''</summary>
        Friend Shared ReadOnly Property String1192() As String
            Get
                Return ResourceManager.GetString("String1192", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reference list item.
        '''</summary>
        Friend Shared ReadOnly Property String1193() As String
            Get
                Return ResourceManager.GetString("String1193", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the item to refer to..
        '''</summary>
        Friend Shared ReadOnly Property String1194() As String
            Get
                Return ResourceManager.GetString("String1194", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The document has changed since the list was made. The list h....
        '''</summary>
        Friend Shared ReadOnly Property String1195() As String
            Get
                Return ResourceManager.GetString("String1195", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} cross-references have been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String1196() As String
            Get
                Return ResourceManager.GetString("String1196", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The numbers of "{0}" do not match, possibly because deleted ....
        '''</summary>
        Friend Shared ReadOnly Property String1197() As String
            Get
                Return ResourceManager.GetString("String1197", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This deletion is still kept as a tracked change..
        '''</summary>
        Friend Shared ReadOnly Property String1198() As String
            Get
                Return ResourceManager.GetString("String1198", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The numbered items do not match, possibly because deleted pa....
        '''</summary>
        Friend Shared ReadOnly Property String1199() As String
            Get
                Return ResourceManager.GetString("String1199", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The contents have been pasted as {0}..
        '''</summary>
        Friend Shared ReadOnly Property String1200() As String
            Get
                Return ResourceManager.GetString("String1200", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The find/replace patterns have been imported..
        '''</summary>
        Friend Shared ReadOnly Property String1227() As String
            Get
                Return ResourceManager.GetString("String1227", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (Not the Asian text font).
        '''</summary>
        Friend Shared ReadOnly Property String1235() As String
            Get
                Return ResourceManager.GetString("String1235", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (Not the Latin text font).
        '''</summary>
        Friend Shared ReadOnly Property String1236() As String
            Get
                Return ResourceManager.GetString("String1236", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (Asian text font of the style).
        '''</summary>
        Friend Shared ReadOnly Property String1237() As String
            Get
                Return ResourceManager.GetString("String1237", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (Latin text font of the style).
        '''</summary>
        Friend Shared ReadOnly Property String1238() As String
            Get
                Return ResourceManager.GetString("String1238", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to (Font of the style).
        '''</summary>
        Friend Shared ReadOnly Property String1239() As String
            Get
                Return ResourceManager.GetString("String1239", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excluded strings ({0}).
        '''</summary>
        Friend Shared ReadOnly Property String1240() As String
            Get
                Return ResourceManager.GetString("String1240", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excluded styles ({0}).
        '''</summary>
        Friend Shared ReadOnly Property String1241() As String
            Get
                Return ResourceManager.GetString("String1241", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Replace: .
        '''</summary>
        Friend Shared ReadOnly Property String1242() As String
            Get
                Return ResourceManager.GetString("String1242", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete the replacement "{0}"?.
        '''</summary>
        Friend Shared ReadOnly Property String1244() As String
            Get
                Return ResourceManager.GetString("String1244", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the text to find or choose a format to find..
        '''</summary>
        Friend Shared ReadOnly Property String1245() As String
            Get
                Return ResourceManager.GetString("String1245", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "{0}" and "{1}" can only be used together with text to find..
        '''</summary>
        Friend Shared ReadOnly Property String1246() As String
            Get
                Return ResourceManager.GetString("String1246", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Find: .
        '''</summary>
        Friend Shared ReadOnly Property String1247() As String
            Get
                Return ResourceManager.GetString("String1247", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Excluded string.
        '''</summary>
        Friend Shared ReadOnly Property String1248() As String
            Get
                Return ResourceManager.GetString("String1248", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Text to exclude from the search:.
        '''</summary>
        Friend Shared ReadOnly Property String1249() As String
            Get
                Return ResourceManager.GetString("String1249", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to "{0}" is already in the list..
        '''</summary>
        Friend Shared ReadOnly Property String1250() As String
            Get
                Return ResourceManager.GetString("String1250", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The item that is checked. Choose its check level in the next....
        '''</summary>
        Friend Shared ReadOnly Property String1251() As String
            Get
                Return ResourceManager.GetString("String1251", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to On.
        '''</summary>
        Friend Shared ReadOnly Property String1256() As String
            Get
                Return ResourceManager.GetString("String1256", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Off.
        '''</summary>
        Friend Shared ReadOnly Property String1257() As String
            Get
                Return ResourceManager.GetString("String1257", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Portrait.
        '''</summary>
        Friend Shared ReadOnly Property String1297() As String
            Get
                Return ResourceManager.GetString("String1297", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Landscape.
        '''</summary>
        Friend Shared ReadOnly Property String1298() As String
            Get
                Return ResourceManager.GetString("String1298", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Apply to all portrait sections.
        '''</summary>
        Friend Shared ReadOnly Property String1299() As String
            Get
                Return ResourceManager.GetString("String1299", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Apply to all landscape sections.
        '''</summary>
        Friend Shared ReadOnly Property String1300() As String
            Get
                Return ResourceManager.GetString("String1300", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Number of columns.
        '''</summary>
        Friend Shared ReadOnly Property String1301() As String
            Get
                Return ResourceManager.GetString("String1301", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Document grid.
        '''</summary>
        Friend Shared ReadOnly Property String1302() As String
            Get
                Return ResourceManager.GetString("String1302", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Characters per line.
        '''</summary>
        Friend Shared ReadOnly Property String1303() As String
            Get
                Return ResourceManager.GetString("String1303", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Template value: .
        '''</summary>
        Friend Shared ReadOnly Property String1304() As String
            Get
                Return ResourceManager.GetString("String1304", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lines per page.
        '''</summary>
        Friend Shared ReadOnly Property String1305() As String
            Get
                Return ResourceManager.GetString("String1305", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Top margin.
        '''</summary>
        Friend Shared ReadOnly Property String1306() As String
            Get
                Return ResourceManager.GetString("String1306", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bottom margin.
        '''</summary>
        Friend Shared ReadOnly Property String1307() As String
            Get
                Return ResourceManager.GetString("String1307", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Left margin.
        '''</summary>
        Friend Shared ReadOnly Property String1308() As String
            Get
                Return ResourceManager.GetString("String1308", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Right margin.
        '''</summary>
        Friend Shared ReadOnly Property String1309() As String
            Get
                Return ResourceManager.GetString("String1309", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gutter.
        '''</summary>
        Friend Shared ReadOnly Property String1310() As String
            Get
                Return ResourceManager.GetString("String1310", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gutter position.
        '''</summary>
        Friend Shared ReadOnly Property String1311() As String
            Get
                Return ResourceManager.GetString("String1311", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Multiple pages.
        '''</summary>
        Friend Shared ReadOnly Property String1312() As String
            Get
                Return ResourceManager.GetString("String1312", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page width.
        '''</summary>
        Friend Shared ReadOnly Property String1313() As String
            Get
                Return ResourceManager.GetString("String1313", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page height.
        '''</summary>
        Friend Shared ReadOnly Property String1314() As String
            Get
                Return ResourceManager.GetString("String1314", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to First page paper tray.
        '''</summary>
        Friend Shared ReadOnly Property String1315() As String
            Get
                Return ResourceManager.GetString("String1315", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Other pages paper tray.
        '''</summary>
        Friend Shared ReadOnly Property String1316() As String
            Get
                Return ResourceManager.GetString("String1316", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section start.
        '''</summary>
        Friend Shared ReadOnly Property String1317() As String
            Get
                Return ResourceManager.GetString("String1317", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Suppress endnotes.
        '''</summary>
        Friend Shared ReadOnly Property String1318() As String
            Get
                Return ResourceManager.GetString("String1318", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different odd and even pages.
        '''</summary>
        Friend Shared ReadOnly Property String1319() As String
            Get
                Return ResourceManager.GetString("String1319", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Different first page.
        '''</summary>
        Friend Shared ReadOnly Property String1320() As String
            Get
                Return ResourceManager.GetString("String1320", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header distance from edge.
        '''</summary>
        Friend Shared ReadOnly Property String1321() As String
            Get
                Return ResourceManager.GetString("String1321", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer distance from edge.
        '''</summary>
        Friend Shared ReadOnly Property String1322() As String
            Get
                Return ResourceManager.GetString("String1322", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Vertical alignment.
        '''</summary>
        Friend Shared ReadOnly Property String1323() As String
            Get
                Return ResourceManager.GetString("String1323", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Line numbers.
        '''</summary>
        Friend Shared ReadOnly Property String1324() As String
            Get
                Return ResourceManager.GetString("String1324", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page border.
        '''</summary>
        Friend Shared ReadOnly Property String1325() As String
            Get
                Return ResourceManager.GetString("String1325", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a value for "{0}"..
        '''</summary>
        Friend Shared ReadOnly Property String1326() As String
            Get
                Return ResourceManager.GetString("String1326", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The value of "{0}" is not a valid number..
        '''</summary>
        Friend Shared ReadOnly Property String1327() As String
            Get
                Return ResourceManager.GetString("String1327", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the value of "{0}" with its unit ({1})..
        '''</summary>
        Friend Shared ReadOnly Property String1328() As String
            Get
                Return ResourceManager.GetString("String1328", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the row to delete..
        '''</summary>
        Friend Shared ReadOnly Property String1376() As String
            Get
                Return ResourceManager.GetString("String1376", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete the find pattern "{0}" (row {1})?.
        '''</summary>
        Friend Shared ReadOnly Property String1377() As String
            Get
                Return ResourceManager.GetString("String1377", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CSV files (*.csv)|*.csv|Data files (*.dat)|*.dat.
        '''</summary>
        Friend Shared ReadOnly Property String1378() As String
            Get
                Return ResourceManager.GetString("String1378", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The find/replace patterns have been exported..
        '''</summary>
        Friend Shared ReadOnly Property String1379() As String
            Get
                Return ResourceManager.GetString("String1379", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The {0} page setup has been changed..
        '''</summary>
        Friend Shared ReadOnly Property String1380() As String
            Get
                Return ResourceManager.GetString("String1380", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copy the values that differ from the template as well?.
        '''</summary>
        Friend Shared ReadOnly Property String1381() As String
            Get
                Return ResourceManager.GetString("String1381", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The {0} page setup has been copied to the other orientation..
        '''</summary>
        Friend Shared ReadOnly Property String1382() As String
            Get
                Return ResourceManager.GetString("String1382", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter a style name first..
        '''</summary>
        Friend Shared ReadOnly Property String1383() As String
            Get
                Return ResourceManager.GetString("String1383", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the style to delete..
        '''</summary>
        Friend Shared ReadOnly Property String1384() As String
            Get
                Return ResourceManager.GetString("String1384", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete the style "{0}" (row {1})?.
        '''</summary>
        Friend Shared ReadOnly Property String1385() As String
            Get
                Return ResourceManager.GetString("String1385", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A non-breaking hyphen has been inserted. This box shows it a....
        '''</summary>
        Friend Shared ReadOnly Property String1386() As String
            Get
                Return ResourceManager.GetString("String1386", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A non-breaking space has been inserted..
        '''</summary>
        Friend Shared ReadOnly Property String1387() As String
            Get
                Return ResourceManager.GetString("String1387", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a caption style..
        '''</summary>
        Friend Shared ReadOnly Property String1394() As String
            Get
                Return ResourceManager.GetString("String1394", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a paste format..
        '''</summary>
        Friend Shared ReadOnly Property String1395() As String
            Get
                Return ResourceManager.GetString("String1395", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select a table style..
        '''</summary>
        Friend Shared ReadOnly Property String1396() As String
            Get
                Return ResourceManager.GetString("String1396", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Image files (*.png;*.bmp;*.gif;*.jpg;*.ico)|*.png;*.bmp;*.gi....
        '''</summary>
        Friend Shared ReadOnly Property String1397() As String
            Get
                Return ResourceManager.GetString("String1397", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select an icon image.
        '''</summary>
        Friend Shared ReadOnly Property String1398() As String
            Get
                Return ResourceManager.GetString("String1398", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Add symbol.
        '''</summary>
        Friend Shared ReadOnly Property String1399() As String
            Get
                Return ResourceManager.GetString("String1399", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the item to edit..
        '''</summary>
        Friend Shared ReadOnly Property String1400() As String
            Get
                Return ResourceManager.GetString("String1400", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Edit symbol.
        '''</summary>
        Friend Shared ReadOnly Property String1401() As String
            Get
                Return ResourceManager.GetString("String1401", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the items to delete..
        '''</summary>
        Friend Shared ReadOnly Property String1402() As String
            Get
                Return ResourceManager.GetString("String1402", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete the {0} selected items?.
        '''</summary>
        Friend Shared ReadOnly Property String1403() As String
            Get
                Return ResourceManager.GetString("String1403", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Edit {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1404() As String
            Get
                Return ResourceManager.GetString("String1404", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Settings....
        '''</summary>
        Friend Shared ReadOnly Property String1405() As String
            Get
                Return ResourceManager.GetString("String1405", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checker {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1406() As String
            Get
                Return ResourceManager.GetString("String1406", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Choose checks.
        '''</summary>
        Friend Shared ReadOnly Property String1407() As String
            Get
                Return ResourceManager.GetString("String1407", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to All checks.
        '''</summary>
        Friend Shared ReadOnly Property String1408() As String
            Get
                Return ResourceManager.GetString("String1408", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Finalize.
        '''</summary>
        Friend Shared ReadOnly Property String1409() As String
            Get
                Return ResourceManager.GetString("String1409", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cross-reference panel.
        '''</summary>
        Friend Shared ReadOnly Property String1410() As String
            Get
                Return ResourceManager.GetString("String1410", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to External reference panel.
        '''</summary>
        Friend Shared ReadOnly Property String1411() As String
            Get
                Return ResourceManager.GetString("String1411", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Update fields.
        '''</summary>
        Friend Shared ReadOnly Property String1412() As String
            Get
                Return ResourceManager.GetString("String1412", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Edit header.
        '''</summary>
        Friend Shared ReadOnly Property String1413() As String
            Get
                Return ResourceManager.GetString("String1413", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Edit footer.
        '''</summary>
        Friend Shared ReadOnly Property String1414() As String
            Get
                Return ResourceManager.GetString("String1414", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Copy header/footer.
        '''</summary>
        Friend Shared ReadOnly Property String1415() As String
            Get
                Return ResourceManager.GetString("String1415", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Caption numbering.
        '''</summary>
        Friend Shared ReadOnly Property String1416() As String
            Get
                Return ResourceManager.GetString("String1416", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Insert.
        '''</summary>
        Friend Shared ReadOnly Property String1417() As String
            Get
                Return ResourceManager.GetString("String1417", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Paste.
        '''</summary>
        Friend Shared ReadOnly Property String1418() As String
            Get
                Return ResourceManager.GetString("String1418", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page break before.
        '''</summary>
        Friend Shared ReadOnly Property String1419() As String
            Get
                Return ResourceManager.GetString("String1419", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page break.
        '''</summary>
        Friend Shared ReadOnly Property String1420() As String
            Get
                Return ResourceManager.GetString("String1420", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Section break.
        '''</summary>
        Friend Shared ReadOnly Property String1421() As String
            Get
                Return ResourceManager.GetString("String1421", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rotate new page.
        '''</summary>
        Friend Shared ReadOnly Property String1422() As String
            Get
                Return ResourceManager.GetString("String1422", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rotate this page.
        '''</summary>
        Friend Shared ReadOnly Property String1423() As String
            Get
                Return ResourceManager.GetString("String1423", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Symbol {0}.
        '''</summary>
        Friend Shared ReadOnly Property String1424() As String
            Get
                Return ResourceManager.GetString("String1424", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Show/hide symbol tab.
        '''</summary>
        Friend Shared ReadOnly Property String1425() As String
            Get
                Return ResourceManager.GetString("String1425", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to External table of contents.
        '''</summary>
        Friend Shared ReadOnly Property String1426() As String
            Get
                Return ResourceManager.GetString("String1426", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Update tables of contents.
        '''</summary>
        Friend Shared ReadOnly Property String1427() As String
            Get
                Return ResourceManager.GetString("String1427", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking table widths....
        '''</summary>
        Friend Shared ReadOnly Property String1429() As String
            Get
                Return ResourceManager.GetString("String1429", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking table borders....
        '''</summary>
        Friend Shared ReadOnly Property String1430() As String
            Get
                Return ResourceManager.GetString("String1430", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking the formatting in tables....
        '''</summary>
        Friend Shared ReadOnly Property String1431() As String
            Get
                Return ResourceManager.GetString("String1431", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table styles.
        '''</summary>
        Friend Shared ReadOnly Property String1432() As String
            Get
                Return ResourceManager.GetString("String1432", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Special fonts in tables.
        '''</summary>
        Friend Shared ReadOnly Property String1433() As String
            Get
                Return ResourceManager.GetString("String1433", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table width.
        '''</summary>
        Friend Shared ReadOnly Property String1434() As String
            Get
                Return ResourceManager.GetString("String1434", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table borders.
        '''</summary>
        Friend Shared ReadOnly Property String1435() As String
            Get
                Return ResourceManager.GetString("String1435", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table.
        '''</summary>
        Friend Shared ReadOnly Property String1436() As String
            Get
                Return ResourceManager.GetString("String1436", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table is wider than the text area. Adjust its width by h....
        '''</summary>
        Friend Shared ReadOnly Property String1437() As String
            Get
                Return ResourceManager.GetString("String1437", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table width.
        '''</summary>
        Friend Shared ReadOnly Property String1438() As String
            Get
                Return ResourceManager.GetString("String1438", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table borders should use one of these styles: {0}..
        '''</summary>
        Friend Shared ReadOnly Property String1439() As String
            Get
                Return ResourceManager.GetString("String1439", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table border style.
        '''</summary>
        Friend Shared ReadOnly Property String1440() As String
            Get
                Return ResourceManager.GetString("String1440", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table borders should use one of these colors: {0}..
        '''</summary>
        Friend Shared ReadOnly Property String1441() As String
            Get
                Return ResourceManager.GetString("String1441", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table border color.
        '''</summary>
        Friend Shared ReadOnly Property String1442() As String
            Get
                Return ResourceManager.GetString("String1442", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The table borders should use one of these widths: {0}..
        '''</summary>
        Friend Shared ReadOnly Property String1443() As String
            Get
                Return ResourceManager.GetString("String1443", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Table border width.
        '''</summary>
        Friend Shared ReadOnly Property String1444() As String
            Get
                Return ResourceManager.GetString("String1444", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the border style to apply to this table..
        '''</summary>
        Friend Shared ReadOnly Property String1455() As String
            Get
                Return ResourceManager.GetString("String1455", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the border color to apply to this table..
        '''</summary>
        Friend Shared ReadOnly Property String1458() As String
            Get
                Return ResourceManager.GetString("String1458", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Select the border width to apply to this table..
        '''</summary>
        Friend Shared ReadOnly Property String1459() As String
            Get
                Return ResourceManager.GetString("String1459", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header/Footer.
        '''</summary>
        Friend Shared ReadOnly Property String1460() As String
            Get
                Return ResourceManager.GetString("String1460", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header contents.
        '''</summary>
        Friend Shared ReadOnly Property String1461() As String
            Get
                Return ResourceManager.GetString("String1461", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header present.
        '''</summary>
        Friend Shared ReadOnly Property String1462() As String
            Get
                Return ResourceManager.GetString("String1462", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer contents.
        '''</summary>
        Friend Shared ReadOnly Property String1463() As String
            Get
                Return ResourceManager.GetString("String1463", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer present.
        '''</summary>
        Friend Shared ReadOnly Property String1464() As String
            Get
                Return ResourceManager.GetString("String1464", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page number sequence.
        '''</summary>
        Friend Shared ReadOnly Property String1465() As String
            Get
                Return ResourceManager.GetString("String1465", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header/Footer.
        '''</summary>
        Friend Shared ReadOnly Property String1466() As String
            Get
                Return ResourceManager.GetString("String1466", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header contents differ from the template.
        '''</summary>
        Friend Shared ReadOnly Property String1467() As String
            Get
                Return ResourceManager.GetString("String1467", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header of this section differs from the header that the ....
        '''</summary>
        Friend Shared ReadOnly Property String1468() As String
            Get
                Return ResourceManager.GetString("String1468", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The header of this section differs from the header that the ....
        '''</summary>
        Friend Shared ReadOnly Property String1469() As String
            Get
                Return ResourceManager.GetString("String1469", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking headers and footers....
        '''</summary>
        Friend Shared ReadOnly Property String1470() As String
            Get
                Return ResourceManager.GetString("String1470", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Header missing.
        '''</summary>
        Friend Shared ReadOnly Property String1471() As String
            Get
                Return ResourceManager.GetString("String1471", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This section has no header, although the template sets one..
        '''</summary>
        Friend Shared ReadOnly Property String1472() As String
            Get
                Return ResourceManager.GetString("String1472", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer contents differ from the template.
        '''</summary>
        Friend Shared ReadOnly Property String1473() As String
            Get
                Return ResourceManager.GetString("String1473", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The footer of this section differs from the footer that the ....
        '''</summary>
        Friend Shared ReadOnly Property String1474() As String
            Get
                Return ResourceManager.GetString("String1474", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The footer of this section differs from the footer that the ....
        '''</summary>
        Friend Shared ReadOnly Property String1475() As String
            Get
                Return ResourceManager.GetString("String1475", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Footer missing.
        '''</summary>
        Friend Shared ReadOnly Property String1476() As String
            Get
                Return ResourceManager.GetString("String1476", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This section has no footer, although the template sets one..
        '''</summary>
        Friend Shared ReadOnly Property String1477() As String
            Get
                Return ResourceManager.GetString("String1477", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Page numbering is not continuous.
        '''</summary>
        Friend Shared ReadOnly Property String1478() As String
            Get
                Return ResourceManager.GetString("String1478", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The page numbers of this section do not continue from the pr....
        '''</summary>
        Friend Shared ReadOnly Property String1479() As String
            Get
                Return ResourceManager.GetString("String1479", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure is wider than the text area. Reduce its width..
        '''</summary>
        Friend Shared ReadOnly Property Change_Figure_width() As String
            Get
                Return ResourceManager.GetString("Change_Figure_width", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figures.
        '''</summary>
        Friend Shared ReadOnly Property During_Check_of_Figures() As String
            Get
                Return ResourceManager.GetString("During_Check_of_Figures", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure placement.
        '''</summary>
        Friend Shared ReadOnly Property Figure_Placement() As String
            Get
                Return ResourceManager.GetString("Figure_Placement", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking figures....
        '''</summary>
        Friend Shared ReadOnly Property Figures_for_checking() As String
            Get
                Return ResourceManager.GetString("Figures_for_checking", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The figure floats over the text. Converting places it in lin....
        '''</summary>
        Friend Shared ReadOnly Property Place_Figures_in_the_InLine() As String
            Get
                Return ResourceManager.GetString("Place_Figures_in_the_InLine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figures.
        '''</summary>
        Friend Shared ReadOnly Property TF_FigureSettingGuide() As String
            Get
                Return ResourceManager.GetString("TF_FigureSettingGuide", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure not in line with text.
        '''</summary>
        Friend Shared ReadOnly Property TF_Guide_Place_Figure_in_InLine() As String
            Get
                Return ResourceManager.GetString("TF_Guide_Place_Figure_in_InLine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Figure width.
        '''</summary>
        Friend Shared ReadOnly Property TF_Guide_TF_Figure_Width() As String
            Get
                Return ResourceManager.GetString("TF_Guide_TF_Figure_Width", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Edition: {0}.
        '''</summary>
        Friend Shared ReadOnly Property About_Edition() As String
            Get
                Return ResourceManager.GetString("About_Edition", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Licensed to {0} until {1}.
        '''</summary>
        Friend Shared ReadOnly Property About_Licence() As String
            Get
                Return ResourceManager.GetString("About_Licence", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Trial: {0} days left.
        '''</summary>
        Friend Shared ReadOnly Property About_Trial() As String
            Get
                Return ResourceManager.GetString("About_Trial", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Choose the language of Authoring Pro..
        '''</summary>
        Friend Shared ReadOnly Property Language_Select() As String
            Get
                Return ResourceManager.GetString("Language_Select", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The language has been set. It takes effect the next time Wor....
        '''</summary>
        Friend Shared ReadOnly Property Language_Changed() As String
            Get
                Return ResourceManager.GetString("Language_Changed", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
