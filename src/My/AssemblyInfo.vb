Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("Карта учета имущества")>
<Assembly: AssemblyDescription("Ведение карты учета имущества организации и ее выгрузка балансодержателю.")>
<Assembly: AssemblyCompany("EstateCard")>
<Assembly: AssemblyProduct("Карта учета имущества")>
<Assembly: AssemblyCopyright("© EstateCard")>
<Assembly: ComVisible(False)>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("EstateCard.Tests")>
<Assembly: AssemblyVersion("2.2.3.0")>
<Assembly: AssemblyFileVersion("2.2.3.0")>
