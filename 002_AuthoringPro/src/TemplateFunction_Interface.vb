''' <summary>
''' A template function that a ribbon button runs (TF_Core implements it).
''' </summary>
Public Interface TemplateFunction_Interface
    Sub Execute()
End Interface
