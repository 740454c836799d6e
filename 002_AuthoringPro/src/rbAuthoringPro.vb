Imports Microsoft.Office.Tools.Ribbon
Imports msoutil = Microsoft.Office.Core
Imports Microsoft.Office.Interop.Word

''' <summary>
''' Main class for Authoring Pro Ribbon Controls.
''' </summary>
''' <remarks></remarks>
Partial Public Class rbAuthoringPro

    '''<summary>
    ''' Authoring Pro global configuration.
    '''</summary>
    Public Shared tConfig As AuthoringPro_Config
    '''<summary>
    ''' Check edition type for this.
    '''</summary>
    Dim edition As AP_Licence.Checker.EditionType
    ''' <summary>
    ''' Holds no value until assigned; as a String field it starts as Nothing, not an empty string.
    ''' </summary>
    Dim LoadTemplateFileName As String
    '''<summary>
    ''' Whether the loaded configuration was set up with the checker (the Perfect editions): the view
    ''' then shows the checker's settings too.
    '''</summary>
    Dim PerfectEdition As Boolean

End Class
