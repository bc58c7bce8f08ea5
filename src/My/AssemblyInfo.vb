Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("ITDepartment")>
<Assembly: AssemblyDescription("Optical shop, hospital, donation, SMS/e-mail and NPCB modules of the eye hospital and its trust")>
<Assembly: AssemblyCompany("IT Department")>
<Assembly: AssemblyProduct("ITDepartment")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("ITDepartment.Tests")>
