Imports System.Reflection
Imports System.Runtime.InteropServices

' General information about the program. Application.ProductName (the message boxes' title) and
' Application.ProductVersion (Help > About) read these.

<Assembly: AssemblyTitle("RENDALOR Standard Boat Type Editor")>
<Assembly: AssemblyDescription("Edits standard and local boat types and their handicaps")>
<Assembly: AssemblyCompany("RENDALOR")>
<Assembly: AssemblyProduct("RENDALOR Standard Boat Type Editor")>
<Assembly: AssemblyCopyright("Copyright © RENDALOR 2005-2020")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

<Assembly: AssemblyVersion("7.12.0.0")>
<Assembly: AssemblyFileVersion("7.12.0.0")>
