' Drives the trip-planning form's quick-plan retrieve or delete, its FBO choice and the per-leg
' comment editors on the summary and pilot pages, plus helpers for totals, time zones, clock text
' and great-circle legs. Both pages' comment editors read and write the same LegComments(PLeg)
' slot, and each Comments, OK, Cancel or Erase handler flips the page buttons so only one frame is
' live. Great-circle work runs in order: GCDep sets Z and PP and loads R1 and R2, GCDest loads R3
' and R4, then GCComps turns them into distance and waypoint values. Helpers pass data through
' class-level fields such as L, L4, A1 and ZZ1.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Math
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdRetDelQP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRetDelQP.Click
		
		
		MenuEnable()
		EnableTP()
		ContExitEnable()
		lboQP.Enabled = True
		
		' The menus and buttons are re-enabled above before this check, so closing the frame with
		' no file name still returns the form to planning.
		If QPRetNm = vbNullString Then
			frameQPRetDel.Visible = False
			Exit Sub
		End If
		
		Dim J, A1, BLen, QPretn
		BLen = Len(QPRetNm)
		' Kill receives a wildcard pattern made by dropping the last three characters of the
		' chosen name and appending ".*", so one delete can remove several files that share that
		' stem.
		QPretn = VB.Left(QPRetNm, BLen - 3) & ".*"
		If RetDel = "Delete" Then
			frameQPRetDel.Visible = False
			RetDel = vbNullString
			DFile = vbNullString
			Kill(QPretn)
		Else
			frameQPRetDel.Visible = False
			DFile = vbNullString
			QPRetrieve()
			'Retrieve aircraft type
			On Error Resume Next
			SelAC = QuickPlnSelAC
			AircraftSel()
			lblACType(3).Text = ACType
			QPSaveName = VB.Left(QPRetNm, BLen - 3)
			' Leg points one past the last retrieved leg so planning resumes on a new leg; A1 - 1
			' below is that last leg, whose date, destination and fuel reserve seed the new leg's
			' date, departure and reserve.
			Leg = NumLegs + 1
			' The map opens on the retrieved trip's first leg.
			MapLeg = 1
			lboQP.Items.Clear()
			For J = 1 To NumLegs
				lboQP.Items.Add(QPLeg(J))
			Next J
			A1 = NumLegs + 1
			txtLeg.Text = CStr(Leg)
			txtTorL.Text = "T"
			txtDate.Text = LegDt(A1 - 1)
			txtTime.Text = vbNullString
			txtDepID.Text = DestId(A1 - 1)
			txtDepCity.Text = DestCtSt(A1 - 1)
			txtDestID.Text = vbNullString
			txtDestCity.Text = vbNullString
			txtWind.Text = vbNullString
			txtFuelReserve.Text = LegReserve(A1 - 1)
			' The editing menus are switched off only when the retrieved plan has legs; an empty
			' plan leaves the menus as MenuEnable set them.
			If NumLegs >= 1 Then
				MenuLeg1()
				mnuEdit.Enabled = False
				mnuEdiEdit.Enabled = False
				mnuEdiInsert.Enabled = False
				mnuEdiDel.Enabled = False
			End If
			txtQPFileName.Text = QPRetNm
			cmdContinuePlanning.Text = "&Continue Planning"
			cmdContinuePlanning.Focus()
		End If
		
		
	End Sub
	
	Private Sub cmdSelFBOok_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelFBOok.Click
		
		lboQP.Enabled = True
		DisablePln2()
		DisableCBOs()
		' A departure stores both DFBO and the name-plus-phone text, while a destination stores
		' only the text; focus then moves to the next field in entry order, destination ID or
		' wind.
		If IIDD = "Departure" Then
			DepartureFBO(Leg) = DFBO : DepFBO(Leg) = txtFBOName + "  " + txtFBOPhone
			txtDestID.Enabled = True
			txtDestID.Focus()
		Else
			DestFBO(Leg) = txtFBOName + "  " + txtFBOPhone
			txtWind.Enabled = True
			txtWind.Focus()
		End If
		chkPlanFBO.Visible = True
		chkPlanCr.Visible = True
		chkPlanPax.Visible = True
		chkPlanLimo.Visible = True
		chkPlanCat.Visible = True
		frameFBOs.Visible = False
		
	End Sub
	
	
	Private Sub cmdSSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSSave.Click
		
		' Every summary-page button stays disabled while the name frame is open.
		cmdSExitToPlanPage.Enabled = False
		cmdPilotFormat.Enabled = False
		cmdSSave.Enabled = False
		cmdSumPrint.Enabled = False
		cmdSumComments.Enabled = False
		lboSummary.Enabled = False
		Frmt = vbNullString
		SelPage = "P/S"
		frameQPName.Visible = True
		' After a retrieve, QPSaveName holds the retrieved name minus its last three characters,
		' so a save offers that name.
		txtQPFileName.Text = QPSaveName
		txtQPFileName.Focus()
		
	End Sub
	
	Private Sub cmdSumCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSumCancel.Click
		
		cmdSExitToPlanPage.Enabled = True
		cmdPilotFormat.Enabled = True
		cmdSSave.Enabled = True
		cmdSumPrint.Enabled = True
		frameSumComments.Visible = False
		cmdSumComments.Visible = True
		cmdSExitToPlanPage.Focus()
		
	End Sub
	
	Private Sub cmdSumComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSumComments.Click
		
		cmdSExitToPlanPage.Enabled = False
		cmdPilotFormat.Enabled = False
		cmdSSave.Enabled = False
		cmdSumPrint.Enabled = False
		frameSumComments.Visible = True
		' The summary and pilot pages share LegComments(PLeg), so text entered on one page for a
		' leg shows on the other.
		frameSumComments.Text = "Summary Comments Leg #" & Str(PLeg)
		txtSumComments.Text = LegComments(PLeg)
		txtSumComments.Focus()
		cmdSumComments.Visible = False
		
	End Sub
	
	Private Sub cmdSumComOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSumComOK.Click
		
		cmdSExitToPlanPage.Enabled = True
		cmdPilotFormat.Enabled = True
		cmdSSave.Enabled = True
		cmdSumPrint.Enabled = True
		' Only OK stores the text; Cancel hides the frame and leaves LegComments(PLeg) as it was.
		LegComments(PLeg) = txtSumComments.Text
		cmdSumComments.Visible = True
		frameSumComments.Visible = False
		lboSummary.Focus()
		
	End Sub
	
	Private Sub cmdSummaryFormat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSummaryFormat.Click
		
		DefaultFormat = "Summary"
		SumFormatShow()
		cmdPilotComments.Visible = True
		framePilotComments.Visible = False
		framePilot.Visible = False
		
	End Sub
	
	Private Sub cmdPilotFormat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPilotFormat.Click
		
		DefaultFormat = "Pilot"
		PilotFormatShow()
		cmdSumComments.Visible = True
		frameSumComments.Visible = False
		frameSummary.Visible = False
		
	End Sub
	
	Private Sub cmdPilCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPilCancel.Click
		
		cmdPExitToPlanPage.Enabled = True
		cmdSummaryFormat.Enabled = True
		cmdPSave.Enabled = True
		cmdPilPrint.Enabled = True
		framePilotComments.Visible = False
		cmdPilotComments.Visible = True
		cmdPExitToPlanPage.Focus()
		
	End Sub
	
	Private Sub cmdPilotComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPilotComments.Click
		
		cmdPExitToPlanPage.Enabled = False
		cmdSummaryFormat.Enabled = False
		cmdPSave.Enabled = False
		cmdPilPrint.Enabled = False
		framePilotComments.Visible = True
		framePilotComments.Text = "Pilot Comments Leg #" & Str(PLeg)
		txtPilotComments.Text = LegComments(PLeg)
		txtPilotComments.Focus()
		cmdPilotComments.Visible = False
		
	End Sub
	
	Private Sub cmdPilotComOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPilotComOK.Click
		
		cmdPExitToPlanPage.Enabled = True
		cmdSummaryFormat.Enabled = True
		cmdPSave.Enabled = True
		cmdPilPrint.Enabled = True
		LegComments(PLeg) = txtPilotComments.Text
		cmdPilotComments.Visible = True
		framePilotComments.Visible = False
		lboPilot.Focus()
		
	End Sub
	
	Private Sub cmdErasePComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdErasePComments.Click
		txtPilotComments.Text = ""
		' Erase clears the box and then runs the OK handler, so an empty string is saved and the
		' page buttons come back just as on OK.
		cmdPilotComOK_Click(cmdPilotComOK, New System.EventArgs())
	End Sub
	
	Private Sub cmdEraseSComments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEraseSComments.Click
		txtSumComments.Text = ""
		cmdSumComOK_Click(cmdSumComOK, New System.EventArgs())
	End Sub
	
	Private Sub txtPilotComments_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPilotComments.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter is swallowed instead of inserting a line break: zeroing KeyAscii sets Handled, and
		' focus moves to OK without saving, so the user still has to press OK.
		If KeyAscii = 13 Then
			KeyAscii = 0
			cmdPilotComOK.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtSumComments_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSumComments.Enter
		SelectAllText(txtSumComments)
	End Sub
	
	Private Sub txtSumComments_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSumComments.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			cmdSumComOK.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub ContExitEnable()
		cmdContinuePlanning.Enabled = True
		cmdExitQP.Enabled = True
	End Sub
	Private Sub ContExitDisable()
		cmdContinuePlanning.Enabled = False
		cmdExitQP.Enabled = False
	End Sub
	Private Sub Clearcbos()
		cboFBOs.Items.Clear()
		cboCrewHotels.Items.Clear()
		cboPaxHotels.Items.Clear()
		cboLimos.Items.Clear()
		cboCatering.Items.Clear()
	End Sub
	Private Sub ClearControls()
		txtIdentifier = Nothing
		txtCity = Nothing
		txtState = Nothing
		txtLatitude = Nothing
		txtLongitude = Nothing
		txtStandard = Nothing
		txtDay = Nothing
		txtZoneCode = Nothing
		txtComment = Nothing
		
	End Sub
	''' <summary>
	''' Totals every leg's ETE and LegDist into the distance and time labels. ETE is read as "H:MM"
	''' or "HH:MM": minutes come from the last two characters, and hours from the first one or two
	''' depending on a length of 5. For "1:45" and "2:30", Tot1 = 3 and Tot2 = 75, giving 4 hours
	''' and 15 minutes, shown as " 4+15" because Str keeps a leading space. L and A1 here are the
	''' class-level fields, shared with the great-circle parsers and A1Ssub.
	''' </summary>
	Private Sub DistTimCalc()
		Dim F, G, Hrs As Object
		Dim Tot1, Tot2 As Object
		TotQPTime = 0
		TotQPDist = 0
		Tot1 = 0
		Tot2 = 0
		For F = 1 To NumLegs
			L = Len(ETE(F))
			G = Val(VB.Right(ETE(F), 2)) 'Gets min. from ete
			If L = 5 Then
				Hrs = Val(VB.Left(ETE(F), 2))
			Else
				Hrs = Val(VB.Left(ETE(F), 1))
			End If
			Tot1 = Tot1 + Hrs
			Tot2 = Tot2 + G
			TotQPDist = TotQPDist + Val(LegDist(F))
		Next F
		TotQPTime = Tot1 + Int(Tot2 / 60)
		' Leftover minutes come from the fractional hour: 75 / 60 = 1.25, and (1.25 - 1) * 60 +
		' 0.5 truncates to 15.
		A1 = Str(Int((((Tot2 / 60) - Int(Tot2 / 60)) * 60) + 0.5))
		A1Ssub()
		TotQPTime = Str(CDbl(TotQPTime)) & "+" & LTrim(A1)
		lblQPDist.Text = CStr(TotQPDist)
		lblQPTime.Text = TotQPTime
	End Sub
	''' <summary>
	''' Pads the single-digit minute strings from Str, which carry a leading space, to two digits: "
	''' 5" becomes " 05", while two-digit values such as " 15" pass through unchanged.
	''' </summary>
	Private Sub A1Ssub()
		If A1 = " 0" Then
			A1 = " 00"
		ElseIf A1 = " 1" Then 
			A1 = " 01"
		End If
		If A1 = " 2" Then
			A1 = " 02"
		ElseIf A1 = " 3" Then 
			A1 = " 03"
		End If
		If A1 = " 4" Then
			A1 = " 04"
		ElseIf A1 = " 5" Then 
			A1 = " 05"
		End If
		If A1 = " 6" Then
			A1 = " 06"
		ElseIf A1 = " 7" Then 
			A1 = " 07"
		End If
		If A1 = " 8" Then
			A1 = " 08"
		ElseIf A1 = " 9" Then 
			A1 = " 09"
		End If
	End Sub
	''' <summary>
	''' Chooses the departure's zone offset for Leg by comparing LegDt numerically against the
	''' boundaries DepB11 and DepB22. A date on either boundary, or strictly between them when
	''' DepB11 &lt; DepB22, takes DepDayZ. When DepB11 &gt; DepB22 the range wraps, and only dates
	''' strictly between DepB22 and DepB11 take DepStdZ. With boundaries 310 and 1103, a date of 704
	''' gets the day zone and 1215 gets the standard one. Equal boundaries always give the day zone.
	''' </summary>
	Public Sub DepTZ()
		If Val(LegDt(Leg)) = Val(DepB11(Leg)) Or Val(LegDt(Leg)) = Val(DepB22(Leg)) Then
			GoTo DeviateLoc
		ElseIf (Val(DepB11(Leg)) < Val(DepB22(Leg))) Then 
			If Val(LegDt(Leg)) > Val(DepB11(Leg)) And Val(LegDt(Leg)) < Val(DepB22(Leg)) Then
				GoTo DeviateLoc
			Else
				GoTo Standard
			End If
		ElseIf Val(LegDt(Leg)) > Val(DepB22(Leg)) And Val(LegDt(Leg)) < Val(DepB11(Leg)) Then 
			GoTo Standard
		Else
			GoTo DeviateLoc
		End If
Standard: 
		ZZ1 = Val(DepStdZ(Leg))
		GoTo TZChecked
DeviateLoc: 
		ZZ1 = Val(DepDayZ(Leg))
TZChecked: 
		DepZone(Leg) = ZZ1
	End Sub
	''' <summary>
	''' Applies the same rule as DepTZ to the destination's boundaries and zones, writing
	''' DestZone(Leg); both methods also leave the result in the shared ZZ1.
	''' </summary>
	Public Sub DestTZ()
		If Val(LegDt(Leg)) = Val(DestB11(Leg)) Or Val(LegDt(Leg)) = Val(DestB22(Leg)) Then
			GoTo DeviateLoc
		ElseIf (Val(DestB11(Leg)) < Val(DestB22(Leg))) Then 
			If Val(LegDt(Leg)) > Val(DestB11(Leg)) And Val(LegDt(Leg)) < Val(DestB22(Leg)) Then
				GoTo DeviateLoc
			Else
				GoTo Standard
			End If
		ElseIf Val(LegDt(Leg)) > Val(DestB22(Leg)) And Val(LegDt(Leg)) < Val(DestB11(Leg)) Then 
			GoTo Standard
		Else
			GoTo DeviateLoc
		End If
Standard: 
		ZZ1 = Val(DestStdZ(Leg))
		GoTo TZChecked
DeviateLoc: 
		ZZ1 = Val(DestDayZ(Leg))
TZChecked: 
		DestZone(Leg) = ZZ1
	End Sub
	''' <summary>
	''' Parses a latitude string in L: the first character is the hemisphere, the next two are
	''' degrees and the last four are minutes. "N4030.0" gives 40 + 30/60 = 40.5 degrees, which is
	''' divided by Z into radians in L4. S and E give a negative sign, so north latitudes and west
	''' longitudes are positive. Z must already be set by GCDep.
	''' </summary>
	Public Sub GCComp1()
		Dim J, Sign As Object
		Dim N1, D1, NLen
		Dim K1, K2
		NLen = Len(L) - 1
		N1 = VB.Right(L, NLen) 
		D1 = VB.Left(L, 1)
		If D1 = "S" Or D1 = "E" Then
			Sign = -1
		Else
			Sign = 1
		End If
		J = VB.Left(N1, 2)
		K1 = Val(J)
		J = VB.Right(N1, 4)
		K2 = Val(J)
		K2 = K2 / 60
		L4 = ((K1 + K2) * Sign) / Z
	End Sub
	''' <summary>
	''' Turns a four-digit 24-hour XQ into civil text in place: "0930" becomes "9:30am", "1200"
	''' "12:00 noon", "1215" "12:15pm", "1430" "2:30pm" and "2400" "12:00 mid". Hours below 1 are
	''' not shifted, so "0015" becomes "0:15am".
	''' </summary>
	Public Sub CivTime()
		Dim Ampm, J, K1, K9
		Ampm = "am"
		K9 = VB.Left(XQ, 2)
		J = VB.Right(XQ, 2)
		K1 = Val(K9)
		If K1 >= 13 Then GoTo NextTwo
		If XQ = "1200" Then GoTo NoonMid
		If K1 = 12 Then GoTo NextThree
		GoTo NextFour
NoonMid: 
		Ampm = " noon"
		GoTo NextFour
NextThree: 
		Ampm = "pm"
		GoTo NextFour
NextTwo: 
		K1 = K1 - 12
		If XQ = "2400" Then
			Ampm = " mid"
		Else
			Ampm = "pm"
		End If
NextFour: 
		XQ = LTrim(Str(K1)) & ":" & J & Ampm
	End Sub
	''' <summary>
	''' Longitude version of GCComp1, reading three degree digits, so "W07330.0" gives 73.5 degrees.
	''' </summary>
	Public Sub GCComp2()
		Dim J, Sign
		Dim N1, D1, NLen
		Dim K1, K2
		NLen = Len(L) - 1
		N1 = VB.Right(L, NLen) 
		D1 = VB.Left(L, 1)
		If D1 = "S" Or D1 = "E" Then
			Sign = -1
		Else
			Sign = 1
		End If
		J = VB.Left(N1, 3)
		K1 = Val(J)
		J = VB.Right(N1, 4)
		K2 = Val(J)
		K2 = K2 / 60
		L4 = ((K1 + K2) * Sign) / Z
	End Sub
	Public Sub GCComps()
		Dim J, Q1, A1
		' Spherical law of cosines: J is the cosine of the central angle, and PP - Atan(J / Sqrt(1
		' - J ^ 2)) is its arccosine, so A1 is that angle in radians times 60; A1 * Z is then
		' minutes of arc, which equals nautical miles.
		J = Sin(R1) * Sin(R3) + Cos(R1) * Cos(R3) * Cos(R4 - R2)
		A1 = 60 * (PP - Atan(J / Sqrt(1 - J ^ 2)))
		' J is now the cosine of the initial course; clamping it just inside plus or minus 1 keeps
		' Sqrt(1 - J ^ 2) positive before the same arccosine step.
		J = (Sin(R3) - Sin(R1) * Cos(A1 / 60)) / (Sin(A1 / 60) * Cos(R1))
		If J >= 1 Then
			J = 0.9998475
		End If
		If J <= -1 Then
			J = -0.9998475
		End If
		Q1 = PP - Atan(J / Sqrt(1 - J ^ 2))
		' Arccosine only spans 0 to pi, so the sign of the longitude difference picks the other
		' half of the circle.
		If Sin(R2 - R4) < 0 Then
			Q1 = 2 * 3.1415926 - Q1
		End If
		WA = Int(((Q1 * Z) / 10) + 0.5) 'Waypoint polar coord. angle.
		DI = Int(((A1 * Z) / 100) + 0.5) 'Waypoint polar coord. radius.
		D1 = Int((A1 * Z) + 0.5)
		' LegDist is the rounded distance right-aligned in seven characters; DistTimCalc later
		' sums these values with Val.
		LegDist(Leg) = VB.Right("      " & Str(D1), 7)
	End Sub
	''' <summary>
	''' Sets the shared constants Z (degrees per radian) and PP (pi / 2) that every parser and
	''' GCComps use, so it must run before GCDest; it loads the departure latitude into R1 and
	''' longitude into R2 from Latt and Lonn.
	''' </summary>
	Public Sub GCDep()
		Z = 180 / 3.1415926
		PP = 1.5707963 '90 degrees
		L = Latt
		LatDep = Latt
		GCComp1()
		R1 = L4
		L = Lonn
		GCComp2()
		R2 = L4
	End Sub
	''' <summary>
	''' Loads the destination into R3 and R4 the same way, relying on the Z set by GCDep.
	''' </summary>
	Public Sub GCDest()
		L = Latt
		LatDest = Latt
		GCComp1()
		R3 = L4
		L = Lonn
		GCComp2()
		R4 = L4
	End Sub
End Class
