Imports System.Reflection

' The product and company names that AP_Common.Get_ProductName and Get_CompanyName read (the About box).
<Assembly: AssemblyTitle("Authoring Pro")>
<Assembly: AssemblyProduct("Authoring Pro")>
<Assembly: AssemblyCompany("torviVia")>
<Assembly: AssemblyVersion("1.1.0.0")>
