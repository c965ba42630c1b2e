' Deletes the selected leg from the trip plan held in the form's parallel per-leg arrays, all
' indexed by leg number from 1 to NumLegs. Every array is shifted down one slot over the deleted
' leg, the freed top slot is blanked, and NumLegs drops by one. The display text is then rebuilt
' only for the legs that were renumbered, the list box is reloaded, and the edit controls are
' reset. The order matters: shift, clear, decrement, rebuild, recalculate, because each step reads
' the state the step before it left. EditLeg, NumLegs, Leg and MapLeg are form state shared with
' the rest of the class.
Option Strict Off
Option Explicit On
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Expects EditLeg to be a valid leg between 1 and NumLegs. The handler turns itself off at the
	''' end, so a further delete needs a new leg to be selected first.
	''' </summary>
	Public Sub mnuEdiDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEdiDel.Click
		
		' X is declared Object, so with Option Strict Off the loop bounds and the X + 1 indexing
		' are resolved late, at run time.
		Dim X As Object
		Dim Entry As String
		Dim Dist As String
		Dim City0 As String
		Dim Entry1 As String
		Dim City1 As String
		Dim Entry2 As String
		Dim LegEntry As String
		
		' Each slot takes the value of the slot above it, which overwrites the deleted leg. For
		' example, with NumLegs = 4 and EditLeg = 2, slot 2 gets 3 and slot 3 gets 4. When EditLeg
		' = NumLegs the loop does not run at all, and only the clearing below removes the leg. The
		' highest index read is NumLegs, so no array needs space past the current leg count.
		For X = EditLeg To NumLegs - 1 Step 1
			T_L(X) = T_L(X + 1)
			LegDt(X) = LegDt(X + 1)
			QPDate(X) = QPDate(X + 1)
			LegDate(X) = LegDate(X + 1)
			DepId(X) = DepId(X + 1)
			DepZone(X) = DepZone(X + 1)
			DepStdZ(X) = DepStdZ(X + 1)
			DepDayZ(X) = DepDayZ(X + 1)
			DepZC(X) = DepZC(X + 1)
			
        DepB11(X) = DepB11(X + 1)
        DepB22(X) = DepB22(X + 1)
        DestStdZ(X) = DestStdZ(X + 1)
        DestDayZ(X) = DestDayZ(X + 1)
        DestZC(X) = DestZC(X + 1)
        DestB11(X) = DestB11(X + 1)
        DestB22(X) = DestB22(X + 1)
        WComp(X) = WComp(X + 1)
			
        DestId(X) = DestId(X + 1)
        DestZone(X) = DestZone(X + 1)
        LegBurn(X) = LegBurn(X + 1)
        LegReserve(X) = LegReserve(X + 1)
        DepSRise(X) = DepSRise(X + 1)
        DepSSet(X) = DepSSet(X + 1)
			
			LegDist(X) = LegDist(X + 1)
			ETDZ(X) = ETDZ(X + 1)
			ETDL(X) = ETDL(X + 1)
			
        PilotDepCh(X) = PilotDepCh(X + 1)
			DepTm(X) = DepTm(X + 1)
			LndTm(X) = LndTm(X + 1)
			ETE(X) = ETE(X + 1)
			ETAZ(X) = ETAZ(X + 1)
			ETAL(X) = ETAL(X + 1)
			
        PilotDestCh(X) = PilotDestCh(X + 1)
        LegTot(X) = LegTot(X + 1)
        DestSRise(X) = DestSRise(X + 1)
        DestSSet(X) = DestSSet(X + 1)
			
        DepCtSt(X) = DepCtSt(X + 1)
        DepCity(X) = DepCity(X + 1)
        DepState(X) = DepState(X + 1)
        DestCtSt(X) = DestCtSt(X + 1)
        DestCity(X) = DestCity(X + 1)
        DestState(X) = DestState(X + 1)
			
        DepFBO(X) = DepFBO(X + 1)
        DestFBO(X) = DestFBO(X + 1)
        SelFBO(X) = SelFBO(X + 1)
        SelCrew(X) = SelCrew(X + 1)
        SelPax(X) = SelPax(X + 1)
        SelLim(X) = SelLim(X + 1)
        SelCat(X) = SelCat(X + 1)
			
			'  UPGRADE_WARNING: Couldn't resolve default property of object PDefFBO(X + 1). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			PDefFBO(X) = PDefFBO(X + 1)
			'  UPGRADE_WARNING: Couldn't resolve default property of object PDefCrew(X + 1). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			PDefCrew(X) = PDefCrew(X + 1)
			'  UPGRADE_WARNING: Couldn't resolve default property of object PDefPax(X + 1). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			PDefPax(X) = PDefPax(X + 1)
			'  UPGRADE_WARNING: Couldn't resolve default property of object PDefLimo(X + 1). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			PDefLimo(X) = PDefLimo(X + 1)
			'  UPGRADE_WARNING: Couldn't resolve default property of object PDefCat(X + 1). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			PDefCat(X) = PDefCat(X + 1)
			
			QPLeg(X) = QPLeg(X + 1)
			Pilot1(X) = Pilot1(X + 1)
			Pilot2(X) = Pilot2(X + 1)
			
        SumDepCh(X) = SumDepCh(X + 1)
        SumDestCh(X) = SumDestCh(X + 1)
        Summary1(X) = Summary1(X + 1)
        Summary2(X) = Summary2(X + 1)
        Summary3(X) = Summary3(X + 1)
        Summary4(X) = Summary4(X + 1)
        Summary5(X) = Summary5(X + 1)
        Summary6(X) = Summary6(X + 1)
        Summary7(X) = Summary7(X + 1)
			
			LegComments(X) = LegComments(X + 1)
			DepCS(X) = DepCS(X + 1)
			DestCS(X) = DestCS(X + 1)
			
		Next X
		
		'UPGRADE_WARNING: Couldn't resolve default property of object NumLegs. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		X = NumLegs
		' Slot NumLegs now holds a duplicate of the former last leg, so it is reset to empty
		' values before the count shrinks.
		T_L(X) = vbNullString
		LegDt(X) = vbNullString
		QPDate(X) = vbNullString
		LegDate(X) = vbNullString
		
		DepId(X) = vbNullString
		' Zone arrays are numeric, so they are reset to 0 rather than to an empty string.
		DepZone(X) = 0
		WComp(X) = vbNullString
		DestId(X) = vbNullString
		DestZone(X) = 0
		
		LegBurn(X) = vbNullString
		LegReserve(X) = vbNullString
		DepSRise(X) = vbNullString
		DepSSet(X) = vbNullString
		
		LegDist(X) = vbNullString
		ETDZ(X) = vbNullString
		ETDL(X) = vbNullString
		
		PilotDepCh(X) = vbNullString
		DepTm(X) = vbNullString
		LndTm(X) = vbNullString
		ETE(X) = vbNullString
		ETAZ(X) = vbNullString
		ETAL(X) = vbNullString
		
		PilotDestCh(X) = vbNullString
		LegTot(X) = vbNullString
		DestSRise(X) = vbNullString
		DestSSet(X) = vbNullString
		
        DepCtSt(X) = vbNullString
        DepCity(X) = vbNullString
        DepState(X) = vbNullString
        DestCtSt(X) = vbNullString
        DestCity(X) = vbNullString
        DestState(X) = vbNullString
		
        SelFBO(X) = vbNullString
        SelCrew(X) = vbNullString
        SelPax(X) = vbNullString
        SelLim(X) = vbNullString
        SelCat(X) = vbNullString
		
		'  UPGRADE_WARNING: Couldn't resolve default property of object PDefFBO(X). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		PDefFBO(X) = 1
		'  UPGRADE_WARNING: Couldn't resolve default property of object PDefCrew(X). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		PDefCrew(X) = 0
		'  UPGRADE_WARNING: Couldn't resolve default property of object PDefPax(X). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		PDefPax(X) = 0
		'  UPGRADE_WARNING: Couldn't resolve default property of object PDefLimo(X). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		PDefLimo(X) = 0
		'  UPGRADE_WARNING: Couldn't resolve default property of object PDefCat(X). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		PDefCat(X) = 0
		
		QPLeg(X) = vbNullString
		Pilot1(X) = vbNullString
		Pilot2(X) = vbNullString
		
        SumDepCh(X) = vbNullString
        SumDestCh(X) = vbNullString
        Summary1(X) = vbNullString
        Summary2(X) = vbNullString
        Summary3(X) = vbNullString
        Summary4(X) = vbNullString
        Summary5(X) = vbNullString
        Summary6(X) = vbNullString
        Summary7(X) = vbNullString
		
		LegComments(X) = vbNullString
		DepCS(X) = vbNullString
		DestCS(X) = vbNullString
		
		' The count drops only after the shift and the clear, because both of those steps use the
		' old NumLegs as their bound.
		NumLegs = NumLegs - 1
		
        ' Legs below EditLeg keep their numbers, so only slots from EditLeg up are rebuilt. If the
        ' last leg was deleted, EditLeg is now greater than NumLegs and nothing is rebuilt.
        For X = EditLeg To NumLegs
            ' Str puts a leading space before positive numbers, and Right keeps two characters, so
            ' leg 3 becomes " 3" and leg 12 becomes "12". Dist holds this number plus the date,
            ' not a distance.
            Dist = Microsoft.VisualBasic.Right(("  " & Str(X)), 2) & "  " & QPDate(X) & " "
            ' Padding with 20 spaces and then taking Left 20 makes a fixed-width city column, so
            ' longer names are cut off.
            Entry1 = Microsoft.VisualBasic.Left(DepCity(X) & "(" & DepId(X) & ")" & Space(20), 20) & " "
            Entry2 = Entry1 & ETDL(X) & PilotDepCh(X) & " "
            City1 = Microsoft.VisualBasic.Left(DestCity(X) & "(" & DestId(X) & ")" & Space(20), 20) & " "
            Entry = City1 & ETAL(X) & PilotDestCh(X) & " "
            LegEntry = ETE(X) & " " & LegDist(X) & " " & LegBurn(X)
            QPLeg(X) = Dist & Entry2 & Entry & LegEntry
            ' Because of Str's leading space, this text reads "Leg  3" with two spaces.
            Summary1(X) = Space(25) & "Leg " & Str(X)

            ' The departure ID is padded or cut to 4 characters and the zone is right-aligned in 5
            ' characters. WComp on the next line is right-aligned in 3. This keeps the Pilot1
            ' columns lined up.
            City0 = Microsoft.VisualBasic.Right("  " & Str(X), 2) & "    " & QPDate(X) & "   " & Microsoft.VisualBasic.Left(DepId(X) & "  ", 4) & Microsoft.VisualBasic.Right("     " & Str(DepZone(X)), 5) & "     "
            City1 = Microsoft.VisualBasic.Right("   " & WComp(X), 3) & "    " & Microsoft.VisualBasic.Left(DestId(X) & "  ", 4) & Microsoft.VisualBasic.Right("     " & Str(DestZone(X)), 5) & "   "
            Entry1 = LegBurn(X) & "   " & LegReserve(X) & "     " & DepSRise(X) & "/" & DepSSet(X)
            Pilot1(X) = City0 & City1 & Entry1
        Next X
		
		' The whole list is reloaded so that row i matches leg i again.
		lboQP.Items.Clear()
		For X = 1 To NumLegs
			lboQP.Items.Add(QPLeg(X))
		Next X
		
		' No leg is selected after a delete, so the leg-specific edit actions are turned off until
		' one is chosen again.
		mnuEdit.Enabled = False
		mnuEdiEdit.Enabled = False
		mnuEdiInsert.Enabled = False
		mnuEdiDel.Enabled = False
		cmdEnterComments.Visible = False
		' Leg is set one past the last leg, so the next entry is added at the end of the trip.
		Leg = NumLegs + 1
		txtLeg.Text = CStr(Leg)
		' A map left on a leg past the new last leg opens on the new last leg.
		If Val(MapLeg) > NumLegs Then MapLeg = NumLegs
		' DistTimCalc runs only after the arrays and NumLegs agree with each other.
		DistTimCalc()
		' With no legs left there is no route to view.
		If NumLegs = 0 Then
			mnuViewRoute.Enabled = False
		End If
		
	End Sub
End Class
