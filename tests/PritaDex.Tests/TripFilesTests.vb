' Issue 6 (trip files, settings, backup) and issue 4 (the VB6 stand-in as the planner joins it), from the program's start.

Public Class TripFilesTests
    ''' <summary>
    ''' Opens the planner through ProgramFolder.StartPlanner. Tests pass fresh:=False to start again
    ''' over the files that earlier steps wrote, which checks what a restart reads back.
    ''' </summary>
    Private Shared Function Start(Optional fresh As Boolean = True) As TripPlanning
        Return ProgramFolder.StartPlanner(fresh)
    End Function

    ''' <summary>Begin/Continue Planning, then one leg through its boxes with the suggested wind and reserve; no comments.</summary>
    Private Shared Sub PlanLeg(tp As TripPlanning, mmdd As String, hhmm As String, dep As String, dest As String)
        ' The continue-planning click comes before the boxes are filled by ProgramFolder.PlanLeg,
        ' the same order a user follows for each new leg.
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        ProgramFolder.PlanLeg(tp, "T", mmdd, hhmm, dep, dest)
    End Sub

    ''' <summary>
    ''' Builds the two-leg trip most tests start from: KICT to KTEB on 06/15 at 0800, then KTEB to
    ''' KBOS on 06/16 at 0900, the second leg leaving where the first arrives.
    ''' </summary>
    Private Shared Function TwoLegTrip() As TripPlanning
        Dim tp = Start()
        PlanLeg(tp, "0615", "0800", "KICT", "KTEB")
        PlanLeg(tp, "0616", "0900", "KTEB", "KBOS")
        Return tp
    End Function

    ''' <summary>
    ''' Reads a private instance field of the planner by reflection, so tests can check arrays such
    ''' as Summary3, LegBurn and LegReserve. A misspelled name makes GetField return Nothing, and
    ''' the GetValue call then throws.
    ''' </summary>
    Private Shared Function Field(tp As TripPlanning, name As String) As Object
        Return GetType(TripPlanning).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(tp)
    End Function

    ''' <summary>
    ''' Cast(Of String) needs every item in the list box to be a String; any other item throws once
    ''' the list is enumerated.
    ''' </summary>
    Private Shared Function Lines(list As ListBox) As List(Of String)
        Return list.Items.Cast(Of String).ToList()
    End Function

    <Fact>
    Sub PilotSaveThenNewThenRetrieveBringsBackTheTrip()
        Dim tp = TwoLegTrip()
        ' Records the leg lines, the third Summary3 entry and both leg dates before saving, so
        ' that the retrieved trip can be compared with them exactly.
        Dim legs = Lines(tp.lboQP), summary = CType(Field(tp, "Summary3"), String())(2), dates = {LegDt(1), LegDt(2)}
        ' Index 0 of the save menu is the pilot format and sets the private Frmt field to "Pilot";
        ' index 1, the summary save in the next test, leaves Frmt as Nothing.
        tp.mnuSaveArray(0).PerformClick()
        Assert.Equal("Pilot", Field(tp, "Frmt"))
        tp.txtQPFileName.Text = "Boston1"
        ' Pressing Enter (character 13) in the name box saves as the OK button does. The name is
        ' upper-cased and written as a .qp file with a .txt file beside it.
        ProgramFolder.Key(tp, "txtQPFileName_KeyPress", ChrW(13))
        Assert.True(File.Exists("BOSTON1.qp") And File.Exists("BOSTON1.txt"))
        Using New Dialogs(DialogResult.No)
            tp.mnuFilNew.PerformClick()
        End Using
        Assert.Empty(tp.lboQP.Items)
        ' LegDt is shared outside the form, so emptying it here means the date check after the
        ' retrieve passes only if the dates are read back from BOSTON1.qp.
        LegDt(1) = Nothing : LegDt(2) = Nothing ' as after a new start
        ' Index 0 of mnuFilRetDel opens the list for retrieving and index 1 for deleting; both
        ' modes finish in cmdRetDelQP_Click.
        tp.mnuFilRetDel(0).PerformClick()
        Assert.Equal({"BOSTON1.qp"}, Lines(tp.flbQPRetrieve))
        ProgramFolder.Raise(tp, "cmdRetDelQP_Click")
        Assert.Equal(legs, Lines(tp.lboQP))
        Assert.Equal(summary, CType(Field(tp, "Summary3"), String())(2))
        Assert.Equal(dates, {LegDt(1), LegDt(2)})
        ' The totals for the two legs: 1263 as the distance and " 2+49" as the time, with its
        ' leading space.
        Assert.Equal({"1263", " 2+49"}, {tp.lblQPDist.Text, tp.lblQPTime.Text})
        ' Passing Nothing for the date and the departure still gives a third leg that leaves KBOS,
        ' the retrieved trip's last destination.
        PlanLeg(tp, Nothing, "1200", Nothing, "KTEB")
        Assert.Equal(3, tp.lboQP.Items.Count)
        Assert.Equal("KBOS", DepId(3))
    End Sub

    <Fact>
    Sub SummarySaveThenDeleteRemovesBothFilesAndTheListEntry()
        Dim tp = TwoLegTrip()
        tp.mnuSaveArray(1).PerformClick()
        Assert.Null(Field(tp, "Frmt"))
        tp.txtQPFileName.Text = "Summ2"
        ProgramFolder.Raise(tp, "cmdFilNamOK_Click")
        Assert.True(File.Exists("SUMM2.qp") And File.Exists("SUMM2.txt"))
        ' In delete mode the same handler removes both SUMM2.qp and SUMM2.txt, so no trip files
        ' remain and reopening the list shows it empty.
        tp.mnuFilRetDel(1).PerformClick()
        Assert.Equal({"SUMM2.qp"}, Lines(tp.flbQPRetrieve))
        ProgramFolder.Raise(tp, "cmdRetDelQP_Click")
        Assert.Empty(Directory.GetFiles(".", "*.txt").Concat(Directory.GetFiles(".", "*.qp")))
        tp.mnuFilRetDel(1).PerformClick()
        Assert.Empty(tp.flbQPRetrieve.Items)
    End Sub

    <Fact>
    Sub NewOffersASaveAndACancelledOneLeavesTheNextSaveAlone()
        Dim tp = TwoLegTrip()
        ' Yes to the save offer opens the name frame instead of clearing the trip. Cancelling must
        ' not leave a pending New that the next save would carry out, so the trip keeps both legs
        ' afterwards.
        Using New Dialogs(DialogResult.Yes)
            tp.mnuFilNew.PerformClick()
        End Using
        ProgramFolder.Raise(tp, "cmdFilNamCancel_Click")
        tp.mnuSaveArray(0).PerformClick()
        tp.txtQPFileName.Text = "Trip"
        ProgramFolder.Raise(tp, "cmdFilNamOK_Click")
        Assert.Equal(2, tp.lboQP.Items.Count)
        Assert.False(tp.frameQPRetDel.Visible)
        ' Here the offered save is completed with OK, so the trip is written as TRIP2.qp and only
        ' then cleared.
        Using New Dialogs(DialogResult.Yes)
            tp.mnuFilNew.PerformClick()
        End Using
        tp.txtQPFileName.Text = "Trip2"
        ProgramFolder.Raise(tp, "cmdFilNamOK_Click")
        Assert.True(File.Exists("TRIP2.qp"))
        Assert.Empty(tp.lboQP.Items)
    End Sub

    <Fact>
    Sub OtherAircraftIsWrittenShownAndUsedForEveryLegAndAtTheNextStart()
        Dim tp = TwoLegTrip()
        ' Keeps the burns of legs 1 and 2 for the Learjet. LegBurn is indexed from 1, so element 0
        ' is skipped.
        Dim burns = CType(Field(tp, "LegBurn"), String()).Skip(1).Take(2).ToList()
        tp.mnuSetChange.PerformClick()
        Assert.Equal({"C560XL.AC", "LEAR45.AC"}, Lines(tp.flbQPAircraft))
        tp.flbQPAircraft.SelectedItem = "C560XL.AC"
        ' Yes confirms the change, and the chosen file name becomes the first line of QPDefAC.DAT,
        ' which the restart at the end reads.
        Using New Dialogs(DialogResult.Yes)
            ProgramFolder.Raise(tp, "cmdACSelect_Click")
        End Using
        Assert.Equal("C560XL.AC", File.ReadAllLines("QPDefAC.DAT")(0))
        Assert.Equal("Citation Excel", tp.lblACType(3).Text)
        ' Every leg is recomputed for the new aircraft: its burn changes, its list line ends with
        ' the new burn, and its reserve becomes the Citation's 1100, right-aligned to seven
        ' characters.
        For leg = 1 To 2
            Assert.NotEqual(burns(leg - 1), CType(Field(tp, "LegBurn"), String())(leg))
            Assert.EndsWith(Trim(CType(Field(tp, "LegBurn"), String())(leg)), Lines(tp.lboQP)(leg - 1))
            Assert.Equal("   1100", CType(Field(tp, "LegReserve"), String())(leg))
        Next
        Assert.Equal("Citation Excel", Start(fresh:=False).lblACType(2).Text)
    End Sub

    <Fact>
    Sub RefusedOrCancelledAircraftChangeLeavesTheReserveDefaultToTheLoadedAircraft()
        Dim tp = Start()
        PlanLeg(tp, "0615", "0800", "KICT", "KTEB")
        Dim shipped = File.ReadAllBytes("C560XL.AC")
        ' Whether the change is refused with No or abandoned with Cancel, a new reserve must go to
        ' LEAR45.AC as its last line, and C560XL.AC must stay byte for byte as shipped.
        For Each answer In {"No", "Cancel"}
            tp.mnuSetChange.PerformClick()
            tp.flbQPAircraft.SelectedItem = "C560XL.AC"
            Using New Dialogs(DialogResult.No)
                ProgramFolder.Raise(tp, If(answer = "No", "cmdACSelect_Click", "cmdACCancel_Click"))
            End Using
            tp.mnuSetReserve.PerformClick()
            tp.txtDefFRes.Text = If(answer = "No", "1250", "1300")
            ProgramFolder.Raise(tp, "cmdChFResOK_Click")
            Assert.Equal(tp.txtDefFRes.Text, Trim(File.ReadAllLines("LEAR45.AC").Last()))
            Assert.Equal(shipped, File.ReadAllBytes("C560XL.AC"))
        Next
    End Sub

    <Fact>
    Sub NewFuelReserveIsWrittenIntoTheAircraftFileAndUsedByTheNextLeg()
        Dim tp = Start()
        Dim shipped = File.ReadAllBytes("LEAR45.AC")
        tp.mnuSetReserve.PerformClick()
        ' A cleared box beeps and asks again; the aircraft file stays as it was.
        tp.txtDefFRes.Text = ""
        ProgramFolder.Raise(tp, "cmdChFResOK_Click")
        Assert.True(tp.frameChFRes.Visible)
        Assert.Equal(shipped, File.ReadAllBytes("LEAR45.AC"))
        ' A valid reserve replaces the last line of the aircraft file, and the next leg receives
        ' it padded to seven characters, as "    900".
        tp.txtDefFRes.Text = "900"
        ProgramFolder.Raise(tp, "cmdChFResOK_Click")
        Assert.Equal("900", Trim(File.ReadAllLines("LEAR45.AC").Last()))
        PlanLeg(tp, "0615", "0800", "KICT", "KTEB")
        Assert.Equal("    900", CType(Field(tp, "LegReserve"), String())(1))
    End Sub

    <Fact>
    Sub TaxiOf75OrNoneIsRefusedAndApplySaveKeepsTheNewDefault()
        Dim tp = Start()
        tp.mnuSetBlock.PerformClick()
        ' Both 75 and an empty box are refused: the frame stays open, the box is cleared and the
        ' shared Taxi value stays at its default of 15.
        For Each typed In {"75", ""}
            tp.txtTaxiDefault.Text = typed
            ProgramFolder.Raise(tp, "cmdApplyDefault_Click")
            Assert.True(tp.frameTaxiDefault.Visible)
            Assert.Equal("", tp.txtTaxiDefault.Text)
            Assert.Equal("15", Taxi)
        Next
        tp.txtTaxiDefault.Text = "30"
        ' OK applies the value, closes the frame and writes the default to the sixth line of
        ' QUICKPLN.DAT (index 5).
        ProgramFolder.Raise(tp, "cmdOKDefault_Click")
        Assert.False(tp.frameTaxiDefault.Visible)
        Assert.Equal("30", File.ReadAllLines("QUICKPLN.DAT")(5))
        ' Fifteen minutes more taxi than the 11:38 arrival the shipped default gives.
        PlanLeg(tp, "0615", "0800", "KICT", "KTEB")
        Assert.Equal("1153", ETAL(1))
        ' The restart reads QUICKPLN.DAT again, so Taxi is still 30.
        Start(fresh:=False)
        Assert.Equal("30", Taxi)
    End Sub

    <Fact>
    Sub DoubleClickInAnEmptyRetrieveListKeepsTheListOpen()
        Dim tp = Start()
        tp.mnuFilRetDel(0).PerformClick()
        Assert.Empty(tp.flbQPRetrieve.Items)
        ' Double-clicking with nothing listed must neither close the frame nor act on a selection
        ' that does not exist; only the cancel button closes it.
        ProgramFolder.Raise(tp, "flbQPRetrieve_DoubleClick")
        Assert.True(tp.frameQPRetDel.Visible)
        ProgramFolder.Raise(tp, "cmdCanRetrieve_Click")
        Assert.False(tp.frameQPRetDel.Visible)
    End Sub

    <Fact>
    Sub BackupThenRestoreBringsBackTheDataAndTheNextStartShowsTheDate()
        Dim tp = Start()
        Using New Dialogs()
            tp.mnuFilBackup.PerformClick()
        End Using
        ' The file names are sorted ordinally, so "QPDefAC.dat" comes before "QuickPln.dat"
        ' because upper-case P sorts before lower-case u.
        Assert.Equal({"BackupDate.dat", "Data.mdb", "QPDefAC.dat", "QuickPln.dat", "TZones.dat"}, Directory.GetFiles("QPBackup").Select(AddressOf Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal))
        Dim database = File.ReadAllBytes("data.mdb")
        ' Adds an airport row through the sqlite3 command-line tool and raises the taxi default to
        ' 30, giving the restore two changes to undo. WaitForExit makes the insert finish before
        ' the restore runs.
        Process.Start("sqlite3", "data.mdb ""INSERT INTO tblAirports (Ident, City) VALUES ('KXYZ', 'Testville')""").WaitForExit()
        tp.mnuSetBlock.PerformClick()
        tp.txtTaxiDefault.Text = "30"
        ProgramFolder.Raise(tp, "cmdOKDefault_Click")
        Using d As New Dialogs()
            tp.mnuFilRestore.PerformClick()
            ' The restore shows exactly one message box, with this text.
            Assert.Equal({"Data has been restored."}, d.Texts)
        End Using
        Assert.Equal(database, File.ReadAllBytes("data.mdb"))
        ' A start over the restored files gives the taxi default of 15 again. The backup menu text
        ' then carries the date in the form DateString gives.
        Assert.Equal("15", Start(fresh:=False).txtTaxiDefault.Text)
        Assert.Equal("Backup data (Last backup: " & DateString & ")", PritaDex.My.MyProject.Forms.TripPlanning.mnuFilBackup.Text)
    End Sub
End Class
