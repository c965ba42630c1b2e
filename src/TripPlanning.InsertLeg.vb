' Inserts an empty leg at position EditLeg in the form's parallel per-leg arrays, moving that leg
' and every later one up by one slot. It then rebuilds the fixed-width display lines of the moved
' legs so their leg numbers match their new positions, and refills lboQP from QPLeg. Finally it
' turns off the edit menus and primes the entry fields for a leg after the last one. EditLeg and
' NumLegs must be set before this runs.
Option Strict Off
Option Explicit On

Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form

	Public Sub mnuEdiInsert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEdiInsert.Click
		Dim I As Object
		Dim Summary1Temp As String
		Dim Summary2Temp As String
		Dim Summary3Temp As String
		' Copies from the top down so no leg is overwritten before it moves: with NumLegs = 4 and
		' EditLeg = 2 the moves are 4→5, 3→4, 2→3, which leaves slot 2 free. Every array needs
		' room for index NumLegs + 1.
		For I = NumLegs To EditLeg Step -1
			T_L(I + 1) = T_L(I)
			LegDt(I + 1) = LegDt(I)
			LegDate(I + 1) = LegDate(I)
			QPDate(I + 1) = QPDate(I)
			DepId(I + 1) = DepId(I)
			DepZone(I + 1) = DepZone(I)
			DepStdZ(I + 1) = DepStdZ(I)
			DepDayZ(I + 1) = DepDayZ(I)
			DepZC(I + 1) = DepZC(I)
			DepB11(I + 1) = DepB11(I)
			DepB22(I + 1) = DepB22(I)
			DestStdZ(I + 1) = DestStdZ(I)
			DestDayZ(I + 1) = DestDayZ(I)
			DestZC(I + 1) = DestZC(I)
			DestB11(I + 1) = DestB11(I)
			DestB22(I + 1) = DestB22(I)
			WComp(I + 1) = WComp(I)
			DestId(I + 1) = DestId(I)
			DestZone(I + 1) = DestZone(I)
			LegBurn(I + 1) = LegBurn(I)
			LegReserve(I + 1) = LegReserve(I)
			DepSRise(I + 1) = DepSRise(I)
			DepSSet(I + 1) = DepSSet(I)
			LegDist(I + 1) = LegDist(I)
			ETDZ(I + 1) = ETDZ(I)
			ETDL(I + 1) = ETDL(I)
			PilotDepCh(I + 1) = PilotDepCh(I)
			DepTm(I + 1) = DepTm(I)
			LndTm(I + 1) = LndTm(I)
			ETE(I + 1) = ETE(I)
			ETAZ(I + 1) = ETAZ(I)
			ETAL(I + 1) = ETAL(I)
			PilotDestCh(I + 1) = PilotDestCh(I)
			LegTot(I + 1) = LegTot(I)
			DestSRise(I + 1) = DestSRise(I)
			DestSSet(I + 1) = DestSSet(I)
			DepCtSt(I + 1) = DepCtSt(I)
			DepCity(I + 1) = DepCity(I)
			DepState(I + 1) = DepState(I)
			DestCtSt(I + 1) = DestCtSt(I)
			DestCity(I + 1) = DestCity(I)
			DestState(I + 1) = DestState(I)
			DepFBO(I + 1) = DepFBO(I)
			DestFBO(I + 1) = DestFBO(I)
			SelFBO(I + 1) = SelFBO(I)
			SelCrew(I + 1) = SelCrew(I)
			SelPax(I + 1) = SelPax(I)
			SelLim(I + 1) = SelLim(I)
			SelCat(I + 1) = SelCat(I)
			PDefFBO(I + 1) = PDefFBO(I)
			PDefCrew(I + 1) = PDefCrew(I)
			PDefPax(I + 1) = PDefPax(I)
			PDefLimo(I + 1) = PDefLimo(I)
			PDefCat(I + 1) = PDefCat(I)
			QPLeg(I + 1) = QPLeg(I)
			Pilot1(I + 1) = Pilot1(I)
			Pilot2(I + 1) = Pilot2(I)
			SumDepCh(I + 1) = SumDepCh(I)
			SumDestCh(I + 1) = SumDestCh(I)
			Summary1(I + 1) = Summary1(I)
			Summary2(I + 1) = Summary2(I)
			Summary3(I + 1) = Summary3(I)
			Summary4(I + 1) = Summary4(I)
			Summary5(I + 1) = Summary5(I)
			Summary6(I + 1) = Summary6(I)
			Summary7(I + 1) = Summary7(I)
			LegComments(I + 1) = LegComments(I)
			LegComments(I + 1) = LegComments(I)
			DepCS(I + 1) = DepCS(I)
			DestCS(I + 1) = DestCS(I)
		Next I
		' The count is raised only after the shift, because the loop above takes its bounds from
		' the old count.
		NumLegs = NumLegs + 1
		' Slot EditLeg still holds a copy of the leg that moved up, so its fields are reset here;
		' T_L is set to "T" and the PDef fields get their defaults.
		I = EditLeg
		T_L(I) = "T"
		LegDt(I) = Nothing
		QPDate(I) = Nothing
		LegDate(I) = Nothing
		DepId(I) = Nothing
		DepZone(I) = 0
		WComp(I) = Nothing
		DestId(I) = Nothing
		DestZone(I) = 0
		LegBurn(I) = Nothing
		LegReserve(I) = Nothing
		DepSRise(I) = Nothing
		DepSSet(I) = Nothing
		LegDist(I) = Nothing
		ETDZ(I) = Nothing
		ETDL(I) = Nothing
		PilotDepCh(I) = Nothing
		DepTm(I) = Nothing
		LndTm(I) = Nothing
		ETE(I) = Nothing
		ETAZ(I) = Nothing
		ETAL(I) = Nothing
		PilotDestCh(I) = Nothing
		LegTot(I) = Nothing
		DestSRise(I) = Nothing
		DestSSet(I) = Nothing
		DepCtSt(I) = Nothing
		DepCity(I) = Nothing
		DepState(I) = Nothing
		DestCtSt(I) = Nothing
		DestCity(I) = Nothing
		DestState(I) = Nothing
		SelFBO(I) = Nothing
		SelCrew(I) = Nothing
		SelPax(I) = Nothing
		SelLim(I) = Nothing
		SelCat(I) = Nothing
		PDefFBO(I) = 1
		PDefCrew(I) = 0
		PDefPax(I) = 0
		PDefLimo(I) = 0
		PDefCat(I) = 0
		QPLeg(I) = Nothing
		Pilot1(I) = Nothing
		Pilot2(I) = Nothing
		SumDepCh(I) = Nothing
		SumDestCh(I) = Nothing
		Summary1(I) = Nothing
		Summary2(I) = Nothing
		Summary3(I) = Nothing
		Summary4(I) = Nothing
		Summary5(I) = Nothing
		Summary6(I) = Nothing
		Summary7(I) = Nothing
		LegComments(I) = Nothing
		LegComments(I) = Nothing
		DepCS(I) = Nothing
		DestCS(I) = Nothing
		' The leg number is right-aligned in two characters: Str(3) gives " 3", so Right("   3",
		' 2) is " 3", while Str(12) gives " 12" and Right gives "12". The 76 spaces pad the rest
		' of the line.
		QPLeg(EditLeg) = Microsoft.VisualBasic.Right("  " & Str(EditLeg), 2) & Space(76)
		Pilot1(EditLeg) = Microsoft.VisualBasic.Right("  " & Str(EditLeg), 2) & Space(76)
		Summary1(EditLeg) = Space(25) & "Leg " & Str(EditLeg)
		PDefFBO(EditLeg) = 1
		PDefCrew(EditLeg) = 0
		PDefPax(EditLeg) = 0
		PDefLimo(EditLeg) = 0
		PDefCat(EditLeg) = 0
		Dim ETD_Str, TripLeg_Str, ETA_Str As String
		Dim A, B As String
		Dim Z As String
		' Only legs after the insert point are rebuilt, since their numbers went up by one while
		' earlier legs keep theirs.
		For I = (EditLeg + 1) To NumLegs
			TripLeg_Str = Microsoft.VisualBasic.Right("  " & Str(I), 2) & "  " & QPDate(I) & " "
			' The place text is padded with 20 spaces and then cut to exactly 20 characters, so
			' the departure and destination columns line up in the list.
			A = Microsoft.VisualBasic.Left(DepCity(I) & "(" & DepId(I) & ")" & Space(20), 20) & " "
			ETD_Str = A & ETDL(I) & PilotDepCh(I) & " "
			B = Microsoft.VisualBasic.Left(DestCity(I) & "(" & DestId(I) & ")" & Space(20), 20) & " "
			ETA_Str = B & ETAL(I) & PilotDestCh(I) & " "
			Z = ETE(I) & " " & LegDist(I) & " " & LegBurn(I)
			QPLeg(I) = TripLeg_Str & ETD_Str & ETA_Str & Z
			Summary1(I) = Space(25) & "Leg " & Str(I)
			' DepId is padded or cut to 4 characters and the zone is right-aligned in 5, which
			' keeps fixed columns in Pilot1.
			Summary1Temp = Microsoft.VisualBasic.Right("  " & Str(I), 2) & "    " & QPDate(I) & "   " & Microsoft.VisualBasic.Left(DepId(I) & "  ", 4) & Microsoft.VisualBasic.Right("     " & Str(DepZone(I)), 5) & "     "
			Summary2Temp = Microsoft.VisualBasic.Right("   " & WComp(I), 3) & "    " & Microsoft.VisualBasic.Left(DestId(I) & "  ", 4) & Microsoft.VisualBasic.Right("     " & Str(DestZone(I)), 5) & "   "
			Summary3Temp = LegBurn(I) & "   " & LegReserve(I) & "     " & DepSRise(I) & "/" & DepSSet(I)
			Pilot1(I) = Summary1Temp & Summary2Temp & Summary3Temp
		Next I
		' The list is cleared and refilled in leg order, so list position n - 1 shows leg n.
		lboQP.Items.Clear()
		For I = 1 To NumLegs
			lboQP.Items.Add(QPLeg(I))
		Next I
		' This method turns off the editing menus and hides the comments button, and nothing in it
		' turns them back on.
		mnuEdit.Enabled = False
		mnuEdiEdit.Enabled = False
		mnuEdiInsert.Enabled = False
		mnuEdiDel.Enabled = False
		cmdEnterComments.Visible = False
		' Leg points one past the last leg. The departure fields are filled from that last leg's
		' destination, so the new entry starts where the trip ends.
		Leg = NumLegs + 1
		txtLeg.Text = CStr(Leg)
		txtTime.Text = vbNullString
		txtDepID.Text = DestId(Leg - 1)
		txtDepCity.Text = DestCtSt(Leg - 1)
		txtDestID.Text = vbNullString
		txtDestCity.Text = vbNullString
		txtWind.Text = vbNullString
	End Sub
End Class
