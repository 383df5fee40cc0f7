Option Strict On
Option Explicit On


Namespace My

    ''' <summary>
    ''' BL's application settings: the embedded standard boat-types file and the addresses of the
    ''' web services BL talks to. An application's .config file (section
    ''' RENDALOR.TALTETO.BL.My.MySettings) may set other values; the defaults are below.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' The one shared instance is wrapped by ApplicationSettingsBase.Synchronized, so reads
        ''' from several threads go through a lock. The wrapper is built once, when the class is
        ''' first used, and every property below reads its value through it.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        ''' <summary>
        ''' Every caller gets this same shared instance. The proxy constructors and My.Settings all
        ''' read from it, so one value in the .config file reaches all of them alike.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>File name of the embedded standard boat-types XML (read by BoatTypeDictionary).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("StandardBoatTypes.xml")>  _
        Public ReadOnly Property StandardBoatTypes() As String
            Get
                ' The indexer finds the value by the text "StandardBoatTypes", which must match
                ' the property name exactly. A misspelt key compiles but fails only when it is
                ' read. Because the setting is application-scoped and the property has no setter,
                ' the program cannot change the value while it runs.
                Return CType(Me("StandardBoatTypes"),String)
            End Get
        End Property
        
        ''' <summary>Club Results Service (CRS7.crs7).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/crs7.asmx")>  _
        Public ReadOnly Property CRS7_crs7() As String
            Get
                ' The WebServiceUrl marker tags this value as a service address. Like every
                ' property here, the key string passed to the indexer has to stay in step with the
                ' property name if either is renamed.
                Return CType(Me("CRS7_crs7"),String)
            End Get
        End Property
        
        ''' <summary>Info service (RENDALORInfoWebService.RendalorInfo).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8732/RendalorInfo.asmx")>  _
        Public ReadOnly Property RendalorInfo() As String
            Get
                ' RendalorInfo's constructor copies this value into its Url. Each new proxy
                ' therefore starts from whatever the .config file sets for this key, or from the
                ' default when the file sets nothing.
                Return CType(Me("RendalorInfo"),String)
            End Get
        End Property
        
        ''' <summary>E-mail service (RENDALORWebsiteEmailer.RendalorEmailer).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8733/RendalorEmailer.asmx")>  _
        Public ReadOnly Property RendalorEmailer() As String
            Get
                ' The RendalorEmailer proxy reads this in its constructor the same way. Code
                ' holding a proxy can still set its Url afterwards, which affects only that proxy
                ' and leaves this setting unchanged.
                Return CType(Me("RendalorEmailer"),String)
            End Get
        End Property
        
        ''' <summary>SailRacer events list (SailRacerIF.GetEvents adds ?func=listEvents...).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://events.sailracer.org/eventsites/tools/rendalor/")>  _
        Public ReadOnly Property SailRacerURL() As String
            Get
                ' This property and RYAPYURL carry no WebServiceUrl marker. They are plain strings
                ' that the callers named in their summaries use directly, not proxy addresses.
                Return CType(Me("SailRacerURL"),String)
            End Get
        End Property
        
        ''' <summary>RYA PY race upload (RYAPYdatabaseIF posts the race XML here).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.pyonline.org.uk/pys_xml_interface.php")>  _
        Public ReadOnly Property RYAPYURL() As String
            Get
                ' CType only narrows the Object returned by the indexer to String. The value has
                ' already been taken from the .config file, or from the default when the file has
                ' no entry.
                Return CType(Me("RYAPYURL"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets code write My.Settings instead of My.MySettingsProperty.Settings.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        ''' <summary>
        ''' The help keyword ties IDE help for My.Settings to this property.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.RENDALOR.TALTETO.BL.My.MySettings
            Get
                ' This returns the same shared instance as MySettings.Default rather than a new
                ' one, so My.Settings and MySettings.Default are interchangeable.
                Return Global.RENDALOR.TALTETO.BL.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
