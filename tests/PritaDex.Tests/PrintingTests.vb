' Issue 7: what each print path writes to QP_Print.txt (the print dialog is cancelled).
Public Class PrintingTests
    ''' <summary>From the splash to the planner, then leg 1 KICT-KDEN on 03/15 at 0900 typed in box by box, crew hotel checked.</summary>
    Private Shared Function PlanOneLeg() As TripPlanning
        Dim tp = ProgramFolder.StartPlanner()
        ' Finds the box by name through CallByName, types the text unless it is Nothing, and
        ' presses Enter with No ready for any prompt.
        Dim enter = Sub(box As String, text As String)
                        If text IsNot Nothing Then CType(CallByName(tp, box, CallType.Get), TextBox).Text = text
                        Using New Dialogs(DialogResult.No)
                            ProgramFolder.Key(tp, box & "_KeyPress", ChrW(13))
                        End Using
                    End Sub
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        enter("txtLeg", Nothing) : enter("txtTorL", "T") : enter("txtDate", "0315") : enter("txtTime", "0900")
        enter("txtDepID", "KICT")
        ProgramFolder.Raise(tp, "cmdSelFBOok_Click")
        enter("txtDestID", "KDEN")
        ' Checked before the destination's services are taken, so a crew hotel is planned at
        ' Denver and shows in the prints.
        tp.chkPlanCr.CheckState = CheckState.Checked
        ProgramFolder.Raise(tp, "cmdSelFBOok_Click")
        enter("txtWind", Nothing) : enter("txtFuelReserve", Nothing)
        Return tp
    End Function

    <Fact>
    Sub PilotPagePrintWritesTheLegAndCheckedServicesWithNoEmptyMiscAfterASave()
        Dim tp = PlanOneLeg()
        Assert.Equal(1, CInt(NumLegs))
        tp.txtQPFileName.Text = "kden"
        ' QPSave is private, so reflection calls it; the print after the save must still list the
        ' checked services.
        tp.GetType().GetMethod("QPSave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tp, Nothing)
        Using d As New Dialogs(DialogResult.Cancel)
            ' Cancel answers the print dialog, the single window caught; QP_Print.txt is read
            ' afterwards.
            ProgramFolder.Raise(tp, "cmdPilPrint_Click")
            Assert.Single(d.Texts)
        End Using
        Dim printed = File.ReadAllText("QP_Print.txt")
        Assert.Contains(" 1    Mar15   KICT   -5", printed)
        Assert.Contains("KDEN Denver        Front Range Jet Center", printed)
        Assert.Contains("Misc: (Denver, CO)" & vbCrLf & "         Crew Hotel: Gateway Park Inn", printed)
        ' Zeroing leg 1's PDefCrew entry unchecks the crew hotel; with nothing left under it, no
        ' Misc heading may be printed.
        CType(tp.GetType().GetField("PDefCrew", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(tp), Object())(1) = 0
        Using New Dialogs(DialogResult.Cancel)
            ProgramFolder.Raise(tp, "cmdPilPrint_Click")
        End Using
        Assert.DoesNotContain("Misc:", File.ReadAllText("QP_Print.txt"))
    End Sub

    <Fact>
    Sub BackupIntoAFolderLeftWithoutItsDatabaseCopyBacksUpAllFiles()
        Dim tp = ProgramFolder.StartPlanner()
        ' A backup that stopped before data.mdb was copied leaves the folder with only the date file.
        Directory.CreateDirectory("QPBackup")
        File.WriteAllText(Path.Combine("QPBackup", "BackupDate.dat"), "")
        Using d As New Dialogs()
            tp.mnuFilBackup.PerformClick()
            Assert.Contains("Data has been backed up in:", Assert.Single(d.Texts))
        End Using
        Assert.Equal(File.ReadAllBytes("data.mdb"), File.ReadAllBytes(Path.Combine("QPBackup", "Data.mdb")))
        Assert.True(File.Exists(Path.Combine("QPBackup", "TZones.dat")))
    End Sub

    <Fact>
    Sub FilePrintSummaryWritesTheSummaryItineraryWithAllOfAWrappedComment()
        Dim tp = PlanOneLeg()
        ' Longer than one printed line, so it wraps; each wrapped line is indented nine spaces and
        ' ends with a space before its line break, with no words lost.
        LegComments(1) = "Crew meets passengers in the FBO lobby. Catering to be loaded before 0830; check the de-ice schedule with the line."
        Using New Dialogs(DialogResult.Cancel)
            ProgramFolder.Raise(tp, "mnuFilPriSum_Click")
        End Using
        Dim printed = File.ReadAllText("QP_Print.txt")
        Assert.Contains("Mar15    Depart: Wichita, KS(KICT) at: 9:00am", printed)
        Assert.Contains("Arrive: Denver, CO(KDEN) at: 9:16am", printed)
        Assert.Contains("Crew Hotel: Gateway Park Inn", printed)
        Assert.Contains("         loaded before 0830; check the de-ice schedule with the " & vbCrLf & "         line. " & vbCrLf, printed)
    End Sub

    <Fact>
    Sub AirportPrintWritesTheRecordWithWrappedCommentsAndServices()
        Dim tp = PlanOneLeg()
        ProgramFolder.Raise(tp, "mnuVieAirport_Click")
        Dim view = PritaDex.My.MyProject.Forms.View
        view.txtCTY.Text = "Wichita"
        ' Enter on the city box brings up Wichita's record for printing.
        ProgramFolder.Key(view, "txtCTY_KeyPress", ChrW(13))
        view.txtComment.Text = "Noise abatement procedures strictly enforced daily; departures-to-the-north preferred after dark"
        Using New Dialogs(DialogResult.Cancel)
            ProgramFolder.Raise(view, "mnuFilPrint_Click")
        End Using
        Dim printed = File.ReadAllLines("QP_Print.txt")
        Assert.Contains("         Identifier:      KICT", printed)
        Assert.Contains("         Noise abatement procedures strictly enforced " & vbCrLf & "         daily; departures-to-the-north preferred after " & vbCrLf & "         dark " & vbCrLf, File.ReadAllText("QP_Print.txt"))
        Assert.Contains(printed, Function(l) l.StartsWith("         Prairie Air Center"))
        ' A web address leaves no blank to cut at: the line is cut at its full width and nothing is lost.
        view.txtComment.Text = "Noise rules: www.example.org/kict/noise-abatement-procedures-and-curfew.html"
        Using New Dialogs(DialogResult.Cancel)
            ProgramFolder.Raise(view, "mnuFilPrint_Click")
        End Using
        Assert.Contains("         Noise rules: www.example.org/kict/noise-abatement-p" & vbCrLf & "         rocedures-and-curfew.html " & vbCrLf, File.ReadAllText("QP_Print.txt"))
    End Sub
End Class
