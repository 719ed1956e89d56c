Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("LanraNix Tax Software")>
<Assembly: AssemblyProduct("LanraNix Tax Software")>
<Assembly: AssemblyCompany("LanraNix")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("LanraNix.TaxSoftware.Tests")>
