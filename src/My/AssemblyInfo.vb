Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("Sys_DordaBex")> 
<Assembly: AssemblyDescription("Sistema Zalnelio")> 
<Assembly: AssemblyCompany("DordaBex")> 
<Assembly: AssemblyProduct("Sys_DordaBex")> 
<Assembly: AssemblyCopyright("Copyright © DordaBex 2013")> 
<Assembly: AssemblyTrademark("DordaBex Sistemas")> 
<Assembly: ComVisible(False)>
<Assembly: Guid("64b95ca1-a26b-4438-9e0a-b9e93fc98277")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("19.10.05.2")> 
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Servicios.Tests")>
