Imports System.IO
Imports System.Xml

Public Class SharedMethods
  'Try to get the path (name) to the BoatTypes file.  First look in the registry, then as a backup, use the file dialogue.
  '     Reference to help on the registry

  'https://docs.microsoft.com/en-us/dotnet/visual-basic/developing-apps/programming/computer-resources/how-to-access-the-registry-by-using-visual-basic

  'This is the recommended way of reading the registry
  'https://docs.microsoft.com/en-gb/dotnet/api/microsoft.win32.registry.getvalue?view=netframework-4.8#examples

  'Note, I am not saying this is a boat type file.  It is a file.  It should be called BoatTypes.xml
  Friend Shared Function GetBoatTypesFileInfoFromRegistry() As System.IO.FileInfo
    'this is for a 64 bit machine
    Dim location = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\RENDALOR\StandardHcaps", "Location1", Nothing)
    ' Order of lookup: Location1 in the native view, then under Wow6432Node, then Location2 in
    ' each. The first value found wins.
    If location Is Nothing Then
      'its not a 32 but machine, or it doesn't have a location for RENDALOR installed.
      'Try under the other key.
      location = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\RENDALOR\StandardHcaps", "Location1", Nothing)
    End If
    If location Is Nothing Then
      'OK its clearly not a 32 bit machine and there is no RENDALOR installed in Location1.  Lets check location 2
      location = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\RENDALOR\StandardHcaps", "Location2", Nothing)
      If location Is Nothing Then
        'last chance.  Its a 32 bit machine, but RENDALOR is not installed in location 1, but is installed in location2
        location = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\RENDALOR\StandardHcaps", "Location2", Nothing)
      End If
    End If
    If location Is Nothing Then
      'no location found in the registry
      Throw New System.Exception("Cannot find the registry key with the location of the BoatTypes.xml file.")

    Else
      'a location was found in the registry.  But is there a file at this location?
      'pick up the filename, the extension, the directory, and noyt just the extension
      Dim locfi = My.Computer.FileSystem.GetFileInfo(location.ToString)
      If locfi Is Nothing OrElse Not locfi.Exists Then
        Throw New System.Exception("The BoatTypes.xml file is not present where it should be.")
      Else
        'there is a file is in the location shown in the registry.  Is it the correct one?
        If String.Compare(locfi.Name, "BoatTypes.xml", True) <> 0 Then
          'no, it is not the correct filename
          locfi = Nothing
          Throw New System.Exception("The file at the location specified in the registry is not called BoatTypes.xml")

        Else
          'yes it is the correct filename, so return this file
          Return locfi
        End If
      End If
    End If
    Return Nothing 'added to stop a warning
  End Function
  ''' <summary>
  ''' Returns Nothing when the user cancels or when anything in the dialog throws, so callers must
  ''' check.
  ''' </summary>
  Friend Shared Function GetBoatTypesFileFromDailogue() As System.IO.FileInfo
    'this is the fall back when there is no registry location that can be found. (see above)
    Try
      Dim FileName As System.IO.FileInfo = Nothing
      Using f_od As New OpenFileDialog
        f_od.CheckFileExists = True
        f_od.Filter = "xml files|*.xml"
        f_od.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        f_od.Title = "Select the xml file of boat types"
        If f_od.ShowDialog = Windows.Forms.DialogResult.OK Then
          'Open the file
          FileName = My.Computer.FileSystem.GetFileInfo(f_od.FileName)
        End If
      End Using
      Return FileName
    Catch ex As Exception
      Return Nothing
    End Try
  End Function
  Friend  Shared Function GetEmptyBoatTypeDom ( ) as XmlDocument
    Dim b as New XmlDocument
    'Set the main processing instuction so it looks like XML
    Dim pi as XmlProcessingInstruction
    ' The processing instruction must be appended before the root so it stays in the prolog.
    pi = b.CreateProcessingInstruction("xml-stylesheet","href='BoatTypes.xslt' type='text/xsl'")  
    b.AppendChild(pi)

    'Create a root temporary node that will be used as the 'parent' for the renamed node.
    Dim root as XmlElement = b.CreateElement("BoatTypes",string.Empty)
    'set a comment in the new document
    Dim comment As Xml.XmlComment
    ' Date and time use the machine's short formats, so this text varies with the locale.
    comment = b.CreateComment( " RENDALOR boat types written on " & Now.ToShortDateString & " at " & Now.ToShortTimeString & " ")
    root.AppendChild(comment)
    'set the cutoff date
    Dim CutNum as Long
    Dim CutoffNode as XmlElement
    ' ToFileTimeUtc counts 100-nanosecond ticks since 1601 UTC, so the cutoff is a plain Long. One
    ' second later it is 10,000,000 higher.
    CutNum = Now.ToFileTimeUtc  
    CutoffNode = b.CreateElement("CutoffDate", string.Empty)
    CutoffNode.InnerText = CutNum.ToString
    root.AppendChild(CutoffNode)

    'Create a new node to be interted into the document
    b.AppendChild(root)
    Return b
  End Function
  ''' <summary>
  ''' Every loaded document has its spinnaker values normalised before use.
  ''' </summary>
  Friend Shared Function GetXMLDocument(Path As String) As XmlDocument
    Dim dom As New XmlDocument()
    dom.Load(Path)
    StandardiseBoatTypes(dom)
    Return dom
  End Function
  Friend Shared Sub StandardiseBoatTypes(dom As XmlDocument)
    ' The // path matches BoatType elements at any depth, not only under the root.
    For Each E As XmlNode In dom.SelectNodes("//BoatType")
      Dim Spin As XmlNode = E.SelectSingleNode("Spinnaker")
      ' Each BoatType needs a Spinnaker child here, or Spin is Nothing. Any value starting with
      ' either prefix, in any case, is rewritten: "asym." becomes "Asymmetric". Other values stay
      ' as they are.
      If Spin.InnerText.StartsWith("Conv", StringComparison.CurrentCultureIgnoreCase) Then
        Spin.InnerText = "Conventional"
      ElseIf Spin.InnerText.StartsWith("Asym", StringComparison.CurrentCultureIgnoreCase) Then
        Spin.InnerText = "Asymmetric"
      End If
    Next
  End Sub


  Public Shared Function GetManifestResourceStream ( ResourceID As String) as  IO.Stream
    Dim ass As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly() 
    ' Returns Nothing when no resource has this exact name. The caller owns the stream.
    Dim strm As IO.Stream = ass. GetManifestResourceStream(ResourceID)
    return strm
  End function

End Class
