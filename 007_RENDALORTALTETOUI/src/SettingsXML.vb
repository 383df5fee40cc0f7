' Exposes the application's settings as typed, read-only values taken from an XML settings file.
' The constructor loads the whole file once. Every property then runs a fresh XPath lookup through
' GetSettingValueNode against the loaded document. Nothing is cached, so changes made through the
' inherited XmlDocument methods show up on the next read. Each property has a fallback value that
' it returns when the setting is absent or, for numbers and flags, when the text does not parse.
' The print-layout strings are returned as raw comma-separated text, and parsing them is left to
' the caller.
Imports RENDALOR.TALTETO.Outputs

''' <summary>
''' Because the class is the XmlDocument itself rather than a wrapper around one, callers also get
''' the full DOM API (SelectNodes, Save and so on) alongside the typed getters, and all of them act
''' on the same in-memory tree.
''' </summary>
Public Class SettingsXML
    Inherits Xml.XmlDocument

#Region " Constants " ' =================================================================================

    ''' <summary>
    ''' Fallback print layout for portrait reports: six comma-separated fields, with the orientation
    ''' name in the fifth. It is used only when the report's own PrintSetting_ entry is missing from
    ''' the file.
    ''' </summary>
    Private Const defaultPrintSettingsPortrait As String = "70,70,70,70,Portrait,False"
    ''' <summary>
    ''' Identical to the portrait fallback except for the fifth field. It is the fallback for the
    ''' four wide reports: BoatsInClasses, SeriesResults, SeriesWinners and StandardHcaps.
    ''' </summary>
    Private Const defaultPrintSettingsLandscape As String = "70,70,70,70,Landscape,False"

#End Region ' Constants ===================================================================================

#Region " Constructors "

    ''' <summary>
    ''' Path must name a readable, well-formed XML file. Load raises the usual XmlDocument
    ''' exceptions (file not found, XmlException) and leaves construction to fail, so there is no
    ''' half-loaded instance.
    ''' </summary>
    Public Sub New(ByVal Path As String)
        ' This must be set before load, because the resolver is consulted while the file is
        ' parsed. With Nothing, external resources the file refers to, such as a DTD or external
        ' entities, are not fetched.
        Me.XmlResolver = Nothing
        ' Resolves to the inherited XmlDocument.Load(String), since VB names are case-insensitive.
        ' The whole file is parsed into memory here, and every property later reads from this
        ' tree.
        load(Path)
    End Sub

#End Region ' Constructors ================================================================================

#Region " Helper Methods "

    ''' <summary>
    ''' Shared lookup behind every property. It returns the &lt;value&gt; child of the
    ''' &lt;setting&gt; element whose name attribute matches, or Nothing when there is no such
    ''' element.
    ''' </summary>
    Private Function GetSettingValueNode(ByVal name As String) As Xml.XmlNode
        ' The leading // searches the whole document, so a setting can sit at any depth. If two
        ' settings share a name, SelectSingleNode returns the first in document order and the
        ' later one is ignored. The name is placed inside a single-quoted XPath literal, so it
        ' must not itself contain an apostrophe.
        Return SelectSingleNode(String.Format("//setting[@name='{0}']/value", name))
    End Function

#End Region ' Helper Methods ==============================================================================

#Region " Properties "

    ''' <summary>
    ''' This is the pattern used by every string setting here. Start from a fallback and overwrite
    ''' it with InnerText only when the node exists. A present but empty element therefore yields an
    ''' empty string, not the fallback.
    ''' </summary>
    Friend ReadOnly Property AdminPassword() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("AdminPassword")
            ' InnerText joins all text beneath <value>, including text inside any child elements,
            ' and keeps surrounding whitespace. "  secret " is returned with its spaces.
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property ClubName() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("ClubName")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property CRS_LoginName() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("CRS_LoginName")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property CRS_Password() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("CRS_Password")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property EmailFromAddress() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("EmailFromAddress")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property EmailCopyAddresses() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("EmailCopyAddresses")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property StaticWebSiteFolder() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("StaticWebSiteFolder")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property RYAPYClubID() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("RYAPYClubID")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property RYAPYPassword() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("RYAPYPassword")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' This is the pattern used by every Boolean setting. The fallback is False, and that is also
    ''' what a missing entry, an empty value or unparseable text produce.
    ''' </summary>
    Friend ReadOnly Property FirstUse() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("FirstUse")
            ' Boolean.TryParse accepts only "True" or "False", in any letter case and with
            ' surrounding whitespace allowed. The text "1" or "yes" fails and leaves ret False. On
            ' failure TryParse itself writes False to ret, which matches the fallback, so the two
            ' cases can't be told apart.
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property AllowSailRacer() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("AllowSailRacer")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property AllowCRS() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("AllowCRS")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property AskBeforeSaving() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("AskBeforeSaving")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property AllowAnalysis() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("AllowAnalysis")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Like every flag in this class, the feature is off unless the file explicitly says True.
    ''' </summary>
    Friend ReadOnly Property UseStopWatch() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("UseStopWatch")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property IncludeSeriesPointsInSingleResults() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("IncludeSeriesPointsInSingleResults")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property AllowExcelInput() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("AllowExcelInput")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property ShowTimeToWin() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("ShowTimeToWin")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Because the value is re-read on each access, a caller that changes this node and reads the
    ''' property again gets the new value without reloading.
    ''' </summary>
    Friend ReadOnly Property AllowROToAddBoats() As Boolean
        Get
            Dim ret As Boolean = False
            Dim node As Xml.XmlNode = GetSettingValueNode("AllowROToAddBoats")
            If node IsNot Nothing Then Boolean.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Converts a stored number into one of three output modes. Zero, missing, non-numeric and
    ''' out-of-range text all give HandicapRangeOnly.
    ''' </summary>
    Friend ReadOnly Property PursuitStartTimeOutputType() As Enum_PursuitStartTimeOutputType
        Get
            ' The fallback for a missing entry is the same mode that number 0 maps to.
            Dim ret As Enum_PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.HandicapRangeOnly
            ' The lookup key is PrintBoatsInPursuitStartLists, not the property's own name. Any
            ' code that writes this setting must use that key.
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintBoatsInPursuitStartLists")
            If node IsNot Nothing Then
                Dim i As Int32 = 0
                ' A failed parse leaves i at 0, so non-numeric text maps to HandicapRangeOnly, the same
                ' result as a missing entry.
                Int32.TryParse(node.InnerText, i)
                ' The mapping is explicit rather than a cast, so only 0, 1 and 2 are recognised. A
                ' stored "2" gives StartTimeForEachBoat, and a stored "3" would not produce an
                ' undefined enum value.
                Select Case i
                    Case 0 : ret = Enum_PursuitStartTimeOutputType.HandicapRangeOnly
                    Case 1 : ret = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange
                    Case 2 : ret = Enum_PursuitStartTimeOutputType.StartTimeForEachBoat
                    ' Any number other than 0, 1 or 2 (for example 7 or -1) also falls back to
                    ' HandicapRangeOnly.
                    Case Else : ret = Enum_PursuitStartTimeOutputType.HandicapRangeOnly
                End Select
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' This is the pattern used by every integer setting. The fallback is 0, and no range check is
    ''' made, so negative or large stored numbers are returned as they are.
    ''' </summary>
    Friend ReadOnly Property DefaultScoringSystem() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("DefaultScoringSystem")
            ' Int32.TryParse uses the current culture and rejects decimals and overflow. "3.5" or
            ' "2147483648" leaves ret at 0, the same as a missing entry, and " 12 " parses to 12.
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property BoatSortOrder() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("BoatSortOrder")
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property ClassSortOrder() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("ClassSortOrder")
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' A stored 0 and an absent entry both return 0, so callers can't use 0 to detect a missing
    ''' setting.
    ''' </summary>
    Friend ReadOnly Property CRS_DSKey() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("CRS_DSKey")
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    Friend ReadOnly Property CRS_EmailPolicy() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("CRS_EmailPolicy")
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' A plain integer with no bound. A caller that uses it as an index must check it against the
    ''' actual number of tabs itself.
    ''' </summary>
    Friend ReadOnly Property SetupFormTab() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("SetupFormTab")
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' A missing or unparseable threshold yields 0 rather than an error. Any comparison against it
    ''' then uses 0.
    ''' </summary>
    Friend ReadOnly Property ProgressiveHcapPoorPerformanceThreshold() As Int32
        Get
            Dim ret As Int32 = 0
            Dim node As Xml.XmlNode = GetSettingValueNode("ProgressiveHcapPoorPerformanceThreshold")
            If node IsNot Nothing Then Int32.TryParse(node.InnerText, ret)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' The path is returned exactly as stored. The getter does not check that the file exists or
    ''' that the path is absolute, and an empty string means no value was found.
    ''' </summary>
    Friend ReadOnly Property TopLeftPrintLogoPath() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("TopLeftPrintLogoPath")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property TopRightPrintLogoPath() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("TopRightPrintLogoPath")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' An empty result means either no entry or an empty entry. The getter does not choose a
    ''' printer itself.
    ''' </summary>
    Friend ReadOnly Property PrinterName() As String
        Get
            Dim ret As String = String.Empty
            Dim node As Xml.XmlNode = GetSettingValueNode("PrinterName")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other string settings, the fallback here is "A4", but only when the setting is
    ''' missing entirely.
    ''' </summary>
    Friend ReadOnly Property PrinterPaperSize() As String
        Get
            Dim ret As String = "A4"
            Dim node As Xml.XmlNode = GetSettingValueNode("PrinterPaperSize")
            ' An entry written as <value/> returns "" here, not "A4", because a found node always
            ' overrides the fallback.
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' This is the pattern used by every PrintSetting_ property. It returns the stored
    ''' comma-separated layout string unchanged, with no check of field count or format. A malformed
    ''' string is passed straight to whatever code splits it.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_AllBoats() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_AllBoats")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Portrait fallback. Like every layout getter, a present but empty entry returns "" rather
    ''' than the fallback.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_AllRaces() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_AllRaces")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' One of only four layout settings whose fallback is the landscape constant. The others below
    ''' use portrait unless noted.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_BoatsInClasses() As String
        Get
            Dim ret As String = defaultPrintSettingsLandscape
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_BoatsInClasses")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_ClassList() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_ClassList")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' The three handicap-analysis layouts are separate keys, so each report keeps its own margins
    ''' and orientation.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_HcapAnalysisByBoat() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_HcapAnalysisByBoat")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_HcapAnalysisByType() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_HcapAnalysisByType")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_HcapAnalysisOfRace() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_HcapAnalysisOfRace")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_HcapHistory() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_HcapHistory")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' This stores the page layout for the pursuit start-time report. The content mode comes from
    ''' PursuitStartTimeOutputType above.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_PursuitStartTimes() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_PursuitStartTimes")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_RaceResults() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_RaceResults")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_RaceSchedule() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_RaceSchedule")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_SelFlags() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_SelFlags")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_SeriesList() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_SeriesList")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Landscape fallback, as with BoatsInClasses, SeriesWinners and StandardHcaps.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_SeriesResults() As String
        Get
            Dim ret As String = defaultPrintSettingsLandscape
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_SeriesResults")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_SeriesStatus() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_SeriesStatus")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Landscape fallback. The value stored in the file still wins whenever the entry exists.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_SeriesWinners() As String
        Get
            Dim ret As String = defaultPrintSettingsLandscape
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_SeriesWinners")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Landscape fallback, the last of the four wide-report defaults.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_StandardHcaps() As String
        Get
            Dim ret As String = defaultPrintSettingsLandscape
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_StandardHcaps")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_StartSequence() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_StartSequence")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Portrait fallback. The lookup runs against the live document on every read.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_TandemRaces() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_TandemRaces")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_Turnouts() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_Turnouts")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    Friend ReadOnly Property PrintSetting_TurnoutsByBoat() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_TurnoutsByBoat")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' The last layout getter. It falls back to portrait and follows the same rule: a found node,
    ''' even an empty one, always overrides the fallback.
    ''' </summary>
    Friend ReadOnly Property PrintSetting_TurnoutsBySeries() As String
        Get
            Dim ret As String = defaultPrintSettingsPortrait
            Dim node As Xml.XmlNode = GetSettingValueNode("PrintSetting_TurnoutsBySeries")
            If node IsNot Nothing Then ret = node.InnerText
            Return ret
        End Get
    End Property

#End Region ' Properties ==================================================================================

End Class
