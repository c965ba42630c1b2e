' Deleting, searching, clearing and menu-state helpers for the airport form and its FBO, crew
' hotel, pax hotel, limo and catering rows, all working through the shared connection cn and
' form-level state. Each Delete routine reads the shared Delete flag: "Airport" removes every
' child row of lngAirportID, while any other value removes the one row picked in its combo.
' SearchCity and SearchID reopen rsAirports sorted, then set lngAirportID and the Airport flag to
' "Found" or "Not Found". The combo handlers show the picked row and move that table's Default
' flag onto it within the current airport.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Friend Class View
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes FBO rows, either every FBO of the current airport or the one picked in cboFBOs,
    ''' using the form-level strSQL and cn.
    ''' </summary>
    Private Sub DeleteFBO()

        Dim rsAirportCode As New ADODB.Recordset
        Dim rsFBOsDel As New ADODB.Recordset
        Dim lngCount As Integer

        ' The "Airport" value makes this a cascade over every FBO row of lngAirportID rather than
        ' a single delete.
        If Delete = "Airport" Then
            strSQL = "SELECT * FROM tblFBOs WHERE AirportID = " & lngAirportID
            ' The flag is cleared before the delete runs, even when it fails. A caller that runs
            ' several of these routines for one airport must therefore set Delete again before
            ' each call, or the later ones take the single-row branch.
            Delete = ""
            Try
                With rsFBOsDel
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    ' On an empty result MoveFirst raises, and the Catch below swallows it, so an
                    ' airport with no FBOs deletes nothing and reports nothing.
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        ' The upper bound is read once when the loop starts, so it runs once per
                        ' row found. With 3 rows it deletes the current row and steps forward
                        ' three times.
                        For lngCount = 1 To .RecordCount
                            .Delete(AffectEnum.adAffectCurrent)
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        Else
            ' Combo positions are zero-based but the ID array is read from element 1, so the first
            ' combo entry (index 0) deletes the row whose ID is alngFBOIDs(1).
            strSQL = "SELECT * FROM tblFBOs WHERE ID = " & alngFBOIDs(cboFBOs.SelectedIndex + 1)
            Try
                With rsAirportCode
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    ' Moving to the last row and back leaves the cursor on the first matching row,
                    ' which is the one deleted below.
                    .MoveLast()
                    .MoveFirst()
                End With
            Catch
            End Try
            ' This Delete is outside the Try, so an error from a failed Open or an empty result is
            ' not caught here and reaches the caller.
            With rsAirportCode
                .Delete(AffectEnum.adAffectCurrent)
            End With
            ' Only the single-row branch refreshes the form. The airport branch leaves any refresh
            ' to the caller.
            PopulateControls()
        End If
    End Sub

    ''' <summary>
    ''' Same two-branch delete as DeleteFBO, applied to tblCrewHotels. It also clears the shared
    ''' Delete flag in the airport branch.
    ''' </summary>
    Private Sub DeleteCrew()

        Dim rsAirportCode As New ADODB.Recordset
        Dim rsCrewHotel As New ADODB.Recordset
        Dim lngCount As Integer

        If Delete = "Airport" Then
            strSQL = "SELECT * FROM tblCrewHotels WHERE AirportID = " & lngAirportID
            Delete = ""
            Try
                With rsCrewHotel
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    ' No crew hotel rows for the airport makes MoveFirst raise, and the empty
                    ' Catch ends the cascade quietly.
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        For lngCount = 1 To .RecordCount
                            .Delete(AffectEnum.adAffectCurrent)
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        Else
            ' The combo index plus one selects the crew hotel ID from the array.
            strSQL = "SELECT * FROM tblCrewHotels WHERE ID = " & alngCrewHotelIDs(cboCrewHotels.SelectedIndex + 1)
            Try
                With rsAirportCode
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveLast()
                    .MoveFirst()
                End With
            Catch
            End Try
            ' Not inside the Try, so a failed lookup surfaces as an error from Delete.
            With rsAirportCode
                .Delete(AffectEnum.adAffectCurrent)
            End With
            PopulateControls()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for tblPaxHotels: a cascade on "Airport", otherwise one row chosen through
    ''' alngPaxHotelIDs.
    ''' </summary>
    Private Sub DeletePax()

        Dim rsAirportCode As New ADODB.Recordset
        Dim rsPaxHotels As New ADODB.Recordset
        Dim lngCount As Integer

        If Delete = "Airport" Then
            strSQL = "SELECT * FROM tblPaxHotels WHERE AirportID = " & lngAirportID
            Delete = ""
            Try
                With rsPaxHotels
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        ' Deletes as many rows as RecordCount reported when the loop started.
                        For lngCount = 1 To .RecordCount
                            .Delete(AffectEnum.adAffectCurrent)
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        Else
            ' Index plus one into alngPaxHotelIDs, matching how the other combos map to their ID
            ' arrays.
            strSQL = "SELECT * FROM tblPaxHotels WHERE ID = " & alngPaxHotelIDs(cboPaxHotels.SelectedIndex + 1)
            Try
                With rsAirportCode
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveLast()
                    .MoveFirst()
                End With
            Catch
            End Try
            With rsAirportCode
                .Delete(AffectEnum.adAffectCurrent)
            End With
            PopulateControls()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for tblLimos, keyed by alngLimoIDs for the single-row case.
    ''' </summary>
    Private Sub DeleteLimo()

        Dim rsAirportCode As New ADODB.Recordset
        Dim rsLimos As New ADODB.Recordset
        Dim lngCount As Integer

        If Delete = "Airport" Then
            strSQL = "SELECT * FROM tblLimos WHERE AirportID = " & lngAirportID
            ' Clearing the flag here means a later Delete routine in the same pass sees "" unless
            ' the caller resets it.
            Delete = ""
            Try
                With rsLimos
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        For lngCount = 1 To .RecordCount
                            .Delete(AffectEnum.adAffectCurrent)
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        Else
            strSQL = "SELECT * FROM tblLimos WHERE ID = " & alngLimoIDs(cboLimos.SelectedIndex + 1)
            Try
                With rsAirportCode
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveLast()
                    .MoveFirst()
                End With
            Catch
            End Try
            With rsAirportCode
                .Delete(AffectEnum.adAffectCurrent)
            End With
            PopulateControls()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for tblCatering. Its ID array is alngCaterIDs.
    ''' </summary>
    Private Sub DeleteCatering()

        Dim rsAirportCode As New ADODB.Recordset
        Dim rsCatering As New ADODB.Recordset
        Dim lngCount As Integer

        If Delete = "Airport" Then
            strSQL = "SELECT * FROM tblCatering WHERE AirportID = " & lngAirportID
            Delete = ""
            Try
                With rsCatering
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        For lngCount = 1 To .RecordCount
                            .Delete(AffectEnum.adAffectCurrent)
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        Else
            ' cboCatering index plus one picks the catering ID to remove.
            strSQL = "SELECT * FROM tblCatering WHERE ID = " & alngCaterIDs(cboCatering.SelectedIndex + 1)
            Try
                With rsAirportCode
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveLast()
                    .MoveFirst()
                End With
            Catch
            End Try
            With rsAirportCode
                .Delete(AffectEnum.adAffectCurrent)
            End With
            PopulateControls()
        End If
    End Sub

    ''' <summary>
    ''' Makes the airport detail boxes read-only. DataUnlocked reverses exactly the same nine boxes,
    ''' so the two must be kept in step when a box is added.
    ''' </summary>
    Private Sub DataLocked()
        txtIdentifier.ReadOnly = True
        txtCity.ReadOnly = True
        txtState.ReadOnly = True
        txtLatitude.ReadOnly = True
        txtLongitude.ReadOnly = True
        txtStandard.ReadOnly = True
        txtDay.ReadOnly = True
        txtZoneCode.ReadOnly = True
        txtComment.ReadOnly = True
    End Sub

    Private Sub DataUnlocked()
        txtIdentifier.ReadOnly = False
        txtCity.ReadOnly = False
        txtState.ReadOnly = False
        txtLatitude.ReadOnly = False
        txtLongitude.ReadOnly = False
        txtStandard.ReadOnly = False
        txtDay.ReadOnly = False
        txtZoneCode.ReadOnly = False
        txtComment.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Moves the airport record to the first city at or after the text in txtCTY.
    ''' </summary>
    Private Sub SearchCity()

        ' This sub performs the city search function.
        Dim strSQL As String

        ' Empties the child combos and turns off print, add, delete-airport and edit items before
        ' the lookup. Nothing in this routine turns them back on, so after a miss they stay off.
        Clearcbos()
        mnuFilPrint.Enabled = False
        mnuFilDelAP.Enabled = False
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

        ' This strSQL is a local that hides the form-level one used by the Delete routines, so the
        ' search query never overwrites it.
        strSQL = vbNullString

        'Reopens the recordset for searching based on the selected search type
        rsAirports = New ADODB.Recordset
        strSQL = "SELECT * FROM tblAirports ORDER by city"
        Try
            With rsAirports
                .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                ' Because the rows are sorted by city and the test is >=, a partial entry such as
                ' "Sav" lands on the first city sorting at or after "Sav". Doubling single quotes
                ' keeps a name like O'Hare a valid literal.
                .Find("City >= '" & Replace(Trim(txtCTY.Text), "'", "''") & "'")
                ' If no city sorts at or after the text, Find leaves the cursor at EOF and this
                ' read raises. The Catch then marks the airport not found, as SearchID does, and
                ' leaves before PopulateControls.
                lngAirportID = .Fields("ID").Value
                Airport = "Found"
            End With
        Catch e As Exception
            Airport = "Not Found"
            Exit Sub
        End Try
        PopulateControls()
    End Sub

    ''' <summary>
    ''' Looks up the airport whose Ident equals the trimmed text in txtID exactly.
    ''' </summary>
    Private Sub SearchID()

        ' This sub performs the identifier search function.
        Dim strSQL As String

        ' Same reset of combos and menus as SearchCity, done before the record is known.
        Clearcbos()
        mnuFilPrint.Enabled = False
        mnuFilDelAP.Enabled = False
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

        strSQL = vbNullString

        'Reopens the recordset for searching based on the selected search type
        rsAirports = New ADODB.Recordset
        strSQL = "SELECT * FROM tblAirports ORDER by ident"
        With rsAirports
            ' Opened outside the Try, so a failure to open the table raises to the caller instead
            ' of setting "Not Found".
            .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
        End With
        Try
            ' An exact-match Find with no hit leaves the cursor at EOF. Reading ID then raises,
            ' and the Catch marks the airport not found.
            rsAirports.Find("Ident = '" & Replace(Trim(txtID.Text), "'", "''") & "'")
            lngAirportID = rsAirports.Fields("ID").Value
            Airport = "Found"
            ' PopulateControls is inside the Try, so any error it raises is also reported as "Not
            ' Found".
            PopulateControls()
        Catch
            Airport = "Not Found"
        End Try
    End Sub

    ''' <summary>
    ''' Empties the item lists of all five child combos.
    ''' </summary>
    Private Sub Clearcbos()

        cboFBOs.Items.Clear()
        cboCrewHotels.Items.Clear()
        cboPaxHotels.Items.Clear()
        cboLimos.Items.Clear()
        cboCatering.Items.Clear()

    End Sub

    ''' <summary>
    ''' Leaves only Add Airport enabled and turns off every other add, print, delete and edit item.
    ''' </summary>
    Private Sub CLRmnu()

        mnuFilAddAP.Enabled = True
        mnuFilAddFBO.Enabled = False
        mnuFilAddCrewHotel.Enabled = False
        mnuFilAddPaxHotel.Enabled = False
        mnuFilAddLimo.Enabled = False
        mnuFilAddCat.Enabled = False
        mnuFilPrint.Enabled = False
        mnuFilDel.Enabled = False
        mnuFilDelAP.Enabled = False
        mnuFilDelFBO.Enabled = False
        mnuFilDelCrew.Enabled = False
        mnuFilDelPax.Enabled = False
        mnuFilDelLimo.Enabled = False
        mnuFilDelCat.Enabled = False

        mnuEdiAP.Enabled = False
        mnuEdiFBO.Enabled = False
        mnuEdiCrew.Enabled = False
        mnuEdiPax.Enabled = False
        mnuEdiLimos.Enabled = False
        mnuEdiCatering.Enabled = False

    End Sub

    ''' <summary>
    ''' Blanks the FBO detail boxes. The four Clear routines below do the same for their own name
    ''' and phone boxes.
    ''' </summary>
    Private Sub ClearFBOs()

        txtFBOName.Text = ""
        txtFBOPhone.Text = ""
        txtFBOFreq.Text = ""

    End Sub

    Private Sub ClearCrewHotels()

        txtCHotelName.Text = ""
        txtCHotelPhone.Text = ""

    End Sub

    Private Sub ClearPaxHotels()

        txtPHotelName.Text = ""
        txtPHotelPhone.Text = ""

    End Sub

    Private Sub ClearLimos()

        txtLimoName.Text = ""
        txtLimoPhone.Text = ""

    End Sub

    Private Sub ClearCatering()

        txtCatName.Text = ""
        txtCatPhone.Text = ""

    End Sub

    ''' <summary>
    ''' Turns off the top-level File, Edit and Search menus. MenuEnable restores the same three.
    ''' </summary>
    Private Sub MenuDisable()
        mnuFile.Enabled = False
        mnuEdit.Enabled = False
        mnuFilSearch.Enabled = False
    End Sub

    Private Sub MenuEnable()
        mnuFile.Enabled = True
        mnuEdit.Enabled = True
        mnuFilSearch.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the picked FBO, builds the padded DFBO line, and makes that FBO the airport's default
    ''' when it is not one already.
    ''' </summary>
    Private Sub cboFBOs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFBOs.SelectedIndexChanged

        Dim rsFBOs As New ADODB.Recordset
        Dim rsFBODefaults As New ADODB.Recordset
        Dim lngCount As Integer
        Dim strFreq As String
        Dim strFBOName As String
        Dim strFBOPhone As String
        Dim strSQL As String

        ' The zero-based combo index plus one selects the FBO ID from alngFBOIDs.
        strSQL = "SELECT * FROM tblFBOs WHERE ID = " & alngFBOIDs(cboFBOs.SelectedIndex + 1)
        Try
            With rsFBOs
                .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
            End With
        Catch
            ' Without the row there is nothing to show or to make the default.
            Exit Sub
        End Try
        rsFBOs.MoveFirst()

        strFBOName = rsFBOs.Fields("Name").Value
        ' Appending 25 spaces and keeping the left 25 gives a fixed-width column. "Jet Center" (10
        ' characters) gets 15 trailing spaces, and longer names are cut at 25.
        strFBOName = Strings.Left(strFBOName & Space(25), 25)
        strFBOPhone = rsFBOs.Fields("PhoneNumber").Value
        strFBOPhone = Strings.Left(strFBOPhone & Space(25), 25)
        strFreq = rsFBOs.Fields("Freq").Value
        txtFBOName.Text = rsFBOs.Fields("Name").Value
        txtFBOPhone.Text = rsFBOs.Fields("PhoneNumber").Value
        txtFBOFreq.Text = strFreq
        ' DFBO is name (25) + space + phone (25) + space + frequency, so the frequency always
        ' starts at character 53.
        DFBO = strFBOName & " " & strFBOPhone & " " & strFreq

        ' The reassignment runs only when the picked row is not already the default.
        If rsFBOs.Fields("Default").Value = False Then
            strSQL = "SELECT * FROM tblFBOs WHERE AirportID = " & lngAirportID & ""
            Try
                With rsFBODefaults
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        ' Each row of the airport is first set False and saved. The row whose ID
                        ' matches the pick is then set True and saved again. With IDs 4, 7, 9 and
                        ' 7 picked, the result is 4 False, 7 True, 9 False.
                        For lngCount = 1 To .RecordCount
                            .Fields("Default").Value = False
                            .Update()
                            If .Fields("ID").Value = alngFBOIDs(cboFBOs.SelectedIndex + 1) Then
                                .Fields("Default").Value = True
                                .Update()
                            End If
                            .MoveNext()
                        Next
                    End If
                End With
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows the picked crew hotel and, if it is not the default, moves the Default flag onto it
    ''' across the airport's crew hotels.
    ''' </summary>
    Private Sub cboCrewHotels_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCrewHotels.SelectedIndexChanged

        Dim rsCrewHotels As New ADODB.Recordset
        Dim rsCrewDefaults As New ADODB.Recordset
        Dim lngCount As Integer
        Dim strSQL As String

        ' Index plus one into alngCrewHotelIDs, the same mapping DeleteCrew uses.
        strSQL = "SELECT * FROM tblCrewHotels WHERE ID = " & alngCrewHotelIDs(cboCrewHotels.SelectedIndex + 1)
        Try
            With rsCrewHotels
                .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
            End With
        Catch
            ' Without the row there is nothing to show or to make the default.
            Exit Sub
        End Try
        rsCrewHotels.MoveFirst()

        txtCHotelName.Text = rsCrewHotels.Fields("Name").Value
        txtCHotelPhone.Text = rsCrewHotels.Fields("PhoneNumber").Value

        If rsCrewHotels.Fields("Default").Value = False Then

            strSQL = "SELECT * FROM tblCrewHotels WHERE AirportID = " & lngAirportID & ""
            Try
                With rsCrewDefaults
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        ' Every crew hotel row is cleared and saved, then the matching ID is set
                        ' True, which leaves exactly one default for the airport.
                        For lngCount = 1 To .RecordCount
                            .Fields("Default").Value = False
                            .Update()
                            If .Fields("ID").Value = alngCrewHotelIDs(cboCrewHotels.SelectedIndex + 1) Then
                                .Fields("Default").Value = True
                                .Update()
                            End If
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows the picked pax hotel and moves the Default flag onto it in the same way as the FBO and
    ''' crew handlers.
    ''' </summary>
    Private Sub cboPaxHotels_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPaxHotels.SelectedIndexChanged

        Dim rsPaxHotels As New ADODB.Recordset
        Dim rsPaxDefaults As New ADODB.Recordset
        Dim lngCount As Integer
        Dim varName As Object
        Dim varPhone As Object
        Dim strSQL As String

        strSQL = "SELECT * FROM tblPaxHotels WHERE ID = " & alngPaxHotelIDs(cboPaxHotels.SelectedIndex + 1)
        Try
            With rsPaxHotels
                .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
            End With
        Catch
        End Try
        rsPaxHotels.MoveFirst()

        ' The values are held as Object and assigned to Text without a cast, relying on Option
        ' Strict Off for the conversion.
        varName = rsPaxHotels.Fields("Name").Value
        varPhone = rsPaxHotels.Fields("PhoneNumber").Value
        txtPHotelName.Text = varName
        txtPHotelPhone.Text = varPhone

        If rsPaxHotels.Fields("Default").Value = False Then

            strSQL = "SELECT * FROM tblPaxHotels WHERE AirportID = " & lngAirportID & ""
            Try
                With rsPaxDefaults
                    .Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
                    .MoveFirst()
                    If .RecordCount > 0 Then
                        ' The loop clears Default on every pax hotel of the airport, then sets it
                        ' back on the row whose ID matches the pick.
                        For lngCount = 1 To .RecordCount
                            .Fields("Default").Value = False
                            .Update()
                            If .Fields("ID").Value = alngPaxHotelIDs(cboPaxHotels.SelectedIndex + 1) Then
                                .Fields("Default").Value = True
                                .Update()
                            End If
                            .MoveNext()
                        Next
                    End If
                End With
            Catch e As Exception
            End Try
        End If

    End Sub

End Class
