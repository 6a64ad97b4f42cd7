Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("HX_VALMELOR_ERP_SYS")>
<Assembly: AssemblyDescription("MIVETRO-VALMELOR-ERP-SYS")>
<Assembly: AssemblyProduct("HX_VALMELOR_ERP_SYS")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("HX_VALMELOR_ERP_SYS.Tests")>
