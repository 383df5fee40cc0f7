Imports System.ComponentModel
Imports RENDALOR.TALTETO.BL

''' <summary>
''' Edits a boat's configuration: keel, engine, rig, spinnaker, persons and category, the six
''' slash-separated fields of BL.BoatConfiguration ("Fin/IBF/Sloop/Conventional/6/Cruiser").
''' Config is the bound string; Config_Typed is the same configuration as an object, and a part set
''' through it shows here and raises ConfigChanged like an edit in the boxes.
''' </summary>
<DefaultBindingProperty("Config")> _
Public Class BoatConfigControl
    Implements INotifyPropertyChanged

#Region "Events"

    ''' <summary>
    ''' Raised whenever the configuration string changes, by an edit in the boxes, by Config or by a
    ''' part set through Config_Typed. Data binding listens to it (the name is the property name
    ''' followed by Changed).
    ''' </summary>
    Public Event ConfigChanged As EventHandler

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

#End Region

#Region "Private Variables"

    Private WithEvents m_Config As New LiveConfiguration()

    ''' <summary>The string last shown in the boxes; a change is reported only when it differs.</summary>
    Private m_ShownConfig As String = String.Empty

    ''' <summary>True while the boxes are being filled from m_Config, so their change events are ignored.</summary>
    Private m_Showing As Boolean

#End Region

#Region "Constructors"

    Public Sub New()
        InitializeComponent()

        ShowConfig()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The whole configuration string. Whatever is given is made canonical by BoatConfiguration, so
    ''' Nothing or "" gives "Unknown/Unknown/Una/Unknown/0/Unknown" and "fin/ob/sloop/c/4" gives
    ''' "Fin/OB/Sloop/Conventional/4/Unknown".
    ''' </summary>
    <Bindable(True)> _
    Public Property Config() As String
        Get
            ' The crew shown is taken first, since Mono may leave a typed digit out of Value.
            TakeTypedNumbers(nudPersons)
            Return m_Config.Config
        End Get
        Set(ByVal value As String)
            m_Config.Config = value
        End Set
    End Property

    ''' <summary>
    ''' The configuration as an object. It is the control's own copy, not a snapshot: setting one of
    ''' its parts changes Config and the boxes at once.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Config_Typed() As LiveConfiguration
        Get
            Return m_Config
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Puts each part of the configuration into its box. Persons is clamped into the spinner's
    ''' range for display only.
    ''' </summary>
    Private Sub ShowConfig()
        m_Showing = True
        Try
            ShowPart(cbKeel, m_Config.Keel)
            ShowPart(cbEngine, m_Config.Engine)
            ShowPart(cbRig, m_Config.Rig)
            ShowPart(cbSpinnaker, m_Config.Spinnaker)
            nudPersons.Value = Math.Max(nudPersons.Minimum, Math.Min(nudPersons.Maximum, m_Config.Persons))
            ShowPart(cbCategory, m_Config.Category)
        Finally
            m_Showing = False
        End Try
        m_ShownConfig = m_Config.Config
    End Sub

    Private Shared Sub ShowPart(ByVal thisBox As ComboBox, ByVal value As String)
        ' Every canonical word BoatConfiguration produces is in the lists; anything else is added.
        If Not thisBox.Items.Contains(value) Then thisBox.Items.Add(value)
        thisBox.SelectedItem = value
    End Sub

#End Region

#Region "Event handlers"

    Private Sub m_Config_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles m_Config.Changed
        If String.Compare(m_Config.Config, m_ShownConfig, False) <> 0 Then
            ShowConfig()
            RaiseEvent ConfigChanged(Me, EventArgs.Empty)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Config"))
        End If
    End Sub

    Private Sub cbKeel_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbKeel.SelectedIndexChanged
        If Not m_Showing AndAlso cbKeel.SelectedItem IsNot Nothing Then m_Config.Keel = CStr(cbKeel.SelectedItem)
    End Sub

    Private Sub cbEngine_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbEngine.SelectedIndexChanged
        If Not m_Showing AndAlso cbEngine.SelectedItem IsNot Nothing Then m_Config.Engine = CStr(cbEngine.SelectedItem)
    End Sub

    Private Sub cbRig_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbRig.SelectedIndexChanged
        If Not m_Showing AndAlso cbRig.SelectedItem IsNot Nothing Then m_Config.Rig = CStr(cbRig.SelectedItem)
    End Sub

    Private Sub cbSpinnaker_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSpinnaker.SelectedIndexChanged
        If Not m_Showing AndAlso cbSpinnaker.SelectedItem IsNot Nothing Then m_Config.Spinnaker = CStr(cbSpinnaker.SelectedItem)
    End Sub

    Private Sub nudPersons_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudPersons.ValueChanged
        If Not m_Showing Then m_Config.Persons = CInt(nudPersons.Value)
    End Sub

    Private Sub cbCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCategory.SelectedIndexChanged
        If Not m_Showing AndAlso cbCategory.SelectedItem IsNot Nothing Then m_Config.Category = CStr(cbCategory.SelectedItem)
    End Sub

#End Region

#Region "LiveConfiguration"

    ''' <summary>
    ''' A BoatConfiguration that says when one of its parts is set, which keeps Config_Typed live.
    ''' The parts are read and stored by the base class exactly as before.
    ''' </summary>
    Public Class LiveConfiguration
        Inherits BoatConfiguration

        Friend Event Changed As EventHandler

        Public Shadows Property Config() As String
            Get
                Return MyBase.Config
            End Get
            Set(ByVal value As String)
                MyBase.Config = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Keel() As String
            Get
                Return MyBase.Keel
            End Get
            Set(ByVal value As String)
                MyBase.Keel = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Engine() As String
            Get
                Return MyBase.Engine
            End Get
            Set(ByVal value As String)
                MyBase.Engine = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Rig() As String
            Get
                Return MyBase.Rig
            End Get
            Set(ByVal value As String)
                MyBase.Rig = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Spinnaker() As String
            Get
                Return MyBase.Spinnaker
            End Get
            Set(ByVal value As String)
                MyBase.Spinnaker = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Persons() As Integer
            Get
                Return MyBase.Persons
            End Get
            Set(ByVal value As Integer)
                MyBase.Persons = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Category() As String
            Get
                Return MyBase.Category
            End Get
            Set(ByVal value As String)
                MyBase.Category = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

    End Class

#End Region

End Class
