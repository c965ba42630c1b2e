' Issue 9: services per leg, leg comments, the Pilot and Summary formats and saving them as text.
Public Class FormatsAndCommentsTests
    ''' <summary>
    ''' A carriage return is what the KeyPress handlers receive for the Enter key.
    ''' </summary>
    Const Enter As Char = ChrW(13)

    ''' <summary>Starts the program as StartTests does and returns the planner.</summary>
    Private Function Start() As TripPlanning
        Return ProgramFolder.StartPlanner()
    End Function

    ''' <summary>Plans the next leg with Enter after each box; the services frames run their pick, then O.K.;
    ''' the comments question is answered with comments. (Every sample airport has services, so the destination frame always opens.)</summary>
    Private Sub PlanLeg(t As TripPlanning, dep As String, dest As String, Optional pickDep As Action = Nothing,
                        Optional pickDest As Action = Nothing, Optional comments As DialogResult = DialogResult.No, Optional edit As Boolean = False,
                        Optional reserve As String = Nothing)
        ' When editing, the leg was reopened by a double-click, so Continue Planning is not
        ' pressed. txtLeg keeps the number the form offers.
        If Not edit Then ProgramFolder.Raise(t, "cmdContinuePlanning_Click")
        ProgramFolder.Key(t, "txtLeg_KeyPress", Enter)
        t.txtTorL.Text = "T" : ProgramFolder.Key(t, "txtTorL_KeyPress", Enter)
        t.txtDate.Text = "0615" : ProgramFolder.Key(t, "txtDate_KeyPress", Enter)
        t.txtTime.Text = "0900" : ProgramFolder.Key(t, "txtTime_KeyPress", Enter)
        t.txtDepID.Text = dep : ProgramFolder.Key(t, "txtDepID_KeyPress", Enter)
        ' Both statements after Then belong to the single-line If, so the pick and the O.K. run
        ' only when the departure services frame is shown.
        If t.frameFBOs.Visible Then pickDep?.Invoke() : ProgramFolder.Raise(t, "cmdSelFBOok_Click")
        t.txtDestID.Text = dest : ProgramFolder.Key(t, "txtDestID_KeyPress", Enter)
        pickDest?.Invoke() : ProgramFolder.Raise(t, "cmdSelFBOok_Click")
        ProgramFolder.Key(t, "txtWind_KeyPress", Enter)
        ' Nothing leaves the reserve the form offers, while an empty string clears the box before
        ' Enter.
        If reserve IsNot Nothing Then t.txtFuelReserve.Text = reserve
        ' The comments question comes up during Enter on the reserve box, and Dialogs answers it
        ' with the given result. No is the default, which skips the comments frame.
        Using New Dialogs(comments)
            ProgramFolder.Key(t, "txtFuelReserve_KeyPress", Enter)
        End Using
    End Sub

    ''' <summary>
    ''' This works as the airport editor tests' helper does: sqlite3 on data.mdb, with "|" between
    ''' columns and a newline between rows.
    ''' </summary>
    Private Function Sql(query As String) As String
        Dim p = Process.Start(New ProcessStartInfo("sqlite3", "data.mdb """ & query & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd().Trim()
        p.WaitForExit()
        Return text
    End Function

    ''' <summary>
    ''' Items are joined by line feeds, so a Contains check matches text anywhere on the page. It
    ''' can also match across two lines.
    ''' </summary>
    Private Function Lines(list As ListBox) As String
        Return String.Join(vbLf, list.Items.Cast(Of Object))
    End Function

    <Fact>
    Sub PickedServicesBecomeTheDefaultsAndTheFBOsTheFormatsShow()
        Dim t = Start()
        ' Wichita is airport 1 and Teterboro airport 2 in the sample data. Choosing index 1 at
        ' each end must be stored as that list's default, as the queries that follow check.
        PlanLeg(t, "KICT", "KTEB", Sub() t.cboFBOs.SelectedIndex = 1, Sub()
                                                                          t.cboFBOs.SelectedIndex = 1
                                                                          t.cboPaxHotels.SelectedIndex = 1
                                                                      End Sub)
        Assert.Equal("Jayhawk Aviation", Sql("SELECT Name FROM tblFBOs WHERE AirportID = 1 AND [Default]"))
        Assert.Equal("Hudson Aviation", Sql("SELECT Name FROM tblFBOs WHERE AirportID = 2 AND [Default]"))
        Assert.Equal("Palisades Grand", Sql("SELECT Name FROM tblPaxHotels WHERE AirportID = 2 AND [Default]"))
        t.mnuVieSummary_Click(Nothing, EventArgs.Empty)
        Assert.Contains("FBO: Jayhawk Aviation", Lines(t.lboSummary))
        Assert.Contains("FBO: Hudson Aviation", Lines(t.lboSummary))
        t.mnuViePilot_Click(Nothing, EventArgs.Empty)
        Assert.Contains("Jayhawk Aviation", Lines(t.lboPilot))
        ' The next trip through KTEB preselects the pick.
        PlanLeg(t, "KTEB", "KICT")
        PlanLeg(t, "KICT", "KTEB", pickDest:=Sub() Assert.Equal(1, t.cboPaxHotels.SelectedIndex))
    End Sub

    <Fact>
    Sub AListWithNoDefaultSelectsItsFirstEntryNotTheIndexOfTheListBefore()
        Dim t = Start()
        ' Teterboro's limo list gets one default, Bergen Executive Cars, because the comparison
        ' stores 1 for that name and 0 for the rest. Its catering list gets no default at all.
        Sql("UPDATE tblLimos SET [Default] = (Name = 'Bergen Executive Cars') WHERE AirportID = 2; UPDATE tblCatering SET [Default] = 0")
        PlanLeg(t, "KICT", "KTEB", pickDest:=Sub() Assert.Equal(0, t.cboCatering.SelectedIndex))
        ' Once O.K. is pressed, the first catering entry, now selected, is stored as the default.
        Assert.Equal("Jersey Jet Catering", Sql("SELECT Name FROM tblCatering WHERE AirportID = 2 AND [Default]"))
    End Sub

    <Fact>
    Sub ACommentSavedAfterALegShowsOnThePilotPageAndInTheSavedText()
        Dim t = Start()
        PlanLeg(t, "KICT", "KTEB", comments:=DialogResult.Yes)
        Assert.True(t.frameLegComments.Visible)
        t.txtLegComments.Text = "Fuel to tabs at KTEB"
        ' Enter in the comments box comes before Save, so the box takes Enter without closing the
        ' frame, and Save is what closes it.
        ProgramFolder.Key(t, "txtLegComments_KeyPress", Enter)
        ProgramFolder.Raise(t, "cmdSaveComments_Click")
        Assert.False(t.frameLegComments.Visible)
        t.mnuViePilot_Click(Nothing, EventArgs.Empty)
        ' On the pilot page the comment is shown indented by ten spaces.
        Assert.Contains("          Fuel to tabs at KTEB", Lines(t.lboPilot))
        ProgramFolder.Raise(t, "cmdPSave_Click")
        t.txtQPFileName.Text = "EAST"
        ' The name typed is saved as EAST.txt. Every non-blank pilot line, trimmed, must appear in
        ' the file.
        ProgramFolder.Raise(t, "cmdFilNamOK_Click")
        Dim saved = File.ReadAllText("EAST.txt")
        For Each line In t.lboPilot.Items.Cast(Of String)().Where(Function(l) Trim(l) <> "")
            Assert.Contains(Trim(line), saved)
        Next
    End Sub

    <Fact>
    Sub ACommentWithALongWebAddressShowsWholeOnThePilotPage()
        Dim t = Start()
        PlanLeg(t, "KICT", "KTEB", comments:=DialogResult.Yes)
        ' The address spans columns 45 to 60, where no blank offers a cut.
        t.txtLegComments.Text = "Catering: order through www.sampleaviationcatering.example/orders by noon the day before the flight, thanks."
        ProgramFolder.Raise(t, "cmdSaveComments_Click")
        t.mnuViePilot_Click(Nothing, EventArgs.Empty)
        ' Every line after "Comments:" is taken as part of the comment. Mid(l, 11) drops each
        ' line's ten-space indent, and the pieces are joined back together. The result must be the
        ' whole comment plus one trailing blank, so the long address is not cut or lost where no
        ' blank offers a break.
        Dim shown = String.Join("", t.lboPilot.Items.Cast(Of String)().SkipWhile(Function(l) Trim(l) <> "Comments:").Skip(1).Select(Function(l) Mid(l, 11)))
        Assert.Equal(t.txtLegComments.Text & " ", shown)
    End Sub

    <Fact>
    Sub CancelKeepsTheOldCommentAndEraseClearsIt()
        Dim t = Start()
        PlanLeg(t, "KICT", "KTEB")
        PlanLeg(t, "KTEB", "KBOS", comments:=DialogResult.Yes)
        t.txtLegComments.Text = "Pax pickup at 1600"
        ProgramFolder.Raise(t, "cmdSaveComments_Click")
        ' lboQP lists one line per leg, so index 1 is the second leg. LegComments is read by leg
        ' number, which is why the checks use 2.
        t.lboQP.SelectedIndex = 1
        ProgramFolder.Raise(t, "cmdEnterComments_Click")
        Assert.Equal("Pax pickup at 1600", t.txtLegComments.Text)
        t.txtLegComments.Text = "typed by mistake"
        ' Cancel throws away the text typed into the box and keeps the saved comment.
        ProgramFolder.Raise(t, "cmdCancelComments_Click")
        Assert.Equal("Pax pickup at 1600", LegComments(2))
        ProgramFolder.Raise(t, "cmdEnterComments_Click")
        ProgramFolder.Raise(t, "cmdEraseComments_Click")
        Assert.Equal("", LegComments(2))
    End Sub

    <Fact>
    Sub AnEditedEarlierLegOffersItsOwnComment()
        Dim t = Start()
        PlanLeg(t, "KICT", "KTEB", comments:=DialogResult.Yes)
        t.txtLegComments.Text = "first leg" : ProgramFolder.Raise(t, "cmdSaveComments_Click")
        PlanLeg(t, "KTEB", "KBOS", comments:=DialogResult.Yes)
        t.txtLegComments.Text = "second leg" : ProgramFolder.Raise(t, "cmdSaveComments_Click")
        ' A double-click on the first leg reopens it for editing. PlanLeg with edit then answers
        ' Yes, and the frame must offer that leg's own comment, not the one saved last.
        t.lboQP.SelectedIndex = 0
        ProgramFolder.Raise(t, "lboQP_DoubleClick")
        PlanLeg(t, "KICT", "KTEB", comments:=DialogResult.Yes, edit:=True)
        Assert.Equal("first leg", t.txtLegComments.Text)
    End Sub

    <Fact>
    Sub SummaryAndPilotPagesTakeCommentsServiceFlagsAndFormatChanges()
        Dim t = Start()
        ' Checking chkPlanPax while the destination frame is open puts the pax hotel on the
        ' Summary page.
        PlanLeg(t, "KICT", "KTEB", pickDest:=Sub() t.chkPlanPax.CheckState = CheckState.Checked)
        t.mnuVieSummary_Click(Nothing, EventArgs.Empty)
        Assert.Contains("Pax Hotel:  Manhattan View Hotel", Lines(t.lboSummary))
        ' Unchecking the Summary's pax flag also takes the pax hotel off the Pilot page, and a
        ' comment entered from the Summary shows there as well.
        t.chkSumPax.CheckState = CheckState.Unchecked
        ProgramFolder.Raise(t, "cmdSumComments_Click")
        t.txtSumComments.Text = "Limo at 1300" : ProgramFolder.Raise(t, "cmdSumComOK_Click")
        ProgramFolder.Raise(t, "cmdPilotFormat_Click")
        Assert.True(t.framePilot.Visible) : Assert.False(t.frameSummary.Visible)
        Assert.DoesNotContain("Pax Hotel", Lines(t.lboPilot))
        Assert.Contains("Limo at 1300", Lines(t.lboPilot))
        ProgramFolder.Raise(t, "cmdPilotComments_Click")
        ' Cancel on the Pilot's comment box keeps the earlier comment, while O.K. replaces it and
        ' the Summary then shows the new text.
        t.txtPilotComments.Text = "typed by mistake" : ProgramFolder.Raise(t, "cmdPilCancel_Click")
        Assert.Equal("Limo at 1300", LegComments(1))
        ProgramFolder.Raise(t, "cmdPilotComments_Click")
        t.txtPilotComments.Text = "Catering aboard" : ProgramFolder.Raise(t, "cmdPilotComOK_Click")
        ProgramFolder.Raise(t, "cmdSummaryFormat_Click")
        Assert.Contains("Catering aboard", Lines(t.lboSummary))
        ProgramFolder.Raise(t, "cmdSumComments_Click")
        ProgramFolder.Raise(t, "cmdEraseSComments_Click")
        Assert.Equal("", LegComments(1))
        ' The Summary is saved under the typed name as SUM.txt, and it must hold the arrival line.
        ProgramFolder.Raise(t, "cmdSSave_Click")
        t.txtQPFileName.Text = "SUM"
        ProgramFolder.Raise(t, "cmdFilNamOK_Click")
        Assert.Contains("Arrive: Teterboro, NJ(KTEB)", File.ReadAllText("SUM.txt"))
    End Sub

    <Fact>
    Sub DoubleClickOnAPageLineEditsThatLegAndExitReturnsToThePlanPage()
        Dim t = Start()
        PlanLeg(t, "KICT", "KTEB")
        PlanLeg(t, "KTEB", "KBOS")
        t.mnuViePilot_Click(Nothing, EventArgs.Empty)
        ' Index 1 on the Pilot page is a line of the first leg, so the double-click opens leg 1
        ' for editing. Cancel on the leg then returns to the Pilot page, not to planning.
        t.lboPilot.SelectedIndex = 1
        ProgramFolder.Raise(t, "lboPilot_DoubleClick")
        Assert.True(t.framePlanning.Visible)
        Assert.Equal("1", t.txtLeg.Text)
        ProgramFolder.Raise(t, "cmdLegCancel_Click")
        Assert.True(t.framePilot.Visible)
        ProgramFolder.Raise(t, "cmdPExitToPlanPage_Click")
        Assert.False(t.framePilot.Visible)
        Assert.True(t.cmdContinuePlanning.Visible)
    End Sub

    <Fact>
    Sub ACitySearchPastTheLastCityShowsTheLastCityAndTheLegGoesOn()
        Dim t = Start()
        ProgramFolder.Raise(t, "cmdContinuePlanning_Click")
        ProgramFolder.Key(t, "txtLeg_KeyPress", Enter)
        t.txtTorL.Text = "T" : ProgramFolder.Key(t, "txtTorL_KeyPress", Enter)
        t.txtDate.Text = "0615" : ProgramFolder.Key(t, "txtDate_KeyPress", Enter)
        t.txtTime.Text = "0900" : ProgramFolder.Key(t, "txtTime_KeyPress", Enter)
        ' The departure city search is entered straight, without typing an identifier. A name that
        ' sorts after every sample city must land on the last city, Wichita.
        ProgramFolder.Raise(t, "txtDepCity_Enter")
        ' Wichita is the last sample city; nothing sorts at or after Youngstown.
        t.txtDepSearch.Text = "Youngstown" : ProgramFolder.Key(t, "txtDepSearch_KeyPress", Enter)
        Assert.Equal({"KICT", "Wichita, KS"}, {t.txtDepID.Text, t.txtDepCity.Text})
        ' Next from there is the end of the list: the message, not a crash.
        Using d As New Dialogs()
            ProgramFolder.Raise(t, "cmdDepNext_Click")
            Assert.Equal({"You are at the end of the recordset and can go no further."}, d.Texts)
        End Using
        ' The leg goes on from the found airport, and exactly one leg is planned, departing KICT.
        ProgramFolder.Key(t, "txtDepID_KeyPress", Enter)
        ProgramFolder.Raise(t, "cmdSelFBOok_Click")
        t.txtDestID.Text = "KTEB" : ProgramFolder.Key(t, "txtDestID_KeyPress", Enter)
        ProgramFolder.Raise(t, "cmdSelFBOok_Click")
        ProgramFolder.Key(t, "txtWind_KeyPress", Enter)
        Using New Dialogs(DialogResult.No)
            ProgramFolder.Key(t, "txtFuelReserve_KeyPress", Enter)
        End Using
        Assert.Equal("KICT", DepId(1))
        Assert.Equal(1, t.lboQP.Items.Count)
    End Sub

    <Fact>
    Sub AClearedReserveBoxPlansTheLegWithNoReserve()
        Dim t = Start()
        PlanLeg(t, "KICT", "KTEB", reserve:="")
        ' The per-leg string arrays are private fields of TripPlanning, read here by name through
        ' reflection. Element 1 is the first leg.
        Dim leg = Function(name As String) CType(GetType(TripPlanning).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(t), String())(1)
        ' With the reserve box emptied the reserve is 0, right-aligned in seven characters, and
        ' the leg total equals the burn alone.
        Assert.Equal("      0", leg("LegReserve"))
        Assert.Equal(leg("LegBurn"), leg("LegTot"))
        Assert.Equal(1, t.lboQP.Items.Count)
    End Sub
End Class
