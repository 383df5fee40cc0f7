''' <summary>
''' Holds the shared constants and enumerations for handicap scoring, and static helpers that every
''' other part can call without an instance. The main work is moving between each handicap system's
''' displayed rating and one internal time-correction factor (TCF). DisplayHcapString turns a TCF
''' into a rating, ParseHcapString turns a rating into a TCF, and RoundHandicapTCF snaps a TCF to
''' the nearest value the system can display. HcapDecimalPlaces sets the precision for all three,
''' and all three hold the result inside MinTCF..MaxTCF. The remaining helpers pack a result status
''' and a supplement into one Int64, pull numbers out of free text, compute simple statistics, find
''' the boat-types file in the registry, and collect the distinct series and classes behind a list
''' of races.
''' </summary>
Public Class RENDALORBase

    ''' <summary>
    ''' Every TCF produced or shown by the conversion functions below is clamped to this range, 0.4
    ''' to 3, so a wild input never leaves it.
    ''' </summary>
    Public Const MinTCF As Double = 0.4
    Public Const MaxTCF As Double = 3
    Public Const commonBaseRaceLength As Double = 6000 'in metres, for TCF and PHRF adjustment

#Region " NHC Regatta dampers "

    Public Const NHC_Regatta_Roof As Double = 1.1
    Public Const NHC_Regatta_Floor As Double = 0.95

    Public Const NHC_Regatta_DampingUp1stRace As Double = 0.6
    Public Const NHC_Regatta_DampingDown1stRace As Double = 0.6
    Public Const NHC_Regatta_DampingUp2ndAndSubsequentRaces As Double = 0.6
    Public Const NHC_Regatta_DampingDown2ndAndSubsequentRaces As Double = 0.5
    Public Const NHC_Regatta_DNCLimit As Integer = 3

    ''' <summary> If a boat is slower than last race by a factor of this, then apply a penalty. </summary>
    Public Const NHC_Regatta_StingUpFactor As Double = 1.1
    ''' <summary> The speed penalty value not to exceed. </summary>
    Public Const NHC_Regatta_StingUpPenalty As Double = 0.75
    ''' <summary> The percentage penalty applied if any segment of sailing is less than the stng parameter. </summary>
    Public Const NHC_Regatta_StingDown As Double = 0.5
    ''' <summary> Sting is only applied if there are more than this number of previous races from which have established best speed. </summary>
    Public Const NHC_Regatta_StingRaceCount As Integer = 3

#End Region


#Region "Dampers"

    Public Const NHC_Club_DampingUp As Double = 0.3
    Public Const NHC_Club_DampingDown As Double = 0.15
    ''' <summary>
    ''' Besides being a clamp limit, 1000 is the numerator that converts between a TCF and the
    ''' RYA_PY and DH ratings in the display, parse and rounding functions.
    ''' </summary>
    Public Const NHC_Club_ClampingRoof As Double = 1000D
    Public Const NHC_Club_ClampingFloor As Double = 0D


    Public Const NHC_2014_DampingDown As Double = 0.15D
    Public Const NHC_2014_DampingDownEx As Double = 0.075
    Public Const NHC_2014_DateOfChange As System.DateTime = #1/1/2014#

    Public Const NHC_2014_DampingUp As Double = 0.3
    Public Const NHC_2014_DampingUpEx As Double = 0.15
    Public Const NHC_2014_ExtremeThresholdDown As Double = 1.0D
    Public Const NHC_2014_ExtremeThresholdUp As Double = 1.5D
    Public Const NHC_2014_MinFinishersRequired As Integer = 3

    Public Const NHC_2015_DateOfChange As System.DateTime = #1/1/2015#
    Public Const NHC_2015_DampingDown As Double = 0.3D
    Public Const NHC_2015_DampingUp As Double = 0.3D
    Public Const NHC_2015_ExtremeThresholdDown As Double = 1.0D
    Public Const NHC_2015_ExtremeThresholdUp As Double = 1.0D
    Public Const NHC_2015_MinFinishersRequired As Integer = 3

#End Region

#Region "ECHO"
    Public Const ECHO_MinFinishersRequired As Integer = 3
    Public Const ECHO_DefaultBlend As Double = 0.25
#End Region
#Region "Davenport Hughes"
    Public Const DH_TAS As Integer = 1200  'One twentieth of a degree

#End Region

#Region "PHRF"

    ''' <summary>
    ''' The constant to be added to or be divided by when translating 
    ''' between PHRF and TCF. 
    ''' </summary>
    ''' <remarks>
    ''' Handicap = PHRF_FactorA / (PHRF + PHRF_FactorB) 
    ''' </remarks>
    Const PHRF_FactorA As Double = 650 '400 for metric, 650 for nautical miles
    Const PHRF_FactorB As Double = 550 '250 for metric, 550 for nautical miles

#End Region

    Public Enum ScoringSystem
        LP = 0
        BP = 1
        P75 = 2
        RORC = 3
    End Enum

    Public Enum TypedHcapStatus
        None
        Standard
        StandardPlusLocal
        Local
    End Enum

    Public Enum HcapTypes
        Level = 0
        RYA_PY = 1
        IRC = 2
        SmallCat = 3
        CYCA = 4
        ECHO = 5
        SBR = 6
        TCF = 7 'Historical relic
        IHS = 8
        ASY = 9
        NHC_Reg = 10
        NHC = 11
        DH = 12
        ORC = 13
        PHRF = 14
    End Enum

    Public Enum RaceStatus
        Abandoned = -2
        Cancelled = -1
        NoResultsYet = 0
        Provisional = 1
        Validated = 2
    End Enum

    ''' <summary>
    ''' The relative amount of wind.
    ''' </summary>
    Public Enum HandicapVersion
        'Used to interpret IRC TCFs
        [MediumWind] = 0
        [LowWind] = 1
        [HighWind] = 2
    End Enum

    Public Enum BoatTypeCategory
        [Unknown]
        [Cruiser]
        [Dinghy]
        [Keelboat]
        [Multihull]
        [TrailerYacht]
    End Enum

    ''' <summary>
    ''' Flag values, so a race can carry several switches at once, combined with Or and tested with
    ''' And.
    ''' </summary>
    <Flags()>
    Public Enum RaceSwitches
        None = 0
        InPlay = 1
        NonExcludable = 2
        IsPursuit = 4
    End Enum
    Public Enum BoatsToInclude
        ThisRaceOnly = 0
        AllInSeries = 1
        AllInClass = 2
    End Enum
    ''' <summary>
    ''' Powers of two combined with Or into one stored value. Some members are aliases of the same
    ''' bit and cannot be told apart once stored.
    ''' </summary>
    <Flags()>
    Public Enum SeriesSwitches
        None = 0
        AvLapRacing = 1
        HcapCanVary = 2
        Tandem = 4
        CheckedOut = 8
        IncludeDNCBoats = 16
        IncludeDNCBoatsInSeries = 32
        ShowFullSailText = 64
        ShowSelFlags = 128
        ShowSailNumber = 256
        ShowBoatName = 512
        ShowBoatType = 1024
        ShowClubName = 2048
        ShowCrewName = 4096
        ShowHelmName = 8192
        ShowBowNumber = 16384
        ShowOwnerName = 32768
        MarkProvisional = 65536
        ShowBoatNotes = 131072
        ''' <summary>
        ''' Same value as ShowBoatNotes, so setting either one sets both, and a test for one also
        ''' reports the other.
        ''' </summary>
        ProgressiveHandicaps = ShowBoatNotes 'share the one bit.
        ShowConfig = 262144
        ''' <summary>
        ''' Shares the ShowConfig bit, so turning on one of these also turns on the other.
        ''' </summary>
        UseNHC2014 = ShowConfig 'share the one bit.
        ShowEmail = 524288
        ''' <summary>
        ''' Shares the ShowEmail bit, so the two cannot be switched separately.
        ''' </summary>
        ShowPhone = ShowEmail 'share the one bit
        UseNHC2015 = 1048576 '1 << 20
    End Enum

    Public Enum CRSEmailsToSend
        None = 0
        BoatsInLastRace = 1
        BoatsInSeries = 2
        BoatsInClass = 3
    End Enum

    Public Enum CRSSeriesStatus
        OnServerAndUpToDate = 0
        OnServerButOutOfDate = 1
        NotOnServer = 2
        NotOnLocal = 3
    End Enum

    Public Enum ScoreBase
        Zero = 0
        Finishers = 1
        Competitors = 2
        InClass = 3
        InSeries = 4
    End Enum

    Public Enum Rig
        Unknown = 0
        Una = 1
        Sloop = 2
        M = 3
    End Enum

    Public Enum Spinnaker
        None = 0
        Conventional = 1
        Asymmetric = 2
    End Enum

    Public Enum Engines
        None = 0
        IBF = 1
        IB2 = 2
        IB3 = 3
    End Enum

    Public Enum Keels
        Fin = 0
        Drop = 1
        Twin = 2
        Triple = 3
        CB = 4
        None = 5
    End Enum

    Public Enum SeriesOrder As Integer
        None
        FirstRace
        AlphaClassThenFirstRace
    End Enum

    ''' <summary>
    ''' Codes are grouped by range, as the texts in DisplayResultStatusString show: below 100 are
    ''' penalties on a finisher, 1xx are starts or finishes that did not count, 2xx are
    ''' non-excludable, 3xx are redress and 401 is DNC. The values must stay non-negative, because
    ''' MakeStatus64 stores them as an unsigned 32-bit field.
    ''' </summary>
    Public Enum ResultStatus As Integer
        OK = 0
        ZFP = 2
        SCP = 3
        XPA = 4
        PTP = 5
        PTA = 6
        DPI = 7
        DNS = 102
        OCS = 103
        BFD = 104
        DNF = 105
        RET = 106
        DSQ = 107
        UFD = 108
        DNE = 201
        FNE = 202
        DGM = 203
        RDA = 301
        RDG = 302
        DNC = 401
    End Enum


    ''' <summary>
    ''' Takes the last space-separated word, so "Ann Marie Smith" gives "Smith". Splitting on a
    ''' single space means a trailing space leaves an empty last element, and the result is then "".
    ''' Null or empty input also gives "".
    ''' </summary>
    Public Shared Function GetLastName(ByVal FullName As String) As String
        Dim sLastName As String = String.Empty
        If Not String.IsNullOrEmpty(FullName) Then
            Dim asSplits() As String = FullName.Split(Chr(32))
            If asSplits.Length > 0 Then
                sLastName = Trim(asSplits(asSplits.Length - 1))
            End If
        End If
        Return sLastName
    End Function

    ''' <summary>
    ''' Joins every word except the last with single spaces, so "Ann Marie Smith" gives "Ann Marie".
    ''' A one-word name gives "", which matches GetLastName returning that word.
    ''' </summary>
    Public Shared Function GetFirstNames(ByVal FullName As String) As String
        Dim sFirsts As String = String.Empty
        If Not String.IsNullOrEmpty(FullName) Then
            Dim asSplits() As String = FullName.Split(Chr(32))
            If asSplits.Length > 1 Then
                For iLoop As Integer = 0 To asSplits.Length - 2
                    sFirsts = If(String.Compare(sFirsts, String.Empty, True) <> 0, String.Format("{0} {1}", sFirsts, asSplits(iLoop)), asSplits(iLoop))
                Next
            End If
        End If
        Return sFirsts
    End Function

    ''' <summary>
    ''' Trims first, then cuts to NumberChars, so surrounding spaces do not use up the allowed
    ''' length. Null or empty input gives "".
    ''' </summary>
    Public Shared Function TruncateString(ByVal sIn As String, ByVal NumberChars As Integer) As String
        Dim sOut As String = String.Empty
        If Not String.IsNullOrEmpty(sIn) Then
            sOut = Trim(sIn)
            If sOut.Length > NumberChars Then
                sOut = sOut.Substring(0, NumberChars)
            End If
        End If
        Return sOut
    End Function

    Public Shared Function IsValidEmailAddress(ByVal strIn As String) As Boolean
        If String.IsNullOrEmpty(strIn) Then
            Return False
        End If

        ' Return True if strIn is in valid e-mail format. 
        Return System.Text.RegularExpressions.Regex.IsMatch(strIn, "^(?("")("".+?""@)|(([0-9a-zA-Z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-zA-Z])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,6}))$")
    End Function

    Public Shared Function IsValidTwitterAddress(ByVal strIn As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Square root of GetVariance, so it uses the same population formula. For {2, 4} it gives 1.
    ''' </summary>
    Public Shared Function GetStandardDeviation(ByVal array As Double()) As Double
        Dim ReturnVal As Double
        ReturnVal = Math.Sqrt(GetVariance(array))
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Population variance, dividing by n and not n-1. For {2, 4}: mean 3, squared differences 1 +
    ''' 1 = 2, then 2 / 2 = 1. Fewer than two values gives 0.
    ''' </summary>
    Public Shared Function GetVariance(ByVal array As Double()) As Double
        Dim ReturnVal As Double = 0
        If array.Length > 1 Then
            Dim Mean As Double = GetMean(array)
            Dim SumSquaredDiffs As Double = 0
            For iLoop As Integer = 0 To array.Length - 1
                SumSquaredDiffs += Math.Pow(array(iLoop) - Mean, 2)
            Next
            ReturnVal = SumSquaredDiffs / array.Length
        End If
        Return ReturnVal
    End Function

    ''' <summary>
    ''' An empty array or Nothing gives 0, and one element is returned as is. Otherwise it is the
    ''' arithmetic mean: {2, 4, 9} gives 5.
    ''' </summary>
    Public Shared Function GetMean(ByVal array As Double()) As Double
        Dim ReturnVal As Double
        If (array Is Nothing) OrElse (array.Length <= 0) Then
            ReturnVal = 0
        ElseIf array.Length = 1 Then
            ReturnVal = array(0)
        Else
            Dim Sum As Double = 0
            For iLoop As Integer = 0 To array.Length - 1
                Sum += array(iLoop)
            Next
            ReturnVal = Sum / array.Length
        End If
        Return ReturnVal
    End Function


#Region "Finding overall status of this regatta"

#Region "Amalgamating an Enumeration and an Integer for a result status."
#Region "New long/Status64 format"

    'bits 32-63 Supplement
    Public Shared Function ExtractStatusSupplement(ByVal Status64 As Int64) As Integer
        ' MakeStatus64 puts the supplement in the high 32 bits and stores only non-negative
        ' values, so shifting right by 32 gives it back and it fits in an Integer.
        Return CInt(Status64 >> 32)
    End Function

    'bits 0-31 ResultStatus
    Public Shared Function ExtractStatus_Typed(ByVal Status64 As Int64) As ResultStatus
        ' Modulo 2^32 keeps the low 32 bits, where MakeStatus64 stored the status code. For DNF
        ' with supplement 3, 12884901993 Mod 4294967296 = 105.
        Return CType(Status64 Mod 4294967296L, ResultStatus)
    End Function
    ''' <summary>
    ''' Builds a sort key: the bow number's digits, zero-padded to 8, then a separator, then the
    ''' upper-cased text padded with dots or cut to exactly 8 characters. Ordering by this key
    ''' groups by number first. "12A" gives "00000012.12A.....".
    ''' </summary>
    Public Shared Function GenerateBowNumberSort(ByVal BowNumber As String) As String
        Dim SortedBowNumber As String
        Dim nBowNumber As Integer = ExtractIntegerNumber(BowNumber)
        Dim sBowName As String = Trim(BowNumber).ToUpper
        ' A fixed eight-character text part keeps every key the same length, so comparing keys as
        ' strings matches comparing the parts.
        If sBowName.Length < 8 Then
            sBowName = sBowName.PadRight(8, "."c)
        ElseIf sBowName.Length > 8 Then
            sBowName = sBowName.Substring(0, 8)
        End If
        ' The underscore separator is chosen only when the digits add up to zero and the text
        ' contains a "0". Every other case, including text with no digits at all, uses a dot.
        If (nBowNumber <= 0) AndAlso (BowNumber.Contains("0")) Then '0_CM 
            SortedBowNumber = String.Format("{0:00000000}_{1}", nBowNumber, sBowName)
        Else '0.JJ, DNS01, OND1, 1_Fe
            SortedBowNumber = String.Format("{0:00000000}.{1}", nBowNumber, sBowName)
        End If
        Return SortedBowNumber
    End Function

    ''' <summary>
    ''' Joins all digits found anywhere into one number, so "A1B2" gives 12 and "DNS01" gives 1.
    ''' Text with no digits gives 0.
    ''' </summary>
    Public Shared Function ExtractIntegerNumber(ByVal sIn As String) As Integer
        Dim cArr() As Char = sIn.ToCharArray
        Dim sNum As String = String.Empty
        For Each ch As Char In cArr
            If Char.IsDigit(ch) Then sNum &= CStr(ch)
        Next
        Dim nOut As Integer = 0
        If String.Compare(sNum, String.Empty) <> 0 Then
            ' If the joined digits overflow an Integer, TryParse fails and leaves nOut at 0.
            Integer.TryParse(sNum, nOut)
        End If
        Return nOut
    End Function

    ''' <summary>
    ''' Returns the first signed integer or decimal found in the text, such as "-3.5" from "x-3.5y".
    ''' With no match, Regex.Match returns an empty match, whose text is "".
    ''' </summary>
    Public Shared Function ExtractDigits(ByVal s As String) As String
        Dim r As New System.Text.RegularExpressions.Regex("[+-]?\d+(\.\d+)?")
        Dim m As System.Text.RegularExpressions.Match = r.Match(s)
        If m IsNot Nothing Then
            Return m.ToString
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Same pattern as ExtractDigits, parsed to Decimal. A failed or empty match fails TryParse and
    ''' gives 0.
    ''' </summary>
    Public Shared Function ExtractDecimalNumber(ByVal s As String) As Decimal
        Dim sTest As String = s
        ' The pattern needs a digit before the decimal point, so ".75" becomes "0.75" before
        ' matching, or it would read as 75.
        If s.StartsWith(".") Then
            sTest = "0" & s
        End If
        Dim r As New System.Text.RegularExpressions.Regex("[+-]?\d+(\.\d+)?")
        Dim m As System.Text.RegularExpressions.Match = r.Match(sTest)
        If m Is Nothing Then Return 0D
        Dim OutVal As Decimal = 0D
        Decimal.TryParse(m.ToString, OutVal)
        Return OutVal
    End Function

    ''' <summary>
    ''' True only when every character is a digit, so "-5" and "1.0" are rejected. An empty string
    ''' passes, since no character fails the test.
    ''' </summary>
    Public Shared Function IsPositiveInteger(ByVal sIn As String) As Boolean
        Dim bRVal As Boolean = True
        Dim Arr() As Char = sIn.ToCharArray()
        For Each ch As Char In Arr
            If Not Char.IsDigit(ch) Then bRVal = False
        Next
        Return bRVal
    End Function
    ''' <summary>
    ''' Packs a status and a supplement into one Int64 that ExtractStatus_Typed and
    ''' ExtractStatusSupplement take apart. For DNF (105) with supplement 3: (3 &lt;&lt; 32) Or 105
    ''' = 12884901993.
    ''' </summary>
    Public Shared Function MakeStatus64(ByVal Status As ResultStatus, ByVal Supplement As Integer) As Int64
        Dim uResultStatus As UInt32 = CUInt(Status)
        Dim uPenalties As UInt32
        ' Negative supplements are stored as 0, which keeps the high half non-negative and the
        ' packed value positive.
        If Supplement > 0 Then
            uPenalties = CUInt(Supplement)
        Else
            uPenalties = 0
        End If
        Return CLng((CULng(uPenalties) << 32) Or uResultStatus)
    End Function
#End Region
    ''' <summary>
    ''' Gives a readable description for each defined status. Any value without a case returns
    ''' "Unknown".
    ''' </summary>
    Public Shared Function DisplayResultStatusString(ByVal thisStatus As ResultStatus) As String
        Dim RVal As String = "Unknown"
        Select Case thisStatus
            Case ResultStatus.BFD
                RVal = "Disqualified (rule 30.4) Black Flag"
            Case ResultStatus.UFD
                RVal = "Disqualified (rule 30.3) U Flag"
            Case ResultStatus.OK
                RVal = "Normal finisher"
            Case ResultStatus.ZFP
                RVal = "20% penalty (rule 30.2) (or could be multiples of 20%)"
            Case ResultStatus.SCP
                RVal = "Scoring penalty (rule 44.3)"
            Case ResultStatus.XPA
                RVal = "Exoneration penalty"
            Case ResultStatus.PTP
                RVal = "Percentage time penalty"
            Case ResultStatus.PTA
                RVal = "Absolute time penalty"
            Case ResultStatus.DPI
                RVal = "Discretionary Penalty Imposed"
            Case ResultStatus.DNS
                RVal = "Did not start"
            Case ResultStatus.OCS
                RVal = "On course side (over the line)"
            Case ResultStatus.DNF
                RVal = "Did not finish"
            Case ResultStatus.RET
                RVal = "Retired"
            Case ResultStatus.DSQ
                RVal = "Disqualified"
            Case ResultStatus.DNE
                RVal = "Disqualified, non excludable"
            Case ResultStatus.FNE
                RVal = "Fixed, non excludable"
            Case ResultStatus.DGM
                RVal = "Disqualified, non excludable (rule 69.1(b)(2))"
            Case ResultStatus.RDA
                RVal = "Redress, average points (depracated)"
            Case ResultStatus.RDG
                RVal = "Redress given"
            Case ResultStatus.DNC
                RVal = "Did not come to the starting area"
        End Select
        Return RVal
    End Function

#End Region

#End Region

#Region "Display handicap"

    ''' <summary>
    ''' Turns an internal TCF into the text a user sees for the given system. NaN or infinity is
    ''' shown as 1.0, and the value is clamped to MinTCF..MaxTCF before conversion. The number of
    ''' decimals comes from HcapDecimalPlaces.
    ''' </summary>
    Public Shared Function DisplayHcapString(ByVal thisHcap As Double, ByVal thisHcapType As HcapTypes) As String
        Dim thisStr As String = String.Empty
        Dim proposedHcap As Double = If(Double.IsInfinity(thisHcap) OrElse Double.IsNaN(thisHcap), 1.0, thisHcap)
        If proposedHcap < MinTCF Then
            proposedHcap = MinTCF
        ElseIf proposedHcap > MaxTCF Then
            proposedHcap = MaxTCF
        End If
        ' Builds a format such as "0.000" for three places, or just "0" when the system uses whole
        ' numbers.
        Dim sFormat As String = "0"
        Dim iDecPlaces As Integer = HcapDecimalPlaces(thisHcapType)
        If iDecPlaces > 0 Then
            sFormat = sFormat & "."
            Dim iLoop2 As Integer
            For iLoop2 = 1 To iDecPlaces
                sFormat = sFormat & "0"
            Next
        End If
        Select Case thisHcapType
            Case HcapTypes.Level
                thisStr = "Level"
            Case HcapTypes.RYA_PY
                ' The rating is 1000 / TCF, rounded to an integer. A TCF of 0.95 gives 1052.6,
                ' which shows as "1053".
                thisStr = CInt(NHC_Club_ClampingRoof / proposedHcap).ToString(sFormat)
            Case HcapTypes.IRC
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.SmallCat
                thisStr = (1 / proposedHcap).ToString(sFormat)
            Case HcapTypes.CYCA
                ' The rating is in minutes per hour: 60 × (1 − TCF). A TCF of 0.95 shows as
                ' "3.00".
                thisStr = (60 * (1 - proposedHcap)).ToString(sFormat)
            Case HcapTypes.ECHO
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.SBR
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.TCF
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.IHS
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.ASY
                ' The rating is a percentage, 100 / TCF. A TCF of 1.25 shows as "80.0".
                Dim dPercent As Decimal = CDec(100 / proposedHcap)
                thisStr = dPercent.ToString(sFormat)
            Case HcapTypes.NHC_Reg, HcapTypes.NHC
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.DH
                ' 1000 / TCF is rounded to one decimal before formatting. A TCF of 0.95 shows as
                ' "1052.6".
                Dim dhcap As Decimal = CDec(NHC_Club_ClampingRoof / proposedHcap)
                dhcap = Math.Round(dhcap, 1)
                thisStr = dhcap.ToString(sFormat)
            Case HcapTypes.ORC
                thisStr = proposedHcap.ToString(sFormat)
            Case HcapTypes.PHRF
                ' Inverse of TCF = A / (PHRF + B). A TCF of 1.0 gives 650 − 550 = 100.
                Dim PHRF As Double = (PHRF_FactorA / proposedHcap) - PHRF_FactorB
                thisStr = PHRF.ToString(sFormat)
        End Select
        Return thisStr
    End Function

    ''' <summary>
    ''' Reverses DisplayHcapString: reads a rating typed for the given system and returns its TCF,
    ''' rounded to that system's precision and clamped to MinTCF..MaxTCF. Empty, non-numeric or
    ''' Level input leaves the default 1.0.
    ''' </summary>
    Public Shared Function ParseHcapString(ByVal thisHcapString As String, ByVal thisHcapType As HcapTypes) As Double
        Dim HcapString As String = thisHcapString
        Dim HcapNum As Double = 1.0
        ' A leading "0" is added so ".95" is read as 0.95 by the numeric check and the parsers.
        If Not String.IsNullOrEmpty(thisHcapString) AndAlso thisHcapString.StartsWith(".") Then HcapString = "0" & thisHcapString
        If Not String.IsNullOrEmpty(HcapString) AndAlso IsNumeric(HcapString) Then
            Select Case thisHcapType
                Case HcapTypes.Level
                    '
                Case HcapTypes.RYA_PY
                    ' A decimal entry such as "1052.5" passes IsNumeric but fails
                    ' Integer.TryParse, which sets intHcap to 0. The guard below then leaves the
                    ' TCF at 1.0. "1053" gives 1000 / 1053 = 0.9497.
                    Dim intHcap As Integer = 1000
                    Integer.TryParse(HcapString, intHcap)
                    If intHcap > 0 Then HcapNum = NHC_Club_ClampingRoof / intHcap
                Case HcapTypes.SmallCat
                    Dim Hcap As Double = 1
                    Double.TryParse(HcapString, Hcap)
                    Hcap = Math.Round(Hcap, 3)
                    If Hcap > 0.00001 Then
                        HcapNum = 1 / Hcap
                    End If
                Case HcapTypes.CYCA
                    Dim Hcap As Double = 0
                    Double.TryParse(HcapString, Hcap)
                    Hcap = Math.Round(Hcap, 2)
                    ' Reverses the minutes-per-hour form: "3" gives 1 − 3/60 = 0.95.
                    HcapNum = 1 - (Hcap / 60)
                Case HcapTypes.ECHO
                    HcapNum = StraightTCFParse(HcapString, 3)
                Case HcapTypes.IHS
                    HcapNum = StraightTCFParse(HcapString, 3)
                Case HcapTypes.IRC
                    HcapNum = StraightTCFParse(HcapString, 3)
                Case HcapTypes.TCF
                    HcapNum = StraightTCFParse(HcapString, 4)
                Case HcapTypes.SBR
                    HcapNum = StraightTCFParse(HcapString, 3)
                Case HcapTypes.ASY
                    Dim Hcap As Decimal = 100
                    Decimal.TryParse(HcapString, Hcap)
                    Hcap = Math.Round(Hcap, 2)
                    If Hcap > 0.00001 Then
                        ' "80" gives 100 / 80 = 1.25. A zero or negative percentage is skipped,
                        ' leaving 1.0.
                        HcapNum = 100.0 / Hcap
                    End If
                Case HcapTypes.NHC_Reg
                    HcapNum = StraightTCFParse(HcapString, 3)
                Case HcapTypes.NHC
                    HcapNum = StraightTCFParse(HcapString, 3)
                Case HcapTypes.DH
                    Dim Hcap As Decimal = 1000
                    Decimal.TryParse(HcapString, Hcap)
                    If Hcap > 0.0001 Then
                        ' "1052.6" gives 1000 / 1052.6 ≈ 0.95.
                        HcapNum = NHC_Club_ClampingRoof / Hcap
                    End If
                Case HcapTypes.ORC
                    HcapNum = StraightTCFParse(HcapString, 4)
                Case HcapTypes.PHRF
                    ' Only whole-number ratings are accepted; "100.5" fails TryParse and leaves
                    ' 1.0. "100" gives 650 / 650 = 1.0.
                    Dim Hcap As Integer = 0
                    If Integer.TryParse(HcapString, Hcap) Then
                        If Hcap + PHRF_FactorB <> 0 Then ' a rating of 0 is valid (650 / 550 = 1.182)
                            HcapNum = PHRF_FactorA / (Hcap + PHRF_FactorB)
                        End If 'if -550 then leave at 1.0
                    End If
            End Select
        End If
        ' The final clamp applies to every branch, so an entry such as PY "100" (TCF 10) comes
        ' back as 3.
        If HcapNum > MaxTCF Then
            HcapNum = MaxTCF
        ElseIf HcapNum < MinTCF Then
            HcapNum = MinTCF
        End If
        Return HcapNum
    End Function

    ''' <summary>
    ''' Snaps a TCF to the nearest value the system can display by going out to its rating form,
    ''' rounding, and coming back. A value stored from here therefore shows and re-parses without
    ''' drift. NaN or infinity, and the Level system, give 1.0, and the result is clamped.
    ''' </summary>
    Public Shared Function RoundHandicapTCF(ByVal inTCF As Double, ByVal HcapType As HcapTypes) As Double
        Dim TCF As Double = 1.0
        If (Not Double.IsNaN(inTCF)) AndAlso (Not Double.IsInfinity(inTCF)) Then
            Select Case HcapType
                Case HcapTypes.Level
                    '
                Case HcapTypes.CYCA
                    ' For example, 0.95123 gives 2.9262 minutes, which rounds to 2.93 and returns
                    ' 1 − 2.93/60 ≈ 0.951167.
                    Dim iCYCA As Double = Math.Round(60 * (1 - inTCF), 2)
                    TCF = 1 - (iCYCA / 60)
                Case HcapTypes.IRC, HcapTypes.ECHO, HcapTypes.SBR, HcapTypes.IHS
                    TCF = Math.Round(inTCF, 3)
                Case HcapTypes.TCF
                    TCF = Math.Round(inTCF, 4)
                Case HcapTypes.RYA_PY
                    ' CInt rounds to the nearest integer, so 0.95 gives 1052.63, then 1053, then
                    ' 0.94967.
                    Dim iHcap As Integer = CInt(NHC_Club_ClampingRoof / inTCF)
                    TCF = NHC_Club_ClampingRoof / iHcap
                Case HcapTypes.ASY
                    ' 1.2 gives 83.333%, rounded to 83.33, which returns about 1.20005.
                    Dim dPercent As Double = 100 / inTCF
                    Dim dRounded As Double = Math.Round(dPercent, 2)
                    TCF = 100 / dRounded
                Case HcapTypes.SmallCat
                    ' 1.2 gives 0.8333, rounded to 0.833, which returns about 1.2005.
                    Dim Hcap As Double = Math.Round(1 / inTCF, 3)
                    TCF = 1 / Hcap
                Case HcapTypes.NHC_Reg, HcapTypes.NHC
                    TCF = Math.Round(inTCF, 3)
                Case HcapTypes.DH
                    ' 0.95 gives 1052.63, rounded to 1052.6, which returns about 0.950019. Decimal
                    ' is used so the one-place rounding is exact.
                    Dim Hcap As Decimal = CDec(NHC_Club_ClampingRoof / inTCF)
                    Hcap = Math.Round(Hcap, 1)
                    TCF = NHC_Club_ClampingRoof / System.Convert.ToDouble(Hcap)
                Case HcapTypes.ORC
                    TCF = Math.Round(inTCF, 4)
                Case HcapTypes.PHRF
                    ' 0.9 gives 722.2 − 550 = 172.2, which CInt makes 172. That returns 650 / 722
                    ' ≈ 0.90028.
                    Dim iHcap As Integer = CInt((PHRF_FactorA / inTCF) - PHRF_FactorB)
                    TCF = PHRF_FactorA / (PHRF_FactorB + iHcap)
            End Select
        End If
        If TCF > MaxTCF Then
            TCF = MaxTCF
        ElseIf TCF < MinTCF Then
            TCF = MinTCF
        End If
        Return TCF
    End Function

    ''' <summary>
    ''' Parses and rounds to the given places. A failed parse makes TryParse set 0, overwriting the
    ''' 1.0 default, and ParseHcapString's clamp then raises it to MinTCF.
    ''' </summary>
    Private Shared Function StraightTCFParse(ByVal thisHcapString As String, ByVal DecimalPlaces As Integer) As Double
        Dim Hcap As Double = 1.0
        Double.TryParse(thisHcapString, Hcap)
        Return Math.Round(Hcap, DecimalPlaces)
    End Function

    ''' <summary>
    ''' Decimal places shown for each system; DisplayHcapString and HcapIncrement depend on it.
    ''' Systems not listed get 0.
    ''' </summary>
    Public Shared Function HcapDecimalPlaces(ByVal thisHcapType As HcapTypes) As Integer
        Dim Num As Integer = 0
        Select Case thisHcapType
            Case HcapTypes.Level
                Num = 0
            Case HcapTypes.RYA_PY
                Num = 0
            Case HcapTypes.IRC
                Num = 3
            Case HcapTypes.SmallCat
                Num = 3
            Case HcapTypes.CYCA
                Num = 2
            Case HcapTypes.ECHO
                Num = 3
            Case HcapTypes.SBR
                Num = 3
            Case HcapTypes.TCF
                Num = 4
            Case HcapTypes.IHS
                Num = 3
            Case HcapTypes.ASY
                Num = 1
            Case HcapTypes.NHC_Reg
                Num = 3
            Case HcapTypes.NHC
                Num = 3
            Case HcapTypes.DH
                Num = 1
            Case HcapTypes.ORC
                Num = 4
            Case HcapTypes.PHRF
                Num = 0
        End Select
        Return Num
    End Function

    ''' <summary>
    ''' The smallest step of a system's displayed rating, taken from HcapDecimalPlaces. Four or more
    ''' places all give 0.0001.
    ''' </summary>
    Public Shared Function HcapIncrement(ByVal thisHcapType As HcapTypes) As Double
        Dim rVal As Double
        Select Case HcapDecimalPlaces(thisHcapType)
            Case 0
                rVal = 1.0
            Case 1
                rVal = 0.1
            Case 2
                rVal = 0.01
            Case 3
                rVal = 0.001
            Case Else
                rVal = 0.0001
        End Select
        Return rVal
    End Function

#End Region

    ''' <summary>
    ''' CRLF is replaced before lone LF, so a Windows line break becomes one "&lt;br /&gt;" with no
    ''' stray carriage return left in front of it.
    ''' </summary>
    Public Shared Function ToHTML(ByVal sText As String) As String
        Return sText.Replace(ControlChars.CrLf, "<br />").Replace(vbLf, "<br />")
    End Function

    ''' <summary>
    ''' Integer division splits whole seconds into h:mm:ss. 3725 gives 1 hour, 125 s left, 2
    ''' minutes, 5 seconds, shown as "1:02:05". Hours are not limited to 24.
    ''' </summary>
    Public Shared Function ToHMS(ByVal iSeconds As Integer) As String
        Dim iHours As Integer = iSeconds \ 3600
        Dim iRemSecs As Integer = iSeconds - iHours * 3600
        Dim iMins As Integer = iRemSecs \ 60
        iRemSecs = iSeconds - iHours * 3600 - iMins * 60
        Return String.Format("{0:0}:{1:00}:{2:00}", iHours, iMins, iRemSecs)
    End Function


    ''' <summary>
    ''' Walks the seed from its last character backwards and keeps only letters and digits, in upper
    ''' case, so the result holds them in reverse order. It pads with "Z" up to six characters.
    ''' "ab-12" gives "21BA" then "21BAZZ", and an empty seed gives "ZZZZZZ".
    ''' </summary>
    Public Shared Function GeneratePassword(ByVal SeedString As String) As String
        Dim sChars As New List(Of Char)
        For i As Integer = SeedString.Length - 1 To 0 Step -1
            ' The check runs before each add and stops once more than six are held, so up to seven
            ' characters can be collected.
            If sChars.Count > 6 Then Exit For
            ' Mid is 1-based, so i + 1 reads the character at zero-based index i.
            Dim ch As Char = Mid(SeedString, i + 1, 1).Chars(0)
            If Char.IsLetterOrDigit(ch) Then
                ch = Char.ToUpper(ch)
                sChars.Add(ch)
            End If
        Next
        If sChars.Count < 6 Then
            For i As Integer = sChars.Count To 5
                sChars.Add("Z"c)
            Next
        End If
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In sChars
            sb.Append(ch)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Reads a text resource embedded in this assembly by adding a fixed namespace prefix to
    ''' FileName. Any failure, including a missing resource, returns "" and not an exception.
    ''' </summary>
    Public Shared Function GetBLManifestResource(ByVal FileName As String) As String
        Dim sRVal As String
        Try
            ' GetManifestResourceStream gives Nothing for an unknown name, and the StreamReader
            ' constructor then throws, which the Catch turns into "".
            Using txtStreamReader As New System.IO.StreamReader(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("RENDALOR.TALTETO.BL." & FileName))
                sRVal = txtStreamReader.ReadToEnd
            End Using
        Catch ex As Exception
            sRVal = String.Empty
        End Try
        Return sRVal
    End Function


    ''' <summary>
    ''' Finds the boat-types XML file from a machine-wide registry value. It tries Location1 under
    ''' the native key and then the Wow6432Node key, and only then Location2 in the same order. It
    ''' throws if no value exists, if the file is missing, or if the file is not named BoatTypes.xml
    ''' (case-insensitive).
    ''' </summary>
    Friend Shared Function GetBoatTypesFileInfoFromRegistry() As System.IO.FileInfo
        Dim thisLoc As Object = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\RENDALOR\StandardHcaps", "Location1", Nothing)
        If thisLoc Is Nothing Then thisLoc = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\RENDALOR\StandardHcaps", "Location1", Nothing)
        If thisLoc Is Nothing Then
            thisLoc = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\RENDALOR\StandardHcaps", "Location2", Nothing)
            If thisLoc Is Nothing Then thisLoc = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\RENDALOR\StandardHcaps", "Location2", Nothing)
        End If
        If thisLoc Is Nothing Then Throw New Exception("Cannot find the registry key with the location of the BoatTypes.xml file.")
        Dim fInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(thisLoc.ToString)
        If fInfo Is Nothing OrElse Not fInfo.Exists Then Throw New Exception("The BoatTypes.xml file is not present where it should be.")
        If String.Compare(fInfo.Name, "BoatTypes.xml", True) <> 0 Then Throw New Exception("The file at the location specified in the registry is not called BoatTypes.xml")
        Return fInfo
    End Function

    ''' <summary>
    ''' Returns each race's parent series once, in the order first met. Contains compares row
    ''' references, so a series seen through several races is added once.
    ''' </summary>
    Public Shared Function GetSeriesList(ByVal RaceList As List(Of HRRDB.tblRacesRow)) As List(Of HRRDB.tblSeriesRow)
        Dim SeriesList As New List(Of HRRDB.tblSeriesRow)
        For Each thisR As HRRDB.tblRacesRow In RaceList
            If Not SeriesList.Contains(thisR.tblSeriesRow) Then
                SeriesList.Add(thisR.tblSeriesRow)
            End If
        Next
        Return SeriesList
    End Function

    ''' <summary>
    ''' Distinct parent classes of the given series, in first-seen order, found by the same
    ''' reference test as GetSeriesList.
    ''' </summary>
    Public Shared Function GetClassList(ByVal SeriesList As List(Of HRRDB.tblSeriesRow)) As List(Of HRRDB.tblClassesRow)
        Dim ClassList As New List(Of HRRDB.tblClassesRow)
        For Each thisSeries As HRRDB.tblSeriesRow In SeriesList
            If Not ClassList.Contains(thisSeries.tblClassesRow) Then
                ClassList.Add(thisSeries.tblClassesRow)
            End If
        Next
        Return ClassList
    End Function

    ''' <summary>
    ''' Goes from races to series to classes, so a class is listed once even when several races or
    ''' series lead to it.
    ''' </summary>
    Public Shared Function GetClassList(ByVal RaceList As List(Of HRRDB.tblRacesRow)) As List(Of HRRDB.tblClassesRow)
        Dim SeriesList As List(Of HRRDB.tblSeriesRow) = GetSeriesList(RaceList)
        Return GetClassList(SeriesList)
    End Function

    Public Enum ImportBoats As Integer
        None
        ImportEverythingAndUpdateExistingBoats
        ImportHandicapsOnly = 4
    End Enum

End Class
