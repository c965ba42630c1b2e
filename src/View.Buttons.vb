' Handles the airport view's button and list events. Picking a limo or caterer shows its name and
' phone and can make it the airport's default. The enter and revise buttons write FBO, hotel, limo
' and catering rows through short-lived ADODB recordsets on the shared connection cn, and the
' airport buttons add to, search and step through rsAirports. The handlers share form-level state:
' the ID arrays behind the combo boxes, lngAirportID, the mode strings AddAirport and DataAdd, the
' Airport search result and the current row of rsAirports. After a write, PopulateControls redraws
' the form from the database, and EnableData plus the navigation buttons return it to browsing.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Friend Class View
	Inherits System.Windows.Forms.Form
    Private Sub cboLimos_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboLimos.SelectedIndexChanged
        Dim i As Integer
        Dim rsTemp As New ADODB.Recordset
        Dim rsTemp2 As New ADODB.Recordset
        ' The combo index is zero-based but the ID array is read from 1, so the first list entry
        ' (index 0) looks up alngLimoIDs(1), the second alngLimoIDs(2), and so on.
        Dim strSQL As String = "SELECT * FROM tblLimos WHERE ID = " & alngLimoIDs(cboLimos.SelectedIndex + 1)
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception
            ' Without the row there is nothing to show or to make the default.
            Exit Sub
        End Try
        rsTemp.MoveFirst()
        txtLimoName.Text = rsTemp.Fields("Name").Value
        txtLimoPhone.Text = rsTemp.Fields("PhoneNumber").Value
        ' The airport's rows are rewritten only when the picked limo is not already its default,
        ' so picking the current default writes nothing.
        If rsTemp.Fields("Default").Value = False Then
            strSQL = "SELECT * FROM tblLimos WHERE AirportID = " & lngAirportID & ""
            Try
                rsTemp2.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
                ' Each of the airport's limo rows is cleared and saved in turn. The row whose ID
                ' matches the selection is then set True and saved again. When the loop ends, the
                ' picked limo is the only one at this airport marked as default.
                rsTemp2.MoveFirst()
                If rsTemp2.RecordCount > 0 Then
                    For i = 1 To rsTemp2.RecordCount
                        rsTemp2.Fields("Default").Value = False
                        rsTemp2.Update()
                        If rsTemp2.Fields("ID").Value = alngLimoIDs(cboLimos.SelectedIndex + 1) Then
                            rsTemp2.Fields("Default").Value = True
                            rsTemp2.Update()
                        End If
                        rsTemp2.MoveNext()
                    Next
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub cboCatering_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCatering.SelectedIndexChanged
        Dim i As Integer
        Dim rsTemp As New ADODB.Recordset
        Dim rsTemp2 As New ADODB.Recordset
        ' The catering handler follows the same steps as the limo handler: the combo index plus
        ' one picks the ID, so index 0 reads alngCaterIDs(1).
        Dim strSQL As String = "SELECT * FROM tblCatering WHERE ID = " & alngCaterIDs(cboCatering.SelectedIndex + 1)
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception
            ' Without the row there is nothing to show or to make the default.
            Exit Sub
        End Try
        rsTemp.MoveFirst()
        txtCatName.Text = rsTemp.Fields("Name").Value
        txtCatPhone.Text = rsTemp.Fields("PhoneNumber").Value
        ' The airport's rows are rewritten only when the picked caterer is not yet the default.
        ' Every caterer at lngAirportID is set False, and then the matching ID is set True,
        ' leaving just that one as default for the airport.
        If rsTemp.Fields("Default").Value = False Then
            strSQL = "SELECT * FROM tblCatering WHERE AirportID = " & lngAirportID & ""
            Try
                rsTemp2.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
                rsTemp2.MoveFirst()
                If rsTemp2.RecordCount > 0 Then
                    For i = 1 To rsTemp2.RecordCount
                        rsTemp2.Fields("Default").Value = False
                        rsTemp2.Update()
                        If rsTemp2.Fields("ID").Value = alngCaterIDs(cboCatering.SelectedIndex + 1) Then
                            rsTemp2.Fields("Default").Value = True
                            rsTemp2.Update()
                        End If
                        rsTemp2.MoveNext()
                    Next
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
	
	
    ''' <summary>
    ''' Saves the airport typed into the add frame as a new rsAirports row, then returns the form to
    ''' browsing with the new airport shown.
    ''' </summary>
    Private Sub cmdAddOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddOK.Click
        AddAirport = ""

        ' DataLocked runs before AddNew, so the form is in its locked state while the new row is
        ' filled from the text boxes.
        DataLocked()
        rsAirports.AddNew()
        rsAirports.Fields("Ident").Value = txtIdentifier.Text
        rsAirports.Fields("City").Value = txtCity.Text
        rsAirports.Fields("State").Value = txtState.Text
        rsAirports.Fields("Lat").Value = txtLatitude.Text
        rsAirports.Fields("Long").Value = txtLongitude.Text
        ' As in cmdSave, an empty offset is stored blank, and Val gives 0 for text that is not a
        ' number.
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
        ' The zone code is stored in upper case whatever case was typed, as the identifier is when
        ' it is copied to txtID below.
        rsAirports.Fields("ZoneCode").Value = UCase(txtZoneCode.Text)
        If Len(txtComment.Text) > 0 Then
            rsAirports.Fields("Comments").Value = txtComment.Text
        Else
            rsAirports.Fields("Comments").Value = ""
        End If
        rsAirports.Update()
        ' txtID is given the new identifier and rsAirports is requeried so that the fresh row is
        ' in the recordset. SearchID can then find it and make it the current row.
        txtID.Text = UCase(txtIdentifier.Text)
        rsAirports.Requery()

        SearchID() 'Matches user entry: sets Airport.
        PopulateControls() 'Populates controls with data from database
        MenuEnable()
        ' The entry boxes leave the tab order and the add buttons and frame are hidden, so Tab
        ' moves among the navigation buttons again.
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
        cmdAddOK.Visible = False
        cmdCxAddEdit.Visible = False
        frameAddAP.Visible = False
        cmdNext.Focus()
    End Sub
    ''' <summary>
    ''' Each cancel button clears the DataAdd mode, re-enables the data controls and navigation, and
    ''' hides its add frame without writing anything.
    ''' </summary>
    Private Sub cmdCancelFBO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelFBO.Click
        DataAdd = ""
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddFBO.Visible = False
    End Sub
	
    Private Sub cmdCancelPHot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelPHot.Click
        DataAdd = ""
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddPHot.Visible = False
    End Sub
	
    Private Sub cmdCancelLimo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelLimo.Click
        DataAdd = ""
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddLimo.Visible = False
    End Sub
	
    Private Sub cmdCancelCat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelCat.Click
        DataAdd = ""
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddCat.Visible = False
    End Sub
	
    Private Sub cmdCityOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCityOK.Click

        ' Airport is the result flag set by SearchCity. The controls below switch back to browsing
        ' only when it is not "Not Found".
        SearchCity()
        ' A city that sorts after every airport shows nothing, and the city search stays open.
        If Airport = "Not Found" Then Exit Sub

        txtIdentifier.Visible = True
        txtCity.Visible = True
        txtID.Visible = False
        txtCTY.Visible = False
        lblCTY.Visible = False
        cmdPrevious.Visible = True
        cmdNext.Visible = True
        cmdNext.TabStop = True
        cmdPrevious.TabStop = True
        cmdNext.Focus()
        cmdCityOK.Visible = False
    End Sub
	
    ''' <summary>
    ''' Leaves the add or edit mode. It clears the form and menus, then reloads the airport named by
    ''' SearchEditAirport through txtID, upper-casing it as cmdIdentOK does. Navigation returns only
    ''' if that search sets Airport to "Found".
    ''' </summary>
    Private Sub cmdCxAddEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCxAddEdit.Click
        AddAirport = ""
        ClearControls()
        Clearcbos()
        MenuEnable()
        CLRmnu()
        txtID.Text = UCase(SearchEditAirport)
        txtCity.Text = ""
        txtID.Visible = True
        txtCTY.Visible = False
        frameAddAP.Visible = False
        SearchID()
        DataLocked()
        If Airport = "Found" Then
            cmdPrevious.Visible = True
            cmdNext.Visible = True
        End If
    End Sub
	
    ''' <summary>
    ''' Adds a caterer for the airport now shown. AirportID is taken from the current rsAirports
    ''' row, so that row must be the one on screen.
    ''' </summary>
    Private Sub cmdEnterCat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterCat.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblCatering"
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception

        End Try
        rsTemp.AddNew()
        ' Text is padded to 25 spaces, cut to 25 and right-trimmed. A 14-character name comes back
        ' as the same 14 characters, and a 30-character name keeps its first 25.
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtCatName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtCatPhone.Text & Space(25), 25))
        rsTemp.Fields("AirportID").Value = rsAirports.Fields("ID").Value
        ' A new entry always starts as not the default. The limo and catering lists make a row the
        ' default when it is picked.
        rsTemp.Fields("Default").Value = "False"
        rsTemp.Update()
        ' The caterer list is cleared before PopulateControls refills the form, so the new row
        ' appears in the reloaded list.
        ClearCatering()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddCat.Visible = False
    End Sub
	
    ''' <summary>
    ''' Adds a crew hotel the same way as catering: name and phone are cut to 25 characters, the row
    ''' is tied to the current airport and starts as not the default.
    ''' </summary>
    Private Sub cmdEnterCHot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterCHot.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblCrewHotels"
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception

        End Try
        rsTemp.AddNew()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtCHotelName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtCHotelPhone.Text & Space(25), 25))
        rsTemp.Fields("AirportID").Value = rsAirports.Fields("ID").Value
        rsTemp.Fields("Default").Value = "False"
        rsTemp.Update()
        ClearCrewHotels()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddCHot.Visible = False
    End Sub
	
    ''' <summary>
    ''' FBO rows also carry a radio frequency, so this handler writes one field more than the other
    ''' enter handlers.
    ''' </summary>
    Private Sub cmdEnterFBO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterFBO.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblFBOs"
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception

        End Try
        rsTemp.AddNew()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtFBOName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtFBOPhone.Text & Space(25), 25))
        ' Freq is padded and cut to 7 characters but not trimmed, so it is always exactly 7 long:
        ' "122.95" is stored as "122.95" followed by one space.
        rsTemp.Fields("Freq").Value = Strings.Left(txtFBOFreq.Text & Space(7), 7)
        rsTemp.Fields("AirportID").Value = rsAirports.Fields("ID").Value
        rsTemp.Fields("Default").Value = "False"
        rsTemp.Update()
        ClearFBOs()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddFBO.Visible = False
    End Sub
	
    ''' <summary>
    ''' Adds a limo for the current airport with the same 25-character name and phone limits,
    ''' starting as not the default.
    ''' </summary>
    Private Sub cmdEnterLimo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterLimo.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblLimos"
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception

        End Try
        rsTemp.AddNew()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtLimoName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtLimoPhone.Text & Space(25), 25))
        rsTemp.Fields("AirportID").Value = rsAirports.Fields("ID").Value
        rsTemp.Fields("Default").Value = "False"
        rsTemp.Update()
        ClearLimos()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddLimo.Visible = False
    End Sub
	
    ''' <summary>
    ''' Adds a passenger hotel with the same steps as the other enter handlers.
    ''' </summary>
    Private Sub cmdEnterPHot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnterPHot.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblPaxHotels"
        Try
            rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        Catch ex As Exception

        End Try
        rsTemp.AddNew()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtPHotelName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtPHotelPhone.Text & Space(25), 25))
        rsTemp.Fields("AirportID").Value = rsAirports.Fields("ID").Value
        rsTemp.Fields("Default").Value = "False"
        rsTemp.Update()
        ClearPaxHotels()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddPHot.Visible = False
    End Sub
	
    ''' <summary>
    ''' Looks up the airport by the identifier typed in txtID. The text is upper-cased before the
    ''' search, so "abc" is searched as "ABC".
    ''' </summary>
    Private Sub cmdIdentOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIdentOK.Click
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        txtID.Text = UCase(txtID.Text)
        txtIdentifier.Visible = True
        txtCity.Visible = True
        txtID.Visible = False
        txtCTY.Visible = False

        SearchID()

        ' On a miss the identifier box is emptied and focus moves to the city box, so the user can
        ' search by city next.
        If Airport = "Not Found" Then
            txtID.Text = ""
            txtID.Visible = True
            txtCTY.Visible = True
            txtCTY.Focus()
        Else
            lblID.Visible = False
            cmdIdentOK.Visible = False
            cmdCityOK.Visible = False
        End If
    End Sub
	
    ''' <summary>
    ''' When focus reaches the Next button, the city search button is hidden.
    ''' </summary>
    Private Sub cmdNext_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Enter
        cmdCityOK.Visible = False
    End Sub
	
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        ' Every print, add and edit menu item is switched off before the move, whichever branch
        ' runs after it.
        mnuFilPrint.Enabled = False
        mnuFilAddFBO.Enabled = False
        mnuFilAddCrewHotel.Enabled = False
        mnuFilAddPaxHotel.Enabled = False
        mnuFilAddLimo.Enabled = False
        mnuFilAddCat.Enabled = False
        mnuEdiAP.Enabled = False
        mnuEdiFBO.Enabled = False
        mnuEdiCrew.Enabled = False
        mnuEdiPax.Enabled = False
        mnuEdiLimos.Enabled = False
        mnuEdiCatering.Enabled = False
        ' MoveNext from the last row leaves the recordset at EOF. MoveLast then puts it back on
        ' the last airport, whose controls stay as they were.
        rsAirports.MoveNext()
        If Not rsAirports.EOF Then
            PopulateControls()
        Else
            rsAirports.MoveLast()
            Beep()
            MsgBox("You are at the end of the recordset and can go no further.", , "Sorry.")
        End If
    End Sub
	
    Private Sub cmdPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevious.Click
        mnuFilPrint.Enabled = False
        mnuFilAddFBO.Enabled = False
        mnuFilAddCrewHotel.Enabled = False
        mnuFilAddPaxHotel.Enabled = False
        mnuFilAddLimo.Enabled = False
        mnuFilAddCat.Enabled = False
        mnuEdiAP.Enabled = False
        mnuEdiFBO.Enabled = False
        mnuEdiCrew.Enabled = False
        mnuEdiPax.Enabled = False
        mnuEdiLimos.Enabled = False
        mnuEdiCatering.Enabled = False
        ' MovePrevious from the first row leaves the recordset at BOF. MoveFirst then returns it
        ' to the first airport.
        rsAirports.MovePrevious()
        If Not rsAirports.BOF Then
            PopulateControls()
        Else
            rsAirports.MoveFirst()
            Beep()
            MsgBox("You are at the beginning of the recordset and can go no further.", , "Sorry.")
        End If
    End Sub
	
    ''' <summary>
    ''' Saves edits to the caterer picked in cboCatering. The ID is taken with the same
    ''' index-plus-one rule as the selection handler. Only Name and PhoneNumber change; AirportID
    ''' and Default keep their values.
    ''' </summary>
    Private Sub cmdRevCat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRevCat.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblCatering WHERE ID = " & alngCaterIDs(cboCatering.SelectedIndex + 1)
        rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        rsTemp.MoveFirst()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtCatName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtCatPhone.Text & Space(25), 25))
        rsTemp.Update()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        ' The add frame also serves for revising, so it is hidden here as it is after an add.
        frameAddCat.Visible = False
    End Sub
	
    ''' <summary>
    ''' Saves edits to the crew hotel picked in cboCrewHotels, rewriting only its name and phone
    ''' with the 25-character limit.
    ''' </summary>
    Private Sub cmdRevCHot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRevCHot.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblCrewHotels WHERE ID = " & alngCrewHotelIDs(cboCrewHotels.SelectedIndex + 1)
        rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        rsTemp.MoveFirst()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtCHotelName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtCHotelPhone.Text & Space(25), 25))
        rsTemp.Update()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddCHot.Visible = False
    End Sub
	
    ''' <summary>
    ''' Saves edits to the picked FBO, including the frequency, which is padded to exactly 7
    ''' characters as when it was added.
    ''' </summary>
    Private Sub cmdReviseFBO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReviseFBO.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblFBOs WHERE ID = " & alngFBOIDs(cboFBOs.SelectedIndex + 1)
        rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        rsTemp.MoveFirst()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtFBOName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtFBOPhone.Text & Space(25), 25))
        rsTemp.Fields("Freq").Value = Strings.Left(txtFBOFreq.Text & Space(7), 7)
        rsTemp.Update()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddFBO.Visible = False
    End Sub
	
    ''' <summary>
    ''' Saves edits to the picked limo's name and phone. Its default flag is left as it is.
    ''' </summary>
    Private Sub cmdRevLimo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRevLimo.Click
        DataAdd = ""
        Dim rsTemp As New ADODB.Recordset
        strSQL = "SELECT * FROM tblLimos WHERE ID = " & alngLimoIDs(cboLimos.SelectedIndex + 1)
        rsTemp.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
        rsTemp.MoveFirst()
        rsTemp.Fields("Name").Value = RTrim(Strings.Left(txtLimoName.Text & Space(25), 25))
        rsTemp.Fields("PhoneNumber").Value = RTrim(Strings.Left(txtLimoPhone.Text & Space(25), 25))
        rsTemp.Update()
        PopulateControls()
        EnableData()
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        frameAddLimo.Visible = False
    End Sub
End Class
