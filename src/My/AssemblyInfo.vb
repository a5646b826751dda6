Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("mitaro")>
<Assembly: AssemblyDescription("Activastaat met fiscale en commerciële afschrijvingen")>
<Assembly: AssemblyProduct("mitaro")>
<Assembly: AssemblyCopyright("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("mitaro.Tests")>
