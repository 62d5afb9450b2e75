Imports System.Reflection

<Assembly: AssemblyTitle("NORVEDEX")>
<Assembly: AssemblyDescription("Windows Forms client for PostgreSQL")>
<Assembly: AssemblyCompany("NORVEDEX")>
<Assembly: AssemblyProduct("NORVEDEX")>
<Assembly: AssemblyCopyright("Copyright © NORVEDEX 2026")>
<Assembly: AssemblyVersion("3.0.0.0")>
<Assembly: AssemblyFileVersion("3.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("NORVEDEX.Tests")>
