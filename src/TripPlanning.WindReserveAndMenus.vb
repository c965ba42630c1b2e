' Handles the end of entering one leg on the trip-planning form. Enter in the destination box
' looks the airport up, copies its data into this leg's slots in the shared per-leg arrays, works
' out sun times and proposes a wind component from the two latitudes. Enter in the wind box moves
' on to fuel reserve, and Enter there totals the fuel, rebuilds the leg list, advances Leg past
' the last leg and offers leg comments. Airport and FBOFound, set by SearchID, decide which
' control gets focus next. Small helpers enable or hide groups of menus and fields, and choosing
' an FBO in the combo loads its row and moves the airport's Default flag onto it.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Only Enter (13) does anything; it sets KeyAscii to 0, and the closing lines turn that into a
	''' handled keystroke so the Enter is not typed into the box.
	''' </summary>
	Private Sub txtDestID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDestID.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim D1, D2 As String
        Dim X, Q, ALat, BLat As Object
        If KeyAscii = 13 Then
            KeyAscii = 0
            IDD = "Destination"
            txtDestID.Enabled = False
            txtDestCity.Enabled = False
            EnableCBOs()
            txtDestID.Text = UCase(txtDestID.Text)
            DepDestID = txtDestID.Text
            ' These per-destination selections are reset to a single space before SearchID runs,
            ' so whatever the lookup and FBO choice leave in them is what gets copied into the Sel
            ' arrays.
            DFBO = " "
            DCrew = " "
            DPax = " "
            DLim = " "
            DCat = " "
            txtFBOName = ""
            txtFBOPhone = ""
            SearchID()
            If Airport = "Found" Then
                cmdDestPrev.Visible = False
                cmdDestNext.Visible = False
                DestId(Leg) = txtIdentifier
                SelFBO(Leg) = DFBO
                SelCrew(Leg) = DCrew
                SelPax(Leg) = DPax
                SelLim(Leg) = DLim
                SelCat(Leg) = DCat
                ' A city of 15 or more characters is cut to its first 15, so a 20-character name
                ' keeps characters 1 to 15; shorter names are stored unchanged.
                Q = Len(txtCity)
                If Q > 14 Then
                    DestCity(Leg) = Strings.Left(txtCity + Space(25), 15)
                Else
                    DestCity(Leg) = txtCity
                End If

                DestState(Leg) = txtState

                DestFBO(Leg) = txtFBOName + "  " + txtFBOPhone
                Latt = txtLatitude
                Lonn = txtLongitude
                DestStdZ(Leg) = txtStandard
                DestDayZ(Leg) = txtDay
                DestZC(Leg) = txtZoneCode
                GCDest()
                QPDest()
                DestTZ()
                GCComps()
                ' Sunleg is set to this leg just before QPSunn, and Sunrise and Sunset are read
                ' right after it into this leg's slots.
                Sunleg = Leg
                QPSunn()
                DestSRise(Leg) = Sunrise
                DestSSet(Leg) = Sunset
                ' Each latitude is read as a hemisphere letter followed by whole degrees in
                ' characters 2 and 3, for example N40 and N32.
                D1 = Strings.Left(LatDep, 1)
                ALat = Val(Mid(LatDep, 2, 2))
                D2 = Strings.Left(LatDest, 1)
                BLat = Val(Mid(LatDest, 2, 2))
                ' Both in the same hemisphere gives the mean, so N40 and N32 give 36. Otherwise
                ' ((A-B)^2)^(1/2) is the absolute difference, so N05 and S03 give 2.
                If D1 = "N" And D2 = "N" Or D1 = "S" And D2 = "S" Then
                    X = (ALat + BLat) / 2
                Else
                    X = ((ALat - BLat) ^ 2) ^ (1 / 2)
                End If
                ' The value picks a wind table: above 25 uses NoAmWinds, above 10 up to 25 uses
                ' MidWinds, and 0 to 10 uses EqWinds.
                If X > 25 Then
                    NoAmWinds()
                ElseIf X > 10 Then
                    MidWinds()
                ElseIf X >= 0 Then
                    EqWinds()
                End If
                ' DI scales the table value W(WA): 0 gives 10%, 1 gives 30%, 2 gives 50%, 3 gives
                ' 80% and above 3 the full value. Int rounds down, so 45 at DI 1 gives 13 and -45
                ' gives -14. A negative DI leaves the box as it was.
                If DI = 0 Then
                    txtWind.Text = Int(W(WA) * 0.1)
                End If
                If DI = 1 Then
                    txtWind.Text = Int(W(WA) * 0.3)
                End If
                If DI = 2 Then
                    txtWind.Text = Int(W(WA) * 0.5)
                End If
                If DI = 3 Then
                    txtWind.Text = Int(W(WA) * 0.8)
                End If
                If DI > 3 Then
                    txtWind.Text = Int(CDbl(W(WA)))
                End If
            Else
                ' A failed lookup clears both destination boxes. When Airport is "Not Found", the
                ' branch below then also opens the search box.
                txtDestID.Text = ""
                txtDestCity.Text = ""
            End If

            If Airport = "Not Found" Then
                txtDestSearch.Text = ""
                txtDestSearch.Visible = True
                txtDestCity.Visible = False
                lblNotes.Text = "  Enter Search data, then press <ENTER>  "
                txtDestSearch.Focus()
            Else
                IIDD = "Destination"
                DisablePln()
                ' With FBOs to pick from, the menus and leg list are locked and the FBO frame
                ' waits for confirmation. With none, input goes straight to the wind box.
                If FBOFound = "True" Then
                    ' THERE IS A FBO CHOICE
                    mnufil.Enabled = False
                    mnuEdit.Enabled = False
                    mnuView.Enabled = False
                    mnuSettings.Enabled = False
                    lboQP.Enabled = False
                    frameFBOs.Visible = True
                    ' The FBO box for this leg is always ticked here, while the crew, passenger,
                    ' limo and catering boxes show their stored per-leg defaults.
                    PDefFBO(Leg) = 1
                    chkPlanFBO.CheckState = PDefFBO(Leg)
                    chkPlanCr.CheckState = PDefCrew(Leg)
                    chkPlanPax.CheckState = PDefPax(Leg)
                    chkPlanLimo.CheckState = PDefLimo(Leg)
                    chkPlanCat.CheckState = PDefCat(Leg)
                    lblDepDestCity.Text = txtDestCity.Text & " - (" & txtDestID.Text & ")"
                    cmdSelFBOok.Enabled = True
                    cmdSelFBOok.Focus()
                Else
                    ' THERE ARE NO FBOS
                    lblNotes.Text = ""
                    txtDestSearch.Text = ""
                    txtWind.Enabled = True
                    txtWind.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
	
	Private Sub txtWind_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWind.Enter
		PlanLine = "7"
		lblNotes.Text = "  Enter average wind (+ tail, - head), or Press <Return> to accept."
		SelectAllText(txtWind)
	End Sub
	
	''' <summary>
	''' On Enter the Leave handler is called directly, so WComp(Leg) is stored from the box before
	''' the box is disabled and focus moves to fuel reserve.
	''' </summary>
	Private Sub txtWind_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtWind.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			txtFuelReserve.Enabled = True
			txtWind.Enabled = False
			txtWind_Leave(txtWind, New System.EventArgs())
			txtFuelReserve.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub txtWind_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWind.Leave
		lblNotes.Text = ""
		' The wind is kept as the text typed, not parsed.
		WComp(Leg) = txtWind.Text
	End Sub
	
	Private Sub txtFuelReserve_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFuelReserve.Enter
		PlanLine = "8"
		lblNotes.Text = "  Enter new Fuel Reserve, or Press <Return> to accept."
		SelectAllText(txtFuelReserve)
	End Sub
	
	Private Sub txtFuelReserve_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFuelReserve.KeyPress
        Dim I, A As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Msg, OZos As String
        Dim TOS As Object
        Try
            ' The ping runs on every keystroke in this box, not only Enter. Success sets
            ' NetConnection to yes, an exception sets it to no, and a plain False result leaves it
            ' as it was.
            If My.Computer.Network.Ping("www.flightroutes.example") Then
                NetConnection = "yes"
                mnuViewRoute.Enabled = True
            End If
        Catch ex As Exception
            NetConnection = "no"
            mnuViewRoute.Enabled = False
        End Try
        A = ""
        OZos = ""
        If KeyAscii = 13 Then
            KeyAscii = 0
            txtFuelReserve.Enabled = False
            TOS = ""
            ' The reserve is right-aligned in 7 characters. Val reads an empty or non-numeric box as
            ' 0, as the total below does.
            LegReserve(Leg) = Strings.Right("       " & Str(Val(txtFuelReserve.Text)), 7)

            QPComps()

            ' The total is the whole part of FB plus the reserve: FB 1234.7 with reserve 500 gives
            ' 1734. Str puts a leading space on positive numbers, and Right pads the result to 7
            ' characters.
            TOS = Int(CDbl(FB)) + Val(txtFuelReserve.Text)
            LegTot(Leg) = Strings.Right("       " & Str(TOS), 7)
            ' A total above the value of TF is stored as the marker StopReq instead of a number.
            If TOS > Val(TF) Then LegTot(Leg) = "StopReq"

            QPComps2()

            QPLegg()
            ' Update Pilot Info for changes between the two legs
            Pilot()
            ' Update Summary Info for changes between the two legs
            Summary()
            ' NumLegs grows only when the leg entered lies past the last one; editing an earlier
            ' leg keeps the count.
            If Leg > Val(CStr(NumLegs)) Then NumLegs = Leg
            ' Update Listbox with new leg data
            P_Leg = CShort(Leg)
            ' DefaultLeg keeps the leg number when an earlier leg was edited, and is 0 when the
            ' last leg was just entered.
            If P_Leg < Val(CStr(NumLegs)) Then
                DefaultLeg = P_Leg
            Else
                DefaultLeg = 0
            End If
            lboQP.Enabled = True
            lboQP.Items.Clear()
            ' The list is rebuilt from QPLeg 1 to NumLegs. SelectedIndex is zero-based, so Leg - 1
            ' selects the leg just entered.
            For I = 1 To NumLegs
                lboQP.Items.Add(QPLeg(I))
            Next I
            lboQP.SelectedIndex = Leg - 1
            Call DistTimCalc()
            ' Leg always moves to one past the last leg, whichever leg was edited, so with 3 legs
            ' after editing leg 2 the form is set up for leg 4 departing from DestId(3).
            Leg = NumLegs + 1
            MapLeg = Leg - 1
            txtLeg.Text = CStr(Leg)
            If T_L(Leg) = "" Then txtTorL.Text = "T"
            ' The time box shows the stored departure time if there is one, otherwise the landing
            ' time, otherwise nothing.
            If DepTm(Leg) = "" And LndTm(Leg) = "" Then
                txtTime.Text = ""
            ElseIf DepTm(Leg) > "" Then
                txtTime.Text = DepTm(Leg)
            Else
                txtTime.Text = LndTm(Leg)
            End If
            If A > "" Then txtDate.Text = A
            txtDepID.Text = DestId(Leg - 1)
            txtDepCity.Text = DestCS(Leg - 1)
            txtDestID.Text = DestId(Leg)
            txtDestCity.Text = DestCS(Leg)
            ' The FBO default for the leg just entered is kept at 1 or higher.
            If PDefFBO(P_Leg) <= 0 Then PDefFBO(P_Leg) = 1
            If PDefCrew(P_Leg) = 0 Then PDefCrew(P_Leg) = 0
            If PDefPax(P_Leg) = 0 Then PDefPax(P_Leg) = 0
            If PDefLimo(P_Leg) = 0 Then PDefLimo(P_Leg) = 0
            If PDefCat(P_Leg) = 0 Then PDefCat(P_Leg) = 0
            txtWind.Text = ""
            Call Clearcbos()
            Call MenuLeg1()
            mnufil.Enabled = False
            txtLeg.Enabled = True
            cmdContinuePlanning.Text = "&Continue Planning"
            cmdContinuePlanning.Visible = True
            cmdEnterComments.Visible = True
            cmdExitQP.Visible = True
            cmdEnterComments.Enabled = False
            cmdContinuePlanning.Enabled = True
            cmdContinuePlanning.Focus()
            framePlanning.Visible = False
            Msg = "   Do you wish to add Comments to this Leg ?   "
            ' No is the default button, so pressing Enter on the dialog skips comments.
            OZos = MsgBox(Msg, MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Leg Comments")
            If OZos = vbYes Then
                GoTo cmt
            Else
                GoTo skp
            End If

skp:        ' START SKP
            ' DefaultPage chooses what follows: "QP" keeps focus on Continue Planning, "Pilot"
            ' opens the pilot view, and any other value opens the summary.
            Call MenuEnable()
            If DefaultPage = "QP" Then
                cmdContinuePlanning.Enabled = True
                cmdContinuePlanning.Focus()
            Else
                If DefaultPage = "Pilot" Then
                    mnuViePilot_Click(mnuViePilot, New System.EventArgs())
                Else
                    mnuVieSummary_Click(mnuVieSummary, New System.EventArgs())
                End If
            End If
            GoTo END_SUB
            ' END SKP

cmt:        ' START CMT
            ' Leg has already advanced; the leg just entered (an edited earlier leg too) is the one
            ' the leg list selected, EditLeg.
            lboQP.Enabled = False
            ' While the comment frame is open, the leg list and the planning buttons are locked.
            ' The text box loads the comments stored for EditLeg.
            cmdContinuePlanning.Enabled = False
            cmdExitQP.Enabled = False
            frameLegComments.Visible = True
            txtLegComments.Text = LegComments(EditLeg)
            txtLegComments.Focus()
            GoTo END_SUB
            ' END CMT

        Else
            ' Any other key skips all planning work, but it still reaches the network check below.
            GoTo END_SUB

        End If
END_SUB:
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
        ' This runs after MenuEnable, which always turns Route on, so the Route item ends up
        ' matching NetConnection.
        If NetConnection = "yes" Then
            mnuViewRoute.Enabled = True
        Else
            mnuViewRoute.Enabled = False
        End If
    End Sub
	
	Private Sub txtFuelReserve_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFuelReserve.Leave
		lblNotes.Text = ""
	End Sub
	
	''' <summary>
	''' Locks the Exit item but not the File menu itself, along with the other menus, the leg list
	''' and every entry box.
	''' </summary>
	Private Sub DisableTop()
		mnuFilExit.Enabled = False
		mnuEdit.Enabled = False
		mnuView.Enabled = False
		mnuSettings.Enabled = False
		mnuHelp.Enabled = False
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
    End Sub
	
	''' <summary>
	''' Locks only the leg entry boxes and leaves the menus as they are.
	''' </summary>
	Private Sub DisablePln()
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
    End Sub
	
	Public Sub mnuVieAirport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVieAirport.Click
        ' The form's position is saved in Loc before FormPosition runs. This form is only hidden,
        ' so it can be shown again in the same state.
        Loc = Me.Location
        Call FormPosition()
        View.Show()
        Me.Hide()
	End Sub

	Public Sub mnuViePilot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViePilot.Click
		' DFile is cleared and the planning buttons are hidden before the pilot layout is shown
		' and DisableTP runs; the summary handler below follows the same order.
		DFile = ""
		cmdContinuePlanning.Visible = False
		cmdExitQP.Visible = False
		Call PilotFormatShow()
		Call DisableTP()
	End Sub
	
	Public Sub mnuVieSummary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVieSummary.Click
		DFile = ""
		cmdContinuePlanning.Visible = False
		cmdExitQP.Visible = False
		Call SumFormatShow()
		Call DisableTP()
	End Sub
	
	''' <summary>
	''' MenuEnable and MenuDisable switch the same six items, the Route item among them.
	''' </summary>
	Private Sub MenuEnable()
		mnufil.Enabled = True
		mnuEdit.Enabled = True
		mnuView.Enabled = True
		mnuSettings.Enabled = True
		mnuHelp.Enabled = True
        mnuViewRoute.Enabled = True
	End Sub
	
	Private Sub MenuDisable()
		mnufil.Enabled = False
		mnuEdit.Enabled = False
		mnuView.Enabled = False
		mnuSettings.Enabled = False
		mnuHelp.Enabled = False
        mnuViewRoute.Enabled = False
    End Sub

    Private Sub MenuNotVis()
        mnufil.Visible = False
        mnuEdit.Visible = False
        mnuView.Visible = False
        mnuSettings.Visible = False
        mnuHelp.Visible = False
        mnuViewRoute.Visible = False
    End Sub

    Private Sub MenuVis()
        mnufil.Visible = True
        mnuEdit.Visible = True
        mnuView.Visible = True
        mnuSettings.Visible = True
        mnuHelp.Visible = True
        mnuViewRoute.Visible = True
    End Sub
	
	Private Sub MenuLeg0()
		' No Legs yet
		If NumLegs = 0 Then
			' Takes effect only when no legs exist yet; with any legs these items keep their
			' current state.
			mnuFilNew.Enabled = False
			mnuFilSave.Enabled = False
			mnuFilPrint.Enabled = False
			mnuEdit.Enabled = False
			mnuEdiEdit.Enabled = False
			mnuEdiInsert.Enabled = False
			mnuEdiDel.Enabled = False
			mnuViePilot.Enabled = False
			mnuVieSummary.Enabled = False
		End If
	End Sub
	
	Private Sub cboFBOs_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFBOs.SelectedIndexChanged
        Dim rs As Recordset
        Dim rs1 As Recordset
        Dim i As Integer
        Dim strSQL As String
        Dim lngFBOID As Integer
        Dim lngRecordCount As Integer

        rs = New Recordset
        rs1 = New Recordset
        ' The combo index is zero-based and alngFBOIDs is read one-based, hence the +1. The ID is
        ' placed in the SQL text as a number.
        strSQL = "SELECT * FROM tblFBOs " & "WHERE ID = " & alngFBOIDs(cboFBOs.SelectedIndex + 1) & ""

        Try
            With rs
                .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                ' If the query fails or returns no row, MoveFirst raises an error and the handler
                ' leaves every FBO field unchanged.
                .MoveFirst()
            End With
        Catch ex As Exception
            ' With no row there is nothing to show.
            Exit Sub
        End Try

        txtFBOName = rs.Fields("Name").Value
        txtFBOPhone = rs.Fields("PhoneNumber").Value
        txtFBOFreq = rs.Fields("Freq").Value
        ' DFBO has a fixed layout: the name padded or cut to 25 characters, a space, the phone
        ' padded or cut to 25, a space, then the frequency. A 10-character name gets 15 trailing
        ' spaces, so the phone always starts at character 27.
        DFBO = Strings.Left(txtFBOName + Space(25), 25) & " " & Strings.Left(txtFBOPhone + Space(25), 25) & " " + txtFBOFreq

        ' THIS PART SETS THE DEFAULT FBO VALUES TO FALSE FOR EACH FBO AT THIS
        ' AIRPORT THEN RESETS THE DEFAULT FBO VALUE TO TRUE FOR THE CHOSEN FBO

        If rs.Fields("Default").Value = False Then

            ' Only an FBO not already marked as default triggers a rewrite of the Default flags
            ' for every FBO at the current airport.
            strSQL = "SELECT * FROM tblFBOs " & "WHERE AirportID = " & lngAirportID & ""

            Try
                With rs1
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    lngFBOID = alngFBOIDs(cboFBOs.SelectedIndex + 1)
                    lngRecordCount = rs1.RecordCount


                    If rs1.RecordCount > 0 Then
                        ' Each row is first saved with Default False, and the row whose ID matches
                        ' the chosen FBO is then saved again with True, so only that row ends up
                        ' as the default. Any error in this block is ignored, and rows already
                        ' saved stay as they are.
                        For i = 1 To lngRecordCount
                            rs1.Fields("Default").Value = False
                            rs1.Update()
                            If rs1.Fields("ID").Value = alngFBOIDs(cboFBOs.SelectedIndex + 1) Then
                                rs1.Fields("Default").Value = True
                                rs1.Update()
                            End If
                            rs1.MoveNext()
                        Next
                    End If
                End With

            Catch ex As Exception

            End Try

        End If

    End Sub
	
End Class
