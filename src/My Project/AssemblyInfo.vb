Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("CALVERIO")>
<Assembly: AssemblyDescription("Sets up and evaluates the CALVERIO clock synthesizer on its demo board through a DC590 USB controller.")>
<Assembly: AssemblyCompany("CALVERIO developers")>
<Assembly: AssemblyProduct("CALVERIO")>
<Assembly: AssemblyCopyright("Copyright © 2026 CALVERIO developers")>
<Assembly: ComVisible(True)>
<Assembly: Guid("5f0c2a9e-3b6d-4e1a-9c7f-2d8b4a6e1f30")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("CALVERIO.Tests")>
