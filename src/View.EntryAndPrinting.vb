' Handles keyboard and focus behaviour for the form's entry boxes, deleting airports and their
' child records from the menu, and printing a text file. Most KeyPress handlers swallow the Enter
' key. If the text is within a length limit they move focus to the next field; otherwise they cut
' the text to the limit and leave focus in place, so a second Enter moves on. The Enter handlers
' highlight a box and the Leave handlers restore it. PrinterRoutine opens the file into the shared
' streamToPrint field, which pd_PrintPage reads a page at a time during Print, so the stream must
' stay open until Print returns.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.IO
Partial Friend Class View
	Inherits System.Windows.Forms.Form
	
	Private Sub txtFBOPhone_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFBOPhone.Leave
		
		' The Leave handlers restore the system window background that the Enter
		' handlers replaced with a highlight.
		txtFBOPhone.BackColor = System.Drawing.SystemColors.Window
		
	End Sub
	
	Private Sub txtLimoName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLimoName.Enter

		' The same highlight colour is used by every Enter handler here, and the matching Leave
		' handler puts back SystemColors.Window.
		txtLimoName.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		
	End Sub
	
	Private Sub txtLimoName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLimoName.KeyPress
		' Code 13 is the Enter key. Setting KeyAscii to 0 and writing it back with Handled = True
		' stops the carriage return from reaching the box. Example: with a 30-character name, the
		' first Enter cuts it to 25 and keeps focus; the second Enter sees length 25 <= 25 and
		' moves to txtLimoPhone.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtLimoName.Text) <= 25 Then
				txtLimoPhone.Focus()
			Else
				txtLimoName.Text = VB.Left(txtLimoName.Text, 25)
			End If
		End If
		' For any key other than Enter, KeyAscii is unchanged, so the typed character passes
		' through untouched.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtLimoName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLimoName.Leave

		txtLimoName.BackColor = System.Drawing.SystemColors.Window
		
	End Sub
	
	Private Sub txtLimoPhone_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLimoPhone.Enter

		txtLimoPhone.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		
	End Sub
	
	Private Sub txtLimoPhone_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLimoPhone.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtLimoPhone.Text) <= 25 Then
				' Whichever of the Revise and Enter buttons is visible reflects whether an
				' existing record is being edited or a new one added. Focus goes to the one the
				' user can press.
				If cmdRevLimo.Visible = True Then
					cmdRevLimo.Focus()
				Else
					cmdEnterLimo.Focus()
				End If
			Else
				txtLimoPhone.Text = VB.Left(txtLimoPhone.Text, 25)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	Private Sub txtLimoPhone_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLimoPhone.Leave

		txtLimoPhone.BackColor = System.Drawing.SystemColors.Window
		
	End Sub
	
	Private Sub txtPHotelName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPHotelName.Enter

		txtPHotelName.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		
	End Sub
	
	Private Sub txtPHotelName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPHotelName.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			' Names are limited to 25 characters, as in the limo handler.
			If Len(txtPHotelName.Text) <= 25 Then
				txtPHotelPhone.Focus()
			Else
				txtPHotelName.Text = VB.Left(txtPHotelName.Text, 25)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtPHotelName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPHotelName.Leave

		txtPHotelName.BackColor = System.Drawing.SystemColors.Window
		
	End Sub
	
	Private Sub txtPHotelPhone_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPHotelPhone.Enter

		txtPHotelPhone.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		
	End Sub
	
	Private Sub txtPHotelPhone_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPHotelPhone.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtPHotelPhone.Text) <= 25 Then
				' Focus goes to Revise when it is shown and to Enter otherwise, as in the limo
				' phone handler.
				If cmdRevPHot.Visible = True Then
					cmdRevPHot.Focus()
				Else
					cmdEnterPHot.Focus()
				End If
			Else
				txtPHotelPhone.Text = VB.Left(txtPHotelPhone.Text, 25)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	Private Sub txtPHotelPhone_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPHotelPhone.Leave

		txtPHotelPhone.BackColor = System.Drawing.SystemColors.Window
		
	End Sub
	
	Private Sub txtState_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtState.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			' State is limited to 20 characters, latitude to 8 and longitude to 9. Each is cut the
			' same way, leaving focus in place.
			If Len(txtState.Text) <= 20 Then
				txtLatitude.Focus()
			Else
				txtState.Text = VB.Left(txtState.Text, 20)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtLatitude_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLatitude.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtLatitude.Text) <= 8 Then
				txtLongitude.Focus()
			Else
				txtLatitude.Text = VB.Left(txtLatitude.Text, 8)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtLongitude_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLongitude.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtLongitude.Text) <= 9 Then
				txtStandard.Focus()
			Else
				txtLongitude.Text = VB.Left(txtLongitude.Text, 9)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtStandard_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStandard.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' This field and txtDay only advance focus; they have no length check.
		If KeyAscii = 13 Then
			KeyAscii = 0
			txtDay.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtDay_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDay.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			txtZoneCode.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtZoneCode_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtZoneCode.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			' Uppercasing comes before the length test, so cut text is uppercase too. Example:
			' "abcd" becomes "ABCD", then "ABC", and focus stays until the next Enter.
			txtZoneCode.Text = UCase(txtZoneCode.Text)
			If Len(txtZoneCode.Text) <= 3 Then
				txtComment.Focus()
			Else
				txtZoneCode.Text = VB.Left(txtZoneCode.Text, 3)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtCTY_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTY.Enter
		
		' Switches the lookup to search by city. The identifier box is emptied, and only the city
		' label and City OK button are shown, so only one search button is active at a time.
		TabStopFalse()
		txtID.Text = ""
		lblID.Visible = False
		lblCTY.Visible = True
		cmdIdentOK.Visible = False
		cmdCityOK.Visible = True
	End Sub
	
	Private Sub txtCTY_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTY.Leave
		
		lblCTY.Visible = False
	End Sub
	
	Private Sub txtCTY_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCTY.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			' Enter runs the City OK click handler directly, as if the button had been pressed.
			cmdCityOK_Click(cmdCityOK, New System.EventArgs())
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtID.Enter
		' Reverses the city mode: the identifier button and label are shown, and the tab order is
		' set to identifier first, then city.
		cmdIdentOK.Visible = True
		cmdCityOK.Visible = False 
		lblID.Visible = True
		lblCTY.Visible = False
		txtID.TabStop = True
		txtCTY.TabStop = True
		txtID.TabIndex = 0
		txtCTY.TabIndex = 1
		SelectAllText(txtID)
	End Sub
	
	Private Sub txtID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtID.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			cmdIdentOK_Click(cmdIdentOK, New System.EventArgs())
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtIdentifier_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtIdentifier.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			' The text is uppercased before the length test so the duplicate lookup compares the
			' uppercase form.
			txtIdentifier.Text = UCase(txtIdentifier.Text)
			If Len(txtIdentifier.Text) <= 4 Then
				' Calling the Leave handler directly runs the duplicate check without waiting for
				' focus to leave. If that check clears AddAirport and moves focus to txtCity, the
				' real Leave event that follows takes the Else branch and only shows and focuses
				' txtCity again.
				txtIdentifier_Leave(txtIdentifier, New System.EventArgs())
			Else
				txtIdentifier.Text = VB.Left(txtIdentifier.Text, 4)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	Private Sub txtIdentifier_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIdentifier.Enter
		' In add mode, the search buttons and labels are hidden so they can't be used while a new
		' airport is being entered.
		If AddAirport = "Add" Then 
			cmdIdentOK.Visible = False
			cmdCityOK.Visible = False
			lblID.Visible = False 
			lblCTY.Visible = False 
		End If
	End Sub
	
	Private Sub txtIdentifier_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIdentifier.Leave
		Dim newAirportID As New ADODB.Recordset
		Dim SQL As String
		
		' When DataAdd is "Add" (set by the FBO add command, for one), the identifier check and
		' the move to txtCity are skipped entirely.
		If DataAdd = "Add" Then
			Exit Sub
		End If
		txtIdentifier.Text = UCase(txtIdentifier.Text)  
		If AddAirport = "Add" Then
			' The flag is cleared before the lookup so the duplicate check runs once per attempt.
			' A duplicate or an error restores "Add" so the next Leave checks again. With an empty
			' identifier the flag stays cleared and focus does not move.
			AddAirport = ""
			If Len(txtIdentifier.Text) > 0 Then
				' Single quotes in the identifier are doubled so the value stays inside the SQL
				' string literal.
				SQL = "SELECT * FROM tblAirports WHERE Ident = '" & Replace(txtIdentifier.Text, "'", "''") & "'"
				Try
					' A keyset cursor is used because ADO returns a real RecordCount for it; a
					' forward-only cursor would report -1, and the duplicate test would never
					' fire.
					newAirportID.Open(SQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
					If newAirportID.RecordCount > 0 Then
						MsgBox("Duplicate airport found.  Try another identifier.", MsgBoxStyle.Critical, "Duplicate")
						AddAirport = "Add"
						txtIdentifier.Text = ""
						txtIdentifier.Focus()
					Else
						txtCity.Visible = True
						txtCity.Enabled = True
						txtCity.Focus()
					End If
				Catch ex As Exception
					MsgBox("Error!", MsgBoxStyle.Critical, "Duplicate")
					AddAirport = "Add"
				End Try
			End If
		Else
			txtCity.Visible = True
			txtCity.Enabled = True
			txtCity.Focus()
		End If
		
	End Sub
	Private Sub AddFBOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Setting DataAdd to "Add" also makes txtIdentifier_Leave return at once while the FBO is
		' being entered.
		DataAdd = "Add"
		DisableData()
		ClearFBOs()
		' Navigation is disabled so the current airport can't change while the new FBO is being
		' entered.
		cmdPrevious.Enabled = False
		cmdNext.Enabled = False
		' Tab order runs name, phone, frequency, Cancel, then Enter.
		txtFBOName.TabIndex = 0
		txtFBOPhone.TabIndex = 1
		txtFBOFreq.TabIndex = 2
		cmdCancelFBO.TabIndex = 3
		cmdEnterFBO.TabIndex = 4
		frameAddFBO.Text = "   Add FBO   " 
		frameAddFBO.Visible = True
		' Only the Enter button is shown, so the new FBO is saved as an add rather than a
		' revision.
		cmdEnterFBO.Visible = True
		cmdReviseFBO.Visible = False
		txtFBOName.Focus()
	End Sub
	
	Private Sub mnuFilDelAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilDelAP.Click
		Dim ID As Integer
		Dim SQL As String
		SQL = "Airport and all records will be erased.  Are " & vbCrLf & "you sure you want to delete this record?"
		If MsgBox(SQL, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete Airport and FBO, Hotels. etc ??") = MsgBoxResult.Yes Then
			' Before deleting, the code finds the ID of a neighbouring airport to land on
			' afterwards. It tries the next record. If the current one is the last, it steps back
			' twice to the record before it and then returns one step, so the cursor is again on
			' the record to delete.
			rsAirports.MoveNext()
			If rsAirports.EOF = True Then
				rsAirports.MovePrevious()
				rsAirports.MovePrevious()
				' When the deleted airport is the only record, BOF is reached and ID stays 0.
				If Not rsAirports.BOF Then ID = rsAirports.Fields("ID").Value
				rsAirports.MoveNext()
			Else
				ID = rsAirports.Fields("ID").Value
				' Steps back from the neighbour so the delete below removes the airport the user
				' was viewing.
				rsAirports.MovePrevious()
			End If
			' The deleted airport's ID is read while the row is still current, since it is gone
			' after Delete.
			lngAirportID = rsAirports.Fields("ID").Value
			rsAirports.Delete()
			' After Requery, Find repositions to the neighbour found above. If nothing matches,
			' ADO leaves the cursor at EOF, and the form then clears its menus and opens the
			' identifier search instead of showing a record.
			rsAirports.Requery()
			rsAirports.Find("ID = " & ID)
			' Delete is set to "Airport" again before each child delete, so every call sees that
			' value whatever an earlier call did to it.
			Delete = "Airport"
			DeleteFBO()
			Delete = "Airport"
			DeleteCrew()
			Delete = "Airport"
			DeletePax()
			Delete = "Airport"
			DeleteLimo()
			Delete = "Airport"
			DeleteCatering()
			If rsAirports.EOF Then
				CLRmnu()
				mnuFilSeaID_Click(mnuFilSeaID, New System.EventArgs())
			Else
				PopulateControls()
			End If
		End If
		
	End Sub
	
	Private Sub mnuFilDelFBO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilDelFBO.Click
		' The single-record delete commands only confirm and then delegate. Unlike the airport
		' delete, they do not set Delete before calling.
		If MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete FBO?") = MsgBoxResult.Yes Then
			DeleteFBO()
		End If
	End Sub
	
	Private Sub mnuFilDelCrew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilDelCrew.Click
		If MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete Crew Hotel?") = MsgBoxResult.Yes Then
			DeleteCrew()
		End If
	End Sub
	
	Private Sub mnuFilDelPax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilDelPax.Click
		If MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete Pax Hotel?") = MsgBoxResult.Yes Then
			DeletePax()
		End If
	End Sub
	
	Private Sub mnuFilDelLimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilDelLimo.Click
		If MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete Limo?") = MsgBoxResult.Yes Then
			DeleteLimo()
		End If
	End Sub
	
	Private Sub mnuFilDelCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilDelCat.Click
		If MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete Catering?") = MsgBoxResult.Yes Then
			DeleteCatering()
		End If
	End Sub
	
	Private Sub PrinterRoutine()
		' The file to print is always QP_Print.txt in the application folder. If it is missing,
		' the StreamReader constructor throws, and the outer Catch shows the message.
		filePath = My.Application.Info.DirectoryPath & "\QP_Print.txt"
		
		Try
			streamToPrint = _
			New StreamReader(filePath)
			
			Try
				printFont = New Font("Courier New", 10)
				Dim pd As New PrintDocument()
				' pd_PrintPage reads the shared streamToPrint and printFont fields, so both are
				' set before the dialog is shown.
				AddHandler pd.PrintPage, AddressOf pd_PrintPage
				
				PrintDialog1.AllowSomePages = True
				PrintDialog1.ShowHelp = True
				PrintDialog1.Document = pd
				
				
				Dim result As DialogResult = PrintDialog1.ShowDialog()
				If result = DialogResult.OK Then
					' Print raises PrintPage once per page for as long as the handler sets
					' HasMorePages to True. The Finally block closes the stream only after that,
					' and also when the dialog is cancelled or printing throws.
					pd.Print()
				End If
				
			Finally
				streamToPrint.Close()
			End Try
			
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub 'Printer
	
	
	Private Sub pd_PrintPage(ByVal sender As Object, _
	ByVal ev As PrintPageEventArgs)
		
		Dim linesPerPage As Single = (0)
		
		Dim yPos As Single = (0)
		
		Dim leftMargin As Single
		
		Dim topMargin As Single
		
		Dim count As Integer = 0
		
		Dim line As String = Nothing
		
		'calculate how many lines to put on a page with this variable font
		linesPerPage = ev.MarginBounds.Height / _
		printFont.GetHeight(ev.Graphics)
		
		' Text is placed at a fixed 30 units from the top and left of the page, not at
		' MarginBounds. Only the line count uses the margin height.
		topMargin = (30)
		leftMargin = (30)
		
		'print each line of the file.  If you want to print with multiple
		'fonts in a record instead of a line, then change the readline function
		'loop.
		' Mono's print graphics count a display unit as 1/72 inch, where the page bounds are in 1/100 inch.
		If Type.GetType("Mono.Runtime") IsNot Nothing Then ev.Graphics.Transform = New Drawing2D.Matrix(0.72, 0, 0, 0.72, 0, 0)
		Do While count + 1 < linesPerPage
			line = streamToPrint.ReadLine()
			' A Nothing line means the file has ended. Line then stays Nothing, which ends the
			' print job below.
			If line Is Nothing Then
				Exit Do
			End If
			' Each line sits one font height below the previous one, counted from the top offset.
			yPos = topMargin + count * printFont.GetHeight(ev.Graphics)
			ev.Graphics.DrawString(line, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
			count += 1 'counts the line number
		Loop
		
		'if the line does not equal nothing, there are more pages
		If Not line Is Nothing Then ' stops trailing blank page
			' Line is not Nothing only when the loop stopped because the page was full. The next
			' PrintPage call continues reading from the same stream position.
			ev.HasMorePages = True
		Else
			ev.HasMorePages = False
		End If
		
	End Sub 'pd_PrintPage
	
	Private Sub txtZoneCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneCode.TextChanged
		' A second assignment of the same text makes no change, so this does not loop. Setting Text
		' puts the caret at the start, so it is put back where the typing left it.
		Dim intCaret As Integer = txtZoneCode.SelectionStart
		txtZoneCode.Text = UCase(txtZoneCode.Text)
		txtZoneCode.SelectionStart = intCaret
	End Sub
	
	
End Class
