Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("BrameVo")>
<Assembly: AssemblyProduct("BrameVo")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("BrameVo.Tests")>
