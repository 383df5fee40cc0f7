' Builds every report of the program as an OutputDocument: boat, class, series and race lists,
' handicap tables and histories, turnout and handicap analyses, series and race results, pursuit
' start tables and start sequences. Each public function follows the same path: create a new
' OutputDocument, set the two logos, title and banners, put one header row into DataHeaderLines,
' append OutputGroups of OutputRows to DataGroups, and finish with footnotes through AddBottomLeft
' and AddBottomRight. Private helpers such as SwitchSet, GetHeaderRow, GetBoatInClassDataRow,
' ExcludeThisColumn, GetColAlignment and NoWrap decide which columns appear and how they are laid
' out. Header and data rows must add cells under the same conditions and in the same order, or
' cells land under the wrong heading. Nothing is shared between calls: each function reads only
' its arguments and the data rows they reach, and returns the document it built.
Option Strict On
Option Explicit On
Imports RENDALOR.TALTETO.BL

''' <summary>
''' Documents holds only Shared functions and declares no fields, so calls are independent of one
''' another and need no instance; every public function returns a document it has just created,
''' which the caller then owns and may render or print as it likes.
''' </summary>
Public Class Documents

#Region "Documents - Sub Routines for full lists of data"


#Region " All Boats on the Register"

    ''' <summary>
    ''' Builds the boat register. The switches bit set picks the columns, the header row is built
    ''' first, and then each boat in BoatList becomes its own one-row group, in list order. The
    ''' header block and the per-boat block test the same switches in the same order, so each data
    ''' cell falls under its heading; any new column has to be added to both blocks at the same
    ''' position.
    ''' </summary>
    Public Shared Function AllBoats(ByVal ClubName As String, _
                                    ByVal BoatList As List(Of BL.HRRDB.tblBoatsRow), _
                                    ByVal TopLeftImage As Drawing.Image, _
                                    ByVal TopRightImage As Drawing.Image, _
                                    ByVal switches As RENDALORBase.SeriesSwitches) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)

        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage

        theseOutputLines.Title = "Boat Register"
        ' Banners are added in call order, so the club name is the first banner and the report
        ' name the second; most functions in this class use the same two-banner pattern.
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("All Boats on the Register")

        Dim NewRow As OutputRow
        With theseOutputLines
            NewRow = New OutputRow
            ' Each test is a bitwise check through SwitchSet. With switches = ShowSailNumber Or
            ' ShowBoatName, only the "Sail No" and "Name" headings are added and every data row
            ' below gets exactly two cells.
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowSailNumber) Then
                NewRow.Add(New OutputItem("Sail No", True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBowNumber) Then
                NewRow.Add(New OutputItem("Bow", True, OutputItem.PrintAlignment.left, Nothing, "bowno"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowSelFlags) Then
                NewRow.Add(New OutputItem("Flags", True, OutputItem.PrintAlignment.left, Nothing, "flags"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBoatName) Then
                NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBoatType) Then
                NewRow.Add(New OutputItem("Type", False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowConfig) Then
                NewRow.Add(New OutputItem("Config", False, OutputItem.PrintAlignment.left, Nothing, "config"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowOwnerName) Then
                NewRow.Add(New OutputItem("Owner", False, OutputItem.PrintAlignment.left, Nothing, "owner"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowHelmName) Then
                NewRow.Add(New OutputItem("Helm", True, OutputItem.PrintAlignment.left, Nothing, "helm"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowCrewName) Then
                NewRow.Add(New OutputItem("Crew", True, OutputItem.PrintAlignment.left, Nothing, "crew"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowClubName) Then
                NewRow.Add(New OutputItem("Club", True, OutputItem.PrintAlignment.left, Nothing, "club"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowEmail) Then
                ' One switch, ShowEmail, controls two columns, Email and then Phone; the data
                ' block adds its pair in the same order and at the same position so both columns
                ' stay aligned.
                NewRow.Add(New OutputItem("Email", True, OutputItem.PrintAlignment.left, Nothing, "email"))
                NewRow.Add(New OutputItem("Phone", True, OutputItem.PrintAlignment.left, Nothing, "contact"))
            End If
            If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBoatNotes) Then
                NewRow.Add(New OutputItem("Notes", True, OutputItem.PrintAlignment.left, Nothing, "boatnotes"))
            End If

            ' The header row is stored before the loop because the loop reuses the NewRow variable
            ' for each boat's data row; reassigning it first would leave the header unstored.
            .DataHeaderLines.Add(NewRow)

            ' An empty BoatList skips the loop, and the document then holds only the header and a
            ' footer saying there are 0 boats on the register.
            For Counter As Integer = 0 To BoatList.Count - 1
                Dim NewGroup As OutputGroup = New OutputGroup
                NewRow = New OutputRow
                ' Inside this inner With the leading dot refers to the boat row, so .SailText,
                ' .Name and the rest read boat fields; once End With is reached, the dot in
                ' .DataGroups refers to the document again.
                With BoatList.Item(Counter)
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowSailNumber) Then
                        NewRow.Add(New OutputItem(.SailText, False, OutputItem.PrintAlignment.left, Nothing, "sailno"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBowNumber) Then
                        NewRow.Add(New OutputItem(.BowNumber, False, OutputItem.PrintAlignment.left, Nothing, "bowno"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowSelFlags) Then
                        NewRow.Add(New OutputItem(.SelectionFlags, False, OutputItem.PrintAlignment.left, Nothing, "flags"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBoatName) Then
                        NewRow.Add(New OutputItem(.Name, False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBoatType) Then
                        NewRow.Add(New OutputItem(.Type, False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowConfig) Then
                        NewRow.Add(New OutputItem(.ConfigSummary, False, OutputItem.PrintAlignment.left, Nothing, "config"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowOwnerName) Then
                        NewRow.Add(New OutputItem(.Owner, False, OutputItem.PrintAlignment.left, Nothing, "owner"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowHelmName) Then
                        NewRow.Add(New OutputItem(.Helm, False, OutputItem.PrintAlignment.left, Nothing, "helm"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowCrewName) Then
                        NewRow.Add(New OutputItem(.Crew, False, OutputItem.PrintAlignment.left, Nothing, "crew"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowClubName) Then
                        NewRow.Add(New OutputItem(.Club, False, OutputItem.PrintAlignment.left, Nothing, "club"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowEmail) Then
                        NewRow.Add(New OutputItem(.Email, False, OutputItem.PrintAlignment.left, Nothing, "email"))
                        NewRow.Add(New OutputItem(.Phone, False, OutputItem.PrintAlignment.left, Nothing, "contact"))
                    End If
                    If SwitchSet(switches, RENDALORBase.SeriesSwitches.ShowBoatNotes) Then
                        NewRow.Add(New OutputItem(.Notes, False, OutputItem.PrintAlignment.left, Nothing, "boatnotes"))
                    End If
                End With
                NewGroup.Add(NewRow)
                .DataGroups.Add(NewGroup)
            Next

            ' The count is BoatList.Count, the number of rows passed in, and does not depend on
            ' which columns were switched on; the configuration explanation is added after this
            ' count line.
            .AddBottomLeft(String.Format("There are {0} boats on the register", BoatList.Count))
            .AddConfigExplanation()
        End With

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Returns True only when every bit of thisSwitch is also set in switches. For example,
    ''' switches 5 and thisSwitch 4 give 5 And 4 = 4, which is True; thisSwitch 2 gives 5 And 2 = 0,
    ''' which is False. A thisSwitch of 0 would always return True.
    ''' </summary>
    Private Shared Function SwitchSet(ByVal switches As RENDALORBase.SeriesSwitches, ByVal thisSwitch As RENDALORBase.SeriesSwitches) As Boolean
        Return (switches And thisSwitch) = thisSwitch
    End Function
#End Region

#Region " Standard Handicap Lists "
    ''' <summary>
    ''' Lists the handicaps of the boat types in BoatTypeDict for one category, or for every type
    ''' when thisCategory is Unknown. The columns are the type name, category-dependent
    ''' configuration columns, and then one column per handicap type that the dictionary reports for
    ''' the category, with NHC and NHC_Reg sharing a single column. Values whose status is local are
    ''' shaded pink, and a footnote about the shading is added only when at least one such value
    ''' appears.
    ''' </summary>
    Public Shared Function GetStandardHcapsDoc(ByVal ClubName As String, _
                                         ByVal BoatTypeDict As BL.BoatTypeDictionary, _
                                         ByVal thisCategory As RENDALORBase.BoatTypeCategory, _
                                         ByVal TopLeftImage As Drawing.Image, _
                                         ByVal TopRightImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)

        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        theseOutputLines.Title = "Standard Handicaps"

        theseOutputLines.AddBanner(ClubName)
        ' CategoryString starts from the title, so a Dinghy request gives the banner "Standard
        ' Handicaps for Dinghies"; Unknown adds no suffix, and its banner is the bare title.
        Dim CategoryString As String = theseOutputLines.Title

        Select Case thisCategory
            Case RENDALORBase.BoatTypeCategory.Cruiser
                CategoryString &= " for Cruisers"
            Case RENDALORBase.BoatTypeCategory.Dinghy
                CategoryString &= " for Dinghies"
            Case RENDALORBase.BoatTypeCategory.Keelboat
                CategoryString &= " for Keelboats"
            Case RENDALORBase.BoatTypeCategory.multihull
                CategoryString &= " for Multihulls"
            Case RENDALORBase.BoatTypeCategory.Unknown
        End Select

        theseOutputLines.AddBanner(CategoryString)
        ' The order of theseHcapTypes fixes the order of the handicap columns. The header loop and
        ' the data loop below both walk this same list, which keeps each value under its heading.
        Dim theseHcapTypes As List(Of RENDALORBase.HcapTypes) = BoatTypeDict.HandicapTypesInDictionary(thisCategory)

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Type", False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        ' Persons, Rig and Spinnaker are added for every category except Cruiser, and Keel only
        ' for Unknown or Cruiser. So Dinghy gets Type, Persons, Rig and Spinnaker; Cruiser gets
        ' Type and Keel; Unknown gets all five. The data rows repeat exactly these conditions.
        If thisCategory <> RENDALORBase.BoatTypeCategory.Cruiser Then
            NewRow.Add(New OutputItem("Persons", False, OutputItem.PrintAlignment.centre, Nothing, "persons"))
            NewRow.Add(New OutputItem("Rig", False, OutputItem.PrintAlignment.left, Nothing, "rig"))
            NewRow.Add(New OutputItem("Spinnaker", False, OutputItem.PrintAlignment.left, Nothing, "spinnaker"))
        End If
        If (thisCategory = RENDALORBase.BoatTypeCategory.Unknown) OrElse (thisCategory = RENDALORBase.BoatTypeCategory.Cruiser) Then
            NewRow.Add(New OutputItem("Keel", False, OutputItem.PrintAlignment.left, Nothing, "keel"))
        End If
        ' NHCShown is shared by the header loop here and by the data loop further down, where it
        ' is set back to False for each boat type.
        Dim NHCShown As Boolean = False
        For Each thisType As RENDALORBase.HcapTypes In theseHcapTypes
            Select Case thisType
                Case RENDALORBase.HcapTypes.CYCA
                    NewRow.Add(New OutputItem("CYCA", True, OutputItem.PrintAlignment.centre, Nothing, "Clyde"))
                Case RENDALORBase.HcapTypes.SmallCat
                    NewRow.Add(New OutputItem("Small Cat", True, OutputItem.PrintAlignment.centre, Nothing, "smallcat"))
                Case RENDALORBase.HcapTypes.RYA_PY
                    NewRow.Add(New OutputItem("RYA_PY", True, OutputItem.PrintAlignment.centre, Nothing, "pyn"))
                Case RENDALORBase.HcapTypes.IRC
                    NewRow.Add(New OutputItem("IRC", True, OutputItem.PrintAlignment.centre, Nothing, "IRC"))
                Case RENDALORBase.HcapTypes.ECHO
                    NewRow.Add(New OutputItem("ECHO", True, OutputItem.PrintAlignment.centre, Nothing, "ECHO"))
                Case RENDALORBase.HcapTypes.SBR
                    NewRow.Add(New OutputItem("SBR", True, OutputItem.PrintAlignment.centre, Nothing, "SBR"))
                Case RENDALORBase.HcapTypes.TCF
                    NewRow.Add(New OutputItem("TCF", True, OutputItem.PrintAlignment.centre, Nothing, "TCF"))
                Case RENDALORBase.HcapTypes.IHS
                    NewRow.Add(New OutputItem("IHS", True, OutputItem.PrintAlignment.centre, Nothing, "IHS"))
                Case RENDALORBase.HcapTypes.ASY
                    NewRow.Add(New OutputItem("ASY", True, OutputItem.PrintAlignment.centre, Nothing, "ASY"))
                Case RENDALORBase.HcapTypes.NHC_Reg
                    ' NHC_Reg and NHC share a single "NHC" column. Whichever comes first
                    ' in theseHcapTypes creates it, and the other adds nothing, so the header
                    ' has one NHC cell even when both types are present.
                    If Not NHCShown Then
                        NewRow.Add(New OutputItem("NHC", True, OutputItem.PrintAlignment.centre, Nothing, "NHC"))
                        NHCShown = True
                    End If
                Case RENDALORBase.HcapTypes.NHC
                    If Not NHCShown Then
                        NewRow.Add(New OutputItem("NHC", True, OutputItem.PrintAlignment.centre, Nothing, "NHC"))
                        NHCShown = True
                    End If

                Case RENDALORBase.HcapTypes.DH
                    NewRow.Add(New OutputItem("DH", True, OutputItem.PrintAlignment.centre, Nothing, "DH"))
                Case RENDALORBase.HcapTypes.PHRF
                    NewRow.Add(New OutputItem("PHRF", True, OutputItem.PrintAlignment.centre, Nothing, "PHRF"))
                ' Handicap types not named in this Select add no heading.
                Case Else
                    ' do nothing
            End Select
        Next

        theseOutputLines.DataHeaderLines.Add(NewRow)

        ' getTypesInOrder sets the row order. The category filter is applied per type inside the
        ' loop, so types of other categories are skipped rather than removed from this list.
        Dim theseTypes As List(Of BL.BoatType) = BoatTypeDict.getTypesInOrder

        ' localDatafound becomes True as soon as any cell is shaded pink, and it is used later to
        ' decide whether the footnote about pink values is printed.
        Dim localDatafound As Boolean = False

        With theseOutputLines
            For Each Typ As BL.BoatType In theseTypes
                ' Unknown works as "all categories": every type passes. Any other category keeps
                ' only types whose Config.Category_Typed equals it exactly.
                If (thisCategory = RENDALORBase.BoatTypeCategory.Unknown) OrElse ((Typ.Config.Category_Typed) = thisCategory) Then
                    Dim NewGroup As OutputGroup = New OutputGroup
                    Dim NewRow1 As OutputRow = New OutputRow
                    NewRow1.Add(New OutputItem(Typ.NameWithoutConfiguration, False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
                    If thisCategory <> RENDALORBase.BoatTypeCategory.Cruiser Then
                        NewRow1.Add(New OutputItem((Typ.Config.Persons).ToString, False, OutputItem.PrintAlignment.centre, Nothing, "persons"))
                        NewRow1.Add(New OutputItem(Typ.Config.Rig, False, OutputItem.PrintAlignment.left, Nothing, "rig"))
                        NewRow1.Add(New OutputItem(Typ.Config.Spinnaker, False, OutputItem.PrintAlignment.left, Nothing, "spinnaker"))
                    End If
                    If (thisCategory = RENDALORBase.BoatTypeCategory.Unknown) OrElse (thisCategory = RENDALORBase.BoatTypeCategory.Cruiser) Then
                        NewRow1.Add(New OutputItem(Typ.Config.Keel, False, OutputItem.PrintAlignment.left, Nothing, "keel"))
                    End If
                    ' Reset for each type so that its row gets at most one NHC cell. That cell
                    ' comes from whichever of NHC or NHC_Reg appears first in theseHcapTypes,
                    ' which is the same variant that created the single NHC heading. For example,
                    ' if NHC_Reg comes before NHC, the cell shows HandicapString(NHC_Reg).
                    NHCShown = False
                    For Each thisType As RENDALORBase.HcapTypes In theseHcapTypes
                        If thisType = RENDALORBase.HcapTypes.NHC Then
                            If Not NHCShown Then
                                ' Both Local and StandardPlusLocal count as local. Such a cell is
                                ' built with the longer constructor that supplies Color.Pink and
                                ' "Local", and it sets localDatafound. Any other status uses the
                                ' plain five-argument item. The same three-way logic is repeated
                                ' for NHC, NHC_Reg and every other type.
                                If (Typ.HcapStatus(thisType) = RENDALORBase.TypedHcapStatus.Local) OrElse (Typ.HcapStatus(thisType) = RENDALORBase.TypedHcapStatus.StandardPlusLocal) Then
                                    NewRow1.Add(New OutputItem(Typ.HandicapString(thisType), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty, String.Empty, Color.Pink, "Local"))
                                    localDatafound = True
                                Else
                                    NewRow1.Add(New OutputItem(Typ.HandicapString(thisType), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                                End If
                                NHCShown = True
                            End If
                        ElseIf thisType = RENDALORBase.HcapTypes.NHC_Reg Then
                            If Not NHCShown Then
                                If (Typ.HcapStatus(thisType) = RENDALORBase.TypedHcapStatus.Local) OrElse (Typ.HcapStatus(thisType) = RENDALORBase.TypedHcapStatus.StandardPlusLocal) Then
                                    NewRow1.Add(New OutputItem(Typ.HandicapString(thisType), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty, String.Empty, Color.Pink, "Local"))
                                    localDatafound = True
                                Else
                                    NewRow1.Add(New OutputItem(Typ.HandicapString(thisType), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                                End If
                                NHCShown = True
                            End If
                        Else
                            ' Each handicap type in the list other than the two NHC variants adds
                            ' one cell to every type row.
                            If (Typ.HcapStatus(thisType) = RENDALORBase.TypedHcapStatus.Local) OrElse (Typ.HcapStatus(thisType) = RENDALORBase.TypedHcapStatus.StandardPlusLocal) Then
                                NewRow1.Add(New OutputItem(Typ.HandicapString(thisType), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty, String.Empty, Color.Pink, "Local"))
                                localDatafound = True
                            Else
                                NewRow1.Add(New OutputItem(Typ.HandicapString(thisType), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                            End If
                        End If
                    Next

                    NewGroup.Add(NewRow1)
                    .DataGroups.Add(NewGroup)
                End If
            Next
            ' The count is taken from DataGroups.Count after the loop, so it is the number of
            ' types that passed the category filter, not the size of the dictionary.
            .AddBottomLeft(String.Format("Number of boat types in the list is {0}.", .DataGroups.Count))
            ' The "D" format string gives the long date pattern of the current culture.
            .AddBottomLeft(String.Format("Non-local information last updated on {0}", BoatTypeDict.CutoffDateStandardTypes.ToString("D")))
            If localDatafound Then
                .AddBottomRight("Values on a pink background are local.")
            End If
            .AddBottomRight("© This information is the copyright of the Royal Yachting Association")
            .AddBottomRight("and the International Small Catamaran Handicap Rating System.")
        End With

        Return theseOutputLines
    End Function

#End Region

#Region "Boats in Classes"

#Region "Common - local functions"

    ''' <summary>
    ''' Builds the data row for one boat in one class. Switches is an Integer bit set, normally
    ''' produced by GetShowSwitches, and each SeriesSwitches value is tested in the same order as in
    ''' GetHeaderRow. Both functions must change together so cells stay under their headings. In
    ''' this pair Helm and Crew come before Owner, which is a different order from AllBoats.
    ''' </summary>
    Private Shared Function GetBoatInClassDataRow(ByVal Switches As Integer, _
                                                  ByVal rowClass As BL.HRRDB.tblClassesRow, _
                                                  ByVal rowBoat As BL.HRRDB.tblBoatsRow) As OutputRow
        Dim NewRow As New OutputRow
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowSailNumber) = BL.RENDALORBase.SeriesSwitches.ShowSailNumber Then
            NewRow.Add(New OutputItem(rowBoat.SailText, False, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowBowNumber) = BL.RENDALORBase.SeriesSwitches.ShowBowNumber Then
            NewRow.Add(New OutputItem(rowBoat.BowNumber, False, OutputItem.PrintAlignment.left, Nothing, "bowno"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowSelFlags) = BL.RENDALORBase.SeriesSwitches.ShowSelFlags Then
            NewRow.Add(New OutputItem(rowBoat.SelectionFlags, False, OutputItem.PrintAlignment.left, Nothing, "selflags"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowBoatName) = BL.RENDALORBase.SeriesSwitches.ShowBoatName Then
            NewRow.Add(New OutputItem(rowBoat.Name, False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowBoatType) = BL.RENDALORBase.SeriesSwitches.ShowBoatType Then
            NewRow.Add(New OutputItem(rowBoat.Type, False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowHelmName) = BL.RENDALORBase.SeriesSwitches.ShowHelmName Then
            NewRow.Add(New OutputItem(rowBoat.Helm, False, OutputItem.PrintAlignment.left, Nothing, "helm"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowCrewName) = BL.RENDALORBase.SeriesSwitches.ShowCrewName Then
            NewRow.Add(New OutputItem(rowBoat.Crew, False, OutputItem.PrintAlignment.left, Nothing, "crew"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowOwnerName) = BL.RENDALORBase.SeriesSwitches.ShowOwnerName Then
            NewRow.Add(New OutputItem(rowBoat.Owner, False, OutputItem.PrintAlignment.left, Nothing, "owner"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowClubName) = BL.RENDALORBase.SeriesSwitches.ShowClubName Then
            NewRow.Add(New OutputItem(rowBoat.Club, False, OutputItem.PrintAlignment.left, Nothing, "club"))
        End If
        ' Level classes have no handicap column. For every other class, two cells are added: the
        ' handicap and its date text. GetHeaderRow adds "Hcap" and "From" under the same IsLevel
        ' test.
        If Not rowClass.IsLevel Then
            ' The result of GetHcapInClass is used straight away through ToString, so every boat
            ' listed for a non-level class must have a handicap row in that class; a Nothing here
            ' would fail on the next line.
            Dim thisHcap As BL.HRRDB.tblHcapsRow = rowBoat.GetHcapInClass(rowClass, Date.MaxValue, Nothing)
            NewRow.Add(New OutputItem(thisHcap.ToString, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
            NewRow.Add(New OutputItem(thisHcap.ToTimeAndDateString, False, OutputItem.PrintAlignment.left, Nothing, "hcapdate"))
        End If

        Return NewRow
    End Function

    ''' <summary>
    ''' The header counterpart of GetBoatInClassDataRow. It makes the same switch tests in the same
    ''' order and the same IsLevel test, and passes True as the second OutputItem argument where the
    ''' data cells pass False.
    ''' </summary>
    Private Shared Function GetHeaderRow(ByVal Switches As Integer, _
                                         ByVal rowClass As BL.HRRDB.tblClassesRow) As OutputRow
        Dim NewRow As New OutputRow
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowSailNumber) = BL.RENDALORBase.SeriesSwitches.ShowSailNumber Then
            NewRow.Add(New OutputItem("Sail No", True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowBowNumber) = BL.RENDALORBase.SeriesSwitches.ShowBowNumber Then
            NewRow.Add(New OutputItem("Bow", True, OutputItem.PrintAlignment.left, Nothing, "bowno"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowSelFlags) = BL.RENDALORBase.SeriesSwitches.ShowSelFlags Then
            NewRow.Add(New OutputItem("Flags", True, OutputItem.PrintAlignment.left, Nothing, "selflags"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowBoatName) = BL.RENDALORBase.SeriesSwitches.ShowBoatName Then
            NewRow.Add(New OutputItem("Name", True, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowBoatType) = BL.RENDALORBase.SeriesSwitches.ShowBoatType Then
            NewRow.Add(New OutputItem("Type", True, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowHelmName) = BL.RENDALORBase.SeriesSwitches.ShowHelmName Then
            NewRow.Add(New OutputItem("Helm", True, OutputItem.PrintAlignment.left, Nothing, "helm"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowCrewName) = BL.RENDALORBase.SeriesSwitches.ShowCrewName Then
            NewRow.Add(New OutputItem("Crew", True, OutputItem.PrintAlignment.left, Nothing, "crew"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowOwnerName) = BL.RENDALORBase.SeriesSwitches.ShowOwnerName Then
            NewRow.Add(New OutputItem("Owner", True, OutputItem.PrintAlignment.left, Nothing, "owner"))
        End If
        If (Switches And BL.RENDALORBase.SeriesSwitches.ShowClubName) = BL.RENDALORBase.SeriesSwitches.ShowClubName Then
            NewRow.Add(New OutputItem("Club", True, OutputItem.PrintAlignment.left, Nothing, "club"))
        End If
        If Not rowClass.IsLevel Then
            NewRow.Add(New OutputItem("Hcap", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
            NewRow.Add(New OutputItem("From", True, OutputItem.PrintAlignment.left, Nothing, "hcapdate"))
        End If

        Return NewRow
    End Function

    ''' <summary>
    ''' Starts from ShowSailNumber, so the sail number column is always present, and then ORs in the
    ''' switches of every series of every class in the list. A column therefore appears if any one
    ''' series asks for it. For example, one series with ShowBoatName and another with ShowHelmName
    ''' give sail number, name and helm. An empty list gives ShowSailNumber alone.
    ''' </summary>
    Private Shared Function GetShowSwitches(ByVal theseClasses As List(Of BL.HRRDB.tblClassesRow)) As Integer
        Dim Answer As Integer = BL.RENDALORBase.SeriesSwitches.ShowSailNumber
        For Each thisClass As BL.HRRDB.tblClassesRow In theseClasses
            For Each thisSeries As BL.HRRDB.tblSeriesRow In thisClass.GettblSeriesRows
                Answer = Answer Or thisSeries.SeriesSwitches
            Next
        Next
        Return Answer
    End Function
#End Region

    ''' <summary>
    ''' Has two layouts. A single class gives a boat list sorted by sail number, with columns chosen
    ''' by GetShowSwitches. Two or more classes give a cross tabulation taken from
    ''' tblClasses.GetCrossTab. When SelectedClasses is empty, neither branch runs and the function
    ''' returns Nothing, so callers must allow for that result.
    ''' </summary>
    Public Shared Function GetBoatsInClassesDoc(ByVal ClubName As String, _
                                                ByVal SelectedClasses As List(Of BL.HRRDB.tblClassesRow), _
                                                ByVal MyHRRDB As BL.HRRDB, _
                                                ByVal TopLeftPrintImage As Drawing.Image, _
                                                ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument = Nothing
        ' The switches are worked out before the count check. Only the single-class branch uses
        ' them; the multi-class branch passes its own fixed set to GetCrossTab.
        Dim showSwitches As Integer = GetShowSwitches(SelectedClasses)

        If SelectedClasses.Count > 0 Then
            If SelectedClasses.Count = 1 Then
                Dim thisClass As BL.HRRDB.tblClassesRow = SelectedClasses(0)
                Dim theseBoats As List(Of BL.HRRDB.tblBoatsRow) = thisClass.GetBoatsInClass(BL.HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.SailNo)

                ' Send the data to theHTML page
                theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)

                theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
                theseOutputLines.PrintLogoTopRight = TopRightPrintImage

                theseOutputLines.AddBanner(ClubName)
                theseOutputLines.AddBanner(String.Format("Boats in Class: {0}", thisClass.Name))

                Dim NewGroup As New OutputGroup
                NewGroup.Add(GetHeaderRow(showSwitches, thisClass))
                ' In this branch DataHeaderLines is replaced by a new group holding the header,
                ' instead of having a row added to it as in most other functions.
                theseOutputLines.DataHeaderLines = NewGroup

                With theseOutputLines
                    ' Each boat gets its own one-row group. The order is the SailNo sort requested
                    ' from GetBoatsInClass.
                    For Counter As Integer = 0 To theseBoats.Count - 1
                        Dim NewGroup2 As New OutputGroup
                        NewGroup2.Add(GetBoatInClassDataRow(showSwitches, thisClass, theseBoats.Item(Counter)))
                        .DataGroups.Add(NewGroup2)
                    Next
                    .AddBottomLeft(String.Format("There are {0} boats in the class.", theseBoats.Count))
                    .AddBottomLeft(String.Format("Handicap type is {0}", thisClass.HcapTypeString))
                End With

            Else
                ' do multiple classes
                Dim TheseSwitches As BL.RENDALORBase.SeriesSwitches = BL.RENDALORBase.SeriesSwitches.ShowSelFlags Or BL.RENDALORBase.SeriesSwitches.ShowBoatName Or BL.RENDALORBase.SeriesSwitches.ShowBoatType Or BL.RENDALORBase.SeriesSwitches.ShowFullSailText
                ' The Using block disposes the cross-tab table once the document is built. The
                ' document receives only strings taken from column names and cell values, never
                ' the table itself.
                Using thisDT As DataTable = MyHRRDB.tblClasses.GetCrossTab(TheseSwitches, SelectedClasses)

                    theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)

                    theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
                    theseOutputLines.PrintLogoTopRight = TopRightPrintImage

                    theseOutputLines.AddBanner(ClubName)
                    theseOutputLines.AddBanner("Cross Tabulation of Boats and Classes")

                    Dim NewRow As OutputRow = New OutputRow
                    ' A column is centred when its name exactly matches, comparing
                    ' case-sensitively, the name of any class in the whole tblClasses table; every
                    ' other column is left-aligned. For example, a column named after an existing
                    ' class is centred, while a column called "Name" stays left unless a class has
                    ' that name. The data loop repeats this scan for every cell.
                    For Counter As Integer = 0 To thisDT.Columns.Count - 1
                        Dim thisColname As String = thisDT.Columns(Counter).ColumnName
                        Dim Alignment As OutputItem.PrintAlignment = OutputItem.PrintAlignment.left
                        For Each thisRow As BL.HRRDB.tblClassesRow In MyHRRDB.tblClasses.Rows
                            If String.Compare(thisRow.Name, thisColname, False) = 0 Then Alignment = OutputItem.PrintAlignment.centre
                        Next
                        NewRow.Add(New OutputItem(thisDT.Columns(Counter).ColumnName, True, Alignment, Nothing, "crosstab"))
                    Next
                    theseOutputLines.DataHeaderLines.Add(NewRow)

                    With theseOutputLines
                        For Counter As Integer = 0 To thisDT.Rows.Count - 1
                            Dim NewGroup As New OutputGroup
                            Dim NewRow1 As New OutputRow
                            For CounterC As Integer = 0 To thisDT.Columns.Count - 1
                                Dim thisColname As String = thisDT.Columns(CounterC).ColumnName
                                Dim Alignment As OutputItem.PrintAlignment = OutputItem.PrintAlignment.left
                                For Each thisRow As BL.HRRDB.tblClassesRow In MyHRRDB.tblClasses.Rows
                                    If String.Compare(thisRow.Name, thisColname, False) = 0 Then Alignment = OutputItem.PrintAlignment.centre
                                Next
                                NewRow1.Add(New OutputItem(thisDT.Rows(Counter).Item(CounterC).ToString, True, Alignment, Nothing, "crosstab"))
                            Next
                            ' The last row of the cross tab goes into DataFooterLines rather than
                            ' DataGroups. With four rows, rows 0 to 2 become groups and row 3
                            ' becomes the footer. A table with one row leaves no data groups at
                            ' all.
                            If Counter >= thisDT.Rows.Count - 1 Then
                                .DataFooterLines.Add(NewRow1)
                            Else
                                NewGroup.Add(NewRow1)
                                .DataGroups.Add(NewGroup)
                            End If
                        Next
                    End With
                End Using
            End If
        End If

        Return theseOutputLines
    End Function


#End Region

#Region "Class List"

    ''' <summary>
    ''' Builds the class register: four fixed columns and one single-row group per class, in
    ''' ClassList order. No footer lines are added.
    ''' </summary>
    Public Shared Function GetClassListDoc(ByVal ClubName As String, _
                                           ByVal ClassList As List(Of BL.HRRDB.tblClassesRow), _
                                           ByVal TopLeftPrintImage As Drawing.Image, _
                                           ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = "Class Register"
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Class Register")

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, "classname"))
        NewRow.Add(New OutputItem("Flag", True, OutputItem.PrintAlignment.centre, Nothing, "flag"))
        NewRow.Add(New OutputItem("Hcap Type", True, OutputItem.PrintAlignment.left, Nothing, "hcaptype"))
        NewRow.Add(New OutputItem("Notes", False, OutputItem.PrintAlignment.left, Nothing, "classnotes"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        For Counter As Integer = 0 To ClassList.Count - 1
            Dim NewGroup As OutputGroup = New OutputGroup
            NewRow = New OutputRow
            NewRow.Add(New OutputItem(ClassList(Counter).Name, False, OutputItem.PrintAlignment.left, Nothing, "classname"))
            NewRow.Add(New OutputItem(ClassList(Counter).Flag, True, OutputItem.PrintAlignment.centre, Nothing, "flag"))
            NewRow.Add(New OutputItem(ClassList(Counter).HcapTypeString, True, OutputItem.PrintAlignment.left, Nothing, "hcaptype"))
            NewRow.Add(New OutputItem(ClassList(Counter).Notes, False, OutputItem.PrintAlignment.left, Nothing, "classnotes"))
            NewGroup.Add(NewRow)
            theseOutputLines.DataGroups.Add(NewGroup)
        Next

        Return theseOutputLines
    End Function
#End Region

#Region "Handicap History"
    ''' <summary>
    ''' Lists the handicap history of the boats in rowClass, with one group per boat. The first row
    ''' of a group shows the boat's details and each later row leaves those four cells blank. Rows
    ''' from progressive series are left out unless they are realignments. SeriesKey only changes
    ''' the banner text and does not filter the rows.
    ''' </summary>
    Public Shared Function GetHcapHistoryDoc(ByVal rowClass As BL.HRRDB.tblClassesRow, _
                                             ByVal SeriesKey As Integer, _
                                             ByVal ClubName As String, _
                                             ByVal TopLeftPrintImage As Drawing.Image, _
                                             ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)

        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.Title = "Handicap Histories"

        Dim thisSeries As BL.HRRDB.tblSeriesRow = Nothing
        ' A SeriesKey of 0 means no series was chosen. Otherwise the class's series are scanned
        ' and the last one with a matching key is kept; if none match, thisSeries stays Nothing
        ' and the class-wide banner is used.
        If SeriesKey <> 0 Then
            For Each theseSeries As BL.HRRDB.tblSeriesRow In rowClass.GetSeriesList()
                If theseSeries.SeriesKey = SeriesKey Then thisSeries = theseSeries
            Next
        End If

        Dim BannerText = "Handicap History of Boats in Class " & rowClass.Name
        If Not thisSeries Is Nothing Then
            BannerText = String.Format("Handicap Histories for class '{0}', series '{1}'", rowClass.Name, thisSeries.Name)
        End If

        ' Rows are grouped per boat only while consecutive rows belong to the same boat. If one
        ' boat's rows were not adjacent in this list, that boat would start a second group and be
        ' counted twice.
        Dim theseHcaps As List(Of BL.HRRDB.tblHcapsRow) = rowClass.GetHcapHistories
        ' Send the data to theHTML page

        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner(BannerText)

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Sail No", True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        NewRow.Add(New OutputItem("Name", True, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        NewRow.Add(New OutputItem("Type", True, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        NewRow.Add(New OutputItem("Config", True, OutputItem.PrintAlignment.left, Nothing, "config"))
        NewRow.Add(New OutputItem("Hcap", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("From", True, OutputItem.PrintAlignment.left, Nothing, "hcapdate"))
        NewRow.Add(New OutputItem("Notes", True, OutputItem.PrintAlignment.left, Nothing, "notes"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim lastBoat As BL.HRRDB.tblBoatsRow = Nothing
        Dim NewGroup As OutputGroup = Nothing
        ' BoatProgressiveHistory becomes True if any row has a non-zero ProgressiveSeriesKey. It
        ' decides whether the series progressive-handicap notes are added at the end.
        Dim BoatProgressiveHistory As Boolean = False
        Dim numberOfBoats As Integer = 0

        For Each thisHcap As BL.HRRDB.tblHcapsRow In theseHcaps
            NewRow = New OutputRow

            If thisHcap.ProgressiveSeriesKey <> 0 Then BoatProgressiveHistory = True
            ' The test compares the boat rows by reference. On the first pass lastBoat is Nothing,
            ' so the first row always takes the new-boat branch.
            If thisHcap.tblBoatsRow Is lastBoat Then
                lastBoat = thisHcap.tblBoatsRow
                ' Four blank cells fill the Sail No, Name, Type and Config columns, so a
                ' continuation row still has seven cells under the seven headings.
                NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                NewRow.Add(New OutputItem(thisHcap.ToString, False, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                NewRow.Add(New OutputItem(thisHcap.ToTimeAndDateString, False, OutputItem.PrintAlignment.left, Nothing, "hcapdate"))
                NewRow.Add(New OutputItem(thisHcap.Notes, False, OutputItem.PrintAlignment.left, Nothing, "notes"))
            Else
                ' The count goes up on every change of boat, before the row filter below is
                ' applied. A boat all of whose rows are then filtered out is still counted in the
                ' footer.
                numberOfBoats += 1
                ' The group that was being built is added to the document only if it holds at
                ' least one row, and only then is a new group started for this boat.
                If Not NewGroup Is Nothing Then
                    ' add the new boatHistory to the current document if it exists and has something in it.
                    If NewGroup.Count > 0 Then
                        theseOutputLines.DataGroups.Add(NewGroup)
                    End If
                End If
                lastBoat = thisHcap.tblBoatsRow
                NewGroup = New OutputGroup

                NewRow.Add(New OutputItem(lastBoat.SailText, True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
                NewRow.Add(New OutputItem(lastBoat.Name, True, OutputItem.PrintAlignment.left, Nothing, "boatname"))
                NewRow.Add(New OutputItem(lastBoat.TypeNoConfig, True, OutputItem.PrintAlignment.left, Nothing, "boattype"))
                NewRow.Add(New OutputItem(lastBoat.ConfigSummary, True, OutputItem.PrintAlignment.left, Nothing, "config"))
                NewRow.Add(New OutputItem(thisHcap.ToString, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                NewRow.Add(New OutputItem(thisHcap.ToTimeAndDateString, True, OutputItem.PrintAlignment.left, Nothing, "hcapdate"))
                NewRow.Add(New OutputItem(thisHcap.Notes, True, OutputItem.PrintAlignment.left, Nothing, "notes"))
            End If

            ' Only put this hcap on the row if it's a standard hcap, or an setup hcap from a fleet race.
            If (thisHcap.ProgressiveSeriesKey = 0) OrElse thisHcap.IsRealignment Then
                ' The row is always built first, and this test decides whether it is kept. Rows
                ' with ProgressiveSeriesKey 0, or rows flagged IsRealignment, are kept; other rows
                ' are dropped.
                NewGroup.Add(NewRow)
            End If
        Next

        If Not (NewGroup Is Nothing) Then
            ' Dont forget the last one!
            If NewGroup.Count > 0 Then
                theseOutputLines.DataGroups.Add(NewGroup)
            End If
        End If

        If rowClass.IsNHC Then
            theseOutputLines.AddBottomRight("This does not include NHC handicaps calculated within a series.")
        End If

        ' If this boat's history includes series-progressive handicaps, then we must have an NHC class.
        If BoatProgressiveHistory Then
            For Each theSeries As BL.HRRDB.tblSeriesRow In rowClass.GetSeriesList()
                ' The raw column is checked for DBNull through Item before the typed ProgHcapNotes
                ' property is read. Empty notes are also skipped, so each series with notes adds
                ' one footnote line.
                If Not IsDBNull(theSeries.Item("ProgHcapNotes")) AndAlso String.Compare(theSeries.ProgHcapNotes, String.Empty, False) <> 0 Then
                    theseOutputLines.AddBottomRight(theSeries.ProgHcapNotes)
                End If
            Next
        End If

        ' These left footnotes come after all the right-hand notes in code order: the boat count,
        ' then the handicap type, then the configuration explanation.
        theseOutputLines.AddBottomLeft(String.Format("There are {0} boats in the class.", numberOfBoats))
        theseOutputLines.AddBottomLeft(String.Format("Handicap type is {0}.", rowClass.HcapTypeString))
        theseOutputLines.AddConfigExplanation()

        Return theseOutputLines
    End Function
#End Region

#Region "Progressive Handicap History"
    ''' <summary>
    ''' Builds a grid with one row per boat in the series, sorted by sail number, and one column per
    ''' race in RaceResults order. Each cell holds the handicap used in that race, with letter
    ''' markers taken from keywords in the handicap's notes. Floor and roof values get coloured
    ''' backgrounds, and legends are printed only for markers that were actually used.
    ''' </summary>
    Public Shared Function GetHcapHistoryProgressiveDoc(ByVal oResultsOfSeries As ResultsOfSeries, _
                                                        ByVal ClubName As String, _
                                                        ByVal TopLeftPrintImage As Drawing.Image, _
                                                        ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.Title = "Handicap History"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner(String.Format("Handicap history of boats in series {0}", oResultsOfSeries.Series.Name))
        theseOutputLines.AddBanner(String.Format("Class {0}", oResultsOfSeries.Series.tblClassesRow.Name))

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Sail No", True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        NewRow.Add(New OutputItem("Name", True, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        ' The header race columns come from the same RaceResults collection, in the same order, as
        ' the per-boat loop below, so each handicap falls under its race.
        For Each theseRace As ResultsOfRace In oResultsOfSeries.RaceResults
            NewRow.Add(New OutputItem(theseRace.Race.Name, True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        Next
        theseOutputLines.DataHeaderLines.Add(NewRow)

        ' These four flags record which markers appeared anywhere in the grid, so that only the
        ' legends needed are printed at the end.
        Dim FloorUsed As Boolean = False
        Dim roofUsed As Boolean = False
        Dim StingUpUsed As Boolean = False
        Dim StingDownUsed As Boolean = False
        For Each thisBoat As BL.HRRDB.tblBoatsRow In oResultsOfSeries.BoatsInSeries(BL.HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.SailNo)
            Dim BoatGroup As New OutputGroup
            NewRow = New OutputRow
            NewRow.Add(New OutputItem(thisBoat.SailText, True, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            NewRow.Add(New OutputItem(thisBoat.Name, True, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            For Each thisRace As ResultsOfRace In oResultsOfSeries.RaceResults
                ' The handicap is used directly without a Nothing check, so each boat returned by
                ' BoatsInSeries must have a handicap for every race in RaceResults.
                Dim thisHcap As BL.HRRDB.tblHcapsRow = thisBoat.getHcapForRace(thisRace.Race)
                Dim hcapString = thisHcap.ToString
                ' Notes are lower-cased before the search, so "Sting Up" also matches. Up is
                ' tested before down, and only one of (U) or (D) is added. Floor and roof are
                ' tested separately, so one cell can end in " (U) (F)".
                If LCase(thisHcap.Notes).Contains("sting up") Then
                    hcapString &= " (U)"
                    StingUpUsed = True
                ElseIf LCase(thisHcap.Notes).Contains("sting down") Then
                    hcapString &= " (D)"
                    StingDownUsed = True
                End If
                If LCase(thisHcap.Notes).Contains("floor") Then
                    hcapString &= " (F)"
                    FloorUsed = True
                    ' Floor cells get a light green background and the "floor" key, and roof cells
                    ' a light blue one with "roof". If the notes mention both words, floor wins
                    ' because it is tested first.
                    NewRow.Add(New OutputItem(hcapString, True, OutputItem.PrintAlignment.centre, Nothing, String.Empty, String.Empty, Color.FromArgb(127, 255, 127), "floor"))
                ElseIf LCase(thisHcap.Notes).Contains("roof") Then
                    hcapString &= " (R)"
                    roofUsed = True
                    NewRow.Add(New OutputItem(hcapString, True, OutputItem.PrintAlignment.centre, Nothing, String.Empty, String.Empty, Color.FromArgb(191, 191, 255), "roof"))
                Else
                    NewRow.Add(New OutputItem(hcapString, True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                End If
            Next
            BoatGroup.Add(NewRow)
            theseOutputLines.DataGroups.Add(BoatGroup)
        Next

        ' Legends are added in the fixed order F, R, U, D, whatever order the markers appeared in
        ' the grid.
        If FloorUsed Then theseOutputLines.AddBottomRight("(F) means floor")
        If roofUsed Then theseOutputLines.AddBottomRight("(R) means roof")
        If StingUpUsed Then theseOutputLines.AddBottomRight("(U) means sting up")
        If StingDownUsed Then theseOutputLines.AddBottomRight("(D) means sting down")

        Return theseOutputLines
    End Function

#End Region

#Region "Race Status List"

    ''' <summary>
    ''' Builds one row per row of the RacesBydate temp table, so MyTempTables must already be filled
    ''' before this is called. The layout has six fixed columns and no footer lines.
    ''' </summary>
    Public Shared Function GetRaceStatusListDoc(ByVal ClubName As String, _
                                                ByVal MyTempTables As BL.TempTables, _
                                                ByVal TopLeftPrintImage As Drawing.Image, _
                                                ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = "Status of Races"
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Status of Races")

        Dim NewGroup As New OutputGroup


        ' Create the header line
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Date", True, OutputItem.PrintAlignment.left, Nothing, "day"))
        NewRow.Add(New OutputItem("Race Officer", False, OutputItem.PrintAlignment.left, Nothing, "raceofficer"))
        NewRow.Add(New OutputItem("Races scheduled", False, OutputItem.PrintAlignment.centre, Nothing, "racesscheduled"))
        NewRow.Add(New OutputItem("Races sailed", False, OutputItem.PrintAlignment.centre, Nothing, "racessailed"))
        NewRow.Add(New OutputItem("Races abandoned or cancelled", False, OutputItem.PrintAlignment.centre, Nothing, "racescancelled"))
        NewRow.Add(New OutputItem("Races to sail", False, OutputItem.PrintAlignment.centre, Nothing, "racestosail"))
        NewGroup.Add(NewRow)

        ' DataHeaderLines is replaced by a group holding only the header row.
        theseOutputLines.DataHeaderLines = NewGroup

        ' Create the Body of the data.
        Dim TheseGroups As New List(Of OutputGroup)
        For Each dr As TempTables.RacesBydateRow In MyTempTables.RacesBydate
            Dim NewOutputRow As New OutputGroup
            Dim NewOutputItems As New OutputRow
            ' DayOfWeek is an enum, so it is formatted by its name, for example "Saturday",
            ' followed by the long date string of the current culture.
            NewOutputItems.Add(New OutputItem(String.Format("{0} {1}", dr.thisDate.DayOfWeek, dr.thisDate.ToLongDateString), True, OutputItem.PrintAlignment.left, Nothing, "day"))
            ' Formatting with "{0}" turns each value into text for the item; a null reference
            ' becomes an empty string instead of raising an error as calling ToString on it would.
            NewOutputItems.Add(New OutputItem(String.Format("{0}", dr.RO), False, OutputItem.PrintAlignment.left, Nothing, "raceofficer"))
            NewOutputItems.Add(New OutputItem(String.Format("{0}", dr.Scheduled), False, OutputItem.PrintAlignment.centre, Nothing, "racesscheduled"))
            NewOutputItems.Add(New OutputItem(String.Format("{0}", dr.Sailed), False, OutputItem.PrintAlignment.centre, Nothing, "racessailed"))
            NewOutputItems.Add(New OutputItem(String.Format("{0}", dr.Cancelled), False, OutputItem.PrintAlignment.centre, Nothing, "racescancelled"))
            NewOutputItems.Add(New OutputItem(String.Format("{0}", dr.StillToSail), False, OutputItem.PrintAlignment.centre, Nothing, "racestosail"))
            NewOutputRow.Add(NewOutputItems)
            TheseGroups.Add(NewOutputRow)
        Next

        ' The body is assigned as a whole list, replacing whatever DataGroups held before.
        theseOutputLines.DataGroups = TheseGroups

        Return theseOutputLines
    End Function
#End Region

#Region "series list"
    ''' <summary>
    ''' Builds one row per series with class, series name, first and last start, and counts of races
    ''' sailed, cancelled and still to sail. A series with no races shows dashes instead of the five
    ''' race columns.
    ''' </summary>
    Public Shared Function GetSeriesListDoc(ByVal ClubName As String, _
                                            ByVal SeriesList As List(Of BL.HRRDB.tblSeriesRow), _
                                            ByVal TopLeftPrintImage As Drawing.Image, _
                                            ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = "Series Status"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Series Status")
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage

        Dim NewGroup As New OutputGroup


        ' Create the header line
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Class", False, OutputItem.PrintAlignment.left, Nothing, "class"))
        NewRow.Add(New OutputItem("Series", False, OutputItem.PrintAlignment.left, Nothing, "series"))
        NewRow.Add(New OutputItem("First start", False, OutputItem.PrintAlignment.left, Nothing, "firststart"))
        NewRow.Add(New OutputItem("Last start", False, OutputItem.PrintAlignment.left, Nothing, "laststart"))
        NewRow.Add(New OutputItem("Sailed", True, OutputItem.PrintAlignment.centre, Nothing, "racessailed"))
        NewRow.Add(New OutputItem("Cancelled", True, OutputItem.PrintAlignment.centre, Nothing, "racescancelled"))
        NewRow.Add(New OutputItem("To be sailed", True, OutputItem.PrintAlignment.centre, Nothing, "racestosail"))
        NewGroup.Add(NewRow)
        theseOutputLines.DataHeaderLines = NewGroup

        ' Create the Body of the data.
        Dim TheseGroups As New List(Of OutputGroup)
        For Each rowSeries As BL.HRRDB.tblSeriesRow In SeriesList
            Dim NewOutputRow As New OutputGroup
            Dim NewOutputItems As New OutputRow
            NewOutputItems.Add(New OutputItem(rowSeries.tblClassesRow.Name, False, OutputItem.PrintAlignment.left, Nothing, "class"))
            NewOutputItems.Add(New OutputItem(rowSeries.Name, False, OutputItem.PrintAlignment.left, Nothing, "series"))
            ' The first and last items of this list are shown as the first and last starts, so the
            ' order the list is returned in decides what those two cells show.
            Dim theseRaces As List(Of BL.HRRDB.tblRacesRow) = rowSeries.GetRacesByStartTimeDate(False)
            If theseRaces.Count > 0 Then
                ' Entries 0, 1 and 2 of the statistics array are shown under Sailed, Cancelled and
                ' To be sailed, so the array needs at least three entries.
                Dim raceStatus() As Integer = rowSeries.GetRaceStatusStatistics
                ' The "dd/MM/yy" pattern always gives two-digit day, month and year separated by
                ' slashes, whatever the culture; the time that follows uses the culture's short
                ' time pattern.
                Dim firstRaceTime As String = String.Format("{0:dd/MM/yy} {1}", theseRaces(0).StartTimeDate, theseRaces(0).StartTimeDate.ToShortTimeString)
                NewOutputItems.Add(New OutputItem(firstRaceTime, True, OutputItem.PrintAlignment.left, Nothing, "firststart"))
                Dim lastRaceTime As String = String.Format("{0:dd/MM/yy} {1}", theseRaces(theseRaces.Count - 1).StartTimeDate, theseRaces(theseRaces.Count - 1).StartTimeDate.ToShortTimeString)
                NewOutputItems.Add(New OutputItem(lastRaceTime, True, OutputItem.PrintAlignment.left, Nothing, "laststart"))
                NewOutputItems.Add(New OutputItem(raceStatus(0).ToString, False, OutputItem.PrintAlignment.centre, Nothing, "racessailed"))
                NewOutputItems.Add(New OutputItem(raceStatus(1).ToString, False, OutputItem.PrintAlignment.centre, Nothing, "racescancelled"))
                NewOutputItems.Add(New OutputItem(raceStatus(2).ToString, False, OutputItem.PrintAlignment.centre, Nothing, "racestosail"))
            Else
                ' Five dashes fill the five columns after Class and Series, so this row still has
                ' seven cells, the same as the header.
                NewOutputItems.Add(New OutputItem("-", False, OutputItem.PrintAlignment.centre, Nothing, "itemcenter"))
                NewOutputItems.Add(New OutputItem("-", False, OutputItem.PrintAlignment.centre, Nothing, "itemcenter"))
                NewOutputItems.Add(New OutputItem("-", False, OutputItem.PrintAlignment.centre, Nothing, "itemcenter"))
                NewOutputItems.Add(New OutputItem("-", False, OutputItem.PrintAlignment.centre, Nothing, "itemcenter"))
                NewOutputItems.Add(New OutputItem("-", False, OutputItem.PrintAlignment.centre, Nothing, "itemcenter"))
            End If
            NewOutputRow.Add(NewOutputItems)
            TheseGroups.Add(NewOutputRow)
        Next

        theseOutputLines.DataGroups = TheseGroups

        Return theseOutputLines
    End Function
#End Region

#Region "Series Results"
    ''' <summary>
    ''' Builds a compact series table from ResultsTable, keeping every column except the per-race
    ''' ones; "Races Sailed" is the only "Race" column kept. Header text comes straight from column
    ''' names, and each cell is the field's ToString. RO notes and the last-updated time are added
    ''' below the table.
    ''' </summary>
    Public Shared Function GetSeriesResultsSummaryDoc(ByVal oResultsOfSeries As ResultsOfSeries, _
                                                      ByVal ClubName As String, _
                                                      ByVal TopLeftPrintImage As Drawing.Image, _
                                                      ByVal TopRightPrintImage As Drawing.Image, _
                                                      ByVal MarkProvisional As Boolean) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = String.Format("Sailing Results from {0}", ClubName)
        theseOutputLines.AddBanner(ClubName)
        ' When MarkProvisional is False, neither "Provisional Results" nor "Validated Results" is
        ' shown.
        If MarkProvisional Then
            If oResultsOfSeries.Series.IsProvisional Then
                theseOutputLines.AddBanner("Provisional Results")
            Else
                theseOutputLines.AddBanner("Validated Results")
            End If
        End If
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.AddTopLeft(String.Format("Class: {0}", oResultsOfSeries.Series.tblClassesRow.Name))
        theseOutputLines.AddTopRight(String.Format("Series: {0}", oResultsOfSeries.Series.NameAndTandemStatus))
        ' A trophy line is added only when the trophy name has something left after trimming, so a
        ' name made only of spaces adds nothing.
        If Not String.IsNullOrEmpty(oResultsOfSeries.Series.TrophyName) AndAlso String.Compare(Trim(oResultsOfSeries.Series.TrophyName), String.Empty, False) <> 0 Then
            theseOutputLines.AddTopRight(String.Format("Trophy: {0}", oResultsOfSeries.Series.TrophyName))
        End If

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        For Counter As Integer = 0 To oResultsOfSeries.ResultsTable.Columns.Count - 1
            Dim ColName As String = oResultsOfSeries.ResultsTable.Columns(Counter).ColumnName
            Dim columnAlignment As OutputItem.PrintAlignment = OutputItem.PrintAlignment.left
            Dim newColumn As New OutputItem(oResultsOfSeries.ResultsTable.Columns(Counter).ColumnName, False, columnAlignment, Nothing, String.Empty, String.Empty, Color.White, String.Empty)
            ' Like "Nt*" is a prefix match, and it is case-sensitive under Visual Basic's default
            ' binary comparison. Matching columns and "Races Sailed" are centred and not wrapped,
            ' while Rank and Sail* columns are only kept from wrapping.
            If ColName Like "Nt*" OrElse (String.Compare(ColName, "Races Sailed", True) = 0) Then
                newColumn.MyAlignment = OutputItem.PrintAlignment.centre
                newColumn.NoWrap = True
            ElseIf String.Compare(ColName, "Rank", True) = 0 OrElse ColName Like "Sail*" Then
                newColumn.NoWrap = True
            End If
            ' "Race*" also matches "Races Sailed", so that column is exempted by name. For
            ' example, "Race 3" is dropped while "Races Sailed" and "Rank" are kept. The data loop
            ' applies the same filter so the cells line up.
            If Not ColName Like "Race*" OrElse (String.Compare(ColName, "Races Sailed", True) = 0) Then
                NewRow.Add(newColumn)
            End If
        Next
        theseOutputLines.DataHeaderLines.Add(NewRow)

        With oResultsOfSeries.ResultsTable
            For Counter As Integer = 0 To .Rows.Count - 1
                Dim NewGroup As New OutputGroup
                Dim NewRow1 As New OutputRow
                For CounterC As Integer = 0 To .Columns.Count - 1
                    Dim ColName As String = oResultsOfSeries.ResultsTable.Columns(CounterC).ColumnName
                    Dim columnAlignment As OutputItem.PrintAlignment
                    ' For data cells only the alignment is copied; the NoWrap setting is applied
                    ' to the header items alone.
                    If ColName Like "Nt*" OrElse (String.Compare(ColName, "Races Sailed", True) = 0) Then
                        columnAlignment = OutputItem.PrintAlignment.centre
                    Else
                        columnAlignment = OutputItem.PrintAlignment.left
                    End If
                    If Not ColName Like "Race*" OrElse (String.Compare(ColName, "Races Sailed", True) = 0) Then
                        NewRow1.Add(New OutputItem(.Rows(Counter).Item(CounterC).ToString, False, columnAlignment, Nothing, "seriesresult"))
                    End If
                Next
                NewGroup.Add(NewRow1)
                theseOutputLines.DataGroups.Add(NewGroup)
            Next
        End With

        ' The RO notes are listed first, each as its own bottom-left line, and the last-updated
        ' line comes after them.
        For Each LineNo As String In oResultsOfSeries.NotesRO()
            theseOutputLines.AddBottomLeft(LineNo)
        Next
        theseOutputLines.AddBottomLeft(String.Format("Results last updated on {0} at {1}", oResultsOfSeries.Series.LastUpdated.ToShortDateString, oResultsOfSeries.Series.LastUpdated.ToShortTimeString))

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Builds the full series table, including every per-race column. With IncludeLinksToRacePages,
    ''' race headings link to the race pages. It adds footnotes for the last update, an optional
    ''' link back to the index, selection-flag meanings when the series shows flags, and the
    ''' realignment ratio for NHC classes.
    ''' </summary>
    Public Shared Function GetSeriesResultsDoc(ByVal oResultsOfSeries As ResultsOfSeries, _
                                               ByVal ClubName As String, _
                                               ByVal TopLeftPrintImage As Drawing.Image, _
                                               ByVal TopRightPrintImage As Drawing.Image, _
                                               ByVal MarkProvisional As Boolean, _
                                               ByVal IncludeLinksToRacePages As Boolean, _
                                               ByVal IncludeLinkToIndexPage As Boolean) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = String.Format("Sailing Results from {0}", ClubName)
        theseOutputLines.AddBanner(ClubName)
        If MarkProvisional Then
            If oResultsOfSeries.Series.IsProvisional Then
                theseOutputLines.AddBanner("Provisional Results")
            Else
                theseOutputLines.AddBanner("Validated Results")
            End If
        End If
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.AddTopLeft(String.Format("Class: {0}", oResultsOfSeries.Series.tblClassesRow.Name))
        theseOutputLines.AddTopRight(String.Format("Series: {0}", oResultsOfSeries.Series.NameAndTandemStatus))
        If Not String.IsNullOrEmpty(oResultsOfSeries.Series.TrophyName) AndAlso String.Compare(Trim(oResultsOfSeries.Series.TrophyName), String.Empty, False) <> 0 Then
            theseOutputLines.AddTopRight(String.Format("Trophy: {0}", oResultsOfSeries.Series.TrophyName))
        End If

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        ' ln counts the columns matching "Race*" seen so far and indexes RaceResults. The nth such
        ' column links to the nth race as "R" followed by its RaceKey and ".htm". When there are
        ' more such columns than results, the extra ones get no link.
        Dim ln As Integer = 0
        For Counter As Integer = 0 To oResultsOfSeries.ResultsTable.Columns.Count - 1
            Dim columnAlignment As OutputItem.PrintAlignment = OutputItem.PrintAlignment.left
            Dim newColumn As New OutputItem(oResultsOfSeries.ResultsTable.Columns(Counter).ColumnName, False, columnAlignment, Nothing, String.Empty, String.Empty, Color.White, String.Empty)
            ' Like "Rank" has no wildcard, so it is an exact case-sensitive match; a differently
            ' cased "rank" falls through to the ElseIf, where it is only kept from wrapping.
            If newColumn.ToString Like "Race*" OrElse newColumn.ToString Like "Nt*" OrElse newColumn.ToString Like "Rank" Then
                newColumn.MyAlignment = OutputItem.PrintAlignment.centre
                newColumn.NoWrap = True
                If newColumn.ToString Like "Race*" Then
                    If IncludeLinksToRacePages AndAlso (oResultsOfSeries.RaceResults.Count > ln) Then
                        newColumn.Link = New WebLink(String.Format("R{0}.htm", oResultsOfSeries.RaceResults.Item(ln).Race.RaceKey), newColumn.ToString)
                    End If
                    ln += 1
                End If
            ElseIf (String.Compare(newColumn.ToString, "Rank", True) = 0) OrElse (newColumn.ToString Like "Sail*") Then
                newColumn.NoWrap = True
            End If
            NewRow.Add(newColumn)
        Next
        theseOutputLines.DataHeaderLines.Add(NewRow)

        With oResultsOfSeries.ResultsTable
            For Counter As Integer = 0 To .Rows.Count - 1
                Dim NewGroup As New OutputGroup
                Dim NewRow1 As New OutputRow
                For CounterC As Integer = 0 To .Columns.Count - 1
                    Dim columnAlignment As OutputItem.PrintAlignment
                    If .Columns(CounterC).ColumnName Like "Race*" OrElse .Columns(CounterC).ColumnName Like "Nt*" OrElse .Columns(CounterC).ColumnName Like "Rank" Then
                        columnAlignment = OutputItem.PrintAlignment.centre
                    Else
                        columnAlignment = OutputItem.PrintAlignment.left
                    End If
                    NewRow1.Add(New OutputItem(.Rows(Counter).Item(CounterC).ToString, False, columnAlignment, Nothing, "seriesresult"))
                Next
                NewGroup.Add(NewRow1)
                theseOutputLines.DataGroups.Add(NewGroup)
            Next
        End With

        For Each LineNo As String In oResultsOfSeries.NotesRO()
            theseOutputLines.AddBottomLeft(LineNo)
        Next
        theseOutputLines.AddBottomLeft(String.Format("Results last updated on {0} at {1}", oResultsOfSeries.Series.LastUpdated.ToShortDateString, oResultsOfSeries.Series.LastUpdated.ToShortTimeString))
        ' The footnote contains a raw HTML anchor to index.htm, so it only works as a link where
        ' the output is rendered as HTML.
        If IncludeLinkToIndexPage Then theseOutputLines.AddBottomLeft("Return to the <a href=""index.htm"">series index</a>.")

        ' The heading is singular for one flag and plural for more. Flags with no row in
        ' tblSelections print no meaning, but the heading has already been added by then.
        If oResultsOfSeries.Series.ShowSelFlags Then
            Dim SelFlags As List(Of Char) = oResultsOfSeries.SelFlagList
            If SelFlags.Count > 0 Then
                ' The dataset is reached by casting the series table's DataSet to HRRDB; CType
                ' throws if it is some other type.
                With CType(oResultsOfSeries.Series.Table.DataSet, BL.HRRDB)
                    If SelFlags.Count = 1 Then
                        theseOutputLines.AddBottomRight("The meaning of the selection flag used in this series is:")
                    ElseIf SelFlags.Count > 1 Then
                        theseOutputLines.AddBottomRight("The meanings of the selection flags used in this series are as follows:")
                    End If
                    For Each thisFlag As Char In SelFlags
                        If Not .tblSelections.FindBySelFlag(thisFlag.ToString) Is Nothing Then
                            theseOutputLines.AddBottomRight(String.Format("{0} - {1}", thisFlag, .tblSelections.FindBySelFlag(thisFlag.ToString).SelMeaning))
                        End If
                    Next
                End With
            End If
        End If

        If oResultsOfSeries.Series.tblClassesRow.HcapType_Typed = BL.RENDALORBase.HcapTypes.NHC Then
            ' Shown only for NHC classes. The ratio is formatted to four decimals, so
            ' 0.98765 prints as "0.9877".
            theseOutputLines.AddBottomRight(String.Format("The handicap realignment ratio at the end of the series is {0:0.0000}", oResultsOfSeries.realignmentRatio))
        End If

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Lists the leader of each series that has results, one row per series, under eight columns. A
    ''' "*" in the first column marks a series where every race has been sailed, cancelled or
    ''' abandoned, and a footnote explains the mark.
    ''' </summary>
    Public Shared Function GetSeriesWinnersDoc(ByVal theseSeries As List(Of BL.HRRDB.tblSeriesRow), _
                                               ByVal ClubName As String, _
                                               ByVal TopLeftPrintImage As Drawing.Image, _
                                               ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Series Winners")

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem(" ", True, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Class", True, OutputItem.PrintAlignment.left, Nothing, "class"))
        NewRow.Add(New OutputItem("Series", True, OutputItem.PrintAlignment.left, Nothing, "series"))
        NewRow.Add(New OutputItem("Trophy", True, OutputItem.PrintAlignment.left, Nothing, "trophy"))
        NewRow.Add(New OutputItem("Sail No", True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        NewRow.Add(New OutputItem("Boat name", True, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        NewRow.Add(New OutputItem("Helm", True, OutputItem.PrintAlignment.left, Nothing, "helm"))
        NewRow.Add(New OutputItem("Crew", True, OutputItem.PrintAlignment.left, Nothing, "crew"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        With theseOutputLines
            For Each rowSeries As BL.HRRDB.tblSeriesRow In theseSeries
                ' Series for which HasResults(True) is False are skipped entirely and get no row.
                If rowSeries.HasResults(True) Then
                    ' Results are computed with Date.MaxValue as the date argument, and the Using
                    ' block disposes them as soon as this series' row is built.
                    Using oResultsOfSeries As BL.ResultsOfSeries = rowSeries.GetSeriesResults(Date.MaxValue, False, False)
                        Dim theseResults As ObjectModel.ReadOnlyCollection(Of ResultsForOneBoatInOneSeries) = oResultsOfSeries.ResultsByBoat
                        Dim NewGroup As New OutputGroup
                        Dim NewRow1 As New OutputRow
                        ' The first entry of ResultsByBoat is shown as the winner. When there are
                        ' no entries, an empty row is still added as its own group.
                        If theseResults.Count > 0 Then
                            Dim thisBoat As BL.HRRDB.tblBoatsRow = theseResults.Item(0).rowBoat
                            If rowSeries.AllRacesComplete() Then
                                NewRow1.Add(New OutputItem("*", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                            Else
                                NewRow1.Add(New OutputItem(" ", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                            End If
                            NewRow1.Add(New OutputItem(rowSeries.tblClassesRow.Name, False, OutputItem.PrintAlignment.left, Nothing, "classname"))
                            NewRow1.Add(New OutputItem(rowSeries.Name, False, OutputItem.PrintAlignment.left, Nothing, "seriesname"))
                            NewRow1.Add(New OutputItem(rowSeries.TrophyName, False, OutputItem.PrintAlignment.left, Nothing, "trophy"))
                            NewRow1.Add(New OutputItem(thisBoat.SailText, False, OutputItem.PrintAlignment.left, Nothing, "sailno"))
                            NewRow1.Add(New OutputItem(thisBoat.Name, False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
                            NewRow1.Add(New OutputItem(thisBoat.Helm, False, OutputItem.PrintAlignment.left, Nothing, "helm"))
                            NewRow1.Add(New OutputItem(thisBoat.Crew, False, OutputItem.PrintAlignment.left, Nothing, "crew"))
                        End If
                        NewGroup.Add(NewRow1)
                        .DataGroups.Add(NewGroup)
                    End Using
                End If
            Next
        End With
        theseOutputLines.AddBottomLeft("* means that every race in the series has either been run, or was cancelled or abandoned")

        Return theseOutputLines
    End Function
#End Region

#Region "Races List"
    ''' <summary>
    ''' Builds the race schedule. Races are grouped by calendar day, the date is shown only on the
    ''' first race of each day, and Class and Series columns appear only when the list covers more
    ''' than one of them. A footer gives the race count, singular or plural.
    ''' </summary>
    Public Shared Function GetRacesListDoc(ByVal ClubName As String, _
                                           ByVal RaceList As List(Of BL.HRRDB.tblRacesRow), _
                                           ByVal MyHRRDB As BL.HRRDB, _
                                           ByVal TopLeftPrintImage As Drawing.Image, _
                                           ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = String.Format("Races at {0}", ClubName)
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage

        Dim BannerText As String = "Race Schedule - "

        Dim theseSeries As List(Of BL.HRRDB.tblSeriesRow) = BL.RENDALORBase.GetSeriesList(RaceList)
        Dim theseClasses As List(Of BL.HRRDB.tblClassesRow) = BL.RENDALORBase.GetClassList(theseSeries)
        ' "All Classes" needs the races to cover every class in the database and more than one
        ' class; one class shows its name, plus the series name if there is only one series;
        ' everything else reads "Multiple Classes", including a database with a single class that
        ' is fully covered.
        If theseClasses.Count = MyHRRDB.tblClasses.Count AndAlso theseClasses.Count > 1 Then
            BannerText &= "All Classes"
        ElseIf theseClasses.Count = 1 Then
            If theseSeries.Count = 1 Then
                BannerText &= String.Format("Class: {0}, Series {1}", theseClasses(0).Name, theseSeries(0).Name)
            Else
                BannerText &= String.Format("Class: {0}", theseClasses(0).Name)
            End If
        Else
            BannerText &= "Multiple Classes"
        End If
        theseOutputLines.AddBanner(BannerText)

        ' The Series column is shown when there are several classes or several series, and the
        ' Class column only when there are several classes.
        Dim ShowClassName As Boolean = theseClasses.Count > 1
        Dim ShowSeriesName As Boolean = (theseClasses.Count > 1) OrElse (theseSeries.Count > 1)
        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Date", True, OutputItem.PrintAlignment.left, Nothing, "date"))
        If ShowClassName Then NewRow.Add(New OutputItem("Class", False, OutputItem.PrintAlignment.left, Nothing, "class"))
        If ShowSeriesName Then NewRow.Add(New OutputItem("Series", False, OutputItem.PrintAlignment.left, Nothing, "series"))
        NewRow.Add(New OutputItem("Race", True, OutputItem.PrintAlignment.left, Nothing, "race"))
        NewRow.Add(New OutputItem("Start", True, OutputItem.PrintAlignment.left, Nothing, "date"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim ThisDataGroup As OutputGroup = Nothing
        ' EndOfCurrentDate holds the last second of the day being grouped. It starts at
        ' Date.MinValue, so the first race always opens a group and shows its date.
        Dim EndOfCurrentDate As Date = Date.MinValue

        For Each thisRace As BL.HRRDB.tblRacesRow In RaceList
            ' A race on Monday at 10:00 sets the end to Monday 23:59:59. A second race on Monday
            ' at 14:00 is not later than that, so it joins the same group with a blank date cell.
            ' A race on Tuesday at 09:00 is later, so Monday's group is added and a new one
            ' starts. RaceList must be in start order for this to work.
            If thisRace.StartTimeDate > EndOfCurrentDate AndAlso Not ThisDataGroup Is Nothing Then
                theseOutputLines.DataGroups.Add(ThisDataGroup)
                ThisDataGroup = Nothing
            End If
            If ThisDataGroup Is Nothing Then
                ThisDataGroup = New OutputGroup
            End If
            NewRow = New OutputRow
            If thisRace.StartTimeDate.Date > EndOfCurrentDate Then
                NewRow.Add(New OutputItem(String.Format("{0} {1}", thisRace.StartTimeDate.DayOfWeek, thisRace.StartTimeDate.ToLongDateString), True, OutputItem.PrintAlignment.left, Nothing, "day"))
                ' The end of the day is midnight plus one day minus one second.
                EndOfCurrentDate = thisRace.StartTimeDate.Date.AddDays(1).AddSeconds(-1)
            Else
                NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            End If
            If ShowClassName Then
                NewRow.Add(New OutputItem(thisRace.tblSeriesRow.tblClassesRow.Name, False, OutputItem.PrintAlignment.left, Nothing, "class"))
            End If
            If ShowSeriesName Then
                NewRow.Add(New OutputItem(thisRace.tblSeriesRow.NameAndTandemStatus, False, OutputItem.PrintAlignment.left, Nothing, "series"))
            End If
            NewRow.Add(New OutputItem(thisRace.Name, True, OutputItem.PrintAlignment.left, Nothing, "race"))
            NewRow.Add(New OutputItem(thisRace.StartTimeDate.ToShortTimeString, True, OutputItem.PrintAlignment.left, Nothing, "date"))
            ThisDataGroup.Add(NewRow)
        Next

        ' The last day's group is added after the loop; an empty RaceList adds no group and no
        ' footer.
        If Not ThisDataGroup Is Nothing Then
            theseOutputLines.DataGroups.Add(ThisDataGroup)
        End If

        If RaceList.Count > 0 Then
            If RaceList.Count = 1 Then
                theseOutputLines.AddBottomLeft(String.Format("{0} race.", RaceList.Count))
            Else
                theseOutputLines.AddBottomLeft(String.Format("{0} races.", RaceList.Count))
            End If
        End If

        Return theseOutputLines
    End Function
#End Region

#Region "High Point Scores"
    ''' <summary>
    ''' Builds a table of high-point scores from BL.HighPoint for starters and finishers counts from
    ''' 1 to 55, and then only every tenth count up to 100. Empty cells show where the score is not
    ''' positive. It has no club banner and no logos.
    ''' </summary>
    Public Shared Function HighPointScores() As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = "RORC High-Point Scores"
        theseOutputLines.AddBanner("RORC High-Point Scores")

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Starters", True, OutputItem.PrintAlignment.left, Nothing, Nothing))
        For Finishers As Integer = 1 To 100
            ' Counts up to 55 are all kept, and above that only 60, 70, 80, 90 and 100 are kept,
            ' giving 60 number columns after the label column. The same filter is used for the
            ' second header row and for the data loops, so the columns line up.
            If Finishers <= 55 OrElse (Finishers Mod 10) = 0 Then
                NewRow.Add(New OutputItem(Finishers.ToString, True, OutputItem.PrintAlignment.left, Nothing, Nothing))
            End If
        Next
        theseOutputLines.DataHeaderLines.Add(NewRow)

        NewRow = New OutputRow
        NewRow.Add(New OutputItem("Place", True, OutputItem.PrintAlignment.left, Nothing, Nothing))
        For Finishers As Integer = 1 To 100
            If Finishers <= 55 OrElse (Finishers Mod 10) = 0 Then
                NewRow.Add(New OutputItem(String.Empty, True, OutputItem.PrintAlignment.left, Nothing, Nothing))
            End If
        Next
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim NewGroup As OutputGroup
        For Starters As Integer = 1 To 100
            If Starters <= 55 OrElse (Starters Mod 10) = 0 Then
                NewGroup = New OutputGroup
                NewRow = New OutputRow
                NewRow.Add(New OutputItem(Starters.ToString, True, OutputItem.PrintAlignment.left, Nothing, Nothing))
                For Finishers As Integer = 1 To 100
                    If Finishers <= 55 OrElse (Finishers Mod 10) = 0 Then
                        ' The score is in thousandths, and VB's / always divides as Double. So
                        ' 12345 gives 12.345, which is formatted as "12.3". Scores of zero or less
                        ' show an empty cell.
                        Dim thisHPScore As Integer = BL.HighPoint.HighPointScoreMillipoints(Starters, Finishers)
                        If thisHPScore > 0 Then
                            NewRow.Add(New OutputItem((thisHPScore / 1000).ToString("0.0"), True, OutputItem.PrintAlignment.left, Nothing, Nothing))
                        Else
                            NewRow.Add(New OutputItem(String.Empty, True, OutputItem.PrintAlignment.left, Nothing, Nothing))
                        End If
                    End If
                Next
                NewGroup.Add(NewRow)
                theseOutputLines.DataGroups.Add(NewGroup)
            End If
        Next
        Return theseOutputLines
    End Function
#End Region

#Region "Selection Flags"
    ''' <summary>
    ''' Lists every row of tblSelections as a flag and its meaning, one group per flag, in the
    ''' table's row order.
    ''' </summary>
    Public Shared Function GetSelFlagsDoc(ByVal ClubName As String, _
                                          ByVal MyHRRDB As HRRDB, _
                                          ByVal TopLeftPrintImage As Drawing.Image, _
                                          ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = "Selection Flags"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Selection Flags")
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage

        Dim NewGroup As New OutputGroup

        ' Create the header line
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Flag", True, OutputItem.PrintAlignment.left, Nothing, "selflag"))
        NewRow.Add(New OutputItem("Meaning", False, OutputItem.PrintAlignment.left, Nothing, "flagmeaning"))
        NewGroup.Add(NewRow)

        theseOutputLines.DataHeaderLines = NewGroup

        ' Create the Body of the data.
        Dim TheseGroups As New List(Of OutputGroup)
        For Each dr As BL.HRRDB.tblSelectionsRow In MyHRRDB.tblSelections.Rows
            Dim NewOutputRow As New OutputRow
            NewOutputRow.Add(New OutputItem(dr.SelFlag, False, OutputItem.PrintAlignment.left, Nothing, "selflag"))
            NewOutputRow.Add(New OutputItem(dr.SelMeaning, False, OutputItem.PrintAlignment.left, Nothing, "flagmeaning"))
            Dim NewOutputGroup As New OutputGroup
            NewOutputGroup.Add(NewOutputRow)
            TheseGroups.Add(NewOutputGroup)
        Next
        theseOutputLines.DataGroups = TheseGroups

        Return theseOutputLines
    End Function
#End Region

#Region "Tandem Series"
    ''' <summary>
    ''' Lists every tandem series with its races and the real races that feed each one. Classes come
    ''' from GetClasses(False) and series from each class's series list. Non-tandem series are
    ''' skipped, and each tandem series gets one group with one row per link.
    ''' </summary>
    Public Shared Function GetTandemSeriesDoc(ByVal ClubName As String, _
                                              ByVal MyHRRDB As HRRDB, _
                                              ByVal TopLeftPrintImage As Drawing.Image, _
                                              ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = "Tandem Series"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Tandem Series")
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage

        Dim NewGroup As New OutputGroup

        ' Create the header line
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Tandem Class", False, OutputItem.PrintAlignment.left, Nothing, "class"))
        NewRow.Add(New OutputItem("Series", False, OutputItem.PrintAlignment.left, Nothing, "series"))
        NewRow.Add(New OutputItem("Race", False, OutputItem.PrintAlignment.left, Nothing, "race"))
        NewRow.Add(New OutputItem("From", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Real Class", False, OutputItem.PrintAlignment.left, Nothing, "class"))
        NewRow.Add(New OutputItem("Series", False, OutputItem.PrintAlignment.left, Nothing, "series"))
        NewRow.Add(New OutputItem("Race", True, OutputItem.PrintAlignment.left, Nothing, "race"))
        NewRow.Add(New OutputItem("Start", True, OutputItem.PrintAlignment.left, Nothing, "date"))
        NewGroup.Add(NewRow)

        theseOutputLines.DataHeaderLines = NewGroup

        ' Create the Body of the data.
        Dim TheseGroups As New List(Of OutputGroup)
        Dim CurrentRowIsEven As Boolean = False
        For Each thisClass As BL.HRRDB.tblClassesRow In MyHRRDB.tblClasses.GetClasses(False)
            For Each thisSeries As BL.HRRDB.tblSeriesRow In thisClass.GetSeriesList
                If Not thisSeries.IsTandem Then Continue For   ' this is to skip non-tandem series.
                Dim NewOutputGroup As New OutputGroup
                CurrentRowIsEven = Not CurrentRowIsEven
                Dim firstRow As Boolean = True
                For Each thisRace As BL.HRRDB.tblRacesRow In thisSeries.GetRacesByStartTimeDate(False)
                    Dim printSeriesAndRace As Boolean = True
                    ' For a series whose race A is fed by real races X and Y, and whose race B is
                    ' fed by Z, the rows are: class, series, A, X; then blank, blank, blank, Y;
                    ' then blank, blank, B, Z. A race with no links adds no row, and a tandem
                    ' series with no links adds an empty group.
                    For Each thisLink As BL.HRRDB.tblTandemRaceLinksRow In thisRace.GettblTandemRaceLinksRowsByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey
                        Dim thisRealRace As BL.HRRDB.tblRacesRow = thisLink.tblRacesRowBytblRaces_tblTandemRaceLinks_FK_RealRaceKey
                        Dim NewOutputRow As New OutputRow
                        If firstRow Then
                            NewOutputRow.Add(New OutputItem(thisClass.Name, False, OutputItem.PrintAlignment.left, Nothing, "class"))
                            NewOutputRow.Add(New OutputItem(thisSeries.Name, False, OutputItem.PrintAlignment.left, Nothing, "series"))
                            NewOutputRow.Add(New OutputItem(thisRace.Name, False, OutputItem.PrintAlignment.left, Nothing, "race"))
                            firstRow = False
                            printSeriesAndRace = False
                        Else
                            If printSeriesAndRace Then
                                NewOutputRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                                NewOutputRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                                NewOutputRow.Add(New OutputItem(thisRace.Name, False, OutputItem.PrintAlignment.left, Nothing, "race"))
                                printSeriesAndRace = False
                            Else
                                NewOutputRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                                NewOutputRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                                NewOutputRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                            End If
                        End If
                        ' Every row gets the "<--" arrow in the From column, then the real race's
                        ' class, series, race name and start. The footnote explains what the arrow
                        ' means.
                        NewOutputRow.Add(New OutputItem("<--", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                        NewOutputRow.Add(New OutputItem(thisRealRace.tblSeriesRow.tblClassesRow.Name, False, OutputItem.PrintAlignment.left, Nothing, "class"))
                        NewOutputRow.Add(New OutputItem(thisRealRace.tblSeriesRow.Name, False, OutputItem.PrintAlignment.left, Nothing, "series"))
                        NewOutputRow.Add(New OutputItem(thisRealRace.Name, False, OutputItem.PrintAlignment.left, Nothing, "race"))
                        Dim dateString As String = String.Format("{0} at {1}", thisRealRace.StartTimeDate.ToShortDateString, thisRealRace.StartTimeDate.ToShortTimeString)
                        NewOutputRow.Add(New OutputItem(dateString, True, OutputItem.PrintAlignment.left, Nothing, "date"))
                        NewOutputGroup.Add(NewOutputRow)
                    Next
                Next
                TheseGroups.Add(NewOutputGroup)
            Next
        Next
        theseOutputLines.DataGroups = TheseGroups

        theseOutputLines.AddBottomLeft("<-- means the tandem race on the left is fed by results from")
        theseOutputLines.AddBottomLeft("the real race(s) on the right.")

        Return theseOutputLines
    End Function
#End Region

#Region "Handicap Analyses"
    ''' <summary>
    ''' Builds one row per boat statistics row for the chosen handicap type, in the order asked for
    ''' by SortOrder, or reversed when ReverseOrder is set. Columns show counts of good and poor
    ''' performances, the average, slowest and fastest handicaps, and the delta. The table ends with
    ''' the configuration explanation.
    ''' </summary>
    Public Shared Function GetHcapAnalysisBoatbyBoatDoc(ByVal ClubName As String, _
                                                        ByVal thisHcapDB As AnalyseHcaps.HcapDB, _
                                                        ByVal thisHcapType As RENDALORBase.HcapTypes, _
                                                        ByVal TopLeftImage As Drawing.Image, _
                                                        ByVal TopRightImage As Drawing.Image, _
                                                        ByVal SortOrder As AnalyseHcaps.HcapDB.tblBoatStatsDataTable.Enum_BoatStatsSortOrder, _
                                                        ByVal ReverseOrder As Boolean) As OutputDocument

        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        theseOutputLines.Title = "Boat-by-Boat Handicap Analysis"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner(theseOutputLines.Title)
        theseOutputLines.AddTopLeft(String.Format("Handicap type: {0}", thisHcapType))

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Sail No", False, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        NewRow.Add(New OutputItem("Type", False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        NewRow.Add(New OutputItem("Config", False, OutputItem.PrintAlignment.left, Nothing, "config"))
        NewRow.Add(New OutputItem("Good Perfs", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Poor Perfs", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Av Hcap good perfs", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Slowest Hcap used", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Fastest Hcap used", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Delta", True, OutputItem.PrintAlignment.centre, Nothing, "delta"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim theseBoatStatsRows As List(Of AnalyseHcaps.HcapDB.tblBoatStatsRow) = thisHcapDB.tblBoatStats.GetSortedBoatStatsList(SortOrder, thisHcapType)
        ' Reverse works in place on the list that GetSortedBoatStatsList returned.
        If ReverseOrder Then theseBoatStatsRows.Reverse()
        With theseOutputLines
            For Each thisRow As AnalyseHcaps.HcapDB.tblBoatStatsRow In theseBoatStatsRows
                ' Rows with a different handicap type key are skipped, even though the type was
                ' already passed to the sort call.
                If thisRow.HcapTypeKey = thisHcapType Then
                    Dim NewGroup As New OutputGroup
                    NewRow = New OutputRow
                    NewRow.Add(New OutputItem(thisRow.SailText, True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
                    NewRow.Add(New OutputItem(thisRow.BoatName, False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
                    NewRow.Add(New OutputItem(thisRow.BoatType, False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
                    NewRow.Add(New OutputItem(thisRow.Config, False, OutputItem.PrintAlignment.left, Nothing, "config"))
                    NewRow.Add(New OutputItem(String.Format("{0}", thisRow.NumberGoodPerformances), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(String.Format("{0}", thisRow.NumberPoorPerformances), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(thisRow.AvHcapGoodPerformances, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                    NewRow.Add(New OutputItem(thisRow.SlowestHcapUsed, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                    NewRow.Add(New OutputItem(thisRow.FastestHcapUsed, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                    NewRow.Add(New OutputItem(thisRow.DeltaPercent, True, OutputItem.PrintAlignment.centre, Nothing, "delta"))

                    NewGroup.Add(NewRow)
                    .DataGroups.Add(NewGroup)
                End If
            Next

            .AddConfigExplanation()
        End With

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Builds a one-race analysis. The header block gives class, series, race, start time, average
    ''' and standard corrected seconds, the number of good performers and the wind. Each boat
    ''' statistics row of the race then becomes a row marked "Yes" when it is a poor performer. The
    ''' threshold text passed in is printed as a footnote.
    ''' </summary>
    Public Shared Function GetHcapAnalysisOfARaceDoc(ByVal ClubName As String, _
                                                     ByVal thisRace As AnalyseHcaps.HcapDB.tblHcapRacesRow, _
                                                     ByVal PoorPerformerThreshold As String, _
                                                     ByVal TopLeftImage As Drawing.Image, _
                                                     ByVal TopRightImage As Drawing.Image) As OutputDocument

        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        theseOutputLines.Title = "Handicap Analysis"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner(theseOutputLines.Title)
        theseOutputLines.AddTopLeft(String.Format("Class: {0}", thisRace.ClassName))
        theseOutputLines.AddTopLeft(String.Format("Series: {0}", thisRace.SeriesName))
        theseOutputLines.AddTopLeft(String.Format("Race: {0}", thisRace.RaceName))
        theseOutputLines.AddTopLeft(String.Format("Start: {0} at {1}", thisRace.StartTimeDate.ToLongDateString, thisRace.StartTimeDate.ToShortTimeString))
        theseOutputLines.AddTopRight(String.Format("Average corrected seconds: {0}", thisRace.AvCorrectedSeconds))
        theseOutputLines.AddTopRight(String.Format("Standard corrected seconds: {0}", String.Format("{0}", thisRace.StandardCorrectedSeconds)))
        theseOutputLines.AddTopRight(String.Format("Number of good performers: {0}", String.Format("{0}", thisRace.NumberGoodPerformances)))
        theseOutputLines.AddTopRight(String.Format("Wind (min/max/direction): {0}", thisRace.Wind))

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Poor Performer", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Sail No", False, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        NewRow.Add(New OutputItem("Type", False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        NewRow.Add(New OutputItem("Config", False, OutputItem.PrintAlignment.left, Nothing, "config"))
        NewRow.Add(New OutputItem("Elapsed", False, OutputItem.PrintAlignment.centre, Nothing, "time"))
        NewRow.Add(New OutputItem("Hcap Used", False, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Corrected", False, OutputItem.PrintAlignment.centre, Nothing, "time"))
        NewRow.Add(New OutputItem("Hcap Achieved", False, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Delta", False, OutputItem.PrintAlignment.centre, Nothing, "delta"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        With theseOutputLines
            For Each thisRaceStat As AnalyseHcaps.HcapDB.tblraceStatsRow In thisRace.GettblRaceStatsRows
                Dim NewGroup As New OutputGroup
                NewRow = New OutputRow
                ' Non-poor performers get a single space rather than an empty string in the first
                ' column.
                If thisRaceStat.PoorPerformer Then
                    NewRow.Add(New OutputItem("Yes", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                Else
                    NewRow.Add(New OutputItem(" ", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                End If
                NewRow.Add(New OutputItem(thisRaceStat.SailText, False, OutputItem.PrintAlignment.left, Nothing, "sailno"))
                NewRow.Add(New OutputItem(thisRaceStat.BoatName, False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
                NewRow.Add(New OutputItem(thisRaceStat.BoatType, False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
                NewRow.Add(New OutputItem(thisRaceStat.Config, False, OutputItem.PrintAlignment.left, Nothing, "config"))
                NewRow.Add(New OutputItem(String.Format("{0}", thisRaceStat.ElapsedSeconds), False, OutputItem.PrintAlignment.centre, Nothing, "time"))
                NewRow.Add(New OutputItem(thisRaceStat.HcapUsed, False, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                NewRow.Add(New OutputItem(String.Format("{0}", thisRaceStat.CorrectedSeconds), False, OutputItem.PrintAlignment.centre, Nothing, "time"))
                NewRow.Add(New OutputItem(thisRaceStat.HcapAchieved, False, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                NewRow.Add(New OutputItem(thisRaceStat.DeltaPercent, False, OutputItem.PrintAlignment.centre, Nothing, "delta"))
                NewGroup.Add(NewRow)
                .DataGroups.Add(NewGroup)
            Next
            .AddBottomLeft(PoorPerformerThreshold)
            .AddConfigExplanation()
        End With

        Return theseOutputLines
    End Function


    ''' <summary>
    ''' Like the boat-by-boat analysis, but the rows are boat type and configuration statistics and
    ''' include a Boats count. The data cells pass String.Empty as their key instead of the header's
    ''' keys.
    ''' </summary>
    Public Shared Function GetHcapAnalysisTypebyTypeDoc(ByVal ClubName As String, _
                                                        ByVal thisHcapDB As AnalyseHcaps.HcapDB, _
                                                        ByVal thisHcapType As RENDALORBase.HcapTypes, _
                                                        ByVal TopLeftImage As Drawing.Image, _
                                                        ByVal TopRightImage As Drawing.Image, _
                                                        ByVal SortOrder As AnalyseHcaps.HcapDB.tblTypeStatsDataTable.Enum_TypeStatsSortOrder, _
                                                        ByVal ReverseOrder As Boolean) As OutputDocument

        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        theseOutputLines.Title = "Type-by-Type Handicap Analysis"
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner(theseOutputLines.Title)
        theseOutputLines.AddTopLeft(String.Format("Handicap type: {0}", thisHcapType))

        ' Create the header line

        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Type", False, OutputItem.PrintAlignment.left, Nothing, "boattype"))
        NewRow.Add(New OutputItem("Config", False, OutputItem.PrintAlignment.left, Nothing, "config"))
        NewRow.Add(New OutputItem("Boats", False, OutputItem.PrintAlignment.left, Nothing, "boats"))
        NewRow.Add(New OutputItem("Good Perfs", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Poor Perfs", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Av Hcap good perfs", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Slowest Hcap used", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Fastest Hcap used", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
        NewRow.Add(New OutputItem("Delta", True, OutputItem.PrintAlignment.centre, Nothing, "delta"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        With theseOutputLines
            Dim theseTypeStatsrows As List(Of AnalyseHcaps.HcapDB.tblTypeStatsRow) = thisHcapDB.tblTypeStats.GetSortedTypeStatsList(SortOrder, thisHcapType)
            ' Reverse works in place on the sorted list, and rows of other handicap types are then
            ' skipped by the key test inside the loop.
            If ReverseOrder Then theseTypeStatsrows.Reverse()
            For Each thisRow As AnalyseHcaps.HcapDB.tblTypeStatsRow In theseTypeStatsrows
                If thisRow.HcapTypeKey = thisHcapType Then
                    Dim NewGroup As New OutputGroup
                    NewRow = New OutputRow
                    NewRow.Add(New OutputItem(thisRow.BoatType, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(thisRow.Config, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(thisRow.NumberOfBoats.ToString, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(String.Format("{0}", thisRow.NumberGoodPerformances), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(String.Format("{0}", thisRow.NumberPoorPerformances), True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                    NewRow.Add(New OutputItem(thisRow.AvHcapGoodPerformances, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                    NewRow.Add(New OutputItem(thisRow.SlowestHcapUsed, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                    NewRow.Add(New OutputItem(thisRow.FastestHcapUsed, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                    NewRow.Add(New OutputItem(thisRow.DeltaPercent, True, OutputItem.PrintAlignment.centre, Nothing, "delta"))
                    NewGroup.Add(NewRow)
                    .DataGroups.Add(NewGroup)
                End If
            Next
            .AddConfigExplanation()
        End With

        Return theseOutputLines
    End Function

#End Region

#Region "Turnout"

    ''' <summary>
    ''' Lists the turnout rows from the temp tables in the chosen order, or reversed, with one row
    ''' per boat. SeriesList is used only for the footnote naming which series were included, so the
    ''' Turnouts table must already have been filled from those same series.
    ''' </summary>
    Public Shared Function GetTurnoutByBoatDoc(ByVal ClubName As String, _
                                               ByVal oTempTables As BL.TempTables, _
                                               ByVal SeriesList As List(Of BL.HRRDB.tblSeriesRow), _
                                               ByVal TopLeftImage As Drawing.Image, _
                                               ByVal TopRightImage As Drawing.Image, _
                                               ByVal sortOrder As BL.TempTables.TurnoutsDataTable.Enum_OrderBy, _
                                               ByVal reverse As Boolean) As OutputDocument

        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Turnout by Boat")
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Sail No", True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
        NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
        NewRow.Add(New OutputItem("Owner", False, OutputItem.PrintAlignment.left, Nothing, "owner"))
        NewRow.Add(New OutputItem("Helm", False, OutputItem.PrintAlignment.left, Nothing, "helm"))
        NewRow.Add(New OutputItem("Crew", False, OutputItem.PrintAlignment.left, Nothing, "crew"))
        NewRow.Add(New OutputItem("Races available", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Races sailed", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Turnout", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim theseTurnouts As List(Of TempTables.TurnoutsRow) = oTempTables.Turnouts.GetTurnouts(sortOrder)
        If reverse Then theseTurnouts.Reverse()
        With theseOutputLines
            For Each thisRow As TempTables.TurnoutsRow In theseTurnouts
                Dim NewGroup As New OutputGroup
                NewRow = New OutputRow
                NewRow.Add(New OutputItem(thisRow.SailNumber, True, OutputItem.PrintAlignment.left, Nothing, "sailno"))
                NewRow.Add(New OutputItem(thisRow.Name, False, OutputItem.PrintAlignment.left, Nothing, "boatname"))
                NewRow.Add(New OutputItem(thisRow.Owner, False, OutputItem.PrintAlignment.left, Nothing, "owner"))
                NewRow.Add(New OutputItem(thisRow.Helm, False, OutputItem.PrintAlignment.left, Nothing, "helm"))
                NewRow.Add(New OutputItem(thisRow.Crew, False, OutputItem.PrintAlignment.left, Nothing, "crew"))
                NewRow.Add(New OutputItem(String.Format("{0}", thisRow.RacesAvailable), False, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                NewRow.Add(New OutputItem(String.Format("{0}", thisRow.Starts), False, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                NewRow.Add(New OutputItem(thisRow.PercentTurnout, False, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
                NewGroup.Add(NewRow)
                .DataGroups.Add(NewGroup)
            Next

            ' One series gives a single line; several give a heading line and then one line per
            ' series; an empty list adds no footnote.
            If SeriesList.Count > 0 Then
                If SeriesList.Count = 1 Then
                    .AddBottomLeft(String.Format("Only class '{0}', series '{1}' included", SeriesList(0).tblClassesRow.Name, SeriesList(0).Name))
                Else
                    .AddBottomLeft("Series included are:")
                    For Each theSeries As BL.HRRDB.tblSeriesRow In SeriesList
                        .AddBottomLeft(String.Format("Class: '{0}', Series: '{1}'", theSeries.tblClassesRow.Name, theSeries.Name))
                    Next
                End If
            End If
        End With

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Builds turnout per series and per race. For each series there is one "Overall" row with the
    ''' boats that took part in any race, and then one row per race with the boats that competed.
    ''' Each row also gives a percentage of the boats in the class. An empty SeriesList gives a
    ''' single "Nothing selected" row.
    ''' </summary>
    Public Shared Function GetTurnoutByRaceDoc(ByVal ClubName As String, _
                                               ByVal SeriesList As List(Of BL.HRRDB.tblSeriesRow), _
                                               ByVal TopLeftImage As Drawing.Image, _
                                               ByVal TopRightImage As Drawing.Image) As OutputDocument


        ' get boats available

        ' for each race get boats that actuallly sail.

        ' for each race get a turnout by race and series.

        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Turnout by Race")
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Class", True, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
        NewRow.Add(New OutputItem("Series", True, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
        NewRow.Add(New OutputItem("Race", True, OutputItem.PrintAlignment.left, Nothing, "turnoutrace"))
        NewRow.Add(New OutputItem("Boats", True, OutputItem.PrintAlignment.centre, Nothing, "turnoutboats"))
        NewRow.Add(New OutputItem("Turnout", True, OutputItem.PrintAlignment.right, Nothing, "turnoutpercent"))
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim NewGroup As OutputGroup
        If SeriesList.Count <= 0 Then
            NewGroup = New OutputGroup
            NewRow = New OutputRow
            NewRow.Add(New OutputItem("Nothing selected", False, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
            NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
            NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
            NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.centre, Nothing, "turnoutseries"))
            NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.right, Nothing, "turnoutseries"))
            NewGroup.Add(NewRow)
            theseOutputLines.DataGroups.Add(NewGroup)
        Else
            ' List.Sort reorders the caller's SeriesList in place. The order by class name and
            ' then first start keeps all series of one class together, which the MaxBoats caching
            ' below depends on.
            SeriesList.Sort(New BL.HRRDB.tblSeriesRow.CompareClassNameThenFirstStart)
            Dim LastClass As Integer = -1
            Dim MaxBoats As Integer
            For Each thisSeries As BL.HRRDB.tblSeriesRow In SeriesList
                Using thisResults As BL.ResultsOfSeries = thisSeries.GetSeriesResults(Date.MaxValue, True, False)
                NewGroup = New OutputGroup
                ' The number of boats in the class is recounted only when the class key changes
                ' from the previous series. -1 as the starting key forces a count for the first
                ' series.
                If thisSeries.ClassKey <> LastClass Then
                    LastClass = thisSeries.ClassKey
                    MaxBoats = thisSeries.tblClassesRow.GetBoatsInClass(BL.HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None).Count
                End If
                Dim BoatsThatStartedInSeries As Integer = thisResults.BoatsInSeries(BL.HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None).Count
                NewRow = New OutputRow
                Dim Caption As String = String.Format("{0} ({1} boats)", thisSeries.tblClassesRow.Name, MaxBoats)
                NewRow.Add(New OutputItem(Caption, False, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
                NewRow.Add(New OutputItem(thisSeries.Name, False, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
                NewRow.Add(New OutputItem("Overall", False, OutputItem.PrintAlignment.left, Nothing, "turnoutseries"))
                NewRow.Add(New OutputItem(BoatsThatStartedInSeries.ToString, False, OutputItem.PrintAlignment.centre, Nothing, "turnoutseries"))
                Dim PercentString As String = "-"
                If MaxBoats > 0 Then
                    ' CInt rounds half to even. For example, 7 of 12 boats gives 58.33, shown as
                    ' 58%; 5 of 8 gives 62.5, shown as 62%. A class with no boats shows "-"
                    ' instead of dividing by zero.
                    Dim Percent As Integer = CInt(BoatsThatStartedInSeries * 100 / MaxBoats)
                    PercentString = String.Concat(Percent.ToString, "%")
                End If
                NewRow.Add(New OutputItem(PercentString, False, OutputItem.PrintAlignment.right, Nothing, "turnoutseries"))
                NewGroup.Add(NewRow)

                For Each AResult As BL.ResultsOfRace In thisResults.RaceResults
                    ' The per-race count is the number of boats in BoatsThatCompeted, while the
                    ' Overall row counts the boats returned by BoatsInSeries.
                    Dim BoatsOnStartLine As Integer = AResult.Race.BoatsThatCompeted.Count
                    NewRow = New OutputRow

                    NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, "turnoutrace"))
                    NewRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, "turnoutrace"))
                    NewRow.Add(New OutputItem(String.Format("{0} ({1:d MMM yy})", AResult.Race.Name, AResult.Race.StartTimeDate), False, OutputItem.PrintAlignment.left, Nothing, "turnoutrace"))
                    NewRow.Add(New OutputItem(BoatsOnStartLine.ToString, False, OutputItem.PrintAlignment.centre, Nothing, "turnoutrace"))
                    PercentString = "-"
                    If MaxBoats > 0 Then
                        Dim Percent As Integer = CInt(BoatsOnStartLine * 100 / MaxBoats)
                        PercentString = String.Concat(Percent.ToString, "%")
                    End If
                    NewRow.Add(New OutputItem(PercentString, False, OutputItem.PrintAlignment.right, Nothing, "turnoutrace"))
                    NewGroup.Add(NewRow)
                Next

                theseOutputLines.DataGroups.Add(NewGroup)
                End Using
            Next
            ' This footnote is added only when at least one series was selected.
            theseOutputLines.AddBottomLeft("Lines marked 'Overall' show the number of boats that took part in any race in the series")
        End If

        Return theseOutputLines
    End Function

#End Region

#End Region

#Region "Race Results"

#Region "Local Functions"
    ''' <summary>
    ''' Decides which result columns are hidden: Finish when elapsed times are wanted, Elapsed
    ''' otherwise, and BoatKey always. Comparisons ignore case. BoatKey is still read by name for
    ''' series points even though it is never displayed.
    ''' </summary>
    Private Shared Function ExcludeThisColumn(ByVal ColName As String, ByVal ShowElapsedNotFinish As Boolean) As Boolean
        Dim answer As Boolean = False
        If ShowElapsedNotFinish AndAlso (String.Compare(ColName, "Finish", True) = 0) Then
            answer = True
        ElseIf Not ShowElapsedNotFinish AndAlso (String.Compare(ColName, "Elapsed", True) = 0) Then
            answer = True
        ElseIf String.Compare(ColName, "BoatKey", True) = 0 Then
            answer = True
        End If
        Return answer
    End Function

    ''' <summary>
    ''' Centres Place, Laps, Corrected, Elapsed, Finish, Points and Hcap, comparing names without
    ''' regard to case; every other column is left-aligned. The header and data cells of a race
    ''' result both use this function, so they always agree.
    ''' </summary>
    Private Shared Function GetColAlignment(ByVal ColName As String) As OutputItem.PrintAlignment
        Dim answer As OutputItem.PrintAlignment = OutputItem.PrintAlignment.left

        If String.Compare(ColName, "Place", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        ElseIf String.Compare(ColName, "Laps", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        ElseIf String.Compare(ColName, "Corrected", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        ElseIf String.Compare(ColName, "Elapsed", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        ElseIf String.Compare(ColName, "Finish", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        ElseIf String.Compare(ColName, "Points", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        ElseIf String.Compare(ColName, "Hcap", True) = 0 Then
            answer = OutputItem.PrintAlignment.centre
        End If
        Return answer
    End Function

#End Region

    ''' <summary>
    ''' Builds one race's results from the series results passed in. The columns come from the
    ''' race's ResultsTable, less those ExcludeThisColumn hides, plus an optional Series points
    ''' column. Footnotes cover race length, notes, the source races of a tandem race, the update
    ''' time, links, the race officer, wind, selection flags and notes on progressive handicaps.
    ''' </summary>
    Public Shared Function GetRaceResultsDoc(ByVal rowRace As BL.HRRDB.tblRacesRow, _
                                             ByVal ClubName As String, _
                                             ByVal TopLeftPrintImage As Drawing.Image, _
                                             ByVal TopRightPrintImage As Drawing.Image, _
                                             ByVal MarkProvisional As Boolean, _
                                             ByVal IncludeSeriesPoints As Boolean, _
                                             ByVal IncludeLinkToSeriesResults As Boolean, _
                                             ByVal ShowElapsedNotFinish As Boolean, _
                                             ByVal ShowTimeToWin As Boolean, _
                                             ByVal oResultsOfSeries As BL.ResultsOfSeries) As OutputDocument
        Dim theseOutputLines As OutputDocument
        theseOutputLines = New OutputDocument(OutputItem.PrintFontSize.Normal, True)
        theseOutputLines.Title = String.Format("Sailing Results from {0}", ClubName)
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        If MarkProvisional Then
            If rowRace.IsProvisional Then
                theseOutputLines.AddBanner("Provisional Results")
            Else
                theseOutputLines.AddBanner("Validated Results")
            End If
        End If
        theseOutputLines.AddTopLeft(String.Format("Class: {0}", rowRace.tblSeriesRow.tblClassesRow.Name))
        theseOutputLines.AddTopRight(rowRace.tblSeriesRow.NameAndTandemStatus)
        theseOutputLines.AddTopLeft(String.Format("Start: {0} {1}", rowRace.StartTimeDate.ToLongDateString, rowRace.StartTimeDate.ToLongTimeString))
        theseOutputLines.AddTopRight(rowRace.Name)


        ' Create the header line
        Dim NewRow As OutputRow = New OutputRow

        ' The race's own results are taken from the series results, so oResultsOfSeries must
        ' include this race.
        Dim thisResult As ResultsOfRace = oResultsOfSeries.ResultsOfARace(rowRace)

        For ln As Integer = 0 To thisResult.ResultsTable.Columns.Count - 1
            Dim ColName As String = thisResult.ResultsTable.Columns(ln).ColumnName
            If Not ExcludeThisColumn(ColName, ShowElapsedNotFinish) Then
                ' The column name is also passed as the item's last string argument, and header
                ' and data cells use the same name there.
                NewRow.Add(New OutputItem(ColName, NoWrap(ColName), GetColAlignment(ColName), Nothing, ColName))
            End If
        Next
        If IncludeSeriesPoints Then
            NewRow.Add(New OutputItem("Series", True, OutputItem.PrintAlignment.centre, Nothing, "series"))
        End If
        theseOutputLines.DataHeaderLines.Add(NewRow)

        With thisResult.ResultsTable
            For ln As Integer = 0 To .Rows.Count - 1
                Dim NewGroup As New OutputGroup
                Dim NewRow1 As New OutputRow
                For lnCol As Integer = 0 To .Columns.Count - 1
                    Dim ColName As String = thisResult.ResultsTable.Columns(lnCol).ColumnName
                    If Not ExcludeThisColumn(ColName, ShowElapsedNotFinish) Then
                        NewRow1.Add(New OutputItem(.Rows(ln).Item(lnCol).ToString, NoWrap(ColName), GetColAlignment(ColName), Nothing, ColName))
                    End If
                Next
                If IncludeSeriesPoints Then
                    ' The column is looked up as "boatKey", while ExcludeThisColumn tests
                    ' "BoatKey"; DataRow lookup by name ignores case when there is no exact match,
                    ' so both refer to the same column.
                    Dim boatKey As Integer = CInt(.Rows(ln).Item("boatKey"))
                    NewRow1.Add(New OutputItem(GetSeriesPoints(oResultsOfSeries, boatKey), True, OutputItem.PrintAlignment.centre, Nothing, "series"))
                End If
                NewGroup.Add(NewRow1)
                theseOutputLines.DataGroups.Add(NewGroup)
            Next

        End With
        ' If this is a level rating race, add a line with the race length.
        If rowRace.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.Level Then
            ' Race length is added only for Level classes, with one decimal place in nautical
            ' miles.
            theseOutputLines.AddBottomLeft(String.Format("Race length {0:0.0} nm.", rowRace.Miles))
        End If
        ' Notes are printed only when they differ from the empty string.
        If String.Compare(rowRace.Notes, String.Empty, False) <> 0 Then
            theseOutputLines.AddBottomLeft(String.Format("Race notes: {0}", rowRace.Notes))
        End If

        ' Each result note becomes its own bottom-left line, added in list order.
        thisResult.Notes.ForEach(AddressOf theseOutputLines.AddBottomLeft)

        ' If this is a Tandem Race, then include the notes from the source races in the output
        If rowRace.tblSeriesRow.IsTandem Then
            ' For a tandem race, each source race is listed by class, series and name. Non-empty
            ' notes from the source races are collected and printed after the whole list.
            Dim theseSourceRaces As List(Of BL.HRRDB.tblRacesRow) = rowRace.TandemRaceSources
            Dim theseSourceRaceNotes As New List(Of String)
            If theseSourceRaces.Count >= 1 Then
                theseOutputLines.AddBottomLeft("This is a tandem race drawn from the following real race results:")
                For Each RealRace As BL.HRRDB.tblRacesRow In theseSourceRaces
                    theseOutputLines.AddBottomLeft(String.Format("   Class: {0}, Series: {1}, {2}", RealRace.tblSeriesRow.tblClassesRow.Name, RealRace.tblSeriesRow.Name, RealRace.Name))
                    If Not String.IsNullOrEmpty(RealRace.Notes) Then theseSourceRaceNotes.Add(RealRace.Notes)
                Next
            End If
            If theseSourceRaceNotes.Count > 0 Then
                theseOutputLines.AddBottomLeft("The following notes come from the real races:")
                For Each aNote As String In theseSourceRaceNotes
                    theseOutputLines.AddBottomLeft(aNote)
                Next
            End If
        End If

        theseOutputLines.AddBottomLeft(String.Format("Results last updated on {0} at {1}", rowRace.tblSeriesRow.LastUpdated.ToShortDateString, rowRace.tblSeriesRow.LastUpdated.ToShortTimeString))
        ' The footnote holds a raw anchor to "S" followed by the series key and ".htm".
        If IncludeLinkToSeriesResults Then theseOutputLines.AddBottomLeft(String.Format("Back to <a href=""S{0}.htm"">series results</a>.", rowRace.SeriesKey))
        If ShowTimeToWin Then theseOutputLines.AddBottomLeft("Finish times for DNC boats are when they must finish in order to win.")
        theseOutputLines.AddBottomRight(String.Format("Race officer was {0}", rowRace.ROName))
        theseOutputLines.AddBottomRight(String.Format("Wind speed was {0}, direction {1}", rowRace.WindSpeed, rowRace.WindDirectionApprox))

        If rowRace.tblSeriesRow.ShowSelFlags Then
            Dim SelFlags As List(Of Char) = thisResult.SelFlagList
            If SelFlags.Count > 0 Then
                With CType(rowRace.Table.DataSet, BL.HRRDB)
                    If SelFlags.Count = 1 Then
                        theseOutputLines.AddBottomRight("The meaning of the selection flag in this race is as follows:")
                    ElseIf SelFlags.Count > 1 Then
                        theseOutputLines.AddBottomRight("The meanings of the selection flags in this race are as follows:")
                    End If
                    For Each thisFlag As Char In SelFlags
                        If .tblSelections.FindBySelFlag(thisFlag.ToString) IsNot Nothing Then
                            theseOutputLines.AddBottomRight(String.Format("{0} - {1}", thisFlag, .tblSelections.FindBySelFlag(thisFlag.ToString).SelMeaning))
                        End If
                    Next
                End With
            End If
        End If
        ' Progressive-handicap classes get an explanation of the NextHcap column, and NHC classes
        ' get one more line about the percentage.
        If rowRace.tblSeriesRow.tblClassesRow.IsProgressiveHcap Then
            theseOutputLines.AddBottomRight("NextHcap column shows the handicap that will be used in the next race for this boat in this series.")
            If rowRace.tblSeriesRow.tblClassesRow.IsNHC Then theseOutputLines.AddBottomRight("The percentage after the next handicap is the amount above or below the base number.")
        End If

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Overload that builds the series results itself and then calls the ten-argument version.
    ''' </summary>
    Public Shared Function GetRaceResultsDoc(ByVal rowRace As BL.HRRDB.tblRacesRow, _
                                             ByVal ClubName As String, _
                                             ByVal TopLeftPrintImage As Drawing.Image, _
                                             ByVal TopRightPrintImage As Drawing.Image, _
                                             ByVal MarkProvisional As Boolean, _
                                             ByVal IncludeSeriesPoints As Boolean, _
                                             ByVal IncludeLinkToSeriesResults As Boolean, _
                                             ByVal ShowElapsedNotFinish As Boolean, _
                                             ByVal ShowTimeToWin As Boolean) As OutputDocument
        ' The results are computed with a cutoff one tenth of a second after the race start, and
        ' ShowTimeToWin is passed through. Using disposes the results when the Return leaves the
        ' block, after the document has been built.
        Using oResultsOfSeries As ResultsOfSeries = rowRace.tblSeriesRow.GetSeriesResults(rowRace.StartTimeDate.AddSeconds(0.1), False, ShowTimeToWin)
            Return GetRaceResultsDoc(rowRace, ClubName, TopLeftPrintImage, TopRightPrintImage, MarkProvisional, IncludeSeriesPoints, IncludeLinkToSeriesResults, ShowElapsedNotFinish, ShowTimeToWin, oResultsOfSeries)
        End Using
    End Function

    ''' <summary>
    ''' Scans every boat result and returns the last one whose BoatKey matches; a boat that is not
    ''' found shows "-".
    ''' </summary>
    Private Shared Function GetSeriesPoints(ByVal SeriesResults As BL.ResultsOfSeries, ByVal BoatKey As Integer) As String
        Dim Answer As String = "-"
        For Each theResult As BL.ResultsForOneBoatInOneSeries In SeriesResults.ResultsByBoat
            If theResult.rowBoat.BoatKey = BoatKey Then
                Answer = theResult.NetPointsString
            End If
        Next
        Return Answer
    End Function

    ''' <summary>
    ''' Keeps from wrapping the same columns that GetColAlignment centres, plus "Sail No", comparing
    ''' names without regard to case.
    ''' </summary>
    Private Shared Function NoWrap(ByVal ColName As String) As Boolean
        Dim answer As Boolean = False
        If String.Compare(ColName, "Laps", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Corrected", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Elapsed", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Finish", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Points", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Hcap", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Place", True) = 0 Then
            answer = True
        ElseIf String.Compare(ColName, "Sail No", True) = 0 Then
            answer = True
        End If
        Return answer
    End Function

    ''' <summary>
    ''' Lists every non-DNC result from the given races in finish-line order, in a single group. The
    ''' banner shows one date, or a range when the races span more than one day. Footnotes explain
    ''' the ordering only when level and handicap finishers are mixed, or when there are
    ''' non-finishers.
    ''' </summary>
    Public Shared Function GetBoatsInFinishLineOrderDoc(ByVal raceList As List(Of BL.HRRDB.tblRacesRow), _
                                                        ByVal ClubName As String, _
                                                        ByVal TopLeftPrintImage As Drawing.Image, _
                                                        ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)

        ' show summary data.
        Dim firstDate As Date = Date.MaxValue
        Dim lastDate As Date = Date.MinValue
        Dim NoOfLevelRacers As Integer = 0
        Dim NoOfHcapRacers As Integer = 0
        Dim NoOfNonFinishers As Integer = 0

        Dim theseResults As New List(Of BL.HRRDB.tblResultsRow)
        For Each theRace As BL.HRRDB.tblRacesRow In raceList
            If theRace.StartTimeDate < firstDate Then firstDate = theRace.StartTimeDate
            If theRace.StartTimeDate > lastDate Then lastDate = theRace.StartTimeDate
            For Each theResult As BL.HRRDB.tblResultsRow In theRace.GettblResultsRows
                ' DNC (did not compete) results are dropped completely. They are not counted as finishers
                ' or non-finishers and are not listed.
                If theResult.Status_Typed <> BL.RENDALORBase.ResultStatus.DNC Then
                    theseResults.Add(theResult)
                    If theResult.IsFinisher Then
                        ' Finishers are split into level and handicap by the class of their
                        ' handicap row; the two counts only decide whether the ordering footnote
                        ' is added.
                        If theResult.tblHcapsRow.tblClassesRow.IsLevel Then
                            NoOfLevelRacers += 1
                        Else
                            NoOfHcapRacers += 1
                        End If
                    Else
                        NoOfNonFinishers += 1
                    End If
                End If
            Next
        Next
        ' The sort is done by SortResultsInFinishLineOrder. The footnotes below describe its
        ' placing of level finishers and non-finishers.
        theseResults.Sort(New BL.HRRDB.tblResultsRow.SortResultsInFinishLineOrder)
        ' The banner gets a single long date when all races fall on one calendar day; otherwise it
        ' gets a short-date range from first to last start.
        Dim DateString As String = "on " & firstDate.ToLongDateString
        If firstDate.Date <> lastDate.Date Then
            DateString = String.Format("from {0} to {1}", firstDate.ToShortDateString, lastDate.ToShortDateString)
        End If

        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Finish line order " & DateString)
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage

        ' Create the header line
        Dim NewGroup As New OutputGroup
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Class", False, OutputItem.PrintAlignment.left, Nothing, "class"))
        NewRow.Add(New OutputItem("Status", False, OutputItem.PrintAlignment.left, Nothing, "time"))
        NewRow.Add(New OutputItem("Finish", False, OutputItem.PrintAlignment.left, Nothing, "date"))
        NewRow.Add(New OutputItem("Sail number", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Type", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewGroup.Add(NewRow)
        theseOutputLines.DataHeaderLines.Add(NewRow)

        Dim ThisDataGroup As New OutputGroup
        For Each thisResult As BL.HRRDB.tblResultsRow In theseResults
            Dim NewOutputRow As New OutputRow
            NewOutputRow.Add(New OutputItem(thisResult.tblRacesRow.tblSeriesRow.tblClassesRow.Name, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            NewOutputRow.Add(New OutputItem(thisResult.StatusString, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            ' Races of level classes show an empty Finish cell, and all other races show
            ' FinishTimeString.
            If thisResult.tblRacesRow.tblSeriesRow.tblClassesRow.IsLevel Then
                NewOutputRow.Add(New OutputItem(String.Empty, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            Else
                NewOutputRow.Add(New OutputItem(thisResult.FinishTimeString, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            End If
            NewOutputRow.Add(New OutputItem(thisResult.tblHcapsRow.tblBoatsRow.SailText, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            NewOutputRow.Add(New OutputItem(thisResult.tblHcapsRow.tblBoatsRow.Name, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            NewOutputRow.Add(New OutputItem(thisResult.tblHcapsRow.tblBoatsRow.Type, False, OutputItem.PrintAlignment.left, Nothing, String.Empty, String.Empty, Color.White, String.Empty))
            ThisDataGroup.Add(NewOutputRow)
        Next
        theseOutputLines.DataGroups.Add(ThisDataGroup)

        If NoOfLevelRacers > 0 AndAlso NoOfHcapRacers > 0 Then
            theseOutputLines.AddBottomLeft("Note: level finishers are put before handicap finishers.")
        End If
        If NoOfNonFinishers > 0 Then
            theseOutputLines.AddBottomLeft("Note: non-finishers are put after all other boats.")
        End If

        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Builds pursuit start information for one race. Range layouts list each start with its time,
    ''' handicap band and optionally its boats; StartTimeForEachBoat lists each boat with its start
    ''' number and time. Any other output type gets the per-boat header but no rows. The header
    ''' block shows the scratch start, the planned duration and the due finish time.
    ''' </summary>
    Public Shared Function GetPursuitStartTimesDoc(ByVal rowRace As BL.HRRDB.tblRacesRow, _
                                                   ByVal PursuitOutputType As Enum_PursuitStartTimeOutputType, _
                                                   ByVal ClubName As String, _
                                                   ByVal TopLeftPrintImage As Drawing.Image, _
                                                   ByVal TopRightPrintImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Normal, True)

        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner("Pursuit Start Times")
        theseOutputLines.PrintLogoTopLeft = TopLeftPrintImage
        theseOutputLines.PrintLogoTopRight = TopRightPrintImage
        theseOutputLines.AddTopLeft(String.Format("Class: {0}", rowRace.tblSeriesRow.tblClassesRow.Name))
        theseOutputLines.AddTopRight(String.Format("Scratch boat start time: {0}", rowRace.StartTimeDate.ToShortTimeString))
        theseOutputLines.AddTopLeft(String.Format("Series: {0}", rowRace.tblSeriesRow.Name))
        theseOutputLines.AddTopRight(String.Format("Planned scratch duration: {0} minutes", rowRace.PursuitLengthMins))
        theseOutputLines.AddTopLeft(String.Format("Race: {0}", rowRace.Name))
        ' The due finish is the scratch start plus PursuitLengthMins minutes.
        theseOutputLines.AddTopRight(String.Format("Finish due at: {0}", rowRace.StartTimeDate.AddMinutes(rowRace.PursuitLengthMins).ToShortTimeString))

        Dim NewGroup As New OutputGroup
        Dim NewRow As OutputRow = New OutputRow
        ' HandicapRangeOnly (0, also an unset option) gives the handicap-range layout without the
        ' boat list column, so it still prints the table of starts.
        If PursuitOutputType = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange OrElse PursuitOutputType = Enum_PursuitStartTimeOutputType.HandicapRangeOnly Then
            NewRow.Add(New OutputItem("Start", True, OutputItem.PrintAlignment.left, Nothing, "date"))
            NewRow.Add(New OutputItem("Time", True, OutputItem.PrintAlignment.centre, Nothing, "time"))
            NewRow.Add(New OutputItem("Slowest Hcap", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
            NewRow.Add(New OutputItem("Fastest Hcap", True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
            If PursuitOutputType = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange Then
                NewRow.Add(New OutputItem("Boats in this start", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            End If
        Else
            NewRow.Add(New OutputItem("Sail number", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            NewRow.Add(New OutputItem("Name", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            NewRow.Add(New OutputItem("Helm", False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            NewRow.Add(New OutputItem("Start", False, OutputItem.PrintAlignment.left, Nothing, "date"))
            NewRow.Add(New OutputItem("Time", False, OutputItem.PrintAlignment.left, Nothing, "time"))
        End If
        NewGroup.Add(NewRow)
        theseOutputLines.DataHeaderLines.Add(NewRow)

        If PursuitOutputType = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange OrElse PursuitOutputType = Enum_PursuitStartTimeOutputType.HandicapRangeOnly Then
            Dim PursuitStarts As List(Of BL.PursuitStart) = rowRace.GetPursuitStarts
            For PursuitStartCounter As Integer = 0 To PursuitStarts.Count - 1
                Dim ThisGroup As New OutputGroup
                Dim ThisLine As New OutputRow
                Dim ThisPursuitStart As BL.PursuitStart = PursuitStarts(PursuitStartCounter)
                ' Start number
                ThisLine.Add(New OutputItem((PursuitStartCounter + 1).ToString, True, OutputItem.PrintAlignment.left, Nothing, "date"))
                ' Planned start time
                ThisLine.Add(New OutputItem(ThisPursuitStart.StartTime.ToShortTimeString, True, OutputItem.PrintAlignment.centre, Nothing, "time"))
                ' Slowest hcap
                ThisLine.Add(New OutputItem(ThisPursuitStart.SlowestHcapInGroupString, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                ' Fastest Hcap
                ThisLine.Add(New OutputItem(ThisPursuitStart.FastestHcapInGroupString, True, OutputItem.PrintAlignment.centre, Nothing, "hcap"))
                ' List of boats in this start
                If PursuitOutputType = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange Then
                    ' Boats are joined as sail text, then a space and the name when the name is
                    ' not empty, and separated by ", "; for example "123 Alpha, 456". A start with
                    ' no boats gives an empty cell.
                    Dim thisStarters As String = String.Empty
                    Dim FirstBoat As Boolean = True
                    For Each BoatStarting As BL.HRRDB.tblHcapsRow In ThisPursuitStart.StarterList
                        If FirstBoat Then
                            FirstBoat = False
                        Else
                            thisStarters &= ", "
                        End If
                        thisStarters &= BoatStarting.tblBoatsRow.SailText
                        If String.Compare(BoatStarting.tblBoatsRow.Name, String.Empty, False) <> 0 Then
                            thisStarters &= String.Format(" {0}", BoatStarting.tblBoatsRow.Name)
                        End If
                    Next
                    ThisLine.Add(New OutputItem(thisStarters, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                End If
                ThisGroup.Add(ThisLine)
                theseOutputLines.DataGroups.Add(ThisGroup)
            Next
        ElseIf PursuitOutputType = Enum_PursuitStartTimeOutputType.StartTimeForEachBoat Then
            ' add list for each boat listing the starting time
            Dim theStarts As List(Of BL.BoatStartInPursuitRace) = rowRace.GetPursuitStartsByBoat
            For Each thisStarter As BL.BoatStartInPursuitRace In theStarts
                Dim ThisGroup As New OutputGroup
                Dim ThisLine As New OutputRow
                Dim theBoat As BL.HRRDB.tblBoatsRow = thisStarter.RowHcap.tblBoatsRow
                ThisLine.Add(New OutputItem(theBoat.SailText, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                ThisLine.Add(New OutputItem(theBoat.Name, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                ThisLine.Add(New OutputItem(theBoat.Helm, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                ThisLine.Add(New OutputItem(thisStarter.StartNumber.ToString, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                ThisLine.Add(New OutputItem(thisStarter.PursuitStartObject.StartTime.ToShortTimeString, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
                ThisGroup.Add(ThisLine)
                theseOutputLines.DataGroups.Add(ThisGroup)
            Next
        End If

        ' The start interval footnote is added for every output type.
        theseOutputLines.AddBottomLeft(String.Format("Boats start every {0}", rowRace.PursuitStartIntervalString))
        Return theseOutputLines
    End Function

    ''' <summary>
    ''' Builds one start sequence for the selected races, in the largest font. Events from all races
    ''' are merged and sorted by time. Events within a tenth of a second of the previous event share
    ''' a group, and the time is shown only on the first row of each group. Flag cells carry the
    ''' flag text plus a picture from WebUtilities.GetFlagPic.
    ''' </summary>
    Public Shared Function GetStartSequenceDoc(ByVal ClubName As String, _
                                               ByVal RacesSelected As List(Of BL.HRRDB.tblRacesRow), _
                                               ByVal TopLeftImage As Drawing.Image, _
                                               ByVal TopRightImage As Drawing.Image) As OutputDocument
        Dim theseOutputLines As New OutputDocument(OutputItem.PrintFontSize.Largest, True)
        theseOutputLines.PrintLogoTopLeft = TopLeftImage
        theseOutputLines.PrintLogoTopRight = TopRightImage
        ' The title and banner use the first race's date, so RacesSelected must have at least one
        ' race.
        theseOutputLines.Title = String.Format("Start Sequence for {0}", RacesSelected(0).StartTimeDate.Date.ToLongDateString)
        theseOutputLines.AddBanner(ClubName)
        theseOutputLines.AddBanner(String.Format("Start Sequence for {0:dddd d MMMM yyyy}", RacesSelected(0).StartTimeDate.Date))

        Dim NewGroup As New OutputGroup
        Dim NewRow As OutputRow = New OutputRow
        NewRow.Add(New OutputItem("Time", True, OutputItem.PrintAlignment.left, Nothing, "time"))
        NewRow.Add(New OutputItem("Event", True, OutputItem.PrintAlignment.left, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Flags Up", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewRow.Add(New OutputItem("Flags Down", True, OutputItem.PrintAlignment.centre, Nothing, String.Empty))
        NewGroup.Add(NewRow)

        theseOutputLines.DataHeaderLines = NewGroup

        Dim AllEvents As New List(Of BL.StartSequenceEvent)
        For Each ARace As BL.HRRDB.tblRacesRow In RacesSelected
            ' All the events of all races are appended into one list before sorting, so the events
            ' of different races interleave by time.
            ARace.GetStartSequence.ForEach(AddressOf AllEvents.Add)
        Next
        ' CompareByTime sets the order; the grouping below relies on neighbouring events being in
        ' time order.
        AllEvents.Sort(New BL.StartSequenceEvent.CompareByTime)
        Dim lastTime As Date = Date.MinValue
        Dim ThisDataGroup As OutputGroup = Nothing
        For Each thisEvent As BL.StartSequenceEvent In AllEvents
            ' The interval is measured from the previous event, not from the start of its group,
            ' so a chain of events each within 100 ms of the one before stays in one group. For
            ' example, events at 10:00:00.000 and 10:00:00.050 share a group, and one at 10:05:00
            ' starts a new group.
            Dim Interval As Double = (thisEvent.EventTime - lastTime).TotalMilliseconds
            lastTime = thisEvent.EventTime
            If ThisDataGroup Is Nothing OrElse Not (Interval <= 100 AndAlso Interval >= -100) Then
                If Not ThisDataGroup Is Nothing Then theseOutputLines.DataGroups.Add(ThisDataGroup)
                ThisDataGroup = New OutputGroup
            End If
            Dim NewOutputRow As New OutputRow
            ' Only the first row of a group shows the time as HH:mm:ss on a 24-hour clock; later
            ' rows get a blank cell.
            If ThisDataGroup.Count < 1 Then
                NewOutputRow.Add(New OutputItem(thisEvent.EventTime.ToString("HH:mm:ss"), True, OutputItem.PrintAlignment.left, Nothing, "time"))
            Else
                NewOutputRow.Add(New OutputItem(String.Empty, True, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            End If
            NewOutputRow.Add(New OutputItem(thisEvent.Description, False, OutputItem.PrintAlignment.left, Nothing, String.Empty))
            NewOutputRow.Add(New OutputItem(thisEvent.FlagUp, True, OutputItem.PrintAlignment.centre, WebUtilities.GetFlagPic(thisEvent.FlagUp), String.Empty))
            NewOutputRow.Add(New OutputItem(thisEvent.FlagDown, True, OutputItem.PrintAlignment.centre, WebUtilities.GetFlagPic(thisEvent.FlagDown), String.Empty))
            ThisDataGroup.Add(NewOutputRow)
        Next
        ' The last group is added after the loop; with no events, no data group is added.
        If Not ThisDataGroup Is Nothing AndAlso ThisDataGroup.Count > 0 Then theseOutputLines.DataGroups.Add(ThisDataGroup)
        theseOutputLines.AddBottomLeft("Substitute I (india), Z (zulu) or a black flag for P if desired")
        Return theseOutputLines
    End Function
#End Region

End Class
