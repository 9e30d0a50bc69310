' General Information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes

<Assembly: System.Reflection.AssemblyTitle("AlvaRex")>
<Assembly: System.Reflection.AssemblyDescription("Configures and monitors protection relays over a serial line")>
<Assembly: System.Reflection.AssemblyCompany("Dorlaria")>
<Assembly: System.Reflection.AssemblyProduct("AlvaRex")>
<Assembly: System.Reflection.AssemblyCopyright("Copyright (c) Dorlaria 2014")>
<Assembly: System.Reflection.AssemblyTrademark("")>

<Assembly: System.Runtime.InteropServices.ComVisible(False)>

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version
'      Build Number
'      Revision
'
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
<Assembly: System.Reflection.AssemblyFileVersion("1.0.0.0")>

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("AlvaRex.Tests")>
