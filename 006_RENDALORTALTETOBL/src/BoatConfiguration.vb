''' <summary>
'''    Parses the Standard_Config field.  This class is just a string representation of the 
'''    line class and acts as a basic string parser:
'''
'''    Config is composed of a number of substrings delimited by a forward slash:
'''    SubStrings are: 
'''                       1      Keel               
'''                       2      Engine
'''                       3      Rig
'''                       4      Spinnaker
'''                       5      Persons (assumed to be a numeric value)
'''                       6      Category
''' </summary>
''' <remarks></remarks>
Public Class BoatConfiguration

   ''' <summary>
   ''' Always six slash-separated canonical fields once a constructor has run, because every write
   ''' goes through MakeCompositeConfigString or is DefaultConfig. The other members split this
   ''' string on "/" and expect exactly six parts.
   ''' </summary>
   Private m_Config As String


#Region " Constructors "


   ''' <param name="ThisConfig">Initial value of config string</param>
   Public Sub New(ByVal ThisConfig As String)
      Me.Config = ThisConfig
   End Sub

   ' --------------------------------------------------------------------
   ''' <param name="ThisKeel">Initial major sect of configuration.</param>
   ''' <param name="ThisEngine">Initial minor sect of configuration.</param>
   ''' <param name="ThisRig">Initial major sect of configuration.</param>
   ''' <param name="ThisSpinnaker">Initial major sect of configuration.</param>
   ''' <param name="ThesePersons">Initial number of persons.</param>
   ''' <param name="ThisCategory">Obsolete Config substring.</param>
   Public Sub New(ByVal ThisKeel As String, ByVal ThisEngine As String, ByVal ThisRig As String, _
                  ByVal ThisSpinnaker As String, ByVal ThesePersons As Integer, ByVal ThisCategory As String)

      ' The string arguments must not be Nothing. The Get functions read Length directly, before
      ' MakeCompositeConfigString can turn a missing value into Unknown.
      Dim sParts() As String = New String(5) {}


      ' Rationalise input args
      sParts(0) = GetKeel(ThisKeel)
      sParts(1) = GetEngine(ThisEngine)
      sParts(2) = GetRig(ThisRig)
      sParts(3) = GetSpinnaker(ThisSpinnaker)
      ' Persons goes through text so it is rebuilt the same way as a parsed string. A negative
      ' count such as -2 is kept as "-2".
      sParts(4) = GetPersons(ThesePersons.ToString)
      sParts(5) = GetCategory(ThisCategory)

      ' Each part is canonicalised again here, and the six-field layout is filled in.
      Me.Config = MakeCompositeConfigString(sParts)

   End Sub


   ' --------------------------------------------------------------------
   ''' <remarks> Creates an instance of the the class with an unknown configuration.</remarks>
   Public Sub New()
      ' DefaultConfig still passes through the Config setter and is rebuilt field by field like
      ' any other input.
      Me.Config = DefaultConfig
   End Sub

#End Region


#Region " Private Methods "


   ''' <summary> Return the specified substring.</summary>
   ''' <param name="iPtn">The index ( 0 to 5 ).</param>
   ''' <returns>The specified subsection of the configuration.</returns>
   Private Function GetSubString(ByVal iPtn As Integer) As String

      Dim sResult As String

      '  ------------------------------------------
      ' Check the configuration has the following structure
      ' 1) Fibreglass/Fin/Sloop/Conventional/6/Cruiser
      '  or:
      ' 2) Fibreglass/Fin/Sloop/Conventional/6

      If iPtn < 0 OrElse iPtn > 5 Then
         ' Indexes are zero-based in the order keel, engine, rig, spinnaker, persons, category.
         ' Category is 5 here, although the class summary numbers it 6.
         Throw New IndexOutOfRangeException("Index error in Standard Configuration.")
      End If


      ' Break the source standard configuration string into substrings
      ' and check its validity
      ' Get the individual parts of the string seperated by '/' chars:
      Dim ss() As String = Config.Split("/"c)

      ' Check that the composite string is made up of 6
      If ss.Length = NumberOfSubstrings Then
         ' -----------------------------------------
         ' get the individual parts of the string
         If String.Compare(ss(iPtn), String.Empty, False) = 0 Then
            ' check the state of the array content - there's a bug which some
            ' for the moment has caused one or more field(s) to be empty.
            ' Fix this here and rewrite the string:
            If iPtn = 4 Then
               ' if the number of persons is empty, make it 0
               ss(iPtn) = "0"
            Else
               ss(iPtn) = BoatConfiguration.sUnknown   '"Unknown"
            End If
         End If
         sResult = ss(iPtn)
      Else
         ' Any count other than six raises, including five fields. The Config setter pads five
         ' fields to six, so strings stored by this class pass.
         Throw New RendalorException("Error in Standard Configuration.")
      End If


      Return sResult

   End Function

   ' --------------------------------------------------------------------
   Private Shared Function MakeCompositeConfigString(ByVal s() As String) As String

      ' Rebuilds six canonical fields from s, and s must not be Nothing because s.Length is read
      ' first. With fewer than five parts, the first five fields are Unknown (persons 0) whatever
      ' was passed. With exactly five, category is Unknown. Any parts past the sixth are dropped.
      Dim sb As New Text.StringBuilder()

      ' Clean the input array onto temporary locals. If we receive a string with a 
      ' delimiter as the value then just make it "Unknown":
      Dim t(5) As String

      ' If we receive a null array then we return all Unknowns:
      If s.Length >= 5 Then
         ' "-" is the placeholder SetSubString writes for a cleared field, and mapping it to
         ' Unknown here completes the clear. For persons, Unknown then fails to parse and becomes
         ' 0.
         t(0) = If(String.IsNullOrEmpty(s(0)) OrElse String.Compare(s(0), "-", False) = 0, BoatConfiguration.sUnknown, Trim(s(0)))
         t(1) = If(String.IsNullOrEmpty(s(1)) OrElse String.Compare(s(1), "-", False) = 0, BoatConfiguration.sUnknown, Trim(s(1)))
         t(2) = If(String.IsNullOrEmpty(s(2)) OrElse String.Compare(s(2), "-", False) = 0, BoatConfiguration.sUnknown, Trim(s(2)))
         t(3) = If(String.IsNullOrEmpty(s(3)) OrElse String.Compare(s(3), "-", False) = 0, BoatConfiguration.sUnknown, Trim(s(3)))
         t(4) = If(String.IsNullOrEmpty(s(4)) OrElse String.Compare(s(4), "-", False) = 0, BoatConfiguration.sUnknown, Trim(s(4)))
      Else
         t(0) = BoatConfiguration.sUnknown
         t(1) = BoatConfiguration.sUnknown
         t(2) = BoatConfiguration.sUnknown
         t(3) = BoatConfiguration.sUnknown
         t(4) = BoatConfiguration.sUnknown
      End If
      If s.Length >= 6 Then
         t(5) = If(String.IsNullOrEmpty(s(5)) OrElse String.Compare(s(5), "-", False) = 0, BoatConfiguration.sUnknown, Trim(s(5)))
      Else
         ' five terms is allowed
         t(5) = BoatConfiguration.sUnknown
      End If

      ' =======================================================
      ' 0=Keel:
      sb.Append(GetKeel(t(0)))
      sb.Append("/")

      ' =======================================================
      ' 1=Engine:
      sb.Append(GetEngine(t(1)))
      sb.Append("/")

      ' =======================================================
      ' 2=Rig:
      sb.Append(GetRig(t(2)))
      sb.Append("/")

      ' =======================================================
      ' 3=Spinnaker:
      sb.Append(GetSpinnaker(t(3)))
      sb.Append("/")

      ' =======================================================
      ' 4=Persons:
      sb.Append(GetPersons(t(4)))
      sb.Append("/")

      ' =======================================================
      ' 5=Category:
      sb.Append(GetCategory(t(5)))

      ' The result never has an empty field, since every Get function returns a fixed word or a
      ' number.
      Return sb.ToString()

   End Function

   ' --------------------------------------------------------------------
   ''' <remarks> This corrects the various forms of the category string into the 
   ''' canonical ones so that the config is consistent ready for upload.</remarks>
   Private Shared Function GetCategory(ByVal sIn As String) As String

      ' Return the majority category only (Dinghy/Keel boat/Multi)
      Dim sResult As String = BoatConfiguration.sUnknown

      ' Only the first letter decides, case-insensitively, except for C. A lone "C" or anything
      ' starting "Cr" gives Cruiser. Any other C-word, e.g. "Centreboard", gives Dinghy.
      If sIn.Length >= 1 Then
         ' Check the format of the Category field. 
         ' This is in the form D or Dinghy, K or Keelboat, M or Multi, etc:
         Select Case sIn.ToUpper.Substring( _
                           0, 1)
            Case "D"
               sResult = "Dinghy"
            Case "M"
               sResult = "Multi"
            Case "K"
               sResult = "Keelboat"
            Case "C"
               ' Check the first couple of letters to catch the cruiser class:
               If sIn.Length >= 2 Then
                  If String.Compare(sIn.Substring(0, 2), "Cr", True) = 0 Then
                     sResult = "Cruiser"
                  Else
                     sResult = "Dinghy"
                  End If
               Else
                  sResult = "Cruiser"
               End If
            Case Else
               sResult = BoatConfiguration.sUnknown
         End Select
      Else
         sResult = BoatConfiguration.sUnknown
      End If

      Return sResult

   End Function

   ' --------------------------------------------------------------------
   ''' <param name="sIn">The engine config string</param>
   ''' <returns>The canonical version from a set of possible input strings.</returns>
   ''' <remarks> This corrects the various forms of the Engine string into the 
   ''' canonical ones so that the config is consistent ready for upload.</remarks>
   Private Shared Function GetEngine(ByVal sIn As String) As String

      ' Return the majority category only (Dinghy/Keel boat/Multi)
      Dim sResult As String = BoatConfiguration.sUnknown

      ' Check the format:  This is in the form - None, IBF, OB etc:
      Dim s As String = Trim(sIn.ToUpper)

      ' An N or O prefix is enough, so "Nil" gives None and "Outboard" gives OB. The inboard codes
      ' must match whole after trimming, so "IB" or "IBF folding" give Unknown, as does blank
      ' input.
      If s.Length >= 1 Then
         If s.StartsWith("N") Then
            sResult = "None"
         ElseIf s.StartsWith("O") Then
            sResult = "OB"
         ElseIf String.Compare(s, "IBF", True) = 0 Then
            sResult = "IBF"
         ElseIf String.Compare(s, "IB2", True) = 0 Then
            sResult = "IB2"
         ElseIf String.Compare(s, "IB3", True) = 0 Then
            sResult = "IB3"
         Else
            sResult = BoatConfiguration.sUnknown
         End If
      End If

      Return sResult

   End Function

   ' --------------------------------------------------------------------
   ''' <param name="sIn">The keel string (may contain more than just type).</param>
   ''' <returns>The canonical version from a set of possible input strings.</returns>
   ''' <remarks> This corrects the various forms of the keel string into the 
   ''' canonical ones so that the config is consistent ready for upload.</remarks>
   Private Shared Function GetKeel(ByVal sIn As String) As String

      ' Return the compressed version which was earlier made canonical:
      Dim sResult As String = BoatConfiguration.sUnknown

      ' NB only parse the first 2 characters as the keel string MAY
      ' include coment from last year - part of the creation of the 
      ' standard config string at the last party:
      If sIn.Length >= 2 Then
         Select Case sIn.Substring(0, 2).ToUpper
            ' "CB", "2K" and "3K" are the short forms ToShortString writes, so a short string
            ' reads back to the same keel.
            Case "CE", "CB"
               sResult = "Centreboard"
            Case "DR"
               sResult = "Drop"
            Case "FI"
               sResult = "Fin"
            Case "2K", "TW"
               sResult = "Twin"
            Case "3K", "TR"
               sResult = "Triple"
            Case "NO"
               sResult = "None"
            Case Else
               sResult = BoatConfiguration.sUnknown
         End Select
      Else
         ' A single character, e.g. "F", is not enough to choose a keel.
         sResult = BoatConfiguration.sUnknown
      End If

      Return sResult

   End Function

   ' --------------------------------------------------------------------
   ''' <param name="sIn">Parse the input string and attempt to decode 
   ''' a valid configuration state.</param>
   ''' <returns>The canonical version from a set of possible input strings.</returns>
   ''' <remarks>No longer represents a canonical version. This simply returns an 
   ''' integer as a string. This may be more convenient in having a consistent type
   ''' internet, but we don't insist on validating the input value given the lack of
   ''' hints in the values supplied from the TALTETO site. In the past, the Persons
   ''' field was taken from a select list and is always available as an integer.</remarks>
   Private Shared Function GetPersons(ByVal sIn As String) As String

      ' TryParse leaves 0 on any failure, so "Unknown", "", "six" and out-of-range text such as
      ' "3000000000" all give "0". Surrounding blanks and a leading sign are accepted, so "-2"
      ' stays "-2".
      Dim iPersons As Integer = 0

      ' Check the format: This is in the form 8
      Integer.TryParse(sIn, iPersons)

      Return iPersons.ToString

   End Function

   ' --------------------------------------------------------------------
   ''' <param name="sIn">The Rig config string</param>
   ''' <returns>The canonical version from a set of possible input strings.</returns>
   ''' <remarks> This corrects the various forms of the Rig string into the 
   ''' canonical ones so that the config is consistent ready for upload.</remarks>
   Private Shared Function GetRig(ByVal sIn As String) As String


      ' Return the leading value only:
      Dim sResult As String = BoatConfiguration.sUnknown

      ' Only two letters decide, so "Ketch" and "Yawl" both fold into More, and "Sl" from
      ' ToShortString reads back as Sloop.
      If sIn.Length >= 2 Then
         ' Check the format: This is in the form - Unknown, Sloop or More
         Select Case sIn.ToUpper.Substring(0, 2)
            Case "UN"
               sResult = "Una"
            Case "SL"
               sResult = "Sloop"
            Case "MO", "YA", "KE"
               sResult = "More"
            Case Else
               sResult = BoatConfiguration.sUnknown
         End Select
      Else
         sResult = BoatConfiguration.sUnknown
      End If

      Return sResult

   End Function

   ' --------------------------------------------------------------------
   ''' <param name="sIn">The Rig config string</param>
   ''' <returns>The canonical version from a set of possible input strings.</returns>
   ''' <remarks> This corrects the various forms of the spinnaker string into the 
   ''' canonical ones so that the config is consistent ready for upload.</remarks>
   Private Shared Function GetSpinnaker(ByVal sIn As String) As String

      ' Return the leading value only:
      Dim sResult As String = BoatConfiguration.sUnknown

      ' Only the first character decides, so "Conv" and "Asym" from ToShortString read back as
      ' Conventional and Asymmetric, and "0" as None.
      If sIn.Length >= 1 Then
         ' Check the format: This is in the form - None or N, 0, Asymmetric or A, Conventional or C or Either or E
         Select Case sIn.ToUpper.Substring(0, 1)
            Case "N", "0"
               sResult = "None"
            Case "A"
               sResult = "Asymmetric"
            Case "C"
               sResult = "Conventional"
            Case "E"
               sResult = "Either"
            Case Else
               sResult = BoatConfiguration.sUnknown
         End Select
      Else
         sResult = BoatConfiguration.sUnknown
      End If

      Return sResult

   End Function

   ' --------------------------------------------------------------------
   ''' <remarks> Enforces validation of 6 parts to this string.</remarks>
   Private Sub SetSubString(ByVal iptn As Integer, ByRef value As String)

      ' Check that the from input string makes sense - check the state of the field -
      ' there's a bug which some for the moment has caused one or more field(s) to 
      ' be empty.
      ' if the number of persons is empty (field 5), make it 0 (same idea for other fields).
      If String.Compare(value, String.Empty, False) = 0 Then
         ' Provide a default. Unknown may be too aggressive a purge - notably if the 
         ' subfields are not properly filled in.
         value = "-"
      End If


      ' Break the source standard configuration string into substrings
      ' and check its validity
      ' Get the individual parts of the string seperated by '/' chars:
      Dim ss() As String = m_Config.Split("/"c)

      ' Check that the composite string is made up of 6
      If ss.Length = NumberOfSubstrings Then
         ' iptn is not range-checked here; the property callers pass only 0 to 5. If m_Config does
         ' not split into six parts, the value is dropped silently. The whole string is rebuilt,
         ' and the canonical keel, engine, spinnaker, persons and category values map back to
         ' themselves, so those fields survive unchanged. An empty value ends up as Unknown, or 0
         ' for persons. value is ByRef, but every caller passes an expression, so the "-"
         ' substitution never reaches a caller's variable.
         ss(iptn) = value

         ' Remake the composite string with the updated substring:
         m_Config = MakeCompositeConfigString(ss)
      End If

   End Sub

#End Region


#Region " Shared Methods and Constants "


   Private Const NumberOfSubstrings As Integer = 6

   ''' <summary>
   ''' The Get functions return this text for anything they do not recognise, and ToShortString
   ''' matches it to print "-".
   ''' </summary>
   Private Const sUnknown As String = "Unknown"

   ' Set the default constant to be "Unknown/Unknown/Unknown/Unknown/0/Unknown"
   Private ReadOnly DefaultConfig As String = String.Format("{0}/{0}/{0}/{0}/0/{0}", sUnknown)

#End Region


#Region " Public Properties "

    ''' <summary>
    ''' This is the obsolete field which appears as a prefix to the short
    ''' sailtext. It is equivalent to a category string in that it is the
    ''' higher level category.  The value is still used to display the
    ''' entire certificate which is provided by the RYA PY system.
    ''' </summary>
    Public Property Category() As String
      Get
         ' Always Dinghy, Multi, Keelboat, Cruiser or Unknown, since GetCategory produced the
         ' stored field.
         Return GetSubString( _
                           5)
      End Get
      Set(ByVal value As String)
         ' The value is canonicalised on the way in, so Category = "k" stores "Keelboat".
         SetSubString( _
                     5, Trim(value))
      End Set
   End Property


    Public ReadOnly Property Category_Typed() As RENDALORBase.BoatTypeCategory
        Get
            ' Substring(0, 1) is safe because the field is never empty. The match is
            ' case-sensitive, but the canonical words all start with a capital, and Unknown falls
            ' to Case Else.
            Select Case Category().Substring( _
                               0, _
                               1)
                Case "C"
                    Return RENDALORBase.BoatTypeCategory.Cruiser
                Case "D"
                    Return RENDALORBase.BoatTypeCategory.Dinghy
                Case "K"
                    Return RENDALORBase.BoatTypeCategory.Keelboat
                Case "M"
                    Return RENDALORBase.BoatTypeCategory.Multihull
                Case Else
                    Return RENDALORBase.BoatTypeCategory.Unknown
            End Select
        End Get
    End Property


   Public ReadOnly Property Category_RYAPY() As String

      Get

         ' The whole upper-cased word is compared, so Unknown exports as U.
         Select Case Category.ToUpper
            Case "DINGHY", "CENTREBOARD"
               Return "D"
            Case "KEELBOAT", "KEEL"
               Return "K"
            Case "MULTI", "CATAMARAN"
               Return "M"
            Case "CRUISER"
               Return "C"
            Case Else
               Return "U"
         End Select

      End Get

   End Property


   ''' <summary>Gets or sets the whole standard configuration string.</summary>
   Public Property Config() As String
      Get
         If Not String.IsNullOrEmpty( _
                        m_Config) Then
            Return m_Config
         Else
            Return DefaultConfig
         End If
      End Get
      Set(ByVal Value As String)
         If String.IsNullOrEmpty( _
                              Value) Then
            m_Config = DefaultConfig
         Else
            ' " fin keel /outboard/sloop/c/ 4" has five fields and is stored as
            ' "Fin/OB/Sloop/Conventional/4/Unknown".
            Dim ss() As String = Value.Split("/"c)
            m_Config = MakeCompositeConfigString(ss)
         End If
      End Set
   End Property


    ''' <summary>
    ''' Pipe-separated, in the order persons, rig, spinnaker, keel, engine, with no category.
    ''' "Fin/IBF/Sloop/Conventional/6/Cruiser" exports as "6|S|C|F|IBF". Each property read splits
    ''' m_Config again.
    ''' </summary>
    Public ReadOnly Property ConfigRYAPY() As String
        Get
            ' This is the RYAPY format:

            Dim sbRYAPY As New Text.StringBuilder

            ' Persons/Rig/Spinnaker/"CB"/"IBF":
            sbRYAPY.Append(Persons.ToString)
            sbRYAPY.Append("|")
            sbRYAPY.Append(Rig_RYAPY)
            sbRYAPY.Append("|")
            sbRYAPY.Append(Spinnaker_RYAPY)
            sbRYAPY.Append("|")
            sbRYAPY.Append(Keel_RYAPY)
            sbRYAPY.Append("|")
            sbRYAPY.Append(Engine_RYAPY)

            Return sbRYAPY.ToString
        End Get
    End Property


   ''' <summary>Gets or sets the engine sect of the configuration.</summary>
   Public Property Engine() As String
      Get
         Return GetSubString( _
                           1)
      End Get
      Set(ByVal value As String)
         SetSubString( _
                     1, Trim(value))
      End Set
   End Property

   ''' <remarks> Converts the long form keels as appropriate for the RYAPY export.</remarks>
   Public ReadOnly Property Engine_RYAPY() As String

      Get

         Select Case Engine.ToUpper
               ' Current (legacy) values are:
               '  IBF - inboard folding
               '  IB2 - inboard 2 - may be additional type.
               '  IB3 - inboard 3 - obsolete
               '   OB - outboard
               '  U(nknown)
               ' and neutered string - empty

            Case "IBF"
               Return "IBF"
            Case "IB2"
               Return "IB2"
            Case "IB3"
               Return "IB3"
            Case "OB"
               Return "OB"
            Case "0", "NONE"
               Return "0"
            Case Else
               Return "U"
         End Select

      End Get

   End Property


   ''' <summary>Gets or sets the Major Category of Keel</summary>
   Public Property Keel() As String
      Get
         Return GetSubString( _
                           0)
      End Get
      Set(ByVal value As String)
         SetSubString( _
                     0, Trim(value))
      End Set
   End Property

   ''' <remarks> Converts the long form keels as appropriate for the RYAPY export.</remarks>
   Public ReadOnly Property Keel_RYAPY() As String

      Get

         ' Substring(0, 2) relies on every canonical keel word being at least three letters. Twin
         ' and Triple become 2K and 3K here, the reverse of GetKeel, and Unknown gives U.
         Select Case Keel.ToUpper.Substring(0, 2)
               ' Current (legacy) values are not simply related to 2KTW or 3KTR - now:
            Case "FI"
               Return "F"
            Case "DR"
               Return "D"
            Case "CB", "CE"
               Return "CB"
            Case "TW"
               Return "2K"
            Case "TR"
               Return "3K"
            Case "NO"
               Return "0"
            Case Else
               Return "U"
         End Select

      End Get

   End Property


   ''' <summary>Gets or sets the number of persons (always numeric).</summary>
   Public Property Persons() As Integer
      Get
         Dim iPersons As Integer = 0
         ' A field that does not parse reads as 0.
         Integer.TryParse(GetSubString(4), iPersons)
         Return iPersons
      End Get
      Set(ByVal value As Integer)
         ' Negative values are stored as given.
         SetSubString(4, value.ToString)
      End Set
   End Property

   ''' <summary>Gets or sets the Rig</summary>
   Public Property Rig() As String
      Get
         Return GetSubString( _
                           2)
      End Get
      Set(ByVal value As String)
         SetSubString( _
                     2, Trim(value))
      End Set
   End Property

   ''' <remarks> no need to change this.</remarks>
   Public ReadOnly Property Rig_RYAPY() As String

      Get

         ' Substring(0, 1) is safe since the rig field is never empty. Una and Unknown both start
         ' with U and export as U.
         Select Case Rig.ToUpper.Substring(0, 1)
               ' Current (legacy) values are:
               ' S(loop) - Other possible values (not yet encountered) may be Multiple, H(Junkish)
               ' K(etch) - Other possible values (not yet encountered) may be Y(awl)
               ' U(nknown)

            Case "S"
               Return "S"
            Case "U"
               Return "U"
            Case "K", "Y"
               Return "K"
            Case Else    ' M being the only one unknown.
               Return "S"
         End Select

      End Get

   End Property

   ''' <summary>Gets or sets the Spinnaker</summary>
   Public Property Spinnaker() As String
      Get
         Return GetSubString( _
                           3)
      End Get
      Set(ByVal value As String)
         SetSubString( _
                     3, Trim(value))
      End Set
   End Property


    Public ReadOnly Property Spinnaker_RYAPY() As String
        Get
            ' Unknown falls to Case Else and exports as CA, the same code as Either.
            Select Case Spinnaker.ToUpper.Substring(0, 1)
                   ' Current (legacy) values are:
                   ' C(onventional) - This is now canonical.
                   '  A(symmetric)
                   '  B(oth)
                   '  N(one)
                   '  0(Zero) This is legacy 
                Case "C"
                    Return "C"
                Case "A"
                    Return "A"
                Case "E"
                    Return "CA"
                Case "0", "-", "N"
                    Return "0"
                Case Else
                    Return "CA"
            End Select
        End Get
    End Property


   ''' <returns>The full configuration string.</returns>
   Public Overrides Function ToString() As String

      Return Config

   End Function

   ''' <summary>Returns the short string of the boat configuration,
   ''' which can be placed in the sailtext or displayed in a datagrid.</summary>
   Public Function ToShortString() As String

      ' "Fin/IBF/Sloop/Conventional/6/Cruiser" gives "Fin/IBF/Sl/Conv/6/Cr". Unknown fields print
      ' "-", which Config reads back as Unknown. Matches are case-sensitive against the canonical
      ' words, so Multi and Drop print unshortened. Every property read below splits m_Config
      ' again.
      Dim sSubField As New Text.StringBuilder()

      ' Keel 
      Select Case Keel
         Case "Centreboard"
            sSubField.Append("CB")
         Case "Twin"
            sSubField.Append("2K")
         Case "Triple"
            sSubField.Append("3K")
         Case BoatConfiguration.sUnknown
            sSubField.Append("-")
         Case Else
            sSubField.Append(Keel)
      End Select
      sSubField.Append("/")
      ' Engine
      Select Case Engine
         ' Engine
         Case BoatConfiguration.sUnknown
            sSubField.Append("-")
         Case "None"
            sSubField.Append("0")
         Case Else
            sSubField.Append(Engine)
      End Select
      sSubField.Append("/")

      ' rig
      Select Case Rig
         ' keep the rig brief:
         Case BoatConfiguration.sUnknown
            sSubField.Append("-")
         Case "Sloop"
            sSubField.Append("Sl")
         Case Else
            sSubField.Append(Rig)
      End Select
      sSubField.Append("/")

      ' spin:
      Select Case Spinnaker
         ' keep the spinnaker brief:
         Case BoatConfiguration.sUnknown
            sSubField.Append("-")
         Case "None"
            sSubField.Append("0")
         Case "Conventional"
            sSubField.Append("Conv")
         Case "Asymmetric"
            sSubField.Append("Asym")
         Case Else
            sSubField.Append(Spinnaker)
      End Select
      sSubField.Append("/")

      ' persons
      sSubField.Append(Persons.ToString)
      sSubField.Append("/")

      ' category
      Select Case Category
         Case BoatConfiguration.sUnknown
            sSubField.Append("-")
         Case "Keelboat"
            sSubField.Append("KB")
         Case "Dinghy"
            sSubField.Append("Dng")
         Case "Cruiser"
            sSubField.Append("Cr")
         Case Else
            sSubField.Append(Category)
      End Select

      Return sSubField.ToString

   End Function

#End Region


End Class
