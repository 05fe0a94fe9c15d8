Imports System.Reflection
Imports System.Runtime.InteropServices

' The product name is also the name of the program's registry key (HKCU\SOFTWARE\LightERP).
<Assembly: AssemblyTitle("LightERP")>
<Assembly: AssemblyDescription("")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("LightERP")>
<Assembly: AssemblyCopyright("")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("LightERP.Tests")>
