' Loads a saved trip plan from a text file into the form's per-leg arrays, and resets those arrays
' and the entry fields for a new plan. QPRetrieve clears the arrays, opens the file named by
' QPRetNm as file number 1, and reads a leg count followed by a fixed sequence of fields for each
' leg, then the trip totals. If any read fails, it closes the file, calls MenuLeg0, shows a
' message and then calls QPNew. QPNew clears the arrays for the legs counted in NumLegs and sets
' the leg counters back to an empty plan. Both routines share the class-level arrays and NumLegs,
' so the order in which they are called changes which legs get cleared.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form

#Region "PritaDex Retrieve/Delete Subroutines"
    ''' <summary>
    ''' Reads the trip file field by field. The read order here must match the order in which the
    ''' file was written, because Input takes values strictly in sequence and one extra or missing
    ''' field shifts every later value.
    ''' </summary>
    Private Sub QPRetrieve()

        '§   This subroutine loads data from a previously saved PritaDex file into the
        '§   QP arrays and displays it in the QP values.

        Dim Leg1, Leg2, Control1, Help1, Way1 As String
        Dim Errormssg As String
        Dim Num As Object

        '****************************************************************
        'Clear out all previous data
        '****************************************************************

        For Num = 1 To NumLegs
            T_L(Num) = CStr(Nothing)
            LegDate(Num) = CStr(Nothing)
            QPDate(Num) = CStr(Nothing)
            DepId(Num) = CStr(Nothing)
            DepZone(Num) = 0
            WComp(Num) = CStr(Nothing)
            DepStdZ(Num) = CStr(Nothing)
            DepDayZ(Num) = CStr(Nothing)
            DepZC(Num) = CStr(Nothing)
            DepB11(Num) = 0
            DepB22(Num) = 0
            DestStdZ(Num) = CStr(Nothing)
            DestDayZ(Num) = CStr(Nothing)
            DestZC(Num) = CStr(Nothing)
            DestB11(Num) = 0
            DestB22(Num) = 0
            DestId(Num) = CStr(Nothing)
            DestZone(Num) = 0
            LegBurn(Num) = CStr(Nothing)
            LegReserve(Num) = CStr(Nothing)
            DepSRise(Num) = CStr(Nothing)
            DepSSet(Num) = CStr(Nothing)
            LegDist(Num) = CStr(Nothing)
            ETDZ(Num) = CStr(Nothing)
            ETDL(Num) = CStr(Nothing)
            PilotDepCh(Num) = CStr(Nothing)
            DepTm(Num) = CStr(Nothing)
            LndTm(Num) = CStr(Nothing)
            ETE(Num) = CStr(Nothing)
            ETAZ(Num) = CStr(Nothing)
            ETAL(Num) = CStr(Nothing)
            PilotDestCh(Num) = CStr(Nothing)
            LegTot(Num) = CStr(Nothing)
            DestSRise(Num) = CStr(Nothing)
            DestSSet(Num) = CStr(Nothing)
            DepCtSt(Num) = CStr(Nothing)
            DepCity(Num) = CStr(Nothing)
            DepState(Num) = CStr(Nothing)
            DestCtSt(Num) = CStr(Nothing)
            DestCity(Num) = CStr(Nothing)
            DestState(Num) = CStr(Nothing)
            DepFBO(Num) = CStr(Nothing)
            DestFBO(Num) = CStr(Nothing)
            SelFBO(Num) = CStr(Nothing)
            SelCrew(Num) = CStr(Nothing)
            SelPax(Num) = CStr(Nothing)
            SelLim(Num) = CStr(Nothing)
            SelCat(Num) = CStr(Nothing)
            PDefFBO(Num) = CStr(Nothing)
            PDefCrew(Num) = CStr(Nothing)
            PDefPax(Num) = CStr(Nothing)
            PDefLimo(Num) = CStr(Nothing)
            PDefCat(Num) = CStr(Nothing)
            QPLeg(Num) = CStr(Nothing)
            Pilot1(Num) = CStr(Nothing)
            Pilot2(Num) = CStr(Nothing)
            SumDepCh(Num) = CStr(Nothing)
            SumDestCh(Num) = CStr(Nothing)
            Summary1(Num) = CStr(Nothing)
            Summary2(Num) = CStr(Nothing)
            Summary3(Num) = CStr(Nothing)
            Summary4(Num) = CStr(Nothing)
            Summary5(Num) = CStr(Nothing)
            Summary6(Num) = CStr(Nothing)
            Summary7(Num) = CStr(Nothing)
            LegComments(Num) = CStr(Nothing)
            DepartureFBO(Num) = CStr(Nothing)
            DepCS(Num) = CStr(Nothing)
            DestCS(Num) = CStr(Nothing)
        Next Num

        Extra1 = CStr(Nothing)
        Extra2 = CStr(Nothing)
        Extra3 = CStr(Nothing)
        Extra4 = CStr(Nothing)
        Leg1 = CStr(Nothing)
        Leg2 = CStr(Nothing)
        Control1 = CStr(Nothing)
        Help1 = CStr(Nothing)
        Way1 = CStr(Nothing)
        TotQPDist = CStr(Nothing)
        TotQPTime = CStr(Nothing)
        QuickPlnSelAC = CStr(Nothing)
        ' The error handler is set only after this open, so a failure to open the file is not
        ' routed to label 1999.
        FileOpen(1, QPRetNm, OpenMode.Input)
        ' A file too short for even the leg count is also one the layout can't read.
        On Error GoTo 1999

        '*****************************************************************************
        'Input all of the QP fields for each leg into the appropriate arrays for use
        '*****************************************************************************
        Input(1, NumLegs)
        ' Val turns the count into a number, so "3" gives 3 legs. Text that is not numeric gives
        ' 0, which skips the leg loop so that the trip totals are read next.
        NumLegs = Val(CStr(NumLegs))
        For Num = 1 To NumLegs


            On Error GoTo 1999
            ' Each leg has the same fixed field sequence. WComp sits after the zone fields here,
            ' not where it falls in the clearing list above, so only this list defines the file
            ' layout.
            Input(1, T_L(Num))
            Input(1, LegDate(Num))
            Input(1, QPDate(Num))
            Input(1, DepId(Num))
            Input(1, DepZone(Num))
            Input(1, DepStdZ(Num))
            Input(1, DepDayZ(Num))
            Input(1, DepZC(Num))
            Input(1, DepB11(Num))
            Input(1, DepB22(Num))
            Input(1, DestStdZ(Num))
            Input(1, DestDayZ(Num))
            Input(1, DestZC(Num))
            Input(1, DestB11(Num))
            Input(1, DestB22(Num))
            Input(1, WComp(Num))
            Input(1, DestId(Num))
            Input(1, DestZone(Num))
            Input(1, LegBurn(Num))
            Input(1, LegReserve(Num))
            Input(1, DepSRise(Num))
            Input(1, DepSSet(Num))
            Input(1, LegDist(Num))
            Input(1, ETDZ(Num))
            Input(1, ETDL(Num))
            Input(1, PilotDepCh(Num))
            Input(1, DepTm(Num))
            Input(1, LndTm(Num))
            Input(1, ETE(Num))
            Input(1, ETAZ(Num))
            Input(1, ETAL(Num))
            Input(1, PilotDestCh(Num))
            Input(1, LegTot(Num))
            Input(1, DestSRise(Num))
            Input(1, DestSSet(Num))
            Input(1, DepCtSt(Num))
            Input(1, DepCity(Num))
            Input(1, DepState(Num))
            Input(1, DestCtSt(Num))
            Input(1, DestCity(Num))
            Input(1, DestState(Num))
            Input(1, DepFBO(Num))
            Input(1, DestFBO(Num))
            Input(1, SelFBO(Num))
            Input(1, SelCrew(Num))
            Input(1, SelPax(Num))
            Input(1, SelLim(Num))
            Input(1, SelCat(Num))
            Input(1, PDefFBO(Num))
            Input(1, PDefCrew(Num))
            Input(1, PDefPax(Num))
            Input(1, PDefLimo(Num))
            Input(1, PDefCat(Num))
            Input(1, QPLeg(Num))
            Input(1, Pilot1(Num))
            Input(1, Pilot2(Num))
            Input(1, SumDepCh(Num))
            Input(1, SumDestCh(Num))
            Input(1, Summary1(Num))
            Input(1, Summary2(Num))
            Input(1, Summary3(Num))
            Input(1, Summary4(Num))
            Input(1, Summary5(Num))
            Input(1, Summary6(Num))
            Input(1, Summary7(Num))
            Input(1, LegComments(Num))
            Input(1, DepartureFBO(Num))
            ' LegDt comes back from the first spare field; Extra2 to Extra4 are read once per leg
            ' into the same variables, so only the last leg's values are kept.
            Input(1, LegDt(Num))
            Input(1, Extra2)
            Input(1, Extra3)
            Input(1, Extra4)
            ' DepCS and DestCS are not stored separately in the file; they are filled from the
            ' city/state text just read for this leg.
            DepCS(Num) = DepCtSt(Num)   ' Add the City, State saved fields.
            DestCS(Num) = DestCtSt(Num)
        Next Num

        ' After the legs come trip-level items. Leg1 through Way1 are locals, so those five values
        ' are read only to advance through the file and are dropped when the routine returns.
        Input(1, TotQPDist)
        Input(1, TotQPTime)
        Input(1, QuickPlnSelAC)
        Input(1, Leg1)
        Input(1, Leg2)
        Input(1, Control1)
        Input(1, Help1)
        Input(1, Way1)
        FileClose(1)
        ' Only the two totals are shown here; the per-leg values stay in the arrays for other
        ' routines to display.
        lblQPDist.Text = CStr(TotQPDist)
        lblQPTime.Text = TotQPTime
        ' Turns off error trapping so that later errors in the caller are not caught by this
        ' routine's handler.
        On Error GoTo 0
        Exit Sub

1999:
        ' Closing file number 1 first frees the number for the next open. Whatever was read before
        ' the failure is still in the arrays at this point.
        FileClose(1)
        MenuLeg0()
        ' The two buttons are disabled while the message box is shown and enabled again once it is
        ' dismissed.
        cmdContinuePlanning.Enabled = False
        cmdExitQP.Enabled = False
        Errormssg = "The file you have selected is for an earlier version of PritaDex. " & vbLf
        Errormssg = Errormssg & "You may erase this file by selecting <File>, then <Delete>."
        MsgBox(Errormssg, , "Sorry!")
        cmdContinuePlanning.Enabled = True
        cmdExitQP.Enabled = True
        ' QPNew removes the partly read plan. If the file gave a count of 4 but failed inside leg
        ' 3, NumLegs is 4, so QPNew clears legs 1 to 4 before setting the count to 0.
        QPNew()

    End Sub
    ''' <summary>
    ''' Resets the plan to a single empty first leg. It clears fewer arrays than QPRetrieve does:
    ''' the zone detail fields, DepFBO, DestFBO, DepartureFBO and LegDt are left as they are. The
    ''' PDef arrays get numeric defaults (FBO 1, the rest 0) rather than empty text.
    ''' </summary>
    Private Sub QPNew()
        'This subroutine clears all the PritaDex arrays and variables

        '   Zero array values and initialize variables
        Dim Num As Object
        For Num = 1 To NumLegs
            T_L(Num) = CStr(Nothing)
            LegDate(Num) = CStr(Nothing)
            QPDate(Num) = CStr(Nothing)
            DepId(Num) = CStr(Nothing)
            DepZone(Num) = 0
            WComp(Num) = CStr(Nothing)
            DestId(Num) = CStr(Nothing)
            DestZone(Num) = 0
            LegBurn(Num) = CStr(Nothing)
            LegReserve(Num) = CStr(Nothing)
            DepSRise(Num) = CStr(Nothing)
            DepSSet(Num) = CStr(Nothing)
            LegDist(Num) = CStr(Nothing)
            ETDZ(Num) = CStr(Nothing)
            ETDL(Num) = CStr(Nothing)
            PilotDepCh(Num) = CStr(Nothing)
            DepTm(Num) = CStr(Nothing)
            LndTm(Num) = CStr(Nothing)
            ETE(Num) = CStr(Nothing)
            ETAZ(Num) = CStr(Nothing)
            ETAL(Num) = CStr(Nothing)
            PilotDestCh(Num) = CStr(Nothing)
            LegTot(Num) = CStr(Nothing)
            DestSRise(Num) = CStr(Nothing)
            DestSSet(Num) = CStr(Nothing)
            DepCtSt(Num) = CStr(Nothing)
            DepCity(Num) = CStr(Nothing)
            DepState(Num) = CStr(Nothing)
            DestCtSt(Num) = CStr(Nothing)
            DestCity(Num) = CStr(Nothing)
            DestState(Num) = CStr(Nothing)
            SelFBO(Num) = CStr(Nothing)
            SelCrew(Num) = CStr(Nothing)
            SelPax(Num) = CStr(Nothing)
            SelLim(Num) = CStr(Nothing)
            SelCat(Num) = CStr(Nothing)
            PDefFBO(Num) = 1
            PDefCrew(Num) = 0
            PDefPax(Num) = 0
            PDefLimo(Num) = 0
            PDefCat(Num) = 0
            QPLeg(Num) = CStr(Nothing)
            Pilot1(Num) = CStr(Nothing)
            Pilot2(Num) = CStr(Nothing)
            SumDepCh(Num) = CStr(Nothing)
            SumDestCh(Num) = CStr(Nothing)
            Summary1(Num) = CStr(Nothing)
            Summary2(Num) = CStr(Nothing)
            Summary3(Num) = CStr(Nothing)
            Summary4(Num) = CStr(Nothing)
            Summary5(Num) = CStr(Nothing)
            Summary6(Num) = CStr(Nothing)
            Summary7(Num) = CStr(Nothing)
            LegComments(Num) = CStr(Nothing)
            LegComments(Num) = CStr(Nothing)
            DepCS(Num) = CStr(Nothing)
            DestCS(Num) = CStr(Nothing)
        Next Num
        ' The list of entered legs is emptied so that it matches the now empty arrays.
        lboQP.Items.Clear()
        ' Leg and PLeg point at the first leg, and NumLegs at 0 means no legs are stored yet.
        Leg = 1 : NumLegs = 0 : PLeg = 1
        txtLeg.Text = CStr(Leg)
        ' The new first leg starts with "T" in the leg-type box; the other entry boxes are
        ' emptied.
        txtTorL.Text = "T"
        txtDate.Text = Nothing
        txtTime.Text = Nothing
        txtDepID.Text = Nothing
        txtDepCity.Text = Nothing
        txtDestID.Text = Nothing
        txtDestCity.Text = Nothing
        txtWind.Text = Nothing
        txtFuelReserve.Text = CStr(MR)   ' Fuel Reserve from Preferences
        lblQPDist.Text = Nothing
        lblQPTime.Text = Nothing

    End Sub
#End Region

End Class
