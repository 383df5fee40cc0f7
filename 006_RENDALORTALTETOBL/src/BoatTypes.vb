Imports System.IO
Imports System.Xml
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' Derives from <c>Dictionary(Of String, BoatType)</c>.  Core of the boat type file.
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class BoatTypeDictionary
  Inherits Dictionary(Of String, BoatType)

  Private ReadOnly m_StandardTypes As New XmlDocument

  Public Sub New()
    ' Standard types must be loaded before local ones, because the local merge only overrides or
    ' extends entries that already exist.
    m_StandardTypes.LoadXml(RENDALORBase.GetBLManifestResource(My.Settings.StandardBoatTypes))
    CreateDictionary()
    ' If the local file cannot be read, this receives Nothing and the dictionary keeps only the
    ' standard types.
    Me.AddLocalTypesToDictionary(GetLocalTypesFromFile)
  End Sub


  ''' <summary>
  ''' Returns boat type based on given key (or nothing)
  ''' </summary>
  ''' <param name="DictionaryKey">Key to be checked</param>
  ''' <returns>Boat type for item in dictionary</returns>
  ''' <remarks></remarks>
  Public Function GetBoatType(ByVal DictionaryKey As String) As BoatType
    Dim thisType As BoatType = Nothing
    ' Keys use the default comparer, so lookup here is case-sensitive, unlike the prefix search
    ' below. A Nothing key throws.
    If (Me.TryGetValue(DictionaryKey, thisType)) Then
      Return thisType
    Else
      Return Nothing
    End If
  End Function
  ''' <summary>
  ''' Return list of types from dictionary keys that start with name passed
  ''' </summary>
  ''' <param name="TypeName">name to be checked - anything from the first "(" on is ignored</param>
  ''' <returns>List(Of BoatType)</returns>
  ''' <remarks></remarks>
  Public Function GetBoatTypeList(ByVal TypeName As String) As List(Of BoatType)
    Dim LTypes As New List(Of BoatType)
    Dim strTypeName As String = String.Empty
    Dim StrKey As String = String.Empty

    If (TypeName IsNot Nothing) Then
      strTypeName = Trim(TypeName)
    End If

    ' A Nothing or blank name returns an empty list rather than every type.
    If strTypeName.Length > 0 Then
      If (strTypeName.Contains("(")) Then
        ' Only the text before the first "(" is matched, e.g. "Laser (Std)" searches for "Laser".
        strTypeName = Trim(strTypeName.Substring(0, strTypeName.IndexOf("(", StringComparison.CurrentCulture)))
      End If
      For Each StrKey In Keys
        If (StrKey.StartsWith(strTypeName, StringComparison.CurrentCultureIgnoreCase)) Then
          LTypes.Add(GetBoatType(StrKey))
        End If
      Next
    End If
    Return LTypes
  End Function
  ''' <summary>
  ''' Gets cut-off date for fleet from boat type dictionary - given by /BoatTypes/CutoffDate in boat type file
  ''' </summary>
  ''' <param name="doc">XmlDocument from which cutoff will be sought</param>
  ''' <returns>Date/time of cutoff for this version.  If there is a problem, Date.MinValue will be returned</returns>
  ''' <remarks></remarks>
  Private Shared Function GetCutoffDate(ByVal doc As XmlDocument) As Date
    Dim retDate As DateTime = Date.MinValue

    If doc IsNot Nothing Then
      Try
        ' A missing CutoffDate node throws here, and the catch turns that into Date.MinValue.
        Dim StrDate As String = doc.SelectSingleNode("/BoatTypes/CutoffDate").InnerText
        Dim DateAsLong As Long = 0
        ' The text is a Windows file time (100 ns units from the file-time epoch, UTC).
        ' Unparseable or zero text leaves Date.MinValue.
        Long.TryParse(StrDate, DateAsLong)
        If DateAsLong <> 0 Then
          retDate = Date.FromFileTimeUtc(DateAsLong)
        End If
      Catch ex As Exception
        retDate = Date.MinValue
      End Try
    End If
    Return retDate
  End Function

  Public Shared Function GetLocalTypesFromFile() As System.Xml.XmlDocument
    Try
      Dim txt As New Xml.XmlDocument()
      ' Loading does not fetch external DTDs or entities referenced by the file.
      txt.XmlResolver = Nothing
      Dim PathToLocal = PathToLocalTypes()
      If My.Computer.FileSystem.FileExists(PathToLocal) Then
        txt.Load(PathToLocal)
      Else
        Dim ltTxt = RENDALORBase.GetBLManifestResource("EmptyLocalTypes.xml")
        txt.LoadXml(ltTxt)
      End If

      Return txt
    Catch ex As Exception
      Return Nothing
    End Try
  End Function

  Public Shared Sub SaveLocalTypesToFile(ByVal localTypes As XmlDocument)
    Dim PathToLocal = PathToLocalTypes()
    ' An empty path means the folder could not be prepared, so nothing is saved. Save errors are
    ' passed on to the caller.
    If PathToLocal <> String.Empty Then
      localTypes.Save(PathToLocal)
    End If
  End Sub
  Public Function GetTypesInOrder() As List(Of BoatType)
    Dim LType As New List(Of BoatType)
    For Each bt As BoatType In Me.Values
      LType.Add(bt)
    Next

    LType.Sort(New BoatTypeComparer)

    Return LType
  End Function
  ''' <summary>
  ''' Load initial entries into dictionary
  ''' </summary>
  ''' <remarks>
  ''' Read data from standard BoatTypes file and convert to usable items in BoatType class
  ''' </remarks>
  Private Sub CreateDictionary()
    Dim nList As XmlNodeList = m_StandardTypes.SelectNodes("//BoatType")
    For Each node As XmlNode In nList
      ' Every BoatType node needs Name, Category, Rig, Spinnaker, Persons and Keel. A missing
      ' child throws and stops construction. Normalize puts names in form C so differently
      ' composed names give the same key.
      Dim TypeName As String = node.SelectSingleNode("Name").InnerText.Normalize
      Dim TypeCat As String = node.SelectSingleNode("Category").InnerText.Normalize
      Dim BoatRig As String = node.SelectSingleNode("Rig").InnerText
      Dim Spinnaker As String = node.SelectSingleNode("Spinnaker").InnerText
      Dim NoPersonsAsString As String = node.SelectSingleNode("Persons").InnerText
      Dim NoPersons As Integer = 0
      ' Unparseable Persons text leaves 0.
      Integer.TryParse(NoPersonsAsString, NoPersons)
      Dim BoatKeel As String = node.SelectSingleNode("Keel").InnerText
      Dim BoatEngine As String = node.SelectSingleNode("Engine").InnerText
      Dim AHandicaps As New List(Of BoatTypeHandicap)
      For Each ndScheme As XmlNode In node.SelectNodes("Scheme")
        Dim Scheme As SchemeDetails = GetSchemeDetails(ndScheme)
        ' Only schemes whose type is nonzero are kept. An unlisted scheme name leaves the Level
        ' default.
        If (CBool(Scheme.HcapType)) Then
          ' NHC and NHC_Reg are always stored together with the same value, whichever of the two
          ' the file names.
          If (Scheme.HcapType = HcapTypes.NHC) OrElse (Scheme.HcapType = HcapTypes.NHC_Reg) Then
            AHandicaps.Add(New BoatTypeHandicap(HcapTypes.NHC, Scheme.Value, Scheme.Value))
            AHandicaps.Add(New BoatTypeHandicap(HcapTypes.NHC_Reg, Scheme.Value, Scheme.Value))
          Else
            AHandicaps.Add(New BoatTypeHandicap(Scheme.HcapType, Scheme.Value, Scheme.Value))
          End If
        End If
      Next
      If AHandicaps.Count > 0 Then
        Dim Config As New BoatConfiguration(BoatKeel, BoatEngine, BoatRig, Spinnaker, NoPersons, TypeCat)
        Dim bt As New BoatType(TypeName, Config, AHandicaps)
        ' The key combines name and configuration, so one name can appear under several rigs or
        ' keels.
        Dim bTKey As String = bt.NameWithConfiguration
        ' For duplicate keys the first standard entry wins and later ones are dropped.
        If Not ContainsKey(bTKey) Then
          ' The stored type is named with the full key, not the bare TypeName.
          Add(bTKey, New BoatType(bTKey, Config, AHandicaps))
        End If
      End If
    Next
  End Sub
  Public Sub AddLocalTypesToDictionary(ByVal theseLocalTypes As XmlDocument)
    If theseLocalTypes Is Nothing Then
      Return
    End If
    Dim nList As XmlNodeList = theseLocalTypes.SelectNodes("//BoatType")
    For Each node As XmlNode In nList
      Dim TypeName As String = node.SelectSingleNode("Name").InnerText.Normalize
      Dim TypeCat As String = node.SelectSingleNode("Category").InnerText.Normalize
      Dim BoatRig As String = node.SelectSingleNode("Rig").InnerText
      Dim Spinnaker As String = node.SelectSingleNode("Spinnaker").InnerText
      Dim NoPersonsAsString As String = node.SelectSingleNode("Persons").InnerText
      Dim NoPersons As Integer = 0
      Integer.TryParse(NoPersonsAsString, NoPersons)
      Dim BoatKeel As String = node.SelectSingleNode("Keel").InnerText
      Dim BoatEngine As String = node.SelectSingleNode("Engine").InnerText
      Dim AHandicaps As New List(Of BoatTypeHandicap)
      For Each ndScheme As XmlNode In node.SelectNodes("Scheme")
        Dim Scheme As SchemeDetails = GetSchemeDetails(ndScheme)
        If (CBool(Scheme.HcapType)) Then
          ' Local entries pass "-" where standard entries repeat the value.
          Dim HcapVal As New BoatTypeHandicap(Scheme.HcapType, "-", Scheme.Value)
          AHandicaps.Add(HcapVal)
          ' As with standard types, either NHC form also adds the other with the same value.
          If (Scheme.HcapType = HcapTypes.NHC_Reg) Then
            Dim HcapNHCVal As New BoatTypeHandicap(HcapTypes.NHC, "-", Scheme.Value)
            AHandicaps.Add(HcapNHCVal)
          ElseIf (Scheme.HcapType = HcapTypes.NHC) Then
            Dim HcapNHC_RegVal As New BoatTypeHandicap(HcapTypes.NHC_Reg, "-", Scheme.Value)
            AHandicaps.Add(HcapNHC_RegVal)
          End If
        End If
      Next
      If AHandicaps.Count > 0 Then
        Dim Config As New BoatConfiguration(BoatKeel, BoatEngine, BoatRig, Spinnaker, NoPersons, TypeCat)
        Dim bt As New BoatType(TypeName, Config, AHandicaps)
        Dim ExistingType As BoatType = Nothing
        ' A local type matching a standard key is merged into it rather than replacing it.
        If (TryGetValue(bt.NameWithConfiguration, ExistingType)) Then
          For Each hcap As BoatTypeHandicap In AHandicaps
            Dim HasHandicap = False
            For Each ExistingHcap As BoatTypeHandicap In ExistingType.Handicaps
              If ExistingHcap.HcapType = hcap.HcapType Then
                ' For a scheme the existing type already has, only LocalHandicap is overwritten.
                ' Its other values stay.
                ExistingHcap.LocalHandicap = hcap.LocalHandicap
                HasHandicap = True
                Exit For
              End If
            Next
            If Not HasHandicap Then
              ' Schemes new to the existing type are appended to its list.
              ExistingType.Handicaps.Add(hcap)
            End If
          Next
        Else
          ' Unlike standard entries, a new local type keeps its bare name while being keyed by
          ' name and configuration.
          Add(bt.NameWithConfiguration, bt)
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Returns a schema in terms of HcapType and Value
  ''' </summary>
  ''' <param name="ndScheme">a /BoatType/Scheme node to be decoded</param>
  ''' <returns>SchemeDetails structure</returns>
  Private Shared Function GetSchemeDetails(ByVal ndScheme As XmlNode) As SchemeDetails
    Dim sdRet As New SchemeDetails
    sdRet.HcapType = HcapTypes.Level
    sdRet.Value = "-"
    ' Every Scheme node needs a Name attribute. Matching is case-sensitive.
    Select Case ndScheme.Attributes.ItemOf("Name").Value
      Case "RYAPY" : sdRet.HcapType = HcapTypes.RYA_PY
      Case "CYCA" : sdRet.HcapType = HcapTypes.CYCA
      Case "ECHO" : sdRet.HcapType = HcapTypes.ECHO
      Case "IHS" : sdRet.HcapType = HcapTypes.IHS
      Case "IRC" : sdRet.HcapType = HcapTypes.IRC
      Case "NHC" : sdRet.HcapType = HcapTypes.NHC
      Case "SBR" : sdRet.HcapType = HcapTypes.SBR
      ' Both names map to the same scheme.
      Case "SCHRS", "SmallCat" : sdRet.HcapType = HcapTypes.SmallCat
      Case "TCF" : sdRet.HcapType = HcapTypes.TCF
      Case "ASY" : sdRet.HcapType = HcapTypes.ASY
      Case "ORC" : sdRet.HcapType = HcapTypes.ORC
      Case "PHRF" : sdRet.HcapType = HcapTypes.PHRF
      Case Else
    End Select
    If CBool(sdRet.HcapType) Then
      ' Value is read only for recognised schemes. Other schemes keep "-" and need no Value node.
      sdRet.Value = Trim(ndScheme.SelectSingleNode("Value").InnerText)
    End If
    Return sdRet
  End Function

  Private Structure SchemeDetails
    Dim HcapType As HcapTypes
    Dim Value As String
  End Structure
  ''' <summary>
  ''' returns standard types file
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Shared ReadOnly Property StandardTypesFileInfo() As System.IO.FileInfo
    Get
      Dim LBoatTypeFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(BoatTypesDerectoryInfo.FullName)
      Dim fiRet As FileInfo = Nothing
      For Each strFileName As String In LBoatTypeFiles
        Dim thisFileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFileName)
        ' The match is case-insensitive. Nothing is returned when no such file is in the folder.
        If (String.Compare(thisFileInfo.Name, "BoatTypes.xml", True) = 0) Then
          fiRet = thisFileInfo
          Exit For
        End If
      Next
      Return fiRet
    End Get
  End Property
  ''' <summary>
  ''' Returns the directory of the boat types file given in the registry
  ''' </summary>
  ''' <value>Directory Info</value>
  ''' <returns>Directory Info for branch to be used</returns>
  Public Shared ReadOnly Property BoatTypesDerectoryInfo() As System.IO.DirectoryInfo
    Get
      Dim fiRet As System.IO.FileInfo = RENDALORBase.GetBoatTypesFileInfoFromRegistry()
      Return fiRet.Directory
    End Get
  End Property

  ''' <summary>
  ''' Return CutOff date from standard Types File
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property CutoffDateStandardTypes() As Date
    Get
      Return GetCutoffDate(m_StandardTypes)
    End Get
  End Property

  Public ReadOnly Property HandicapTypesInDictionary(ByVal thisCategory As RENDALORBase.BoatTypeCategory) As List(Of RENDALORBase.HcapTypes)
    Get
      Dim ATypes As New List(Of RENDALORBase.HcapTypes)
      'for each boat type in dictionary
      For Each bt As BoatType In Me.GetTypesInOrder
        'For each handicap for that type
        For Each bthcap As BoatTypeHandicap In bt.Handicaps
          ' A category of 0 collects handicap types from every category.
          If bt.Config.Category_Typed = thisCategory OrElse thisCategory = 0 Then
            If Not ATypes.Contains(bthcap.HcapType) Then
              ATypes.Add(bthcap.HcapType)
            End If
          End If
        Next
      Next
      ' The result is ordered by enum value, not by the order found.
      ATypes.Sort()
      Return ATypes
    End Get
  End Property
  Private Shared Function PathToLocalTypes() As String
    Try
      ' The folder under My Documents is created on first use. Any failure yields an empty path.
      Dim appDataPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\RENDALOR"
      If Not My.Computer.FileSystem.DirectoryExists(appDataPath) Then
        My.Computer.FileSystem.CreateDirectory(appDataPath)
      End If
      Return appDataPath & "\LocalTypes.xml"
    Catch ex As Exception
      Return String.Empty
    End Try
  End Function

End Class
''' <summary>
''' Class to hold event associated wth a start sequence
''' </summary>
''' <remarks></remarks>
Public Class StartSequenceEvent
  ''' <summary>
  ''' Description of event
  ''' </summary>
  Private ReadOnly m_Description As String
  ''' <summary>
  ''' Event time
  ''' </summary>
  Private ReadOnly m_EventTime As DateTime
  ''' <summary>
  ''' Flag that comes down at the event
  ''' </summary>
  Private ReadOnly m_FlagDown As String
  ''' <summary>
  ''' Flag that is raised at the event
  ''' </summary>
  Private ReadOnly m_FlagUp As String

  Public Sub New(ByVal thisTime As DateTime,
                 ByVal thisDescription As String,
                 ByVal thisFlagUp As String,
                 ByVal thisFlagDown As String)
    MyBase.New()
    Me.m_EventTime = thisTime
    Me.m_Description = thisDescription
    Me.m_FlagUp = thisFlagUp
    Me.m_FlagDown = thisFlagDown

  End Sub
  ''' <summary>
  ''' Readonly property for event Description
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  Public ReadOnly Property Description() As String
    Get
      Return Me.m_Description
    End Get
  End Property
  Public ReadOnly Property EventTime() As DateTime
    Get
      Return Me.m_EventTime
    End Get
  End Property
  Public ReadOnly Property FlagDown() As String
    Get
      Return Me.m_FlagDown
    End Get
  End Property
  Public ReadOnly Property FlagUp() As String
    Get
      Return Me.m_FlagUp
    End Get
  End Property
  Public Class CompareByTime
    Implements System.Collections.Generic.IComparer(Of StartSequenceEvent)
    Public Function Compare(ByVal x As StartSequenceEvent, ByVal y As StartSequenceEvent) As Integer Implements System.Collections.Generic.IComparer(Of StartSequenceEvent).Compare
      ' Nothing sorts before any event, and two Nothings are equal.
      If x Is Nothing AndAlso y Is Nothing Then
        Return 0
      End If
      If x Is Nothing Then
        Return -1
      End If
      If y Is Nothing Then
        Return 1
      End If
      If x Is y Then
        Return 0
      End If
      If x.EventTime < y.EventTime Then
        Return -1
      ElseIf x.EventTime > y.EventTime Then
        Return 1
      Else
        ' Events at the same time compare as 0, so an unstable sort may swap them.
        Return 0
      End If
    End Function
  End Class
End Class
