Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices

' General Information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

<Assembly: AssemblyTitle("ZaldaBex")>
<Assembly: AssemblyDescription("WinPOS")>
<Assembly: AssemblyCompany("ObdaRix")>
<Assembly: AssemblyProduct("ZaldaBex")>
<Assembly: AssemblyCopyright("Copyright © ObdaRix")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

' LoginForm compares Major.MajorRevision.Minor.MinorRevision ("1.0.0.125") with the registry's
' VERSION, the same value as the VERSION setting's default.
<Assembly: AssemblyVersion("1.0.0.125")>
<Assembly: AssemblyFileVersion("1.0.0.125")>

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("ZaldaBex.Tests")>
