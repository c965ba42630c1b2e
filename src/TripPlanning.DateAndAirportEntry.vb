' Handles keyboard entry on the planning form for a trip leg's date and its departure and
' destination airports, writing results into per-leg arrays indexed by Leg. When Enter is pressed
' in the date box, the handler parses a month-and-day code and checks it against month lengths and
' a leap-year table. It then stores the date in LegDt, LegDate and QPDate and moves focus to the
' time box. When Enter is pressed in the departure ID box, the handler looks the airport up
' through SearchID; if the airport is found, it copies the shared result fields into the Dep*
' arrays and calls GCDep, QPDep, DepTZ and QPSunn in a fixed order. Entering a city box swaps it
' for a search box, and the ID and city boxes clear each other when one changes. Each Enter
' handler sets KeyAscii to 0 and marks the key handled.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Only Enter acts here, and other keys pass through unchanged. On Enter, the text is read as
	''' mmdd (e.g. "0315"), turned into the number month.day (3.15) in LegDt(Leg) and checked. Only
	''' if it passes is it stored and focus moved to txtTime; on rejection the box is cleared.
	''' </summary>
	Private Sub txtDate_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDate.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim mon As Object
        Dim day As Object
        Dim curmo As String
        Dim gmo As Object
        Dim gday As Object
        Dim curday As String
        Dim curyr As Object
        Dim Curdate As Object
        Dim gyr As Object
        Dim LstYrDy As Object
        mon = Nothing
        day = Nothing

        If KeyAscii = 13 Then
            KeyAscii = 0
            ' Fewer than four characters cannot hold a two-character month and a two-character
            ' day, so the entry is discarded.
            If Len(txtDate.Text) < 4 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            End If

            mon = Microsoft.VisualBasic.Left(txtDate.Text, 2)
            day = Microsoft.VisualBasic.Right(txtDate.Text, 2)
            ' Str puts a leading space before a positive number, which Val ignores, so "0315"
            ' becomes " 3.15". "3/15" also gives 3.15, because Val("3/") is 3. The day keeps both
            ' characters, so day 05 reads as .05 rather than .5, which keeps the decimal
            ' comparisons below in calendar order.
            LegDt(Leg) = Str(Val(mon)) & "." + day

            ' These bounds reject month 0 and months above 12 (e.g. "0000" gives 0, "1300" gives
            ' 13) before the year is worked out. Unlike the later checks, they do not move focus.
            If Val(LegDt(Leg)) < 1.01 Then
                txtDate.Text = ""
                txtDate.Enabled = True
                GoTo EventExitSub
            End If

            If Val(LegDt(Leg)) > 12.31 Then
                txtDate.Text = ""
                txtDate.Enabled = True
                GoTo EventExitSub
            End If


            gmo = Val(LegDt(Leg))
            gday = Int(((gmo - Int(CDbl(gmo))) + 0.005) * 100)

            ' DateString is the system date as mm-dd-yyyy, so characters 1–2 are the month, 4–5
            ' the day and the last four the year. Curdate is today in the same month.day form.
            curmo = Microsoft.VisualBasic.Left(DateString, 2)
            curday = Mid(DateString, 4, 2)
            curyr = Val(Microsoft.VisualBasic.Right(DateString, 4))
            Curdate = Val(curmo & "." & curday)

            ' A date earlier than today is taken to be next year: on 11.20, an entry of 3.15 gives
            ' curyr + 1, while 12.01 stays in the current year. Today itself counts as this year.
            ' gyr is used only to pick the February limit below.
            If gmo >= Curdate Then
                gyr = curyr
            Else
                gyr = curyr + 1
            End If

            ' February allows 2.29 only when gyr is one of the years listed below with 2.29 (2100 is
            ' no leap year). Every other year, including any after 2104, caps it at 2.28.
            LstYrDy = 2.28
            If gyr = 2000 Then LstYrDy = 2.29
            If gyr = 2004 Then LstYrDy = 2.29
            If gyr = 2008 Then LstYrDy = 2.29
            If gyr = 2012 Then LstYrDy = 2.29
            If gyr = 2016 Then LstYrDy = 2.29
            If gyr = 2020 Then LstYrDy = 2.29
            If gyr = 2024 Then LstYrDy = 2.29
            If gyr = 2028 Then LstYrDy = 2.29
            If gyr = 2032 Then LstYrDy = 2.29
            If gyr = 2036 Then LstYrDy = 2.29
            If gyr = 2040 Then LstYrDy = 2.29
            If gyr = 2044 Then LstYrDy = 2.29
            If gyr = 2048 Then LstYrDy = 2.29
            If gyr = 2052 Then LstYrDy = 2.29
            If gyr = 2056 Then LstYrDy = 2.29
            If gyr = 2060 Then LstYrDy = 2.29
            If gyr = 2064 Then LstYrDy = 2.29
            If gyr = 2068 Then LstYrDy = 2.29
            If gyr = 2072 Then LstYrDy = 2.29
            If gyr = 2076 Then LstYrDy = 2.29
            If gyr = 2080 Then LstYrDy = 2.29
            If gyr = 2084 Then LstYrDy = 2.29
            If gyr = 2088 Then LstYrDy = 2.29
            If gyr = 2092 Then LstYrDy = 2.29
            If gyr = 2096 Then LstYrDy = 2.29
            If gyr = 2100 Then LstYrDy = 2.28
            If gyr = 2104 Then LstYrDy = 2.29

            ' A whole-number value means the day was "00" (e.g. "0400" gives 4), which is rejected
            ' for every month. The later branches use Int to find the month and compare the value
            ' against that month's last day.
            If Val(LegDt(Leg)) = 1 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 2 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 3 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 4 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 5 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 6 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 7 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 8 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 9 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 10 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 11 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Val(LegDt(Leg)) = 12 Then
                txtDate.Text = ""
                txtDate.Focus()
                GoTo EventExitSub
            ElseIf Int(Val(LegDt(Leg))) = 1 Then
                If Val(LegDt(Leg)) > 1.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 2 Then
                ' February's limit is LstYrDy, so 2.29 passes only when gyr is one of the years in
                ' the table above.
                If Val(LegDt(Leg)) > LstYrDy Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 3 Then
                If Val(LegDt(Leg)) > 3.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 4 Then
                ' 4.3 is the same number as 4.30, so April 30 passes and 4.31 fails. The same
                ' holds for 6.3, 9.3 and 11.3.
                If Val(LegDt(Leg)) > 4.3 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 5 Then
                If Val(LegDt(Leg)) > 5.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 6 Then
                If Val(LegDt(Leg)) > 6.3 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 7 Then
                If Val(LegDt(Leg)) > 7.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 8 Then
                If Val(LegDt(Leg)) > 8.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 9 Then
                If Val(LegDt(Leg)) > 9.3 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 10 Then
                If Val(LegDt(Leg)) > 10.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 11 Then
                If Val(LegDt(Leg)) > 11.3 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            ElseIf Int(Val(LegDt(Leg))) = 12 Then
                If Val(LegDt(Leg)) > 12.31 Then
                    txtDate.Text = ""
                    txtDate.Focus()
                    GoTo EventExitSub
                End If
            End If

            ' The date box is locked and the time box unlocked here. If the range checks below
            ' fail, they reverse both settings and return focus to the date.
            txtDate.Enabled = False
            txtTime.Enabled = True

            If Val(LegDt(Leg)) < 1.01 Then
                txtDate.Text = ""
                txtDate.Enabled = True
                txtTime.Enabled = False
                txtDate.Focus()
                GoTo EventExitSub
            End If

            If Val(LegDt(Leg)) > 12.31 Then
                txtDate.Text = ""
                txtDate.Enabled = True
                txtTime.Enabled = False
                txtDate.Focus()
                GoTo EventExitSub
            End If

            ' The text is rebuilt from the month's value as two digits and the last two characters,
            ' so "0315", "03/15" and "3/15" all show as "03/15". Anything typed between is dropped.
            txtDate.Text = Format(Val(mon), "00") + "/" + day
            ' LegDate(Leg) must hold the "mm/dd" text before DateFill runs, because DateFill reads
            ' it for the current Leg.
            LegDate(Leg) = Format(Val(mon), "00") + "/" + day
            DateFill()
            txtTime.Focus()
        End If
EventExitSub:
        ' Writing KeyAscii back turns a handled Enter into Chr(0), and Handled = True keeps the
        ' textbox from acting on it. Any other key is left as typed.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ' Builds the 5-character date column, e.g. "Mar15", from LegDate(Leg) ("mm/dd").
    Sub DateFill()
        ' The first two characters of LegDate(Leg) give the month number used to index Mon. The
        ' last two keep the day with its leading zero.
        QPDate(Leg) = Mon(Val(Microsoft.VisualBasic.Left(LegDate(Leg), 2))) & Microsoft.VisualBasic.Right(LegDate(Leg), 2)
    End Sub

	Private Sub txtDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDate.Enter
		PlanLine = "3"
		lblNotes.Text = "  ( Example:  March 15 = 0315 )"
		' Selecting all the text on entry lets a new code overwrite the old one instead of being
		' appended to it.
		SelectAllText(txtDate)
	End Sub

	Private Sub txtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDate.Leave
		lblNotes.Text = ""
	End Sub

	Private Sub txtDefFRes_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDefFRes.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter only moves focus to cmdChFResOK, and the key itself is swallowed.
        If KeyAscii = 13 Then
            KeyAscii = 0
            cmdChFResOK.Focus()
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    Private Sub txtDepCity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepCity.Click
        ' Clearing txtDepID raises its TextChanged handler, which also clears txtDepCity, so a
        ' click leaves both boxes empty.
        txtDepID.Text = ""
    End Sub

	Private Sub txtDepCity_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepCity.Enter
		' The city box is not edited directly: on entry it is hidden and replaced by txtDepSearch,
		' and IDD records that the search is for the departure end.
		IDD = "Departure"
		txtDepSearch.Visible = True
		txtDepCity.Visible = False
		txtDepSearch.Focus()

	End Sub

	Private Sub txtDepCity_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDepCity.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            KeyAscii = 0
            ' Enter in the city box sends focus back to the departure ID box.
            txtDepID.Focus()
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    Private Sub txtDestCity_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestCity.Enter
        ' Same swap as on the departure side, with IDD marking the destination end.
        IDD = "Destination"
        txtDestSearch.Visible = True
        txtDestCity.Visible = False
        txtDestSearch.Focus()
    End Sub

    Private Sub txtDestCity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestCity.Click
        txtDestID.Text = ""
    End Sub

    Private Sub txtDepID_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepID.TextChanged
        ' Any change to the ID, including the reload in txtDepID_Enter, empties the city text, so
        ' an old city is not left beside a new ID.
        txtDepCity.Text = ""
    End Sub

    Private Sub txtDepID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepID.Enter

		PlanLine = "5"
		txtDepSearch.Visible = False
		txtDepCity.Visible = True
        txtDepCity.Enabled = True
		lblNotes.Text = "  Enter Airport ID, or Press <Return> for City Search."
        IDD = "Departure"
		' FBOFound is reset on each entry, so a result from an earlier lookup is not carried into
		' this one. The ID box is then reloaded with the leg's saved departure.
		FBOFound = "False"
		txtDepID.Text = DepId(Leg)

		SelectAllText(txtDepID)

		DisableCBOs()
	End Sub

	Private Sub txtDepID_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDepID.Leave
		lblNotes.Text = ""
	End Sub

	Private Sub txtDepID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDepID.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Lar As Object
		' On Enter, the uppercased ID is passed to SearchID through DepDestID, and the outcome is
		' read from Airport. "Found" copies the lookup fields into this leg's Dep* arrays, and
		' "Not Found" opens the city search. Otherwise, focus moves on to the destination ID, or
		' on leg 1 to FBO selection when FBOFound is "True".
		If KeyAscii = 13 Then
			KeyAscii = 0
			IDD = "Departure"
			txtFBOName = ""
			txtFBOPhone = ""
            ' The ID and city boxes are disabled for the lookup, and this handler does not
            ' re-enable them on any path, including the switch to city search.
            txtDepID.Enabled = False

            txtDepCity.Enabled = False

			txtDepID.Text = UCase(txtDepID.Text)
			DepDestID = txtDepID.Text
			SearchID()
			If Airport = "Found" Then
				txtDepSearch.Text = ""
				cmdDepPrev.Visible = False
				cmdDepNext.Visible = False

				DepId(Leg) = txtIdentifier

				Lar = Len(txtCity)

				' City names longer than 14 characters are cut to 15: a 20-character name keeps
				' its first 15, while a 14-character one is stored whole. The added spaces never
				' pad anything, since the text is already over 14 characters.
				If Lar > 14 Then
					DepCity(Leg) = Microsoft.VisualBasic.Left(txtCity + Space(25), 15)
				Else
					DepCity(Leg) = txtCity
				End If


				DepartureFBO(Leg) = DFBO


				DepState(Leg) = txtState

				DepFBO(Leg) = txtFBOName + "  " + txtFBOPhone

                Latt = txtLatitude
                Lonn = txtLongitude

                DepStdZ(Leg) = txtStandard
                DepDayZ(Leg) = txtDay

                DepZC(Leg) = txtZoneCode

				' GCDep, QPDep and DepTZ are called only after Latt, Lonn and this leg's zone
				' fields are stored. Sunleg is set to the current leg just before QPSunn, and
				' Sunrise and Sunset are copied right after it. Moving a call above its inputs
				' would run it before this airport's values are in place.
				GCDep()
				QPDep()
				DepTZ()
				Sunleg = Leg
				QPSunn()
                DepSRise(Leg) = Sunrise
                DepSSet(Leg) = Sunset
			Else
				txtDepID.Text = ""
				txtDepCity.Text = ""
			End If

			' On this path the else branch has already cleared both boxes. Focus moves to the
			' search box, and the handler exits before the menu and leg steps below.
			If Airport = "Not Found" Then
				lblNotes.Text = "  Enter Search data, then press <ENTER>  "
				txtDepSearch.Text = ""
				txtDepSearch.Visible = True
				txtDepCity.Visible = False
				txtDepSearch.Focus()
				GoTo EventExitSub
			End If

			IIDD = "Departure"
			' The main menus are disabled once a departure is accepted; nothing in this file
			' re-enables them.
			mnufil.Enabled = False
			mnuEdit.Enabled = False
			mnuView.Enabled = False
			mnuSettings.Enabled = False

            ' Only the first leg can open the FBO frame, and only when FBOFound became "True"
            ' after the last entry into txtDepID. Later legs clear the combo boxes and go straight
            ' to the destination ID.
            If Leg = 1 Then
                DisablePln()
                Label27.Visible = False

                If FBOFound = "True" Then
                    EnableCBOs()
                    lboQP.Enabled = False
                    chkPlanFBO.Visible = False
                    chkPlanCr.Visible = False
                    chkPlanPax.Visible = False
                    chkPlanLimo.Visible = False
                    chkPlanCat.Visible = False
                    frameFBOs.Visible = True
                    lblDepDestCity.Text = txtDepCity.Text & " - (" & txtDepID.Text & ")"
                    cmdSelFBOok.Enabled = True
                    cmdSelFBOok.Focus()
                Else
                    txtDepID.Enabled = False
                    txtDepCity.Enabled = False
                    txtDestID.Enabled = True
                    lblNotes.Text = ""
                    txtDestID.Focus()

                End If
            Else
                Clearcbos()
                Label27.Visible = True
                txtDepID.Enabled = False
                txtDepCity.Enabled = False
                txtDestID.Enabled = True
                txtDestID.Focus()

            End If
		End If
EventExitSub:
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub txtDestID_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestID.TextChanged
		txtDestCity.Text = ""
	End Sub

    Private Sub txtDestID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestID.Enter

        PlanLine = "6"
        Label27.Visible = True
        txtDestSearch.Visible = False
        txtDestCity.Visible = True
        lblNotes.Text = "  Enter Airport ID, or Press <Return> for City Search."
        IDD = "Destination"
        FBOFound = "False"
        txtDestCity.Enabled = True
        ' The departure city text is refreshed from DepCtSt(Leg) each time the destination box is
        ' entered.
        txtDepCity.Text = DepCtSt(Leg)

        ' When there is no destination yet, the next leg's departure is proposed, linking the
        ' legs. This reads index Leg + 1, which must exist in DepId and DepCtSt.
        If DestId(Leg) = "" Then
            DestId(Leg) = DepId(Leg + 1)
            DestCtSt(Leg) = DepCtSt(Leg + 1)
        End If

        ' A destination equal to this leg's own departure is discarded. For example, if legs 2 and
        ' 3 depart from the same airport and leg 2 has no destination, leg 2's destination box
        ' starts empty.
        If DestId(Leg) = DepId(Leg) Then
            DestId(Leg) = ""
            txtDestID.Text = ""
            DestCtSt(Leg) = ""
        End If
        ' When this changes the text, txtDestID_TextChanged empties txtDestCity.
        txtDestID.Text = DestId(Leg)

        SelectAllText(txtDestID)

    End Sub
    Private Sub txtDestID_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDestID.Leave
        lblNotes.Text = ""
    End Sub
End Class
