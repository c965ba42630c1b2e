' Handles the leg-entry side of the trip planning form. It looks up per-leg departure and
' destination values from the zone tables and switches menus, text boxes and combos on and off. It
' builds the pilot listing and walks the user through entering a leg one field at a time. Pressing
' Enter in a field checks the value, stores it in the per-leg arrays indexed by Leg, disables that
' field and enables and focuses the next one. The order matters: txtLeg must set Leg before
' txtTorL stores T_L(Leg), which txtTime_Leave then reads to decide which time array to fill.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Starts with fixed default values, then searches ZC(1..TZ) for the trimmed DepZC(Leg). The
	''' first match copies that entry's B1/B2. If nothing matches, or TZ is below 1, the defaults
	''' stay.
	''' </summary>
	Public Sub QPDep()
		Dim IDep As Object
		
		DepB11(Leg) = 4.01
		DepB22(Leg) = 10.28
		
		For IDep = 1 To TZ
			If ZC(IDep) = RTrim(DepZC(Leg)) Then
				DepB11(Leg) = B1(IDep)
				DepB22(Leg) = B2(IDep)
				Exit For
			End If
		Next 
		
	End Sub
	
	''' <summary>
	''' Same lookup as QPDep, but keyed on DestZC(Leg) and filling the destination arrays.
	''' </summary>
	Public Sub QPDest()
		Dim IDest As Object
		
		DestB11(Leg) = 4.01
		DestB22(Leg) = 10.28
		
		For IDest = 1 To TZ
			If ZC(IDest) = RTrim(DestZC(Leg)) Then
				DestB11(Leg) = B1(IDest)
				DestB22(Leg) = B2(IDest)
				Exit For
			End If
		Next 
		
	End Sub
	
	''' <summary>
	''' Does nothing when there are no legs, so menu states set elsewhere are left as they are.
	''' </summary>
	Private Sub MenuLeg1()
		
		If NumLegs >= 1 Then
			mnufil.Enabled = True
			mnuFilNew.Enabled = True
			mnuFilSave.Enabled = True
			mnuFilPrint.Enabled = True
			mnuEdit.Enabled = False
			mnuEdiEdit.Enabled = False
			mnuEdiInsert.Enabled = False
			mnuEdiDel.Enabled = False
			mnuViePilot.Enabled = True
			mnuVieSummary.Enabled = True
		End If
		
	End Sub
	
	
	Private Sub DisableCBOs()
		
		cboFBOs.Enabled = False
		cboCrewHotels.Enabled = False
		cboPaxHotels.Enabled = False
		cboLimos.Enabled = False
		cboCatering.Enabled = False
		
	End Sub
	
	
	''' <summary>
	''' Leaves txtLeg untouched, unlike DisableTP, so the leg number can still be entered.
	''' </summary>
	Private Sub DisablePln2()
		
		txtTorL.Enabled = False
		txtDate.Enabled = False
		txtTime.Enabled = False
		txtDepID.Enabled = False
		txtDepCity.Enabled = False
		txtDestID.Enabled = False
		txtDestCity.Enabled = False
		txtWind.Enabled = False
		txtFuelReserve.Enabled = False
		
	End Sub
	''' <summary>
	''' Locks the whole form, combos included. EnableTP is its exact reverse.
	''' </summary>
	Private Sub DisableTP()
		
		mnufil.Enabled = False
		mnuEdit.Enabled = False
		mnuView.Enabled = False
		mnuSettings.Enabled = False
		lboQP.Enabled = False
		txtLeg.Enabled = False
		txtTorL.Enabled = False
		txtDate.Enabled = False
		txtTime.Enabled = False
		txtDepID.Enabled = False
		txtDepCity.Enabled = False
		txtDestID.Enabled = False
		txtDestCity.Enabled = False
		txtWind.Enabled = False
		txtFuelReserve.Enabled = False
		
		DisableCBOs()
		
		
	End Sub
	
	
	''' <summary>
	''' Unlike EnableTP, this also enables mnuFilExit and mnuHelp, but not mnufil or the combos.
	''' </summary>
	Private Sub EnableTop()
		
		mnuFilExit.Enabled = True
		mnuEdit.Enabled = True
		mnuView.Enabled = True
		mnuSettings.Enabled = True
		mnuHelp.Enabled = True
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
		
	End Sub
	
	
	Private Sub EnablePln()
		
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
		
	End Sub
	
	
	Private Sub EnableTP()
		
		mnufil.Enabled = True
		mnuEdit.Enabled = True
		mnuView.Enabled = True
		mnuSettings.Enabled = True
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
		
		EnableCBOs()
		
	End Sub
	
	
	Private Sub EnableCBOs()
		
		cboFBOs.Enabled = True
		cboCrewHotels.Enabled = True
		cboPaxHotels.Enabled = True
		cboLimos.Enabled = True
		cboCatering.Enabled = True
		
	End Sub
	
	
	
	Private Sub PilotFormatShow()
		
		Dim TStr As String
		' Seven 11-dash pieces give a 77-character separator row.
		Dim T As String = "-----------" & "-----------" & "-----------" & "-----------" & "-----------" & "-----------" & "-----------"
		Dim PQLeg As Object
		
		mnuViePilot.Checked = True
		mnuVieSummary.Checked = False
		mnuFilPriPilot.Checked = True
		mnuFilPriSum.Checked = False
		
		mnuSaveArray(0).Checked = True
		mnuSaveArray(1).Checked = False
		
		
		' Each leg adds exactly three rows (Pilot1, Pilot2, blank). The SelectedIndex formula at
		' the end depends on this layout.
		lboPilot.Items.Clear()
		
		For PQLeg = 1 To NumLegs Step 1
			lboPilot.Items.Add((Pilot1(PQLeg)))
			lboPilot.Items.Add((Pilot2(PQLeg)))
			lboPilot.Items.Add((Space(60)))
		Next 
		' Pads and cuts the ID to 4 characters and the city to 13 so the FBO column lines up. The
		' departure FBO is listed only for leg 1.
		TStr = Microsoft.VisualBasic.Left(DepId(1) & "    ", 4) & " " & Microsoft.VisualBasic.Left(DepCity(1) & Space(15), 13) & " " & DepartureFBO(1)
		' "> " "" skips empty or single-space values, because both sort at or below a space.
		If DepartureFBO(1) > " " Then
			lboPilot.Items.Add((T))
			lboPilot.Items.Add((TStr))
		End If
		
		For PQLeg = 1 To NumLegs Step 1
			TStr = Microsoft.VisualBasic.Left((DestId(PQLeg) & "    "), 4) & " " & Microsoft.VisualBasic.Left(DestCity(PQLeg) & Space(15), 13) & " " & SelFBO(PQLeg)
			If SelFBO(PQLeg) > " " Then
				lboPilot.Items.Add((TStr))
			End If
		Next 
		
		' The Misc header for a leg appears when any of the four selection flags is 1 or the leg
		' has a comment.
		For PQLeg = 1 To NumLegs Step 1
			
			MiscPr = ""
			If PDefCrew(PQLeg) = 1 Then MiscPr = "True"
			If PDefPax(PQLeg) = 1 Then MiscPr = "True"
			If PDefLimo(PQLeg) = 1 Then MiscPr = "True"
			If PDefCat(PQLeg) = 1 Then MiscPr = "True"
			If LegComments(PQLeg) > " " Then MiscPr = "True"
			
			If MiscPr = "True" Then
				lboPilot.Items.Add((T))
				lboPilot.Items.Add(("     Misc: (") & Trim(DestCtSt(PQLeg)) & (")"))
			End If
			
			If PDefCrew(PQLeg) = 1 Then
				lboPilot.Items.Add(("          Crew Hotel: ") & (SelCrew(PQLeg)))
			End If
			
			If PDefPax(PQLeg) = 1 Then
				lboPilot.Items.Add(("          Pax Hotel:  ") & (SelPax(PQLeg)))
			End If
			
			If PDefLimo(PQLeg) = 1 Then
				lboPilot.Items.Add(("          Limo:       ") & (SelLim(PQLeg)))
			End If
			If PDefCat(PQLeg) = 1 Then
				lboPilot.Items.Add(("          Catering:   ") & (SelCat(PQLeg)))
			End If
			
			If LegComments(PQLeg) > " " Then
				lboPilot.Items.Add(("     Comments:"))
				' The comment text plus a trailing space goes to StringToLines through LStr. Only
				' Comment(1) to Comment(NumLines-1) are then listed.
				LStr = LegComments(PQLeg) & " "
				StringToLines()
				For Z = 1 To NumLines - 1 Step 1
					lboPilot.Items.Add(("          ") & (Comment(Z)))
				Next 
			End If
		Next 
		
		' The detail panel always shows the last leg. QLeg, PLeg and L are all set to NumLegs.
		QLeg = NumLegs
		PLeg = QLeg
		L = CStr(QLeg)
		

		lblACType(0).Text = ACType
		lblPilQPDist.Text = CStr(TotQPDist)
		lblPilQPTime.Text = TotQPTime
		txtQPLeg.Text = L
		Dim LegDepID, LegDestID As Object
		LegDepID = DepId(CInt(L))
		LegDestID = DestId(CInt(L))
		txtDepAP.Text = DepCS(CInt(L))
		txtDestAP.Text = DestCS(CInt(L))
		txtPilotFBO.Text = SelFBO(CInt(L))
		txtPilotCrew.Text = SelCrew(CInt(L))
		txtPilotPax.Text = SelPax(CInt(L))
		txtPilotLimo.Text = SelLim(CInt(L))
		txtPilotCatering.Text = SelCat(CInt(L))
		
		MenuNotVis()
		framePilot.Visible = True
		' Clamps DefaultLeg to the existing legs. A value below 1 selects the last leg.
		If DefaultLeg > NumLegs Then DefaultLeg = NumLegs
		'Get first selected leg and display
		If DefaultLeg < 1 Then
			' (n*3)-2 is the zero-based Pilot2 row of leg n. For example, leg 2 gives index 4,
			' after Pilot1(1), Pilot2(1), blank and Pilot1(2).
			lboPilot.SelectedIndex = (NumLegs * 3) - 2
		Else
			lboPilot.SelectedIndex = (DefaultLeg * 3) - 2
		End If
		lboPilot.Focus()
		
	End Sub
	Private Sub txtLeg_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLeg.TextChanged
		
		' Empty or non-numeric text has Val 0 and is replaced with the next new leg number.
		' Because of this, the clears in txtLeg_KeyPress refill the box.
		If Val(txtLeg.Text) = 0 Then
			txtLeg.Text = NumLegs + 1
		End If
		
		
	End Sub
	Private Sub txtLeg_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLeg.Enter
		
		Dim T As String
		cmdBack.Enabled = False
		
		PlanLine = "1"
		lblNotes.Text = "  ( Displays Leg Number. )"
		DisablePln2()
		If SelAC = "" Then
			T = "You must select an AIRCRAFT.  Click <Cancel> below then "
			T = T & "select <Settings>, then <Select/Change Aircraft>."
			MsgBox((T), , "Warning!")
		End If
		
		DisableCBOs()
		
		' Legs with no T/L choice yet default to takeoff.
		If T_L(Leg) = "" Then
			txtTorL.Text = "T"
			T_L(Leg) = "T"
		End If
		
		' A leg past NumLegs, other than leg 1, is forced back to "T".
		If Leg <> 1 Then
			If Leg > NumLegs Then
				txtTorL.Text = "T"
				T_L(Leg) = "T"
			End If
		End If
		
		If T_L(Leg) = "T" Then
			txtTorL.Text = "T"
			lblDate.Text = "Departure Date :"
			lblTime.Text = "Local Dep. Time :"
		Else
			txtTorL.Text = "L"
			lblDate.Text = "Arrival Date :"
			lblTime.Text = "Local Arr. Time :"
		End If
		
		SelectAllText(txtLeg)
		
	End Sub
	
	
	Private Sub txtLeg_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLeg.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim K1 As String
		' Enter commits the leg number. Values above 20 are refused: the box resets to NumLegs and
		' lblMaxLegs shows until TimerMaxLegs fires.
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Val(txtLeg.Text) > 20 Then
				Beep()
				txtLeg.Text = NumLegs
				SelectAllText(txtLeg)
				TimerMaxLegs.Enabled = True
				lblMaxLegs.Visible = True
				eventArgs.KeyChar = Chr(KeyAscii)
				If KeyAscii = 0 Then
					eventArgs.Handled = True
				End If
				Exit Sub
			End If
			cmdBack.Visible = True
			txtTorL.Enabled = True
			txtLeg.Enabled = False
			If Val(txtLeg.Text) > 0 Then
				' Accepts an existing leg (1..NumLegs) or the next new one (NumLegs+1), then loads
				' that leg's stored values into the fields.
				If Val(txtLeg.Text) <= NumLegs + 1 Then
					Leg = CShort(txtLeg.Text)
					If Val(txtLeg.Text) = 0 Then Leg = NumLegs + 1
					txtTorL.Text = T_L(Leg)
					If txtTorL.Text = "T" Then
						txtTime.Text = DepTm(Leg)
						lblTime.Text = "Local Dep. Time :"
					Else
						txtTime.Text = LndTm(Leg)
						lblTime.Text = "Local Arrival Time :"
					End If
					If LegDate(Leg) > "" Then
						txtDate.Text = LegDate(Leg)
					End If
					' A blank date takes the previous leg's date. For leg 1 this reads LegDate(0),
					' but the check below then overrides it with LegDate(1).
					If LegDate(Leg) = "" Then
						txtDate.Text = LegDate(Leg - 1)
					End If
					If Leg = 1 Then
						txtDate.Text = LegDate(1)
					End If
					' Each leg after the first departs from the previous leg's destination. Any
					' different stored departure is overwritten so the route stays connected.
					If Leg > 1 Then
						If DepId(Leg) = "" Then
							DepId(Leg) = DestId(Leg - 1)
							DepCtSt(Leg) = DestCtSt(Leg - 1)
						End If
						If DepId(Leg) <> DestId(Leg - 1) Then
							DepId(Leg) = DestId(Leg - 1)
							DepCtSt(Leg) = DestCtSt(Leg - 1)
						End If
					End If
					txtDepID.Text = DepId(Leg)
					txtDepCity.Text = DepCtSt(Leg)
					txtDestID.Text = DestId(Leg)
					txtDestCity.Text = DestCtSt(Leg)
					txtWind.Text = LTrim(WComp(Leg))
					' With no saved reserve for the leg, the field shows MR.
					If LegReserve(Leg) = "" Then
						txtFuelReserve.Text = LTrim(CStr(MR))
					Else
						txtFuelReserve.Text = LTrim(LegReserve(Leg))
					End If
					txtTorL.Focus()
					txtLeg.Enabled = False
				Else
					txtLeg.Text = ""
					txtLeg.Enabled = True
					txtLeg.Focus()
				End If
			Else
				txtLeg.Text = ""
				txtLeg.Enabled = True
				txtLeg.Focus()
			End If
			If Leg = 1 Then
				lblPrevLeg.Text = ""
			Else
				' Shows the previous leg's QPLeg line from character 4 on, up to 77 characters.
				K1 = Mid(QPLeg(Leg - 1), 4, 77)
				lblPrevLeg.Text = K1
			End If
		End If
		' Runs for every key press, not just Enter, so the frame title follows the box.
		framePlanning.Text = "Leg # " & Str(CDbl(txtLeg.Text))
		' A KeyAscii of 0 marks Enter as handled so it is not passed on as a character.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TimerMaxLegs_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerMaxLegs.Tick
		' Hides the max-legs warning after one tick.
		lblMaxLegs.Visible = False
		TimerMaxLegs.Enabled = False
	End Sub
	
	Private Sub txtTorL_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTorL.Enter
		PlanLine = "2"
		cmdBack.Enabled = True
		lblNotes.Text = "  ( T = Takeoff time,  L = Landing time )"
		SelectAllText(txtTorL)
	End Sub
	
	Private Sub txtTorL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTorL.TextChanged
		' Changing Text fires this event again. The inequality test stops the second call from
		' doing anything.
		If txtTorL.Text <> UCase(txtTorL.Text) Then txtTorL.Text = UCase(txtTorL.Text)
	End Sub
	
	Private Sub txtTorL_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTorL.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			' Only T or L is accepted; anything else is cleared and asked again.
			If txtTorL.Text <> "T" And txtTorL.Text <> "L" Then
				txtTorL.Text = ""
				txtTorL.Focus()
			Else
				' The chosen letter is stored per leg before moving on. txtTime_Leave later uses
				' it to decide which time array to fill.
				T_L(Leg) = txtTorL.Text
				If T_L(Leg) = "T" Then
					lblDate.Text = "Departure Date :"
					lblTime.Text = "Local Dep. Time :"
				Else
					lblDate.Text = "Arrival Date :"
					lblTime.Text = "Local Arr. Time :"
				End If
				txtDate.Enabled = True
				txtTorL.Enabled = False
				txtDate.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtTorL_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTorL.Leave
		lblNotes.Text = ""
	End Sub
	
	Private Sub txtTime_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTime.Enter
		
		PlanLine = "4"
		lblNotes.Text = "  ( Example:  1:05am = 0105,  1:05pm = 1305 )"
		SelectAllText(txtTime)
		
	End Sub
	
	
	Private Sub txtTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' Empty input becomes "0000". A Val below 0 or above 2400 clears the box and refocuses it.
		' For example, "2500" is refused and "1305" is accepted.
		If KeyAscii = 13 Then
			KeyAscii = 0
			' The departure fields are enabled before the checks below, so they stay enabled even
			' when the time is refused.
			txtDepID.Enabled = True
			txtDepCity.Enabled = True
			txtTime.Enabled = False
			If txtTime.Text = "" Then
				txtTime.Text = "0000"
			End If
			If Val(txtTime.Text) < 0 Then
				txtTime.Text = ""
				txtTime.Enabled = True
				txtTime.Focus()
				eventArgs.KeyChar = Chr(KeyAscii)
				If KeyAscii = 0 Then
					eventArgs.Handled = True
				End If
				Exit Sub
			End If
			If Val(txtTime.Text) > 2400 Then
				txtTime.Text = ""
				txtTime.Enabled = True
				txtTime.Focus()
				eventArgs.KeyChar = Chr(KeyAscii)
				If KeyAscii = 0 Then
					eventArgs.Handled = True
				End If
				Exit Sub
			End If
			' Stores the time before focus moves to txtDepID. The real Leave event may store the
			' same value again.
			txtTime_Leave(txtTime, New System.EventArgs())
			txtDepID.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	
	Private Sub txtTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTime.Leave
		
		lblNotes.Text = ""
		' Each leg keeps only one time. A takeoff time clears LndTm and a landing time clears
		' DepTm, based on T_L(Leg).
		If T_L(Leg) = "T" Then
			DepTm(Leg) = txtTime.Text
			LndTm(Leg) = ""
		Else
			LndTm(Leg) = txtTime.Text
			DepTm(Leg) = ""
		End If
		
	End Sub
End Class
