' Enumerations that name the kinds of output document, the forms of pursuit start-time list, and
' the output destinations.
Option Explicit On
Option Strict On

''' <summary>
''' Unknown comes first, so an unset value (0) reads as Unknown.
''' </summary>
Public Enum Enum_DocType
    Unknown
    AllBoats
    TurnoutsByBoat
    StandardHcaps
    BoatsInClasses
    ClassList
    HcapHistory
    RaceSchedule
    SeriesList
    SeriesResults
    SeriesWinners
    TurnoutsBySeries
    AllRaces
    SelFlags
    TandemRaces
    HcapAnalysisByBoat
    HcapAnalysisOfRace
    HcapAnalysisByType
    RaceResults
    StartSequence
    SeriesStatus
    PursuitStartTimes
    Turnouts
    FinishLineCrossings
End Enum

Public Enum Enum_PursuitStartTimeOutputType
    HandicapRangeOnly
    BoatsInEachHandicapRange
    StartTimeForEachBoat
End Enum

''' <summary>
''' None is 0, so an unset output type means no output.
''' </summary>
Public Enum Enum_OutputType
    None
    Printout
    WebPage
    ExcelSpreadsheet
End Enum
