' Handles the airport form's menu commands and the entry panels for an airport record and its FBO,
' crew hotel, pax hotel, limo and catering lists. Menu handlers put the form into an add or edit
' mode. They set the shared flags DataAdd or AddAirport, lock out other data, hide or disable
' record navigation, and show a panel. That panel's tab order and visible button decide whether
' Return leads to entering a new row or revising the shown one. Save and revise handlers write
' text boxes back through ADODB, call Update, reload with PopulateControls and restore navigation,
' so each mode a menu opens should be closed by one of them or by a cancel handler. Text boxes
' share one pattern: Enter highlights, Leave restores the window colour, and KeyPress turns Return
' into a length check and a move to the next control.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB = Microsoft.VisualBasic
Partial Friend Class View
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Writes the edited pax hotel name and phone to the row picked in cboPaxHotels. The ID array
	''' is read from index 1 while SelectedIndex starts at 0, so picking the first entry (index 0)
	''' reads alngPaxHotelIDs(1). A keyset cursor with pessimistic locking is opened so the row can
	''' be changed in place.
	''' </summary>
	Private Sub cmdRevPHot_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdRevPHot.Click
		Dim rsPxHot As ADODB.Recordset
		
		' Clearing DataAdd ends the add or edit mode that mnuEdiPax set.
		DataAdd = ""
		rsPxHot = New ADODB.Recordset
		strSQL = "SELECT * FROM tblPaxHotels WHERE ID = " & alngPaxHotelIDs(cboPaxHotels.SelectedIndex + 1)
		rsPxHot.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
		' The query matches on ID, so MoveFirst positions on that row and the Fields writes below
		' apply to it.
		rsPxHot.MoveFirst()
		' Pad, cut and trim keep at most 25 characters with no trailing blanks: "Harbor Inn" plus
		' 25 spaces cut to 25 is "Harbor Inn" plus 15 spaces, and RTrim gives "Harbor Inn"; a
		' 30-character name keeps only its first 25.
		rsPxHot.Fields("Name").Value = RTrim(VB.Left(txtPHotelName.Text & Space(25), 25))
		rsPxHot.Fields("PhoneNumber").Value = RTrim(VB.Left(txtPHotelPhone.Text & Space(25), 25))
		
		' Update must run before PopulateControls so the reloaded controls and lists show the
		' revised values.
		rsPxHot.Update()
		
		Call PopulateControls()
		Call EnableData()
		
		' Navigation was disabled when the panel opened and is turned back on only here or in a
		' cancel handler.
		cmdPrevious.Enabled = True
		cmdNext.Enabled = True
		
		frameAddPHot.Visible = False

	End Sub
	
	''' <summary>
	''' Commits the airport edit opened by mnuEdiAP to the current row of rsAirports. It then
	''' returns the form to browse mode: fields out of the tab order, navigation shown, menus
	''' re-enabled, and Save and Cancel hidden.
	''' </summary>
	Private Sub cmdSave_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSave.Click
		' Clearing AddAirport marks that no airport add is in progress while the edit is saved.
		AddAirport = ""
		
		DataLocked()
        ' Values are read straight from the text boxes, so locking the controls first does not
        ' change what is saved.
        rsAirports.Fields("Ident").Value = txtIdentifier.Text 'put edited data into the fields
		rsAirports.Fields("City").Value = txtCity.Text
		rsAirports.Fields("State").Value = txtState.Text
		rsAirports.Fields("Lat").Value = txtLatitude.Text
		rsAirports.Fields("Long").Value = txtLongitude.Text
		
		' Val reads the leading number and ignores the rest, so "-5" stores -5 and "5x" stores 5;
		' an empty box takes the Else branch instead.
		If Len(txtStandard.Text) > 0 Then
			rsAirports.Fields("Std").Value = Val(txtStandard.Text)
		Else
			rsAirports.Fields("Std").Value = ""
		End If
		
		If Len(txtDay.Text) > 0 Then
			rsAirports.Fields("Day").Value = Val(txtDay.Text)
		Else
			rsAirports.Fields("Day").Value = ""
		End If
		
		' The zone code is stored upper-case however it was typed.
		rsAirports.Fields("ZoneCode").Value = UCase(txtZoneCode.Text)
		
		If Not IsDbNull(txtComment.Text) Then
			rsAirports.Fields("Comments").Value = txtComment.Text
		Else
			rsAirports.Fields("Comments").Value = ""
		End If
		
		' Update writes the row before PopulateControls redraws the form from the recordset.
		rsAirports.Update()
		Call PopulateControls()
		' In browse mode the fields leave the tab order so Tab moves among the navigation buttons.
		txtIdentifier.TabStop = False
		txtCity.TabStop = False
		txtState.TabStop = False
		txtLatitude.TabStop = False
		txtLongitude.TabStop = False
		txtStandard.TabStop = False
		txtDay.TabStop = False
		txtZoneCode.TabStop = False
		txtComment.TabStop = False
		cmdPrevious.Visible = True
		cmdNext.Visible = True
		cmdNext.TabStop = True
		cmdPrevious.TabStop = True
		cmdPrevious.TabIndex = 1
		cmdNext.TabStop = True
		cmdSave.Visible = False
		' MenuEnable reverses the MenuDisable call made when editing began.
		Call MenuEnable()
		cmdCxAddEdit.Visible = False
		frameAddAP.Visible = False
		cmdNext.Focus()
	End Sub
	
	''' <summary>
	''' Closes the crew hotel panel without writing anything, then gives back data access and
	''' navigation.
	''' </summary>
	Private Sub cmdCancelCHot_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancelCHot.Click
		DataAdd = ""
		
		Call EnableData()
		cmdPrevious.Enabled = True
		cmdNext.Enabled = True
		frameAddCHot.Visible = False
		
	End Sub
	
	''' <summary>
	''' Takes seven airport fields out of the tab order; txtIdentifier and txtCity are not touched
	''' here, so callers set those two themselves.
	''' </summary>
	Private Sub TabStopFalse()
		
		txtState.TabStop = False
		txtLatitude.TabStop = False
		txtLongitude.TabStop = False
		txtStandard.TabStop = False
		txtDay.TabStop = False
		txtZoneCode.TabStop = False
		txtComment.TabStop = False
		
	End Sub
	
	''' <summary>
	''' Mirror of TabStopFalse for the same seven fields.
	''' </summary>
	Private Sub TabStopTrue()
		
		txtState.TabStop = True
		txtLatitude.TabStop = True
		txtLongitude.TabStop = True
		txtStandard.TabStop = True
		txtDay.TabStop = True
		txtZoneCode.TabStop = True
		txtComment.TabStop = True
		
	End Sub
	
    Private Sub View_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Resize
        
    End Sub

    ''' <summary>
    ''' Opens airport edit mode on the shown record. It unlocks the fields and swaps navigation for
    ''' Save and Cancel; cmdAddOK stays hidden, so cmdSave is the commit path. It also disables the
    ''' menus until the edit ends and puts all nine fields in the tab order.
    ''' </summary>
    Public Sub mnuEdiAP_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEdiAP.Click
        DataUnlocked()
        frameAddAP.Visible = True
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        cmdSave.Visible = True
        cmdAddOK.Visible = False
        cmdCxAddEdit.Visible = True
        MenuDisable()
        txtIdentifier.TabStop = True
        txtCity.TabStop = True
        txtState.TabStop = True
        txtLatitude.TabStop = True
        txtLongitude.TabStop = True
        txtStandard.TabStop = True
        txtDay.TabStop = True
        txtZoneCode.TabStop = True
        txtComment.TabStop = True
        cmdCxAddEdit.Focus()
    End Sub
    ''' <summary>
    ''' Opens the catering panel in revise mode. It is the same panel the add command uses, but
    ''' cmdRevCat is shown and cmdEnterCat hidden, and txtCatPhone_KeyPress checks this to choose
    ''' where Return goes. Tab indexes 0 to 3 are reset each time, and the boxes keep their current
    ''' text with trailing spaces trimmed.
    ''' </summary>
    Public Sub mnuEdiCatering_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEdiCatering.Click
        DataAdd = "Add"
        DisableData()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtCatName.TabIndex = 0
        txtCatPhone.TabIndex = 1
        cmdCancelCat.TabIndex = 2
        cmdRevCat.TabIndex = 3
        frameAddCat.Text = "   Edit Catering Data   "
        frameAddCat.Visible = True
        cmdEnterCat.Visible = False
        cmdRevCat.Visible = True
        txtCatName.Text = RTrim(txtCatName.Text)
        txtCatPhone.Text = RTrim(txtCatPhone.Text)
        txtCatName.Focus()
    End Sub
    ''' <summary>
    ''' Same revise pattern as catering, on the crew hotel panel.
    ''' </summary>
    Public Sub mnuEdiCrew_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEdiCrew.Click
        DataAdd = "Add"
        DisableData()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtCHotelName.TabIndex = 0
        txtCHotelPhone.TabIndex = 1
        cmdCancelCHot.TabIndex = 2
        cmdRevCHot.TabIndex = 3
        frameAddCHot.Text = "   Edit Crew Hotel Data   "
        frameAddCHot.Visible = True
        cmdEnterCHot.Visible = False
        cmdRevCHot.Visible = True
        txtCHotelName.Text = RTrim(txtCHotelName.Text)
        txtCHotelPhone.Text = RTrim(txtCHotelPhone.Text)
        txtCHotelName.Focus()
    End Sub
    ''' <summary>
    ''' Same revise pattern with a third field for frequency, so tab indexes run 0 to 4.
    ''' </summary>
    Public Sub mnuEdiFBO_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEdiFBO.Click
        DataAdd = "Add"
        DisableData()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtFBOName.TabIndex = 0
        txtFBOPhone.TabIndex = 1
        txtFBOFreq.TabIndex = 2
        cmdCancelFBO.TabIndex = 3
        cmdReviseFBO.TabIndex = 4
        frameAddFBO.Text = "   Edit FBO Data   "
        frameAddFBO.Visible = True
        cmdEnterFBO.Visible = False
        cmdReviseFBO.Visible = True
        txtFBOName.Text = RTrim(txtFBOName.Text)
        txtFBOPhone.Text = RTrim(txtFBOPhone.Text)
        txtFBOFreq.Text = RTrim(txtFBOFreq.Text)
        txtFBOName.Focus()
    End Sub
    ''' <summary>
    ''' Same revise pattern on the limo panel.
    ''' </summary>
    Public Sub mnuEdiLimos_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEdiLimos.Click
        DataAdd = "Add"
        DisableData()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtLimoName.TabIndex = 0
        txtLimoPhone.TabIndex = 1
        cmdCancelLimo.TabIndex = 2
        cmdRevLimo.TabIndex = 3
        frameAddLimo.Text = "   Edit Limo Data   "
        frameAddLimo.Visible = True
        cmdEnterLimo.Visible = False
        cmdRevLimo.Visible = True
        txtLimoName.Text = RTrim(txtLimoName.Text)
        txtLimoPhone.Text = RTrim(txtLimoPhone.Text)
        txtLimoName.Focus()
    End Sub
    ''' <summary>
    ''' Same revise pattern on the pax hotel panel; cmdRevPHot_Click commits it.
    ''' </summary>
    Public Sub mnuEdiPax_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuEdiPax.Click
        DataAdd = "Add"
        DisableData()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtPHotelName.TabIndex = 0
        txtPHotelPhone.TabIndex = 1
        cmdCancelPHot.TabIndex = 2
        cmdRevPHot.TabIndex = 3
        frameAddPHot.Text = "   Edit Pax Hotel Data   "
        frameAddPHot.Visible = True
        cmdEnterPHot.Visible = False
        cmdRevPHot.Visible = True
        txtPHotelName.Text = RTrim(txtPHotelName.Text)
        txtPHotelPhone.Text = RTrim(txtPHotelPhone.Text)
        txtPHotelName.Focus()
    End Sub
    ''' <summary>
    ''' End stops the whole application at once instead of only closing this form.
    ''' </summary>
    Public Sub mnuExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuExit.Click
        End
    End Sub
    ''' <summary>
    ''' Starts adding an airport. AddAirport is set to "Add", and cmdSave_Click is one place that
    ''' clears it. cmdAddOK is shown rather than cmdSave, so the new record is committed through
    ''' that button. The menu item disables itself until mnuFilExit re-enables it. The search boxes
    ''' txtID and txtCTY are swapped for the editable txtIdentifier and txtCity.
    ''' </summary>
    Public Sub mnuFilAddAP_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilAddAP.Click
        AddAirport = "Add"
        ClearControls()
        mnuFilAddAP.Enabled = False
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        cmdSave.Visible = False
        cmdAddOK.Visible = True
        cmdCxAddEdit.Visible = True
        frameAddAP.Visible = True
        MenuDisable()
        DataUnlocked()
        txtID.Visible = False
        txtCTY.Visible = False
        txtIdentifier.Visible = True
        txtCity.Visible = True
        txtIdentifier.TabStop = True
        txtCity.TabStop = True
        txtState.TabStop = True
        txtLatitude.TabStop = True
        txtLongitude.TabStop = True
        txtStandard.TabStop = True
        txtDay.TabStop = True
        txtZoneCode.TabStop = True
        txtComment.TabStop = True
        txtIdentifier.Focus()
    End Sub
    ''' <summary>
    ''' Add-mode counterpart of mnuEdiCatering: the fields are cleared and cmdEnterCat is shown
    ''' instead of cmdRevCat.
    ''' </summary>
    Public Sub mnuFilAddCat_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilAddCat.Click
        DataAdd = "Add"
        DisableData()
        ClearCatering()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtCatName.TabIndex = 0
        txtCatPhone.TabIndex = 1
        cmdCancelCat.TabIndex = 2
        cmdEnterCat.TabIndex = 3
        frameAddCat.Text = "   Add Catering   "
        frameAddCat.Visible = True
        cmdEnterCat.Visible = True
        cmdRevCat.Visible = False
        txtCatName.Focus()
    End Sub
    ''' <summary>
    ''' Add-mode counterpart of mnuEdiCrew, using ClearCrewHotels and cmdEnterCHot.
    ''' </summary>
    Public Sub mnuFilAddCrewHotel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilAddCrewHotel.Click
        DataAdd = "Add"
        DisableData()
        ClearCrewHotels()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtCHotelName.TabIndex = 0
        txtCHotelPhone.TabIndex = 1
        cmdCancelCHot.TabIndex = 2
        cmdEnterCHot.TabIndex = 3
        frameAddCHot.Text = "   Add Crew Hotel   "
        frameAddCHot.Visible = True
        cmdEnterCHot.Visible = True
        cmdRevCHot.Visible = False
        txtCHotelName.Focus()
        
    End Sub
    ''' <summary>
    ''' Add-mode counterpart of mnuEdiFBO, with three fields and tab indexes 0 to 4.
    ''' </summary>
    Public Sub mnuFilAddFBO_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilAddFBO.Click
        DataAdd = "Add"
        DisableData()
        ClearFBOs()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtFBOName.TabIndex = 0
        txtFBOPhone.TabIndex = 1
        txtFBOFreq.TabIndex = 2
        cmdCancelFBO.TabIndex = 3
        cmdEnterFBO.TabIndex = 4
        frameAddFBO.Text = "   Add FBO   "
        frameAddFBO.Visible = True
        cmdEnterFBO.Visible = True
        cmdReviseFBO.Visible = False
        txtFBOName.Focus()
    End Sub
    ''' <summary>
    ''' Add-mode counterpart of mnuEdiLimos.
    ''' </summary>
    Public Sub mnuFilAddLimo_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilAddLimo.Click
        DataAdd = "Add"
        DisableData()
        ClearLimos()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtLimoName.TabIndex = 0
        txtLimoPhone.TabIndex = 1
        cmdCancelLimo.TabIndex = 2
        cmdEnterLimo.TabIndex = 3
        frameAddLimo.Text = "   Add Limo   "
        frameAddLimo.Visible = True
        cmdEnterLimo.Visible = True
        cmdRevLimo.Visible = False
        txtLimoName.Focus()
    End Sub
    ''' <summary>
    ''' Add-mode counterpart of mnuEdiPax, using cmdEnterPHot.
    ''' </summary>
    Public Sub mnuFilAddPaxHotel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilAddPaxHotel.Click
        DataAdd = "Add"
        DisableData()
        ClearPaxHotels()
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        txtPHotelName.TabIndex = 0
        txtPHotelPhone.TabIndex = 1
        cmdCancelPHot.TabIndex = 2
        cmdEnterPHot.TabIndex = 3
        frameAddPHot.Text = "   Add Pax Hotel   "
        frameAddPHot.Visible = True
        cmdEnterPHot.Visible = True
        cmdRevPHot.Visible = False
        txtPHotelName.Focus()
    End Sub

    ''' <summary>
    ''' Leaves this form for TripPlanning. Location is saved into Loc and FormPosition runs before
    ''' the form hides. The form is then reset for its next showing: the current identifier is
    ''' copied into the search box txtID and txtID_Enter is called directly to run its enter logic.
    ''' After that, controls, combos and menus are cleared.
    ''' </summary>
    Public Sub mnuFilExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilExit.Click
        Dim strID As Object
        strID = ""
        
        Loc = Location
        FormPosition()
        TripPlanning.Show()
        Hide()
        Call EnableData()
        mnuFilAddAP.Enabled = True
        ' strID takes the identifier before ClearControls runs further down.
        strID = txtIdentifier.Text
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        txtIdentifier.Visible = False
        txtID.Visible = True
        txtCity.Visible = False
        txtCTY.Visible = True
        txtID.Text = strID
        txtID_Enter(txtID, New System.EventArgs())
        ClearControls()
        Clearcbos()
        CLRmnu()
        
        TripPlanning.Show()
        
    End Sub
    ''' <summary>
    ''' Writes the shown airport to QP_Print.txt, a plain-text file opened on file number 1 in the
    ''' current directory, then calls PrinterRoutine. TAB(n) starts the text at column n, so labels
    ''' begin at column 10 under a title at column 5.
    ''' </summary>
    Public Sub mnuFilPrint_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilPrint.Click
        Dim ctr As Short
        Dim L As String
        Dim Ctr1 As Short
        
        L = "---------------------------------------------------------------------"
        
        '  Writes data to a file called QP_Print
        
        FileOpen(1, "QP_Print.txt", OpenMode.Output)
        PrintLine(1)
        PrintLine(1)
        PrintLine(1, TAB(5), "PritaDex - Airport Information")
        PrintLine(1)
        PrintLine(1, TAB(10), "Identifier:      " & txtIdentifier.Text)
        PrintLine(1, TAB(10), "City:            " & txtCity.Text)
        PrintLine(1, TAB(10), "State/Country:   " & txtState.Text)
        PrintLine(1, TAB(10), "Latitude:        " & txtLatitude.Text)
        PrintLine(1, TAB(10), "Longitude:       " & txtLongitude.Text)
        PrintLine(1, TAB(10), "Time Zone(STD):  " & txtStandard.Text)
        PrintLine(1, TAB(10), "Time Zone(DAY):  " & txtDay.Text)
        PrintLine(1, TAB(10), "ZoneCode:        " & txtZoneCode.Text)
        PrintLine(1, TAB(10), L)
        
        ' Comparing with "" is true for any non-empty text, so the comment block prints only when
        ' there is a comment.
        If txtComment.Text > "" Then
            PrintLine(1, TAB(10), "Comments:")
            ' StringToLines takes LStr and fills LL(1) to LL(NumLines) with the wrapped lines
            ' printed below; the trailing space is appended before the call.
            LStr = txtComment.Text & " "
            StringToLines()
            For ctr = 1 To NumLines
                PrintLine(1, TAB(10), LL(ctr))
            Next ctr
        End If
        PrintLine(1, TAB(10), L)
        
        ' Only the current text of each service combo is printed, one line for each service type
        ' that has one.
        If cboFBOs.Text > "" Then
            PrintLine(1, TAB(10), cboFBOs.Text)
        End If
        If cboCrewHotels.Text > "" Then
            PrintLine(1, TAB(10), cboCrewHotels.Text)
        End If
        If cboPaxHotels.Text > "" Then
            PrintLine(1, TAB(10), cboPaxHotels.Text)
        End If
        If cboLimos.Text > "" Then
            PrintLine(1, TAB(10), cboLimos.Text)
        End If
        If cboCatering.Text > "" Then
            PrintLine(1, TAB(10), cboCatering.Text)
        End If

        ' The file is closed before PrinterRoutine runs, so all lines are written out first.
        FileClose(1)
        Call PrinterRoutine()
    End Sub
    ''' <summary>
    ''' Prepares a search by city. The shown record, its menus and the five service lists are
    ''' cleared, fields are locked, and the two search boxes replace the editable identifier and
    ''' city, with focus on the city box.
    ''' </summary>
    Public Sub mnuFilSeaCity_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilSeaCity.Click
        ClearControls()
        ' No airport is shown while searching, so its menus are turned off with its lists.
        CLRmnu()
        DataLocked()
        cboFBOs.Items.Clear()
        cboCrewHotels.Items.Clear()
        cboPaxHotels.Items.Clear()
        cboLimos.Items.Clear()
        cboCatering.Items.Clear()
        txtID.Text = ""
        txtCTY.Text = ""
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        txtIdentifier.Visible = False
        txtCity.Visible = False
        txtID.Visible = True
        txtCTY.Visible = True
        txtCTY.Focus()
    End Sub
    ''' <summary>
    ''' Same as the city search, except that lblID and cmdIdentOK are hidden and focus goes to the
    ''' identifier box.
    ''' </summary>
    Public Sub mnuFilSeaID_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFilSeaID.Click
        ClearControls()
        CLRmnu()
        DataLocked()
        lblID.Visible = False
        cmdIdentOK.Visible = False
        cboFBOs.Items.Clear()
        cboCrewHotels.Items.Clear()
        cboPaxHotels.Items.Clear()
        cboLimos.Items.Clear()
        cboCatering.Items.Clear()
        txtID.Text = ""
        txtCTY.Text = ""
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        txtIdentifier.Visible = False
        txtCity.Visible = False
        txtID.Visible = True
        txtCTY.Visible = True
        txtID.Focus()
    End Sub
    Private Sub txtCatName_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCatName.Enter
        ' Entering highlights the box with a fixed colour; the Leave handler sets it back.
        txtCatName.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
	''' <summary>
	''' Return (13) is swallowed by setting KeyAscii to 0 and Handled to True; other keys pass
	''' through unchanged. With 25 characters or fewer, focus moves on; with more, the text is cut
	''' to 25 and focus stays. A 27-character name is cut on the first Return, and a second Return
	''' moves on.
	''' </summary>
	Private Sub txtCatName_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCatName.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtCatName.Text) <= 25 Then
                txtCatPhone.Focus()
            Else
                txtCatName.Text = VB.Left(txtCatName.Text, 25)
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtCatName_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCatName.Leave
        ' The box returns to the system window colour.
        txtCatName.BackColor = System.Drawing.SystemColors.Window
        End Sub
    Private Sub txtCatPhone_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCatPhone.Enter
        txtCatPhone.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
	''' <summary>
	''' Return goes to whichever of the revise or enter buttons the opening menu made visible, so
	''' the same field serves both modes.
	''' </summary>
	Private Sub txtCatPhone_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCatPhone.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtCatPhone.Text) <= 25 Then
				If cmdRevCat.Visible = True Then
					cmdRevCat.Focus()
				Else
					cmdEnterCat.Focus()
				End If
			Else
				txtCatPhone.Text = VB.Left(txtCatPhone.Text, 25)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	Private Sub txtCatPhone_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCatPhone.Leave
		txtCatPhone.BackColor = System.Drawing.SystemColors.Window
	End Sub
    Private Sub txtCHotelName_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCHotelName.Enter
        txtCHotelName.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
    ''' <summary>
    ''' Same Return handling as txtCatName, moving to the crew hotel phone.
    ''' </summary>
    Private Sub txtCHotelName_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCHotelName.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
            If Len(txtCHotelName.Text) <= 25 Then
                txtCHotelPhone.Focus()
            Else
                txtCHotelName.Text = VB.Left(txtCHotelName.Text, 25)
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtCHotelName_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCHotelName.Leave
        txtCHotelName.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub txtCHotelPhone_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCHotelPhone.Enter
        txtCHotelPhone.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
    ''' <summary>
    ''' Same routing as txtCatPhone, choosing cmdRevCHot or cmdEnterCHot by visibility.
    ''' </summary>
    Private Sub txtCHotelPhone_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCHotelPhone.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
            If Len(txtCHotelPhone.Text) <= 25 Then
                If cmdRevCHot.Visible = True Then
                    cmdRevCHot.Focus()
                Else
                    cmdEnterCHot.Focus()
                End If
            Else
                txtCHotelPhone.Text = VB.Left(txtCHotelPhone.Text, 25)
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtCHotelPhone_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCHotelPhone.Leave
        txtCHotelPhone.BackColor = System.Drawing.SystemColors.Window
	End Sub
	
	''' <summary>
	''' Same 25-character Return handling for the airport city, moving to txtState.
	''' </summary>
	Private Sub txtCity_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCity.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtCity.Text) <= 25 Then
				txtState.Focus()
			Else
				txtCity.Text = VB.Left(txtCity.Text, 25)
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
    Private Sub txtFBOFreq_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtFBOFreq.Enter
        txtFBOFreq.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
	''' <summary>
	''' Frequency allows 7 characters, not 25; Return then goes to whichever FBO button is visible,
	''' and an 8-character entry is cut to 7.
	''' </summary>
	Private Sub txtFBOFreq_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFBOFreq.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 13 Then
			KeyAscii = 0
			If Len(txtFBOFreq.Text) <= 7 Then
				If cmdReviseFBO.Visible = True Then
					cmdReviseFBO.Focus()
				Else
					cmdEnterFBO.Focus()
				End If
			Else
				txtFBOFreq.Text = VB.Left(txtFBOFreq.Text, 7)
			End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        
    End Sub
    Private Sub txtFBOFreq_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtFBOFreq.Leave
        txtFBOFreq.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub txtFBOName_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtFBOName.Enter
        txtFBOName.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
    ''' <summary>
    ''' Same 25-character Return handling, moving from FBO name to phone.
    ''' </summary>
    Private Sub txtFBOName_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFBOName.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
            If Len(txtFBOName.Text) <= 25 Then
                txtFBOPhone.Focus()
            Else
                txtFBOName.Text = VB.Left(txtFBOName.Text, 25)
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtFBOName_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtFBOName.Leave
        txtFBOName.BackColor = System.Drawing.SystemColors.Window
    End Sub

    Private Sub txtFBOPhone_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtFBOPhone.Enter
        txtFBOPhone.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub
    ''' <summary>
    ''' Same handling, moving from FBO phone to frequency, the last field before the buttons.
    ''' </summary>
    Private Sub txtFBOPhone_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFBOPhone.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
            If Len(txtFBOPhone.Text) <= 25 Then
                txtFBOFreq.Focus()
            Else
                txtFBOPhone.Text = VB.Left(txtFBOPhone.Text, 25)
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        
    End Sub


End Class
