Imports System.Reflection
Imports System.Runtime.InteropServices

' General information about the program. My.Application.Info, Application.ProductName and
' Application.ProductVersion read these; the company and assembly name (UI) also place the
' user settings under ...\RENDALOR\UI.exe_...\<version>\user.config.

<Assembly: AssemblyTitle("RENDALOR's Race Results")>
<Assembly: AssemblyDescription("Scores a sailing club's handicap races")>
<Assembly: AssemblyCompany("RENDALOR")>
<Assembly: AssemblyProduct("RENDALOR's Race Results")>
<Assembly: AssemblyCopyright("Copyright © RENDALOR 2005-2020")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

' Major.Minor is compared with the latest version on the info server (upgrade offer).
<Assembly: AssemblyVersion("7.12.0.0")>
<Assembly: AssemblyFileVersion("7.12.0.0")>

' The test project (assembly Tests) drives State, Misc and SettingsXML directly.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>
