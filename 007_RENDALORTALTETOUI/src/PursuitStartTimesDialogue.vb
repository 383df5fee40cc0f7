Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs
Imports RENDALOR.TALTETO.BL.HRRDB.tblRacesRow

Public Class PursuitStartTimesDialogue

   Public Sub New(ByVal thisRace As BL.HRRDB.tblRacesRow)
      InitializeComponent()
      ' The race is only read in Load, after the controls exist.
      rowRace = thisRace
   End Sub


#Region "EventProcs"


   Private Sub dtpScratchStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpScratchStart.ValueChanged
      ' RECALCULATE starts on changing value of dtpScratchStart
      Try
         Recalculate()
      Catch ex As Exception
         ErrorMessage("PursuitStartTimesDialogue - dtpScratchStart_ValueChanged", ex)
      End Try
   End Sub


   Private Sub nudLengthOfRace_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudLengthOfRace.ValueChanged
      ' RECALCULATE starts on changing value of nudLengthOfRace
      Try
         Recalculate()
      Catch ex As Exception
         ErrorMessage("PursuitStartTimesDialogue - nudLengthOfRace_ValueChanged", ex)
      End Try
   End Sub


   Private Sub nudLengthOfRace_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles nudLengthOfRace.Validating
      TakeTypedNumbers(nudLengthOfRace)
   End Sub


   Private Sub PursuitStartTimesDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         ' if the open race is not a pursuit race, then close this dialogue

         If rowRace.IsPursuit Then ' A PURSUIT RACE IS OPEN

            ' populate controls with race details
            txtClass.Text = rowRace.tblSeriesRow.tblClassesRow.Name
            txtSeries.Text = rowRace.tblSeriesRow.Name
            txtRace.Text = rowRace.Name
            HcapLimits = rowRace.GetHcapLimits    ' get the boats with maximum and minimum handicaps in this race
            If HcapLimits IsNot Nothing AndAlso HcapLimits.Count >= 2 Then
               txtSlowestHcap.Text = HcapLimits(0).ToString ' display the slowest and fastest handicaps in dialogue
               txtFastestHcap.Text = HcapLimits(1).ToString
            End If
            txtDate.Text = rowRace.StartTimeDate.Date.ToShortDateString
            ' Setting this value, the race length and the start interval each raise ValueChanged
            ' and run Recalculate. HcapLimits must therefore be loaded before these lines.
            dtpScratchStart.Value = rowRace.StartTimeDate      ' default scratch start time to current start time
            ' restrict scratch start times to the day of the open race
            dtpScratchStart.MinDate = rowRace.StartTimeDate.Date
            ' The range runs up to midnight at the start of the next day, so only times on the
            ' race date can be picked.
            dtpScratchStart.MaxDate = rowRace.StartTimeDate.Date.AddDays(1)
            cmbOutputType.SelectedIndex = 0 ' default output to printer

            ' restore previous races settings
            If State.PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.HandicapRangeOnly Then
               rbShowHcapRanges.Checked = True
            ElseIf State.PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange Then
               rbShowBoatsByName.Checked = True
            Else
               rbShowStartTimesByBoat.Checked = True
            End If

            nudLengthOfRace.Value = rowRace.PursuitLengthMins
            ' The setter snaps the stored seconds to a trackbar step, and that step, not the
            ' stored number, is what is used afterwards.
            StartIntervalSeconds = rowRace.PursuitStartIntervalSecs

            ' This call still runs the calculation when none of the values above differed from the
            ' control's current value and no event fired.
            Recalculate()

            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
         Else
            Me.Close()
         End If

         HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

      Catch ex As Exception
         ErrorMessage("PursuitStartTimesDialogue - PursuitStartTimesDialogue_Load", ex)
      End Try
   End Sub


   ''' <summary>
   ''' Validated fires when focus leaves a radio button, so the saved choice is only stored once the
   ''' user moves on. PursuitOutputType reads the buttons directly instead.
   ''' </summary>
   Private Sub rbShowBoats_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     rbShowHcapRanges.Validated, rbShowBoatsByName.Validated, rbShowStartTimesByBoat.Validated
      ' UPDATE state variable when either radio button is clicked
      If rbShowHcapRanges.Checked Then
         State.PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.HandicapRangeOnly
      ElseIf rbShowBoatsByName.Checked Then
         State.PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange
      Else
         State.PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.StartTimeForEachBoat
      End If
   End Sub

   Private Sub tbStartInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbStartInterval.ValueChanged
      ' RECACULATE start times when start interval trackbar value changes
      Try
         ' The assignment goes through the setter so that the label text is updated. The setter
         ' writes back the same trackbar value, so ValueChanged does not fire again.
         Select Case tbStartInterval.Value
            Case Is <= 0
               StartIntervalSeconds = 10
            Case 1
               StartIntervalSeconds = 30
            Case 2
               StartIntervalSeconds = 60
            Case 3
               StartIntervalSeconds = 120
            Case 4
               StartIntervalSeconds = 300
            Case 5
               StartIntervalSeconds = 600
            Case 6
               StartIntervalSeconds = 1800
            Case Else
               StartIntervalSeconds = 3600
         End Select
         Recalculate()
      Catch ex As Exception
         ErrorMessage("PursuitStartTimesDialogue - tbStartInterval_ValueChanged", ex)
      End Try
   End Sub


#End Region


#Region "Props"


   Friend Shared ReadOnly Property HelpKeyword() As String
      Get
         Return m_HelpKeyword
      End Get
   End Property
   Private Const m_HelpKeyword As String = "Pursuit Start Times"

   Friend ReadOnly Property PursuitOutputType() As Enum_PursuitStartTimeOutputType
      Get
         Dim eOutput As Enum_PursuitStartTimeOutputType
         If rbShowBoatsByName.Checked Then
            eOutput = Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange
         ElseIf rbShowStartTimesByBoat.Checked Then
            eOutput = Enum_PursuitStartTimeOutputType.StartTimeForEachBoat
         Else
            eOutput = Enum_PursuitStartTimeOutputType.HandicapRangeOnly
         End If
         Return eOutput
      End Get
   End Property
   Friend ReadOnly Property OutputType() As Enum_OutputType
      Get
         ' return the type of output selected in dialogue
         Dim eType As Enum_OutputType

         ' set default type
         eType = Enum_OutputType.Printout

         ' The choice is matched on the item text prefix. Any item that does not start with "Exc"
         ' or "Web" gives Printer.
         If CType(cmbOutputType.SelectedItem, String).StartsWith("Exc", StringComparison.CurrentCultureIgnoreCase) Then
            ' user has selected EXCEL
            eType = Enum_OutputType.ExcelSpreadsheet
         ElseIf CType(cmbOutputType.SelectedItem, String).StartsWith("Web", StringComparison.CurrentCultureIgnoreCase) Then
            ' user has selected Web page
            eType = Enum_OutputType.WebPage
         End If

         Return eType
      End Get
   End Property

   ''' <summary>
   ''' For example, a 100-minute race with a 60 s interval gives "100/60".
   ''' </summary>
   Friend ReadOnly Property PursuitDetails() As String
      Get
         ' return RaceLength / StartInterval
         Return String.Format("{0:0}/{1:0}", RaceLengthMinutes, StartIntervalSeconds)

      End Get
   End Property
   Friend ReadOnly Property ScratchStartTime() As DateTime
      Get
         ' return time of day for scratch start
         Return dtpScratchStart.Value
      End Get
   End Property


   Private Property StartIntervalSeconds() As Integer
      Get
         ' return current value for trackbar return seconds
         Dim sec As Integer = 60
         ' The value always comes from the trackbar, so it is one of the eight steps and never
         ' zero, and the Mod in Recalculate is safe to divide by.
         Select Case tbStartInterval.Value
            Case Is <= 0
               sec = 10
            Case 1
               sec = 30
            Case 2
               sec = 60
            Case 3
               sec = 120
            Case 4
               sec = 300
            Case 5
               sec = 600
            Case 6
               sec = 1800
            Case Is >= 7
               sec = 3600
         End Select
         Return sec
      End Get
      Set(ByVal value As Integer)
         ' set disyplay for trackbar value based on seconds
         Select Case value
            ' Values between steps go up to the next step. For example, 45 s becomes step 2, "1
            ' minute", and anything over 1800 s becomes "1 hour".
            Case Is <= 10
               tbStartInterval.Value = 0
               labStartIntervalRepeater.Text = "10 seconds"
            Case Is <= 30
               tbStartInterval.Value = 1
               labStartIntervalRepeater.Text = "30 seconds"
            Case Is <= 60
               tbStartInterval.Value = 2
               labStartIntervalRepeater.Text = "1 minute"
            Case Is <= 120
               tbStartInterval.Value = 3
               labStartIntervalRepeater.Text = "2 minutes"
            Case Is <= 300
               tbStartInterval.Value = 4
               labStartIntervalRepeater.Text = "5 minutes"
            Case Is <= 600
               tbStartInterval.Value = 5
               labStartIntervalRepeater.Text = "10 minutes"
            Case Is <= 1800
               tbStartInterval.Value = 6
               labStartIntervalRepeater.Text = "30 minutes"
            Case Else
               tbStartInterval.Value = 7
               labStartIntervalRepeater.Text = "1 hour"
         End Select
      End Set
   End Property


#End Region


#Region "Private Declarations"


   Private Sub Recalculate()
      ' RECALCULATE start dates/times when the scratch start time, start interval or length of race changes
      ' RaceLength AND/OR ScratchStartTime AND/OR StartIntervalin SECONDS has changed, so recalculate FIRST AND LAST STARTS

      ' get length of race
      RaceLengthMinutes = CInt(nudLengthOfRace.Value)

      ' set end time based on scratch start time and race length
      Dim dtEndTime As DateTime
      ' Only the time of day is shown, so a finish after midnight appears as an early-morning time
      ' with no date.
      dtEndTime = dtpScratchStart.Value.AddMinutes(RaceLengthMinutes)

      ' if the start interval is a whole number of mins then show time WITHOUT secs
      If StartIntervalSeconds Mod 60 = 0 Then
         txtFinish.Text = dtEndTime.ToString("HH:mm") ' don't inlucde secs
      Else
         ' if the start interval is less than a min then include secs in disp
         txtFinish.Text = dtEndTime.ToString("HH:mm:ss")
      End If


      ' Start times are only worked out when exactly two limits (slowest, fastest) exist.
      ' Otherwise txtFirst and txtLast keep their previous text.
      If Not HcapLimits Is Nothing AndAlso HcapLimits.Count = 2 Then ' if the race contains VIR and SCR limits

         ' recalculate first & last start times
         Dim lVIRTotalTime As Integer
         Dim lSCRTotalTime As Integer
         ' Race length in seconds divided by the slowest handicap gives that boat's sailing time.
         ' For example, a 100-minute race is 6000 s, and a handicap of 1.2 gives 5000 s. A zero
         ' handicap makes this throw, and the calling handler reports the error.
         lVIRTotalTime = CInt(RaceLengthMinutes * 60 / HcapLimits(0).Handicap)
         ' round time to nearest start interval that is no slower than the VIR
         If lVIRTotalTime Mod StartIntervalSeconds > StartIntervalSeconds \ 2 Then
            ' round up to nearest start interval NO SLOWER THAN the VIR
            lVIRTotalTime += StartIntervalSeconds - (lVIRTotalTime Mod StartIntervalSeconds)
         Else
            ' round down to next lowest start interval
            lVIRTotalTime -= (lVIRTotalTime Mod StartIntervalSeconds)
         End If

         lSCRTotalTime = CInt(RaceLengthMinutes * 60 / HcapLimits(1).Handicap)
         ' round time to nearest start interval that is no faster than SCR
         If lSCRTotalTime Mod StartIntervalSeconds > StartIntervalSeconds \ 2 Then
            ' round up to next highest start interval
            lSCRTotalTime += StartIntervalSeconds - (lSCRTotalTime Mod StartIntervalSeconds)
         Else
            ' round down to next lowest start interval NO FASTER than the SCR
            lSCRTotalTime -= (lSCRTotalTime Mod StartIntervalSeconds)
         End If

         ' set FIRST AND LAST START TIMES
         FirstStart = dtEndTime.AddSeconds(-lVIRTotalTime)
         LastStart = dtEndTime.AddSeconds(-lSCRTotalTime)
         If StartIntervalSeconds Mod 60 = 0 Then
            ' display times only (no seconds)
            txtFirst.Text = FirstStart.ToString("HH:mm")
            txtLast.Text = LastStart.ToString("HH:mm")
         Else
            ' display times with seconds
            txtFirst.Text = FirstStart.ToString("HH:mm:ss")
            txtLast.Text = LastStart.ToString("HH:mm:ss")
         End If

      End If

   End Sub


   ' slowest AND fastest hcaps in order SLOWEST then FASTEST for selected Pursuit
   Private HcapLimits As List(Of BL.HRRDB.tblHcapsRow)


   Private RaceLengthMinutes As Integer
   Private FirstStart As DateTime
   Private LastStart As DateTime


   ''' <summary>
   ''' Race for which pursuit start times are calculated
   ''' </summary>
   ''' <remarks></remarks>
   Private ReadOnly rowRace As BL.HRRDB.tblRacesRow


#End Region

End Class
