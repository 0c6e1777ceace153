Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices

' General Information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes

<Assembly: AssemblyTitle("zenmeFen")>
<Assembly: AssemblyDescription("CAT control of the Yaesu FT 950, FT 2000, FT 2000D and FT 9000 transceivers")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("zenmeFen")>
<Assembly: AssemblyCopyright("Copyright ©")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("zenmeFen.Tests")>

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version
'      Build Number
'      Revision
'
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
