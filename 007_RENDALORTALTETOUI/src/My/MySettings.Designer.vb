Option Strict On
Option Explicit On


Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "14.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RecentFiles() As String
            Get
                Return CType(Me("RecentFiles"), String)
            End Get
            Set(ByVal value As String)
                Me("RecentFiles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AdminPassword() As String
            Get
                Return CType(Me("AdminPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("AdminPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Unknown Club")> _
        Public Property ClubName() As String
            Get
                Return CType(Me("ClubName"), String)
            End Get
            Set(ByVal value As String)
                Me("ClubName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FirstUse() As Boolean
            Get
                Return CType(Me("FirstUse"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FirstUse") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AllowSailRacer() As Boolean
            Get
                Return CType(Me("AllowSailRacer"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllowSailRacer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AllowCRS() As Boolean
            Get
                Return CType(Me("AllowCRS"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllowCRS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PrinterName() As String
            Get
                Return CType(Me("PrinterName"), String)
            End Get
            Set(ByVal value As String)
                Me("PrinterName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TopLeftPrintLogoPath() As String
            Get
                Return CType(Me("TopLeftPrintLogoPath"), String)
            End Get
            Set(ByVal value As String)
                Me("TopLeftPrintLogoPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TopRightPrintLogoPath() As String
            Get
                Return CType(Me("TopRightPrintLogoPath"), String)
            End Get
            Set(ByVal value As String)
                Me("TopRightPrintLogoPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CRS_LoginName() As String
            Get
                Return CType(Me("CRS_LoginName"), String)
            End Get
            Set(ByVal value As String)
                Me("CRS_LoginName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CRS_Password() As String
            Get
                Return CType(Me("CRS_Password"), String)
            End Get
            Set(ByVal value As String)
                Me("CRS_Password") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property BoatSortOrder() As Integer
            Get
                Return CType(Me("BoatSortOrder"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("BoatSortOrder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ClassSortOrder() As Integer
            Get
                Return CType(Me("ClassSortOrder"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ClassSortOrder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("9")> _
        Public Property PaperKind() As Integer
            Get
                Return CType(Me("PaperKind"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PaperKind") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PrintBoatsInPursuitStartLists() As Integer
            Get
                Return CType(Me("PrintBoatsInPursuitStartLists"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrintBoatsInPursuitStartLists") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A4")> _
        Public Property PrintPaperSize() As String
            Get
                Return CType(Me("PrintPaperSize"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintPaperSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property EmailFromAddress() As String
            Get
                Return CType(Me("EmailFromAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailFromAddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DefaultScoringSystem() As Integer
            Get
                Return CType(Me("DefaultScoringSystem"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DefaultScoringSystem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AskBeforeSaving() As Boolean
            Get
                Return CType(Me("AskBeforeSaving"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AskBeforeSaving") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("8960")> _
        Public Property DefaultSeriesSwitches() As Integer
            Get
                Return CType(Me("DefaultSeriesSwitches"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DefaultSeriesSwitches") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("255, 128, 128")> _
        Public ReadOnly Property NonStandardHcapColour() As Global.System.Drawing.Color
            Get
                Return CType(Me("NonStandardHcapColour"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("128, 255, 128")> _
        Public ReadOnly Property StandardHcapColour() As Global.System.Drawing.Color
            Get
                Return CType(Me("StandardHcapColour"), Global.System.Drawing.Color)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("FENNEZOMk2Help.chm")> _
        Public ReadOnly Property HelpFile() As String
            Get
                Return CType(Me("HelpFile"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property AnalyseHcaps_MinGoodPerformers() As Integer
            Get
                Return CType(Me("AnalyseHcaps_MinGoodPerformers"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AnalyseHcaps_MinGoodPerformers") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public ReadOnly Property AnalyseHcaps_MinGoodPerformersDefault() As Integer
            Get
                Return CType(Me("AnalyseHcaps_MinGoodPerformersDefault"), Integer)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property AnalyseHcaps_PoorPerfThreshold() As Integer
            Get
                Return CType(Me("AnalyseHcaps_PoorPerfThreshold"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AnalyseHcaps_PoorPerfThreshold") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public ReadOnly Property AnalyseHcaps_PoorPerfThresholdDefault() As Integer
            Get
                Return CType(Me("AnalyseHcaps_PoorPerfThresholdDefault"), Integer)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnalyseHcaps_UseTopThirds() As Boolean
            Get
                Return CType(Me("AnalyseHcaps_UseTopThirds"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalyseHcaps_UseTopThirds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AllowAnalysis() As Boolean
            Get
                Return CType(Me("AllowAnalysis"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllowAnalysis") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_AllBoats() As String
            Get
                Return CType(Me("PrintSetting_AllBoats"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_AllBoats") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_Unknown() As String
            Get
                Return CType(Me("PrintSetting_Unknown"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_Unknown") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_TurnoutsByBoat() As String
            Get
                Return CType(Me("PrintSetting_TurnoutsByBoat"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_TurnoutsByBoat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Landscape, False")> _
        Public Property PrintSetting_StandardHcaps() As String
            Get
                Return CType(Me("PrintSetting_StandardHcaps"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_StandardHcaps") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Landscape, False")> _
        Public Property PrintSetting_BoatsInClasses() As String
            Get
                Return CType(Me("PrintSetting_BoatsInClasses"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_BoatsInClasses") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_ClassList() As String
            Get
                Return CType(Me("PrintSetting_ClassList"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_ClassList") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_HcapHistory() As String
            Get
                Return CType(Me("PrintSetting_HcapHistory"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_HcapHistory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_RaceSchedule() As String
            Get
                Return CType(Me("PrintSetting_RaceSchedule"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_RaceSchedule") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_SeriesList() As String
            Get
                Return CType(Me("PrintSetting_SeriesList"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_SeriesList") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Landscape, False")> _
        Public Property PrintSetting_SeriesResults() As String
            Get
                Return CType(Me("PrintSetting_SeriesResults"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_SeriesResults") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Landscape, True")> _
        Public Property PrintSetting_SeriesWinners() As String
            Get
                Return CType(Me("PrintSetting_SeriesWinners"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_SeriesWinners") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_TurnoutsBySeries() As String
            Get
                Return CType(Me("PrintSetting_TurnoutsBySeries"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_TurnoutsBySeries") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_AllRaces() As String
            Get
                Return CType(Me("PrintSetting_AllRaces"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_AllRaces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_SelFlags() As String
            Get
                Return CType(Me("PrintSetting_SelFlags"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_SelFlags") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_TandemRaces() As String
            Get
                Return CType(Me("PrintSetting_TandemRaces"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_TandemRaces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_HcapAnalysisByBoat() As String
            Get
                Return CType(Me("PrintSetting_HcapAnalysisByBoat"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_HcapAnalysisByBoat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_HcapAnalysisOfRace() As String
            Get
                Return CType(Me("PrintSetting_HcapAnalysisOfRace"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_HcapAnalysisOfRace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_HcapAnalysisByType() As String
            Get
                Return CType(Me("PrintSetting_HcapAnalysisByType"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_HcapAnalysisByType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_RaceResults() As String
            Get
                Return CType(Me("PrintSetting_RaceResults"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_RaceResults") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_StartSequence() As String
            Get
                Return CType(Me("PrintSetting_StartSequence"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_StartSequence") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_SeriesStatus() As String
            Get
                Return CType(Me("PrintSetting_SeriesStatus"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_SeriesStatus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_PursuitStartTimes() As String
            Get
                Return CType(Me("PrintSetting_PursuitStartTimes"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_PursuitStartTimes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UseStopWatch() As Boolean
            Get
                Return CType(Me("UseStopWatch"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UseStopWatch") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("120/30")> _
        Public Property DefaultTimeLimit() As String
            Get
                Return CType(Me("DefaultTimeLimit"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultTimeLimit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5/4/1")> _
        Public Property DefaultStartSequence() As String
            Get
                Return CType(Me("DefaultStartSequence"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultStartSequence") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property EmailCopyAddresses() As String
            Get
                Return CType(Me("EmailCopyAddresses"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailCopyAddresses") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IncludeSeriesPointsInSingleResults() As Boolean
            Get
                Return CType(Me("IncludeSeriesPointsInSingleResults"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IncludeSeriesPointsInSingleResults") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property StaticWebSiteFolder() As String
            Get
                Return CType(Me("StaticWebSiteFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("StaticWebSiteFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70, 70, 70, 70, Portrait, False")> _
        Public Property PrintSetting_Turnouts() As String
            Get
                Return CType(Me("PrintSetting_Turnouts"), String)
            End Get
            Set(ByVal value As String)
                Me("PrintSetting_Turnouts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AllowExcelInput() As Boolean
            Get
                Return CType(Me("AllowExcelInput"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllowExcelInput") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IncludeTandemInReviewByDay() As Boolean
            Get
                Return CType(Me("IncludeTandemInReviewByDay"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IncludeTandemInReviewByDay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CRS_DSKey() As Integer
            Get
                Return CType(Me("CRS_DSKey"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CRS_DSKey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CRS_EmailPolicy() As Integer
            Get
                Return CType(Me("CRS_EmailPolicy"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CRS_EmailPolicy") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/scoring.example/crs.aspx")> _
        Public ReadOnly Property CRS_LocalPreviewURL() As String
            Get
                Return CType(Me("CRS_LocalPreviewURL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.scoring.example/crs/crs.aspx")> _
        Public ReadOnly Property CRS_ServerPreviewURL() As String
            Get
                Return CType(Me("CRS_ServerPreviewURL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("FENNEZOMk2Manual2018.pdf")> _
        Public ReadOnly Property ManualFile() As String
            Get
                Return CType(Me("ManualFile"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Demo2020B.hrrx")> _
        Public ReadOnly Property DemoFile() As String
            Get
                Return CType(Me("DemoFile"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property SetupFormTab() As Integer
            Get
                Return CType(Me("SetupFormTab"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SetupFormTab") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PathToISAFXMLFile() As String
            Get
                Return CType(Me("PathToISAFXMLFile"), String)
            End Get
            Set(ByVal value As String)
                Me("PathToISAFXMLFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NoUpgradeBelowMajorVersion() As Integer
            Get
                Return CType(Me("NoUpgradeBelowMajorVersion"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NoUpgradeBelowMajorVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NoUpgradeBelowMinorVersion() As Integer
            Get
                Return CType(Me("NoUpgradeBelowMinorVersion"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NoUpgradeBelowMinorVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property StandardBoatTypeCutoffDate() As Date
            Get
                Return CType(Me("StandardBoatTypeCutoffDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("StandardBoatTypeCutoffDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RYAPYClubID() As String
            Get
                Return CType(Me("RYAPYClubID"), String)
            End Get
            Set(ByVal value As String)
                Me("RYAPYClubID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ShowTimeToWin() As Boolean
            Get
                Return CType(Me("ShowTimeToWin"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowTimeToWin") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("45")> _
        Public ReadOnly Property CRS_MaxRacesInSeries() As Integer
            Get
                Return CType(Me("CRS_MaxRacesInSeries"), Integer)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RYAPYPassword() As String
            Get
                Return CType(Me("RYAPYPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("RYAPYPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AllowROToAddBoats() As Boolean
            Get
                Return CType(Me("AllowROToAddBoats"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllowROToAddBoats") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnalyseHcaps_IncludeTandem() As Boolean
            Get
                Return CType(Me("AnalyseHcaps_IncludeTandem"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalyseHcaps_IncludeTandem") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.scoring.example/crs/control.aspx")> _
        Public ReadOnly Property CRS_AdminURL() As String
            Get
                Return CType(Me("CRS_AdminURL"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ProgressiveHcapSeriesKey() As Integer
            Get
                Return CType(Me("ProgressiveHcapSeriesKey"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProgressiveHcapSeriesKey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property ProgressiveHcapRunningMeanRaces() As Integer
            Get
                Return CType(Me("ProgressiveHcapRunningMeanRaces"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProgressiveHcapRunningMeanRaces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0.2")> _
        Public Property ProgressiveHcapMinChangePercent() As Decimal
            Get
                Return CType(Me("ProgressiveHcapMinChangePercent"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ProgressiveHcapMinChangePercent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2.5")> _
        Public Property ProgressiveHcapPoorPerformanceThreshold() As Decimal
            Get
                Return CType(Me("ProgressiveHcapPoorPerformanceThreshold"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ProgressiveHcapPoorPerformanceThreshold") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property ProgressiveHcapMinGoodPerformers() As Integer
            Get
                Return CType(Me("ProgressiveHcapMinGoodPerformers"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProgressiveHcapMinGoodPerformers") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SailRacerLogin() As String
            Get
                Return CType(Me("SailRacerLogin"), String)
            End Get
            Set(ByVal value As String)
                Me("SailRacerLogin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SailRacerPassword() As String
            Get
                Return CType(Me("SailRacerPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("SailRacerPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SailRacerEvent() As String
            Get
                Return CType(Me("SailRacerEvent"), String)
            End Get
            Set(ByVal value As String)
                Me("SailRacerEvent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AllowROToImportHandicaps() As Boolean
            Get
                Return CType(Me("AllowROToImportHandicaps"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllowROToImportHandicaps") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SuppressAdminPasswordReminder() As Boolean
            Get
                Return CType(Me("SuppressAdminPasswordReminder"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SuppressAdminPasswordReminder") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.pyonline.org.uk/")> _
        Public ReadOnly Property RYAPYWebSiteURL2015() As String
            Get
                Return CType(Me("RYAPYWebSiteURL2015"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.RENDALOR.TALTETO.UI.My.MySettings
            Get
                Return Global.RENDALOR.TALTETO.UI.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
