''' <summary>
''' Holds one boat's entry details. No property validates or converts its value. Config keeps the
''' text as given and is not passed through BoatConfiguration, and BowNumber and Handicap are kept
''' as strings rather than numbers.
''' </summary>
Public Class BoatDetails


    ' declare locals for all the properties
    Private _BowNumber As String
    Private _RacingClass As String
    Private _Club As String
    Private _Config As String
    Private _Phone As String
    Private _Crew As String
    Private _Email As String
    Private _Handicap As String
    Private _HandicapNotes As String
    Private _Helm As String
    Private _Name As String
    Private _Notes As String
    Private _Owner As String
    Private _SailText As String
    Private _SelectionFlags As String
    Private _Type As String


#Region " constructors "


    ''' <summary>
    ''' Creates a new boat details instance from the raw data found in the downloaded file:
    ''' <seealso cref="ExternalDatabaseMaint.cDownloadedDatabase "/>
    ''' </summary>
    ''' <param name="thisSailText"> The field which is used to index the results.</param>
    Sub New(ByVal thisSailText As String)

        ' default values
        BowNumber = "0"
        ' Every text field starts as String.Empty rather than Nothing, so a fresh instance can be
        ' read or concatenated without null checks. Only SailText, the field results are indexed
        ' by, comes from the caller, as passed.
        Club = String.Empty
        Config = String.Empty
        Phone = String.Empty
        Crew = String.Empty
        Email = String.Empty
        ' The handicap default is the text "1.0", not a number. The other constructor uses the
        ' same value.
        Handicap = "1.0"
        HandicapNotes = String.Empty
        Helm = String.Empty
        Name = String.Empty
        Notes = String.Empty
        Owner = String.Empty
        RacingClass = String.Empty
        SailText = thisSailText
        SelectionFlags = String.Empty
        Type = String.Empty

    End Sub

    ''' <summary>
    ''' Creates a new boat details instance from the data in the particular row of the live database.
    ''' Does not populate RacingClass or Handicap.
    ''' </summary>
    ''' <param name="thisBoat">The row of live data which is used to populate this instance.</param>
    ''' <remarks></remarks>
    Sub New(ByVal thisBoat As HRRDB.tblBoatsRow)

        ' default values
        BowNumber = thisBoat.BowNumber
        ' Copied straight from the row with no trimming or defaults, so whatever the row holds is
        ' what callers see.
        Club = thisBoat.Club
        Config = thisBoat.Config
        Phone = thisBoat.Phone
        Crew = thisBoat.Crew
        Email = thisBoat.Email
        ' The row supplies no handicap, racing class or handicap notes, so these get the same
        ' defaults as the sail-text constructor.
        Handicap = "1.0"
        HandicapNotes = String.Empty
        RacingClass = String.Empty
        Helm = thisBoat.Helm
        Name = thisBoat.Name
        Notes = thisBoat.Notes
        Owner = thisBoat.Owner
        SailText = thisBoat.SailText
        SelectionFlags = thisBoat.SelectionFlags
        Type = thisBoat.Type

    End Sub


#End Region


#Region " public properties "


    ''' <summary>Gets or sets the BowNumber</summary>
    Public Property BowNumber() As String
        Get
            Return _BowNumber
        End Get
        Set(ByVal value As String)
            _BowNumber = value
        End Set
    End Property

    ''' <summary>Gets or sets the RacingClass</summary>
    Public Property RacingClass() As String
        Get
            Return _RacingClass
        End Get
        Set(ByVal value As String)
            _RacingClass = value
        End Set
    End Property

    ''' <summary>Gets or sets the Club</summary>
    Public Property Club() As String
        Get
            Return _Club
        End Get
        Set(ByVal value As String)
            _Club = value
        End Set
    End Property

    ''' <summary>Gets or sets the Config</summary>
    Public Property Config() As String
        Get
            Return _Config
        End Get
        Set(ByVal value As String)
            _Config = value
        End Set
    End Property

    ''' <summary>Gets or sets the Phone</summary>
    Public Property Phone() As String
        Get
            Return _Phone
        End Get
        Set(ByVal value As String)
            _Phone = value
        End Set
    End Property

    ''' <summary>Gets or sets the Crew</summary>
    Public Property Crew() As String
        Get
            Return _Crew
        End Get
        Set(ByVal value As String)
            _Crew = value
        End Set
    End Property

    ''' <summary>Gets or sets the Email</summary>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    ''' <summary>Gets or sets the Handicap</summary>
    Public Property Handicap() As String
        Get
            Return _Handicap
        End Get
        Set(ByVal value As String)
            _Handicap = value
        End Set
    End Property

    ''' <summary>Gets or sets the HandicapNotes</summary>
    Public Property HandicapNotes() As String
        Get
            Return _HandicapNotes
        End Get
        Set(ByVal value As String)
            _HandicapNotes = value
        End Set
    End Property

    ''' <summary>Gets or sets the Helm</summary>
    Public Property Helm() As String
        Get
            Return _Helm
        End Get
        Set(ByVal value As String)
            _Helm = value
        End Set
    End Property

    ''' <summary>Gets or sets the Name</summary>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>Gets or sets the Notes</summary>
    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

    ''' <summary>Gets or sets the Owner</summary>
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            _Owner = value
        End Set
    End Property

    ''' <summary>Gets or sets the SailText</summary>
    Public Property SailText() As String
        Get
            Return _SailText
        End Get
        Set(ByVal value As String)
            _SailText = value
        End Set
    End Property

    ''' <summary>Gets or sets the SelectionFlags</summary>
    Public Property SelectionFlags() As String
        Get
            Return _SelectionFlags
        End Get
        Set(ByVal value As String)
            _SelectionFlags = value
        End Set
    End Property

    ''' <summary>Gets or sets the Type</summary>
    Public Property [Type]() As String
        Get
            ' The brackets are needed because Type is a Visual Basic keyword.
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property


#End Region


End Class
