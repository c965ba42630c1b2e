' Issue 5: legs planned through the planner's boxes from the program's start, and the rules they rest on.

Public Class LegPlanningTests
    ''' <summary>The program started as the user starts it, up to the leg boxes of the first leg.</summary>
    Private Shared Function Planner() As TripPlanning
        Dim tp = ProgramFolder.StartPlanner()
        ' Continue opens the first leg's boxes, where every test here begins.
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        Return tp
    End Function

    ''' <summary>Plans the open leg, then opens the next one.</summary>
    Private Shared Sub PlanLeg(tp As TripPlanning, tl As String, mmdd As String, hhmm As String, dep As String, dest As String, Optional wind As String = Nothing)
        ' After the leg, Continue opens the next one, so a trip of n legs leaves an empty leg n+1
        ' open that the list does not count.
        ProgramFolder.PlanLeg(tp, tl, mmdd, hhmm, dep, dest, wind)
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
    End Sub

    ''' <summary>One of the form's private per-leg arrays, itself (so a test may also set it).</summary>
    Private Shared Function Arr(tp As TripPlanning, name As String) As Object
        ' The array itself is returned, so indexing it reads, and assigning through it writes, the
        ' form's own leg data, as the daylight-zone test does.
        Return GetType(TripPlanning).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(tp)
    End Function

    <Fact>
    Sub TwoLegTripByIdentifiers()
        Dim tp = Planner()
        PlanLeg(tp, "T", "0615", "0900", "KICT", "KTEB")
        PlanLeg(tp, "T", Nothing, "1500", Nothing, "KBOS", "-20")
        Assert.Equal(2, tp.lboQP.Items.Count)
        ' Great-circle distances: KICT-KTEB 1099.4 nm, KTEB-KBOS 164.3 nm.
        Assert.Equal({"   1099", "    164"}, {Arr(tp, "LegDist")(1), Arr(tp, "LegDist")(2)})
        ' The total adds the whole miles shown per leg: 1099 + 164 = 1263.
        Assert.Equal("1263", tp.lblQPDist.Text)
        ' Wichita on daylight time (-5), Teterboro and Boston on EDT (-4); taxi 15 minutes.
        Assert.Equal({"1400", "0900", "1638", "1238"}, {ETDZ(1), ETDL(1), ETAZ(1), ETAL(1)})
        Assert.Equal("KTEB", DepId(2))
        ' Leg 2 departs 1500 EDT = 1900Z and lands 1943Z; ETE 00+28 is those 43 minutes less 15 of
        ' taxi.
        Assert.Equal({"1900", "1943", "00+28"}, {ETDZ(2), ETAZ(2), ETE(2)})
        Assert.Equal("-20", Arr(tp, "WComp")(2))
        Assert.Equal({"0607", "2052"}, {Arr(tp, "DepSRise")(1), Arr(tp, "DepSSet")(1)})
        ' Trip time adds the ETEs: leg 1's 2+38 less taxi is 2+23, plus 0+28 gives 2+51.
        Assert.Equal(" 2+51", tp.lblQPTime.Text)
    End Sub

    <Fact>
    Sub LandingTimeLegIsWorkedBackToThePreviousDay()
        Dim tp = Planner()
        ' "L" makes 0100 the landing time, and the departure is worked back from it.
        PlanLeg(tp, "L", "0701", "0100", "KBOS", "KORD")
        ' Lands 01:00 CDT on July 1st; leaves Boston (EDT) the evening before, June 30.
        Assert.Equal("0100", ETAL(1))
        ' "-D " flags a departure on the day before the leg's date; LegDt keeps month.day as text,
        ' so day 30 of month 6 shows as 6.3 with its trailing zero dropped.
        Assert.Equal("-D ", Arr(tp, "PilotDepCh")(1))
        Assert.Equal("6.3", LegDt(1))
        Assert.Equal(-4, CInt(Arr(tp, "DepZone")(1)))
        Assert.StartsWith("23", CStr(ETDL(1)))
    End Sub

    <Fact>
    Sub ArrivalAfterMidnightRollsIntoTheNextMonth()
        Dim tp = Planner()
        PlanLeg(tp, "T", "0630", "2200", "KLAX", "KTEB")
        ' Landing after local midnight on the month's last day rolls LegDt into the next month and
        ' flags "+D " both in the array and in the list line.
        Assert.Equal("+D ", Arr(tp, "PilotDestCh")(1))
        Assert.Equal("7.01", LegDt(1))
        Assert.Contains("+D", tp.lboQP.Items(0).ToString())
    End Sub

    <Fact>
    Sub CitySearchWithPrevNextAndEndMessages()
        Dim tp = Planner()
        Enter(tp, tp.txtLeg, Nothing)
        Enter(tp, tp.txtTorL, "T")
        Enter(tp, tp.txtDate, "0615")
        Enter(tp, tp.txtTime, "0900")
        ' An unknown identifier opens the city search box.
        Enter(tp, tp.txtDepID, "ZZZZ")
        Assert.True(tp.txtDepSearch.Visible)
        Enter(tp, tp.txtDepSearch, "Sea")
        Assert.Equal({"KSEA", "Seattle, WA"}, {tp.txtDepID.Text, tp.txtDepCity.Text})
        ' Prev and Next step through cities in name order, where Phoenix comes just before
        ' Seattle.
        ProgramFolder.Raise(tp, "cmdDepPrev_Click")
        Assert.Equal("KPHX", tp.txtDepID.Text)
        ProgramFolder.Raise(tp, "cmdDepNext_Click")
        Assert.Equal("KSEA", tp.txtDepID.Text)
        ' Cities run Atlanta .. Wichita: past either end the message shows and the airport stays.
        Enter(tp, tp.txtDepSearch, "Wi")
        ' Past either end a message appears and the selected airport stays.
        Using d As New Dialogs()
            ProgramFolder.Raise(tp, "cmdDepNext_Click")
            Assert.Equal({"You are at the end of the recordset and can go no further."}, d.Texts)
        End Using
        Assert.Equal("KICT", tp.txtDepID.Text)
        Enter(tp, tp.txtDepSearch, "A")
        Using d As New Dialogs()
            ProgramFolder.Raise(tp, "cmdDepPrev_Click")
            Assert.Equal({"You are at the beginning of the recordset and can go no further."}, d.Texts)
        End Using
        Assert.Equal("KATL", tp.txtDepID.Text)
    End Sub

    <Fact>
    Sub BackStepsToThePreviousBoxAndCancelDropsTheLeg()
        Dim tp = Planner()
        ' Enter on the leg number first, so Back has a previous box to return to.
        Enter(tp, tp.txtLeg, Nothing)
        Assert.True(tp.cmdBack.Enabled)
        ProgramFolder.Raise(tp, "cmdBack_Click")
        Assert.True(tp.txtLeg.Enabled)
        Enter(tp, tp.txtLeg, Nothing)
        Enter(tp, tp.txtTorL, "T")
        ProgramFolder.Raise(tp, "cmdBack_Click")
        Assert.True(tp.txtTorL.Enabled)
        Assert.False(tp.txtDate.Enabled)
        Enter(tp, tp.txtTorL, "T")
        Enter(tp, tp.txtDate, "0615")
        Enter(tp, tp.txtTime, "0900")
        Enter(tp, tp.txtDepID, "KDAL")
        ProgramFolder.Raise(tp, "cmdSelFBOok_Click")
        Enter(tp, tp.txtDestID, "KDEN")
        ProgramFolder.Raise(tp, "cmdSelFBOok_Click")
        Enter(tp, tp.txtWind, Nothing)
        ProgramFolder.Raise(tp, "cmdBack_Click")
        Assert.True(tp.txtWind.Enabled)
        ProgramFolder.Raise(tp, "cmdBack_Click")
        Assert.True(tp.txtDestID.Enabled)
        ' Cancel hides the planning frame and drops the unfinished leg, leaving no legs and an
        ' empty list.
        ProgramFolder.Raise(tp, "cmdLegCancel_Click")
        Assert.False(tp.framePlanning.Visible)
        Assert.Equal(0, CInt(NumLegs))
        Assert.Equal(0, tp.lboQP.Items.Count)
    End Sub

    <Fact>
    Sub LegNumberAbove20ShowsTheLimitForTwoSeconds()
        Dim tp = Planner()
        ' A leg number above 20 is replaced by the next leg number, 1 here, and the limit label
        ' shows.
        Enter(tp, tp.txtLeg, "21")
        Assert.True(tp.lblMaxLegs.Visible)
        Assert.Equal("1", tp.txtLeg.Text)
        Dim clock = Stopwatch.StartNew()
        ' DoEvents lets queued messages and timer ticks run on this thread so the label can be
        ' hidden; the three-second cap keeps the loop finite, and the range accepts about two
        ' seconds.
        While tp.lblMaxLegs.Visible And clock.ElapsedMilliseconds < 3000
            Application.DoEvents()
        End While
        Assert.False(tp.lblMaxLegs.Visible)
        Assert.InRange(clock.ElapsedMilliseconds, 1500, 3000)
    End Sub

    <Fact>
    Sub EditInsertAndDeleteKeepEachLegsOwnData()
        Dim tp = Planner()
        PlanLeg(tp, "T", "0115", "0900", "KSEA", "KDEN")
        PlanLeg(tp, "T", Nothing, "1500", Nothing, "KMIA")
        ' Edit leg 2 by double-click: a later departure time.
        tp.lboQP.SelectedIndex = 1
        ' Double-click opens leg 2 for editing; Enter with Nothing keeps each value, so only the
        ' time changes.
        ProgramFolder.Raise(tp, "lboQP_DoubleClick")
        Enter(tp, tp.txtLeg, Nothing)
        Enter(tp, tp.txtTorL, Nothing)
        Enter(tp, tp.txtDate, Nothing)
        Enter(tp, tp.txtTime, "1600")
        Enter(tp, tp.txtDepID, Nothing)
        Enter(tp, tp.txtDestID, Nothing)
        If tp.frameFBOs.Visible Then ProgramFolder.Raise(tp, "cmdSelFBOok_Click")
        Enter(tp, tp.txtWind, Nothing)
        ' No declines the comments prompt that ends the leg.
        Using New Dialogs(DialogResult.No)
            Enter(tp, tp.txtFuelReserve, Nothing)
        End Using
        Assert.Equal(2, CInt(NumLegs))
        Assert.Equal("1600", ETDL(2))
        ' Insert before leg 1: leg 1 moves to 2 with its Seattle zones, its FBO and its text renumbered.
        Dim seattleFBO = Arr(tp, "DepFBO")(1)
        tp.lboQP.SelectedIndex = 0
        ' Inserting before leg 1 shifts each per-leg array up one: leg 1's Seattle departure zones
        ' -8/-7/P move to index 2, leg 2's Miami arrival zones -5/-4/E to index 3, and the list
        ' text is renumbered.
        ProgramFolder.Raise(tp, "mnuEdiInsert_Click")
        Assert.Equal(3, tp.lboQP.Items.Count)
        Assert.StartsWith(" 2  Jan15 Seattle(KSEA)", tp.lboQP.Items(1).ToString())
        Assert.Equal({"-8", "-7", "P"}, {Arr(tp, "DepStdZ")(2), Arr(tp, "DepDayZ")(2), Arr(tp, "DepZC")(2)})
        Assert.Equal({"-5", "-4", "E"}, {Arr(tp, "DestStdZ")(3), Arr(tp, "DestDayZ")(3), Arr(tp, "DestZC")(3)})
        Assert.Equal(seattleFBO, Arr(tp, "DepFBO")(2))
        ' Delete the blank leg: back to two legs, numbered 1 and 2, with the same totals.
        Dim total = tp.lblQPDist.Text
        tp.lboQP.SelectedIndex = 0
        ' Deleting the blank leg shifts everything back down; the totals match because the blank
        ' leg added nothing.
        ProgramFolder.Raise(tp, "mnuEdiDel_Click")
        Assert.Equal(2, tp.lboQP.Items.Count)
        Assert.StartsWith(" 1  Jan15 Seattle(KSEA)", tp.lboQP.Items(0).ToString())
        Assert.StartsWith(" 2  Jan15 Denver(KDEN)", tp.lboQP.Items(1).ToString())
        Assert.Equal(total, tp.lblQPDist.Text)
        ' Delete leg 1: the totals are leg 2's alone.
        Dim last = Val(Arr(tp, "LegDist")(2))
        ' The selection is still 0, so this deletes the Seattle leg; Val is used because the list
        ' texts are padded.
        ProgramFolder.Raise(tp, "mnuEdiDel_Click")
        Assert.Equal(last, Val(tp.lblQPDist.Text))
    End Sub

    <Fact>
    Sub CtrlCCopiesTheSelectedLines()
        Dim tp = Planner()
        PlanLeg(tp, "T", "0615", "0900", "KDAL", "KPHX")
        PlanLeg(tp, "T", Nothing, "1500", Nothing, "KLAX")
        tp.lboQP.SetSelected(0, True)
        tp.lboQP.SetSelected(1, True)
        ' ChrW(3) is the character KeyPress receives for Ctrl+C; the clipboard gets a leading line
        ' break and each selected line followed by one.
        ProgramFolder.Key(tp, "lboQP_KeyPress", ChrW(3))
        Assert.Equal(vbCrLf & tp.lboQP.Items(0).ToString() & vbCrLf & tp.lboQP.Items(1).ToString() & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Sub ImpossibleDateAndTimeAreAskedAgain()
        Dim tp = Planner()
        Enter(tp, tp.txtLeg, Nothing)
        Enter(tp, tp.txtTorL, "T")
        ' Day 31 of month 2 is impossible: the box is cleared and the time box stays disabled
        ' until a valid date.
        Enter(tp, tp.txtDate, "0231")
        Assert.Equal("", tp.txtDate.Text)
        Assert.False(tp.txtTime.Enabled)
        ' A one-digit month with a slash is taken as two digits.
        Enter(tp, tp.txtDate, "2/28")
        Assert.Equal({"02/28", "Feb28"}, {tp.txtDate.Text, Arr(tp, "QPDate")(1)})
        ' Hour 25 is refused the same way, but the time box stays enabled for another try.
        Enter(tp, tp.txtTime, "2500")
        Assert.Equal("", tp.txtTime.Text)
        Assert.True(tp.txtTime.Enabled)
    End Sub

    <Fact>
    Sub QPDTSUBRollsPastAMonthEnd()
        ' DT holds month.day as a number; a day past the month's length rolls on, as 4.32 is day
        ' 32 of a 30-day month and becomes 5.02, while 12.32 wraps to 1.01 and 6.15 stays.
        For Each c In {({6.31, 7.01}), ({4.32, 5.02}), ({12.32, 1.01}), ({12.33, 1.02}), ({6.15, 6.15})}
            DT = c(0)
            QPDTSUB()
            Assert.Equal(c(1), CDbl(DT))
        Next
    End Sub

    <Fact>
    Sub QPDTSUBRollsBackToTheLastDaysOfThePreviousMonth()
        ' A whole month m is the last day of month m - 1; m - .01 the day before.
        Dim expected = {12.31, 1.31, 2.28, 3.31, 4.3, 5.31, 6.3, 7.31, 8.31, 9.3, 10.31, 11.3}
        For m = 1 To 12
            DT = CDbl(m)
            QPDTSUB()
            Assert.Equal(expected(m - 1), CDbl(DT))
            DT = m - 0.01
            QPDTSUB()
            ' Rounding to two places makes binary fractions such as 2.28 - 0.01 compare equal to
            ' 2.27.
            Assert.Equal(Math.Round(expected(m - 1) - 0.01, 2), CDbl(DT))
        Next
    End Sub

    <Fact>
    Sub DaylightZoneIsChosenBetweenTheZonesRuleDates()
        ProgramFolder.Reset()
        Dim tp = PritaDex.My.MyProject.Forms.TripPlanning
        Leg = 1
        Arr(tp, "DepStdZ")(1) = "-6" : Arr(tp, "DepDayZ")(1) = "-5"
        ' Sets the leg's two rule dates and its date, calls DepTZ, and returns the zone it chose,
        ' -5 for daylight or -6 for standard.
        Dim zone = Function(b1 As Double, b2 As Double, dt As String)
                       Arr(tp, "DepB11")(1) = b1 : Arr(tp, "DepB22")(1) = b2 : LegDt(1) = dt
                       tp.DepTZ()
                       Return CInt(Arr(tp, "DepZone")(1))
                   End Function
        ' Northern rule (March 8 to November 1): summer daylight, winter standard, a rule date counts as daylight.
        Assert.Equal({-5, -6, -5}, {zone(3.08, 11.01, "6.15"), zone(3.08, 11.01, "12.2"), zone(3.08, 11.01, "3.08")})
        ' Southern rule (October 4 to April 5) wraps the year end.
        Assert.Equal({-5, -6}, {zone(10.04, 4.05, "1.15"), zone(10.04, 4.05, "6.15")})
    End Sub

    <Fact>
    Sub GreatCircleAcrossTheEquatorAndTheDateLine()
        ProgramFolder.Reset()
        Dim tp = PritaDex.My.MyProject.Forms.TripPlanning
        Leg = 1
        ' Positions are a hemisphere letter, degrees and decimal minutes; Sydney's S and E put it
        ' across both the equator and the 180th meridian from Honolulu.
        Latt = "N21-19.1" : Lonn = "W157-55.4"
        tp.GCDep()
        Latt = "S33-56.8" : Lonn = "E151-10.6"
        tp.GCDest()
        ' GCDep and GCDest store the two ends of leg 1 and GCComps works its distance; the range
        ' allows for rounding around 4408.7.
        tp.GCComps()
        ' Honolulu - Sydney, 4408.7 nm on the sphere.
        Assert.InRange(CInt(Arr(tp, "LegDist")(1)), 4406, 4411)
    End Sub

    <Fact>
    Sub SunriseAndSunsetForHonoluluAtTheSolstice()
        ' Almanac, Honolulu December 21: sunrise 07:04, sunset 17:55 (HST, -10).
        Latt = "N21-19.1" : Lonn = "W157-55.4" : ZZ1 = -10
        ' ZZ1 gives local time's zone offset and Sunleg picks whose LegDt QPSunn uses; results are
        ' hhmm numbers, checked to within two minutes.
        LegDt(1) = "12.21" : Sunleg = 1
        QPSunn()
        Assert.InRange(CInt(Sunrise), 702, 706)
        Assert.InRange(CInt(Sunset), 1753, 1757)
    End Sub
End Class
