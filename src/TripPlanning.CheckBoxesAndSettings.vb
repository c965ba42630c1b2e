' Event handlers on the TripPlanning form copy per-leg check box choices into shared default
' arrays, work the frames for aircraft, taxi time, fuel reserve, leg comments and save names, and
' write some of those settings to data files in the application directory. Opening a frame
' disables menus and planning controls. Most exit paths hide the frame, restore the controls
' through MenuEnable, EnableTP and ContExitEnable or through the page buttons, and then set focus.
' Changing aircraft recomputes each leg's reserve, burn and total from the aircraft's TS and FF
' tables and rebuilds the plan list. Saving a Quick Plan can chain into a retrieve or a new plan,
' depending on the pending DFile value.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Pilot page boxes store their CheckState into the default arrays at index PLeg. The summary
    ''' boxes write the same arrays at the same index, so a change on either page reaches both.
    ''' Focus then returns to the pilot list.
    ''' </summary>
    Private Sub chkPilCat_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPilCat.CheckStateChanged
        PDefCat(PLeg) = chkPilCat.CheckState
        lboPilot.Focus()
    End Sub
	
    Private Sub chkPilCr_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPilCr.CheckStateChanged
        PDefCrew(PLeg) = chkPilCr.CheckState
        lboPilot.Focus()
    End Sub
	
    Private Sub chkPilFBO_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPilFBO.CheckStateChanged
        PDefFBO(PLeg) = chkPilFBO.CheckState
        lboPilot.Focus()
    End Sub
	
    Private Sub chkPilLimo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPilLimo.CheckStateChanged
        PDefLimo(PLeg) = chkPilLimo.CheckState
        lboPilot.Focus()
    End Sub
	
    Private Sub chkPilPax_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPilPax.CheckStateChanged
        PDefPax(PLeg) = chkPilPax.CheckState
        lboPilot.Focus()
    End Sub

    ''' <summary>
    ''' Planning boxes write at index Leg rather than PLeg, setting the defaults for the leg being
    ''' entered. Focus moves to the FBO frame's OK button.
    ''' </summary>
    Private Sub chkPlanCat_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPlanCat.CheckStateChanged
        PDefCat(Leg) = chkPlanCat.CheckState
        cmdSelFBOok.Focus()
    End Sub
	
	
    Private Sub chkPlanCr_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPlanCr.CheckStateChanged
        PDefCrew(Leg) = chkPlanCr.CheckState
        cmdSelFBOok.Focus()
    End Sub

    Private Sub chkPlanFBO_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPlanFBO.CheckStateChanged
        PDefFBO(Leg) = chkPlanFBO.CheckState
        cmdSelFBOok.Focus()
    End Sub

    Private Sub chkPlanLimo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPlanLimo.CheckStateChanged
        PDefLimo(Leg) = chkPlanLimo.CheckState
        cmdSelFBOok.Focus()
    End Sub

    Private Sub chkPlanPax_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPlanPax.CheckStateChanged
        PDefPax(Leg) = chkPlanPax.CheckState
        cmdSelFBOok.Focus()
    End Sub

    ''' <summary>
    ''' Summary boxes share the PLeg index with the pilot boxes and return focus to the summary
    ''' list.
    ''' </summary>
    Private Sub chkSumCat_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSumCat.CheckStateChanged
        PDefCat(PLeg) = chkSumCat.CheckState
        lboSummary.Focus()
    End Sub
	
    Private Sub chkSumCr_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSumCr.CheckStateChanged
        PDefCrew(PLeg) = chkSumCr.CheckState
        lboSummary.Focus()
    End Sub
	
    Private Sub chkSumFBO_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSumFBO.CheckStateChanged
        PDefFBO(PLeg) = chkSumFBO.CheckState
        lboSummary.Focus()
    End Sub
	
    Private Sub chkSumLimo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSumLimo.CheckStateChanged
        PDefLimo(PLeg) = chkSumLimo.CheckState
        lboSummary.Focus()
    End Sub
	
    Private Sub chkSumPax_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSumPax.CheckStateChanged
        PDefPax(PLeg) = chkSumPax.CheckState
        lboSummary.Focus()
    End Sub

    ''' <summary>
    ''' Restoring SelAC from QuickPlnSelAC drops an aircraft that was clicked in the list but never
    ''' applied.
    ''' </summary>
    Private Sub cmdACCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdACCancel.Click
        frameACChange.Visible = False
        SelAC = QuickPlnSelAC
        MenuEnable()
        EnableTP()
        ContExitEnable()
        cmdContinuePlanning.Focus()
	End Sub
	
    Private Sub cmdACSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdACSelect.Click
        Dim I, Pt As Object
        Dim FT, TL As Object
        Dim R As Object
        Dim Msg As String

        Pt = ""
        I = ""
        FT = ""
        TL = ""
        Msg = ""
        frameACChange.Visible = False
        ' The prompt appears only when legs exist, so with no legs the new aircraft applies at
        ' once. The frame is already hidden, so answering No still closes it, and DefaultButton2
        ' makes No the default.
        If NumLegs > 0 Then
            Msg = "All legs in the present Quick Plan will change." & vbLf
            Msg = Msg & "  Do you wish to continue ... ?    "
            R = MsgBox(Msg, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Continue ... ??")
            If R = MsgBoxResult.No Then GoTo L0
        End If
        AircraftSel()
        ' The chosen aircraft name replaces the whole contents of QPDefAC.DAT before any leg is
        ' recalculated.
        FileOpen(2, My.Application.Info.DirectoryPath & "\" & "QPDefAC.DAT", OpenMode.Output)
        PrintLine(2, SelAC)
        FileClose(2)
        lblACType(3).Text = ACType
        ' Leg is the form's shared leg index, not a local, so it holds the leg being recomputed
        ' while the routines at the end of each pass run. After the loop it is left at NumLegs +
        ' 1.
        For Leg = 1 To NumLegs
            TL = ""
            ' Str puts a leading space before a positive number and Right keeps the last seven
            ' characters, so an MR of 250 becomes "    250", right-aligned in the column.
            LegReserve(Leg) = VB.Right("       " & Str(MR), 7)
            D1 = Val(LegDist(Leg))
            ' DI is the distance in hundreds, rounded: 250 gives Int(2.5 + 0.5) = 3 and 249 gives
            ' 2. This value indexes the speed table TS.
            DI = Int((D1 / 100) + 0.5)
            If DI > NumPoints - 1 Then DI = NumPoints
            GS = TS(DI) + Val(WComp(Leg))
            ' ET is distance over ground speed, truncated to two decimals: 250 at 150 gives
            ' Int(166.66...) / 100 = 1.66.
            ET = (Int(((D1 / GS) * 100))) / 100
            ' FT is the still-air distance for that time, in hundreds and rounded, and serves as a
            ' refined table index. With TS(3) = 150 and ET = 1.66, it is Int(2.49 + 0.5) = 2. A
            ' negative result is held at 0.
            FT = Int(((TS(DI) * ET) / 100 + 0.5))
            If FT < 0 Then FT = 0
            ' Two more passes look up the speed at the refined index and recompute ET and FT.
            ' Before each lookup the index is held at 48, so no lookup uses a higher index.
            For I = 1 To 2
                If FT > 47 Then
                    FT = 48
                End If
                GS = TS(FT) + Val(WComp(Leg))
                ET = (Int(((D1 / GS) * 100))) / 100
                FT = Int(((TS(FT) * ET) / 100 + 0.5))
            Next


            ' The same hold at 48 applies before FF is indexed.
            If FT > 47 Then
                FT = 48
            End If
            ' Burn is fuel flow at the final index times ET, truncated to whole units.
            FB = (Int((FF(FT) * ET)))
            LegBurn(Leg) = VB.Right("       " & Str(Int(CDbl(FB))), 7)

            ' The leg total adds the reserve MR to the burn. When it exceeds TF, the total column
            ' shows "StopReq" instead of a number.
            TL = Int(CDbl(FB)) + Val(MR)
            LegTot(Leg) = VB.Right("       " & Str(TL), 7)

            If TL > Val(TF) Then
                LegTot(Leg) = "StopReq"
            End If
            ' These routines run once per leg after that leg's figures are set, and AcChange is
            ' "Yes" before Pilot and Summary run.
            QPComps2()
            QPLegg()
            AcChange = "Yes"
            Pilot()
            Summary()
        Next
        'NOW SET NEW VALUES FOR REST OF FLIGHT
        DistTimCalc()

        ' The list is cleared and refilled from QPLeg(1) through QPLeg(NumLegs), so it shows the
        ' recalculated entries.
        lboQP.Items.Clear()
        For Pt = 1 To NumLegs
            lboQP.Items.Add(QPLeg(Pt))
        Next Pt
L0:
        ' A click in the list set SelAC; after No it names the loaded aircraft again.
        SelAC = QuickPlnSelAC
        MenuEnable()
        EnableTP()
        ContExitEnable()
        lboQP.Enabled = True
        cmdContinuePlanning.Focus()
	End Sub
	
    Private Sub cmdApplyDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyDefault.Click
        Dim X As Object
        ' Accepts 0 to 60 inclusive. Anything else, an empty box too, beeps, clears the box and
        ' leaves the frame open for another entry.
        If Not IsNumeric(txtTaxiDefault.Text) OrElse (txtTaxiDefault.Text < 0 Or txtTaxiDefault.Text > 60) Then
            Beep()
            txtTaxiDefault.Text = ""
            txtTaxiDefault.Focus()
            Exit Sub
        End If
        ' Taxi keeps the text as typed, such as "15". cmdOKDefault stores it as a number through
        ' Val.
        Taxi = txtTaxiDefault.Text
        X = Int((Val(Taxi) / 60 * 10000)) / 10000
        frameTaxiDefault.Visible = False
        MenuEnable()
        EnableTP()
        ContExitEnable()
        cmdContinuePlanning.Focus()
	End Sub

    ''' <summary>
    ''' Applies the taxi time as Apply this Session does, then writes QUICKPLN.DAT again in the order
    ''' Intro_Load reads it, so the next start uses it (Taxi is the sixth field).
    ''' </summary>
    Private Sub cmdOKDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOKDefault.Click
        ' Apply hides the frame only when the entry is accepted, so the frame's Visible flag tells
        ' this handler whether to save.
        cmdApplyDefault_Click(cmdApplyDefault, New System.EventArgs())
        ' A refused entry leaves the frame open and the file unchanged.
        If frameTaxiDefault.Visible Then Exit Sub
        ' Output mode truncates the file, so every field is written again from the current values
        ' even though only Taxi changed. WriteLine quotes strings and puts each value on its own
        ' line.
        FileOpen(1, My.Application.Info.DirectoryPath & "\QUICKPLN.DAT", OpenMode.Output)
        WriteLine(1, QPName)
        WriteLine(1, QPAddress)
        WriteLine(1, QPCity)
        WriteLine(1, QPPhone)
        WriteLine(1, SN)
        WriteLine(1, Val(Taxi))
        WriteLine(1, Email)
        WriteLine(1, Var2)
        WriteLine(1, Var3)
        WriteLine(1, Var4)
        WriteLine(1, Var5)
        FileClose(1)
    End Sub
	
    ''' <summary>
    ''' Closing the comment frame restores the plan-page controls that the enter handler disabled.
    ''' It leaves the Enter Comments button and the Edit menu disabled, and save and erase also
    ''' close the frame through this handler.
    ''' </summary>
    Private Sub cmdCancelComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelComments.Click
        frameLegComments.Visible = False
        lboQP.Enabled = True
        cmdContinuePlanning.Enabled = True
        cmdExitQP.Enabled = True
        cmdEnterComments.Enabled = False
        mnufil.Enabled = True
        mnuFilExit.Enabled = True
        mnuEdit.Enabled = False
        mnuView.Enabled = True
        mnuSettings.Enabled = True
        mnuHelp.Enabled = True
        cmdContinuePlanning.Focus()
	End Sub

    ''' <summary>
    ''' The box is loaded with the comment already stored for EditLeg, so editing starts from the
    ''' saved text.
    ''' </summary>
    Private Sub cmdEnterComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterComments.Click
        MenuDisable()
        lboQP.Enabled = False
        cmdContinuePlanning.Enabled = False
        cmdExitQP.Enabled = False
        frameLegComments.Visible = True
        txtLegComments.Text = LegComments(EditLeg)
        txtLegComments.Focus()
    End Sub

    Private Sub cmdSaveComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveComments.Click
        ' EditLeg is the leg selected in the leg list, which the list also selects after a leg is entered.
        LegComments(EditLeg) = txtLegComments.Text
        ' Saving reuses the cancel handler to close the frame and restore the controls.
        cmdCancelComments_Click(cmdCancelComments, New System.EventArgs())
    End Sub

    Private Sub cmdEraseComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEraseComments.Click
        txtLegComments.Text = ""
        ' Erase stores an empty comment for the leg at once and closes the frame, with no
        ' confirmation.
        cmdSaveComments_Click(cmdSaveComments, New System.EventArgs())
    End Sub

    Private Sub txtLegComments_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLegComments.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter is swallowed by setting KeyChar to Chr(0) and Handled, so the box never gets a
        ' line break. Focus moves to Save, and nothing is saved yet.
        If KeyAscii = 13 Then
            KeyAscii = 0
            cmdSaveComments.Focus()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
    ''' <summary>
    ''' The reserve frame closes with MR unchanged.
    ''' </summary>
    Private Sub cmdCancelFRes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelFRes.Click
        frameChFRes.Visible = False
        MenuEnable()
        EnableTP()
        ContExitEnable()
        cmdContinuePlanning.Focus()
	End Sub
	
    ''' <summary>
    ''' Clearing QPRetNm drops any plan name picked in the retrieve/delete frame.
    ''' </summary>
    Private Sub cmdCanRetrieve_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCanRetrieve.Click
        MenuEnable()
        EnableTP()
        ContExitEnable()
        lboQP.Enabled = True
        QPRetNm = ""
        frameQPRetDel.Visible = False
        cmdContinuePlanning.Focus()
	End Sub
	
    Private Sub cmdChFResOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChFResOK.Click
        Dim I As Object
        ' An empty or non-numeric entry beeps, clears the box and leaves the frame open for another
        ' entry, as the taxi default does. Any fraction is dropped, so 250.9 is stored as 250.
        If Not IsNumeric(txtDefFRes.Text) Then
            Beep()
            txtDefFRes.Text = ""
            txtDefFRes.Focus()
            Exit Sub
        End If
        ' Int rounds down, so a negative entry moves away from zero: -2.5 is stored as -3.
        MR = Int(CDbl(txtDefFRes.Text))
        ' The aircraft file named by SelAC is rewritten in full: NumPoints, ACType and EW, then
        ' NumPoints + 1 TS values and NumPoints + 1 FF values (index 0 through NumPoints), then TF
        ' and the new MR. With NumPoints at 48, that is 3 + 49 + 49 + 2 = 103 lines. Legs already
        ' planned are not recalculated here.
        FileOpen(2, My.Application.Info.DirectoryPath & "\" & SelAC, OpenMode.Output)
        PrintLine(2, NumPoints)
        PrintLine(2, ACType)
        PrintLine(2, EW)
        For I = 0 To NumPoints
            PrintLine(2, TS(I))
        Next I
        For I = 0 To NumPoints
            PrintLine(2, FF(I))
        Next I
        PrintLine(2, TF)
        PrintLine(2, MR)
        FileClose(2)
        frameChFRes.Visible = False
        MenuEnable()
        EnableTP()
        ContExitEnable()
        cmdContinuePlanning.Focus()
	End Sub
	
    ''' <summary>
    ''' This exit closes the frame and leaves Taxi as it was.
    ''' </summary>
    Private Sub cmdExitTaxiDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExitTaxiDefault.Click
        frameTaxiDefault.Visible = False
        MenuEnable()
        EnableTP()
        ContExitEnable()
        cmdContinuePlanning.Focus()
	End Sub
	
    Private Sub cmdPExitToPlanPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPExitToPlanPage.Click
        ' DefaultPage is set to "QP" before the plan page is restored.
        DefaultPage = "QP"
        PExitToPlanPage()
    End Sub

    ''' <summary>
    ''' Hides the pilot frames and re-enables the plan page's entry boxes and buttons. txtLeg shows
    ''' the next leg number, so with 3 legs it shows 4.
    ''' </summary>
    Private Sub PExitToPlanPage()
        cmdPilotComments.Visible = True
        framePilotComments.Visible = False
        framePilot.Visible = False
        cmdContinuePlanning.Visible = True
        cmdExitQP.Visible = True
        MenuVis()
        EnableTP()
        mnuEdit.Enabled = False
        mnuFilExit.Enabled = True
        mnuView.Enabled = True
        lboQP.Enabled = True
        txtLeg.Enabled = True
        txtTorL.Enabled = True
        txtDate.Enabled = True
        txtTime.Enabled = True
        txtDepID.Enabled = True
        txtDepCity.Enabled = True
        txtDestID.Enabled = True
        txtDestCity.Enabled = True
        txtWind.Enabled = True
        txtFuelReserve.Enabled = True
        txtLeg.Text = (NumLegs + 1)
    End Sub

    Private Sub cmdFilNamCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFilNamCancel.Click
        ' Clearing DFile cancels any pending retrieve or new plan that was to follow the save.
        DFile = ""
        ' "P/S" marks a name frame opened from the pilot or summary page. In that case the buttons
        ' and lists on both pages are enabled again and the menus stay as they are; otherwise the
        ' plan page is restored.
        If SelPage = "P/S" Then
            SelPage = ""
            frameQPName.Visible = False
            cmdSExitToPlanPage.Enabled = True
            cmdPilotFormat.Enabled = True
            cmdSSave.Enabled = True
            cmdSumPrint.Enabled = True
            cmdSumComments.Enabled = True
            lboSummary.Enabled = True
            cmdPExitToPlanPage.Enabled = True
            cmdSummaryFormat.Enabled = True
            cmdPSave.Enabled = True
            cmdPilPrint.Enabled = True
            cmdPilotComments.Enabled = True
            lboPilot.Enabled = True
        Else
            MenuEnable()
            EnableTP()
            ContExitEnable()
            frameQPName.Visible = False
            cmdContinuePlanning.Enabled = True
            cmdExitQP.Enabled = True
            cmdContinuePlanning.Focus()
        End If
    End Sub
	
    Private Sub txtQPFileName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtQPFileName.Enter
        ' All text is selected on entry, so typing replaces the earlier name.
        SelectAllText(txtQPFileName)
    End Sub

    Private Sub txtQPFileName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtQPFileName.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter does what the frame's O.K. button does.
        If KeyAscii = 13 Then
            KeyAscii = 0
            cmdFilNamOK_Click(cmdFilNamOK, New System.EventArgs())
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub cmdFilNamOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFilNamOK.Click
        ' The plan is saved first, then the chosen format is written. Any Frmt other than "Pilot"
        ' writes the summary.
        QPSave()
        If Frmt = "Pilot" Then
            PilotToDisk()
        Else
            SumToDisk()
        End If
        If SelPage = "P/S" Then
            SelPage = ""
            frameQPName.Visible = False
            cmdSExitToPlanPage.Enabled = True
            cmdPilotFormat.Enabled = True
            cmdSSave.Enabled = True
            cmdSumPrint.Enabled = True
            cmdSumComments.Enabled = True
            lboSummary.Enabled = True
            cmdPExitToPlanPage.Enabled = True
            cmdSummaryFormat.Enabled = True
            cmdPSave.Enabled = True
            cmdPilPrint.Enabled = True
            cmdPilotComments.Enabled = True
            lboPilot.Enabled = True
        Else
            MenuEnable()
            EnableTP()
            ContExitEnable()
            frameQPName.Visible = False
            cmdSExitToPlanPage.Enabled = True
            cmdContinuePlanning.Visible = True
            cmdExitQP.Visible = True
            cmdContinuePlanning.Enabled = True
            cmdExitQP.Enabled = True
            cmdContinuePlanning.Focus()
        End If
        ' QPSaveName is taken from the text box only after both writes.
        QPSaveName = txtQPFileName.Text
        ' Each branch empties DFile first, so a follow-up runs only once. "Retrieve" opens the
        ' retrieve frame with the first entry selected, "NewFile" clears the plan, and any other
        ' value is just cleared.
        If DFile = "Retrieve" Then
            ' Quick Plan file save/save-as successful and need to Retrieve another
            DFile = ""
            QPRetNm = ""
            frameQPRetDel.Text = " Retrieve Quick Plan "
            cmdRetDelQP.Text = "&Retrieve"
            RetDel = "Retrieve"
            frameQPRetDel.Visible = True
            flbQPRetrieve.Refresh()
            On Error Resume Next '  TO TRAP WHEN BOX DOES NOT POPULATE
            flbQPRetrieve.SelectedIndex = 0
            flbQPRetrieve.Focus()
        ElseIf DFile = "NewFile" Then
            ' Quick Plan file save/save-as successful and need to erase for new file
            DFile = ""
            ' QPNew and MenuLeg0 reset the plan and menus, and both plan names are cleared, so the
            ' new plan carries no earlier file name.
            QPNew()
            MenuLeg0()
            mnuFilRetDel(1).Enabled = True
            framePilot.Visible = False
            frameSummary.Visible = False
            cmdContinuePlanning.Text = "&Begin Planning"
            cmdContinuePlanning.Visible = True
            cmdExitQP.Visible = True
            QPRetNm = ""
            QPSaveName = ""
            cmdContinuePlanning.Focus()
        Else
            DFile = ""
        End If


    End Sub
End Class
