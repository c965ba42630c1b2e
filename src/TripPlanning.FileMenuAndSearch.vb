Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form

    Private Sub QPSave()

        Extra1 = ""
        Extra2 = ""
        Extra3 = ""
        Extra4 = ""

        Dim a, B, c, d, e As String
        Dim CD As Object
        a = "" : B = "" : c = "" : d = "" : CD = 0 : e = ""
        ' The current aircraft is copied here so the saved trailer records which aircraft the plan
        ' was built for.
        QuickPlnSelAC = SelAC
        ' The name is upper-cased and given ".qp".
        FileOpen(1, UCase(txtQPFileName.Text) & ".qp", OpenMode.Output)

        ' Each saved plan is this leg count, then 71 fields for every leg, then 8 trailing fields.
        ' A reader must take them back in exactly this order and number. Two legs make 1 + 142 + 8
        ' = 151 fields.
        Write(1, NumLegs) 'TAKE ALL OF QP FLEET VARIABLES  
        ' Legs are indexed from 1 to NumLegs, so every per-leg array needs at least NumLegs + 1
        ' elements. With no legs, only the count and the trailer are written.
        For CD = 1 To NumLegs
            ' An empty or Nothing comment is written as a single space, so the comment field never
            ' goes out blank. Other fields that can be Nothing get & "", as Write turns Nothing into
            ' an error text that reads back in place of the value.
            If LegComments(CD) = Nothing Then
                LegComments(CD) = " "
            End If
            Write(1, T_L(CD), LegDate(CD), QPDate(CD) & "", DepId(CD), DepZone(CD)) '5
            Write(1, DepStdZ(CD), DepDayZ(CD), DepZC(CD), DepB11(CD), DepB22(CD)) '5
            Write(1, DestStdZ(CD), DestDayZ(CD), DestZC(CD), DestB11(CD), DestB22(CD)) '5
            Write(1, WComp(CD) & "", DestId(CD), DestZone(CD), LegBurn(CD), LegReserve(CD)) '5
            Write(1, DepSRise(CD), DepSSet(CD), LegDist(CD), ETDZ(CD), ETDL(CD), PilotDepCh(CD)) '6
            Write(1, DepTm(CD), LndTm(CD)) ' 2
            Write(1, ETE(CD), ETAZ(CD), ETAL(CD), PilotDestCh(CD), LegTot(CD)) '5
            Write(1, DestSRise(CD), DestSSet(CD)) ' 2

            Write(1, DepCtSt(CD), DepCity(CD), DepState(CD)) ' 3
            Write(1, DestCtSt(CD), DestCity(CD), DestState(CD)) ' 3
            Write(1, DepFBO(CD), DestFBO(CD)) ' 2
            Write(1, SelFBO(CD), SelCrew(CD), SelPax(CD), SelLim(CD), SelCat(CD)) ' 5
            Write(1, PDefFBO(CD), PDefCrew(CD), PDefPax(CD), PDefLimo(CD), PDefCat(CD)) ' 5

            Write(1, QPLeg(CD), Pilot1(CD), Pilot2(CD), SumDepCh(CD), SumDestCh(CD)) ' 5
            Write(1, Summary1(CD), Summary2(CD), Summary3(CD), Summary4(CD)) ' 4
            Write(1, Summary5(CD), Summary6(CD), Summary7(CD)) ' 3
            Write(1, LegComments(CD), DepartureFBO(CD) & "") ' 2

            ' The first spare field keeps LegDt, the month.day QPComps2 starts from; Extra2 to Extra4
            ' are cleared above and written as empty fields to keep the per-leg field count fixed.
            Write(1, LegDt(CD), Extra2, Extra3, Extra4) ' 4
        Next CD
        Write(1, TotQPDist, TotQPTime, QuickPlnSelAC) ' 3
        ' These five empty values keep the trailer at a fixed length after the totals.
        Write(1, a, B, c, d, e) ' 5
        FileClose(1)

    End Sub

    Sub mnuFilPriPilot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilPriPilot.Click
        ' The menu checks below change only after printing succeeds. Any error jumps to the end
        ' and leaves them as they were.
        On Error GoTo ErrLine1
        PilotToQP_Print()
        PrinterRoutine()
        mnuViePilot.Checked = True
        mnuVieSummary.Checked = False
        ' Pilot format is kept checked in the View, Print and Save menus together, with index 0 of
        ' mnuSaveArray for pilot.
        mnuFilPriPilot.Checked = True
        mnuFilPriSum.Checked = False
        mnuSaveArray(0).Checked = True
        mnuSaveArray(1).Checked = False
        Exit Sub
ErrLine1:
    End Sub
    Sub mnuFilPriQP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        QPPrint()
    End Sub
    Private Sub QPPrint()
        Dim T1, T2, UnderL As String
        Dim InLine, InLine2, ColHead As Object

        T1 = Space(13) 'PRINT HEADING WITH DATE AND TIME
        T2 = "PritaDex (for planning ONLY) - "
        ' Str of the OLE automation date gives a plain number with a leading space, not a
        ' formatted date.
        InLine = T1 & T2 & Str(Now.ToOADate)
        ' Str also puts a leading space before a positive distance.
        InLine2 = Space(17) & "Total QP Dist.: " & Str(TotQPDist) & Space(5) & "Total QP Time: " & TotQPTime
        UnderL = "--------------------------------------------------------------------------------------"
        ColHead = "Leg Date  Departure            ETD    Destination          ETA     Flt.Tm. Dist.  Burn"
    End Sub
    '    UPGRADE_WARNING: Event mnuFilPriSum.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Sub mnuFilPriSum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilPriSum.Click
        ' As with pilot printing, an error skips the check updates.
        On Error GoTo ErrLine1
        SumToQP_Print()
        PrinterRoutine()
        mnuViePilot.Checked = False
        mnuVieSummary.Checked = True
        mnuFilPriPilot.Checked = False
        mnuFilPriSum.Checked = True
        mnuSaveArray(0).Checked = False
        mnuSaveArray(1).Checked = True
        Exit Sub
ErrLine1:
    End Sub

    Sub mnuFilExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilExit.Click
        DExit = "EExit"
        ProgramExit()
    End Sub
'    UPGRADE_WARNING: Event mnuFilNew.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Sub mnuFilNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilNew.Click
		Dim response As Object
		If NumLegs > 0 Then
			' DFile stays "NewFile" while the name frame is open for saving. It is cleared only on
			' the paths that start the new plan straight away.
			DFile = "NewFile"
			response = MsgBox("  Do you wish to Save the present Quick Plan now  ?", MsgBoxStyle.YesNo, "Begin New Quick Plan ?")
			If response = MsgBoxResult.Yes Then 'User chose Yes.
				frameQPName.Visible = True
				txtQPFileName.Text = QPSaveName
				txtQPFileName.Focus()
			Else 'User chose No.
				QPNew()
				DFile = Nothing
				GoTo CheckPress3
			End If
		Else
			QPNew()
			DFile = Nothing
			GoTo CheckPress3
		End If
		Exit Sub
' The plan is reset, and the saved and retrieved names are cleared, so the next save starts
' without a name.
CheckPress3: 
		MenuLeg0()
		mnuFilRetDel(1).Enabled = True
		framePilot.Visible = False
		frameSummary.Visible = False
		cmdContinuePlanning.Text = "&Begin Planning"
		cmdContinuePlanning.Focus()
		QPRetNm = Nothing
		QPSaveName = Nothing
		DFile = Nothing
	End Sub
'    UPGRADE_WARNING: Event mnuFilRetDel.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Sub mnuFilRetDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilRetDel.Click
		Dim Index As Short = mnuFilRetDel.GetIndex(eventSender)
		Dim response As Object = Nothing
		' Menus and planning controls are disabled before either frame opens. They stay disabled
		' whichever branch runs.
		MenuDisable()
		DisableTP()
		ContExitDisable()
		lboQP.Enabled = False
		flbQPRetrieve.Refresh()
		Select Case Index
			Case 0
				If NumLegs > 0 Then 'SAVE THE CURRENT QUICK PLAN
					' If the user chooses to save, only the save frame opens here, and the
					' retrieve list is not shown.
					DFile = "Retrieve"
					response = MsgBox("  Do you wish to Save the present Quick Plan now  ?", MsgBoxStyle.YesNo, "Save Quick Plan ?")
					If response = MsgBoxResult.Yes Then 'User chose Yes.
						frameQPName.Visible = True
						txtQPFileName.Text = QPSaveName
						txtQPFileName.Focus()
					Else 'User chose No.
						GoTo CheckPress10
					End If
				Else
					GoTo CheckPress10
				End If
			Case 1
				QPRetNm = Nothing
				frameQPRetDel.Text = " Delete Quick Plan "
				cmdRetDelQP.Text = "&Delete"
				RetDel = "Delete"
				frameQPRetDel.Visible = True
				' SelectedIndex 0 raises an error when no plan files are listed. Resume Next stays
				' in force for the rest of this handler.
				On Error Resume Next '  TO TRAP WHEN BOX DOES NOT POPULATE
				flbQPRetrieve.SelectedIndex = 0
				flbQPRetrieve.Focus()
		End Select
		Exit Sub
' The current plan is cleared with QPNew before the retrieve list opens.
CheckPress10: 
		QPNew()
		QPRetNm = Nothing
		frameQPRetDel.Text = " Retrieve Quick Plan "
		cmdRetDelQP.Text = "&Retrieve"
		RetDel = "Retrieve"
		frameQPRetDel.Visible = True
		On Error Resume Next '  TO TRAP WHEN BOX DOES NOT POPULATE
		flbQPRetrieve.SelectedIndex = 0
		flbQPRetrieve.Focus()
		' Normal error handling is restored after the list selection.
		On Error GoTo 0
	End Sub
    Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        ' The form's position is stored before FormPosition runs and before this form is hidden
        ' behind the help form.
        Loc = Location
        FormPosition()
        QPHelp.Show()
        Me.Hide()
    End Sub
'    UPGRADE_WARNING: Event mnuSaveArray.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Sub mnuSaveArray_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveArray.Click
		Dim Index As Short = mnuSaveArray.GetIndex(eventSender)
		txtQPFileName.Text = QPSaveName
		DisableTP()
		ContExitDisable()
		cmdContinuePlanning.Enabled = False
		cmdExitQP.Enabled = False
		Select Case Index
			Case 0
				mnuViePilot.Checked = True
				mnuVieSummary.Checked = False
				mnuFilPriPilot.Checked = True
				mnuFilPriSum.Checked = False
				mnuSaveArray(0).Checked = True
				mnuSaveArray(1).Checked = False
				' Frmt is "Pilot" for pilot format and Nothing for summary format.
				Frmt = "Pilot"
			Case 1
				mnuViePilot.Checked = False
				mnuVieSummary.Checked = True
				mnuFilPriPilot.Checked = False
				mnuFilPriSum.Checked = True
				mnuSaveArray(0).Checked = False
				mnuSaveArray(1).Checked = True
				Frmt = Nothing
			Case Else
				GoTo SkipUp
		End Select
		MenuDisable()
		lboQP.Enabled = False
		frameQPName.Visible = True
		txtQPFileName.Focus()
SkipUp: 
	End Sub
'    UPGRADE_WARNING: Event mnuSetBlock.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Sub mnuSetBlock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetBlock.Click
		MenuDisable()
		DisableTP()
		ContExitDisable()
		frameTaxiDefault.Visible = True
	End Sub
'    UPGRADE_WARNING: Event mnuSetChange.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Sub mnuSetChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetChange.Click
		Dim FindAC As Integer
		MenuDisable()
		DisableTP()
		ContExitDisable()
		frameACChange.Visible = True
		flbQPAircraft.Path = My.Application.Info.DirectoryPath
		' FindStringExact returns -1 when SelAC is not listed, and SelectedIndex -1 leaves nothing
		' selected.
		FindAC = flbQPAircraft.FindStringExact((SelAC))
		flbQPAircraft.SelectedIndex = FindAC
		flbQPAircraft.Focus()
	End Sub
'    UPGRADE_WARNING: Event mnuSetReserve.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Sub mnuSetReserve_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetReserve.Click
		MenuDisable()
		DisableTP()
		ContExitDisable()
		frameChFRes.Visible = True
		' The reserve box opens showing the current MR value.
		txtDefFRes.Text = CStr(MR)
		txtDefFRes.Focus()
	End Sub
'    UPGRADE_WARNING: Event txtDepSearch.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDepSearch_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepSearch.Enter
		lblNotes.Text = "  Enter Search data."
	End Sub
'    UPGRADE_WARNING: Event txtDepSearch.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDepSearch_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepSearch.Leave
		lblNotes.Text = Nothing
	End Sub
'    UPGRADE_WARNING: Event txtDepSearch.KeyPress may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDepSearch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDepSearch.KeyPress
		' The Text read below does not yet include the key being pressed. At Enter it holds the
		' whole search entry, because Enter adds no character.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Departure and destination searches share CtySearch and the single rsAirports recordset,
		' so a new search replaces the other side's result set.
		CtySearch = txtDepSearch.Text
		' Enter runs the search. Zeroing the key and setting Handled keeps the Enter out of the
		' box.
		If KeyAscii = 13 Then
			KeyAscii = 0
			CSearch()
			cmdDepPrev.Visible = True
			cmdDepNext.Visible = True
			txtDepCity.Enabled = True
			txtDepID.Enabled = True
			txtDepID.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
'    UPGRADE_WARNING: Event txtDestSearch.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDestSearch_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestSearch.Enter
		lblNotes.Text = "  Enter Search data."
	End Sub
'    UPGRADE_WARNING: Event txtDestSearch.Leave may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDestSearch_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestSearch.Leave
		lblNotes.Text = Nothing
	End Sub
'    UPGRADE_WARNING: Event txtDestSearch.KeyPress may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDestSearch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDestSearch.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		CtySearch = txtDestSearch.Text
		If KeyAscii = 13 Then
			KeyAscii = 0
			CSearch()
			cmdDestPrev.Visible = True
			cmdDestNext.Visible = True
			txtDestCity.Enabled = True
			txtDestID.Enabled = True
			txtDestID.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
'    UPGRADE_WARNING: Event cmdDestNext.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdDestNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDestNext.Click
		' Moving past the last record sets EOF. MoveLast puts the cursor back on a real row, and
		' the shown airport stays as it was.
		rsAirports.MoveNext()
		If Not rsAirports.EOF Then
			PopulateCSearch()
		Else
			rsAirports.MoveLast()
			Beep()
			MsgBox("You are at the end of the recordset and can go no further.",  , "Sorry.")
		End If
		txtDestID.Focus()
	End Sub
'    UPGRADE_WARNING: Event cmdDestPrev.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdDestPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDestPrev.Click
		' Moving before the first record sets BOF. MoveFirst returns the cursor to a real row
		' before the message.
		rsAirports.MovePrevious()
		If Not rsAirports.BOF Then
			PopulateCSearch()
		Else
			rsAirports.MoveFirst()
			Beep()
			MsgBox("You are at the beginning of the recordset and can go no further.",  , "Sorry.")
		End If
		txtDestID.Focus()
	End Sub
'    UPGRADE_WARNING: Event cmdDepNext.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdDepNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDepNext.Click
		rsAirports.MoveNext()
		If Not rsAirports.EOF Then
			PopulateCSearch()
		Else
			rsAirports.MoveLast()
			Beep()
			MsgBox("You are at the end of the recordset and can go no further.",  , "Sorry.")
		End If
		txtDepID.Focus()
	End Sub
'    UPGRADE_WARNING: Event cmdDepPrev.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdDepPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDepPrev.Click
		rsAirports.MovePrevious()
		If Not rsAirports.BOF Then
			PopulateCSearch()
		Else
			rsAirports.MoveFirst()
			Beep()
			MsgBox("You are at the beginning of the recordset and can go no further.",  , "Sorry.")
		End If
		txtDepID.Focus()
	End Sub
'    UPGRADE_WARNING: Event cmdBack.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
		DisablePln()
		' PlanLine holds the current entry step as the text "1" to "8". Back re-enables that
		' step's field. "1" and "2" both return to the leg field, and "1" also beeps. Any other
		' value leaves every field disabled by DisablePln.
		If PlanLine = "1" Then
			Beep()
			txtLeg.Enabled = True
			txtLeg.Focus()
		End If
		If PlanLine = "2" Then
			txtLeg.Enabled = True
			txtLeg.Focus()
		End If
		If PlanLine = "3" Then
			txtTorL.Enabled = True
			txtTorL.Focus()
		End If
		If PlanLine = "4" Then
			txtDate.Enabled = True
			txtDate.Focus()
		End If
		If PlanLine = "5" Then
			txtTime.Enabled = True
			txtTime.Focus()
		End If
		If PlanLine = "6" Then
			txtDepID.Enabled = True
			txtDepID.Focus()
		End If
		If PlanLine = "7" Then
			txtDestID.Enabled = True
			txtDestID.Focus()
		End If
		If PlanLine = "8" Then
			txtWind.Enabled = True
			txtWind.Focus()
		End If
	End Sub
'    UPGRADE_WARNING: Event cmdExitQP.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdExitQP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExitQP.Click
		DExit = "EExit"

		ProgramExit()
	End Sub
    Private Sub ProgramExit()
        End
    End Sub
End Class
