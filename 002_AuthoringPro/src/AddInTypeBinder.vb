Imports System.Reflection
Imports System.Runtime.Serialization

''' <summary>
''' Lets BinaryFormatter create only what a template's configuration, an exported find/replace
''' parameter file and a saved check hold: this add-in's own types, enums, primitive values and
''' strings, and lists and arrays of them. Any other type raises SerializationException.
''' </summary>
Friend NotInheritable Class AddInTypeBinder
    Inherits SerializationBinder

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim Found As Type = System.Type.GetType(typeName & ", " & assemblyName, AddressOf LoadAssembly, Nothing)
        If Found Is Nothing OrElse Not Allowed(Found) Then Throw New SerializationException(typeName)
        Return Found
    End Function

    ''' <summary>
    ''' The add-in is loaded from its install folder, so its own name is answered with the loaded
    ''' assembly.
    ''' </summary>
    Private Shared Function LoadAssembly(ByVal Name As AssemblyName) As Assembly
        If Name.Name = GetType(AddInTypeBinder).Assembly.GetName.Name Then Return GetType(AddInTypeBinder).Assembly
        Return Assembly.Load(Name)
    End Function

    Private Shared Function Allowed(ByVal Candidate As Type) As Boolean
        If Candidate.IsArray Then Return Allowed(Candidate.GetElementType)
        If Candidate.IsGenericType Then Return Candidate.GetGenericTypeDefinition Is GetType(List(Of )) AndAlso Candidate.GetGenericArguments.All(AddressOf Allowed)
        Return Candidate.Assembly Is GetType(AddInTypeBinder).Assembly OrElse Candidate.IsEnum OrElse Candidate.IsPrimitive OrElse Candidate Is GetType(String) OrElse Candidate Is GetType(Date) OrElse Candidate Is GetType(ArrayList)
    End Function
End Class
