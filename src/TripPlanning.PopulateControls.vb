' Fills the trip-planning form with one airport's details and its ground services, reading the
' current row of rsAirports and querying through the shared ADO connection cn. The airport fields
' are copied first. The city and state then go into the departure or destination slot for the
' current Leg, chosen by IDD. Five lookups follow, each querying one service table by the same
' airport ID and filling one combo box plus a matching ID array. A row flagged Default becomes
' that combo's selection, and FBOFound turns "True" when any of the five lookups yields a row.
Option Strict Off
Option Explicit On
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs rsAirports positioned on the wanted airport and cn open before the call; it takes no
    ''' parameters and works entirely through form-level state.
    ''' </summary>
    Private Sub PopulateControls()
        Dim sSQL As Object
        Dim strSQL As String
        Dim i As Object
        Dim sName As Object
        Dim sPhone As Object
        Dim sFreq As Object

        ' Saved first because each service query below filters on this ID.
        lngAirportID = rsAirports.Fields("ID").Value

        txtIdentifier = rsAirports.Fields("Ident").Value
        txtCity = rsAirports.Fields("City").Value
        txtState = rsAirports.Fields("State").Value
        txtLatitude = rsAirports.Fields("Lat").Value
        txtLongitude = rsAirports.Fields("Long").Value
        txtStandard = rsAirports.Fields("Std").Value
        txtDay = rsAirports.Fields("Day").Value
        txtZoneCode = rsAirports.Fields("ZoneCode").Value
        txtComment = rsAirports.Fields("Comments").Value

        ' Any IDD value other than "Departure" is treated as the destination.
        If IDD = "Departure" Then
            txtDepCity.Text = txtCity & ", " & txtState
            ' RTrim strips trailing padding, so a city "Dallas   " and state "TX" give "Dallas,
            ' TX". The text box above gets the untrimmed form.
            DepCS(Leg) = RTrim(txtCity) & ", " & RTrim(txtState)
            DepCtSt(Leg) = DepCS(Leg)
        Else
            txtDestCity.Text = txtCity & ", " & txtState
            DestCS(Leg) = RTrim(txtCity) & ", " & RTrim(txtState)
        End If

        ' Reset here so a value left from a previous airport does not survive when no service rows
        ' exist.
        FBOFound = "False"

        ' Populate the FBOs combo box, if there are any
        cboFBOs.Items.Clear()
        Dim intSel As Integer
        Try
            Dim rsFBOs As Object = New ADODB.Recordset

            strSQL = "SELECT * FROM tblFBOs WHERE AirportID = " & lngAirportID
            rsFBOs.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            ' With a keyset cursor, moving to the end and back makes RecordCount exact. On an
            ' empty result MoveLast raises an error, which the empty Catch absorbs, so the combo
            ' stays cleared and no selection is made.
            rsFBOs.MoveLast()
            rsFBOs.MoveFirst()
            If rsFBOs.RecordCount > 0 Then
                Do While Not rsFBOs.EOF
                    ' Set the FBOFound variable to true
                    FBOFound = "True"
                    ' Appending 25 spaces and then taking 25 characters pads or truncates each
                    ' column to a fixed width, so "Acme" becomes "Acme" plus 21 spaces and the
                    ' entries line up in the list.
                    sSQL = Microsoft.VisualBasic.Left(rsFBOs.Fields("Name").Value + Space(25), 25)
                    sPhone = Microsoft.VisualBasic.Left(rsFBOs.Fields("PhoneNumber").Value + Space(25), 25)
                    sFreq = Microsoft.VisualBasic.Left(rsFBOs.Fields("Freq").Value + Space(7), 7)
                    i = rsFBOs.Fields("Default").Value
                    sName = sSQL & " " & sPhone & " " & sFreq
                    ' If several rows are Default, the last one wins the selection and the three
                    ' FBO text fields.
                    If rsFBOs.Fields("Default").Value = True Then
                        Me.txtFBOName = rsFBOs.Fields("Name").Value
                        Me.txtFBOPhone = rsFBOs.Fields("PhoneNumber").Value
                        Me.txtFBOFreq = rsFBOs.Fields("Freq").Value
                        Me.cboFBOs.Items.Add(sName)
                        ' The index is read after Add, so the ID array is one-based: the first
                        ' entry's ID lands at index 1, one above its combo index 0.
                        alngFBOIDs(Me.cboFBOs.Items.Count) = rsFBOs.Fields("ID").Value
                        intSel = Me.cboFBOs.Items.Count - 1
                        DFBO = sName
                    Else
                        Me.cboFBOs.Items.Add(sName)
                        alngFBOIDs(Me.cboFBOs.Items.Count) = rsFBOs.Fields("ID").Value
                        DFBO = sName
                    End If
                    ' Move to the next record
                    rsFBOs.MoveNext()
                Loop
                ' intSel starts at 0, so with no Default row the first FBO is selected.
                Me.cboFBOs.SelectedIndex = intSel
            End If
        Catch excep As Exception
        End Try

        ' Populate the hotels menu, if there are any
        Me.cboCrewHotels.Items.Clear()
        ' Reset so the hotel selection does not inherit the FBO list's index.
        intSel = 0
        Try
            Dim sSQL1 As Object
            Dim sHName1, sHName As Object

            ' Unlike the FBO, limo and catering recordsets, this one is assigned to a form-level
            ' variable, so it stays reachable after the method returns.
            rsCrewHotels = New ADODB.Recordset
            strSQL = "SELECT * FROM tblCrewHotels WHERE AirportID = " & lngAirportID
            rsCrewHotels.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            rsCrewHotels.MoveLast()
            rsCrewHotels.MoveFirst()
            If rsCrewHotels.RecordCount > 0 Then
                Do While rsCrewHotels.EOF = False
                    ' Set the FBOFound variable to true
                    FBOFound = "True"
                    sHName = Microsoft.VisualBasic.Left(rsCrewHotels.Fields("Name").Value + Space(25), 25)
                    sHName1 = Microsoft.VisualBasic.Left(rsCrewHotels.Fields("PhoneNumber").Value + Space(25), 25)
                    ' Same fixed-width layout as the FBO rows, but without a frequency column.
                    sSQL1 = sHName + " " + sHName1
                    If rsCrewHotels.Fields("Default").Value = True Then
                        DCrew = sSQL1
                        Me.cboCrewHotels.Items.Add(sSQL1)
                        intSel = Me.cboCrewHotels.Items.Count - 1
                    Else
                        Me.cboCrewHotels.Items.Add(sSQL1)
                    End If
                    ' Stored after both branches, again one position ahead of the combo index.
                    alngCrewHotelIDs(Me.cboCrewHotels.Items.Count) = rsCrewHotels.Fields("ID").Value
                    ' Move to the next record
                    rsCrewHotels.MoveNext()
                Loop
                Me.cboCrewHotels.SelectedIndex = intSel
            End If
        Catch excep As Exception
        End Try

        ' Populate the PAX hotels menu, if there are any
        Me.cboPaxHotels.Items.Clear()
        intSel = 0
        Try
            Dim sSQL1 As Object
            Dim sHName1, sHName As Object

            ' Held in a form-level variable like rsCrewHotels, and filled by the same query
            ' pattern against the passenger hotel table.
            rsPaxHotels = New ADODB.Recordset
            strSQL = "SELECT * FROM tblPaxHotels WHERE AirportID = " & lngAirportID
            rsPaxHotels.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            rsPaxHotels.MoveLast()
            rsPaxHotels.MoveFirst()
            If rsPaxHotels.RecordCount > 0 Then
                Do While rsPaxHotels.EOF = False
                    ' Set the FBOFound variable to true
                    FBOFound = "True"
                    sHName = Microsoft.VisualBasic.Left(rsPaxHotels.Fields("Name").Value + Space(25), 25)
                    sHName1 = Microsoft.VisualBasic.Left(rsPaxHotels.Fields("PhoneNumber").Value + Space(25), 25)
                    sSQL1 = sHName + " " + sHName1
                    If rsPaxHotels.Fields("Default").Value = True Then
                        DPax = sSQL1
                        Me.cboPaxHotels.Items.Add(sSQL1)
                        intSel = Me.cboPaxHotels.Items.Count - 1
                    Else
                        Me.cboPaxHotels.Items.Add(sSQL1)
                    End If
                    ' Passenger hotel IDs follow the same one-based pairing with cboPaxHotels.
                    alngPaxHotelIDs(Me.cboPaxHotels.Items.Count) = rsPaxHotels.Fields("ID").Value
                    ' Move to the next record
                    rsPaxHotels.MoveNext()
                Loop
                Me.cboPaxHotels.SelectedIndex = intSel
            End If
        Catch excep As Exception
        End Try

        ' Populate the Limo menu, if there are any
        Me.cboLimos.Items.Clear()
        ' Reset so the limo selection does not carry over the passenger hotel index.
        intSel = 0
        Try
            Dim rsLimos As Object = New ADODB.Recordset
            Dim strLimo, strLimo1, sLimo As Object

            strSQL = "SELECT * FROM tblLimos WHERE AirportID = " & lngAirportID
            rsLimos.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            rsLimos.MoveLast()
            rsLimos.MoveFirst()
            If rsLimos.RecordCount > 0 Then
                ' This second repositioning repeats the one above and leaves the cursor on the
                ' first row for the loop.
                rsLimos.MoveLast()
                rsLimos.MoveFirst()
                Do While Not rsLimos.EOF
                    ' Set the FBOFound variable to true
                    FBOFound = "True"
                    strLimo = Microsoft.VisualBasic.Left(rsLimos.Fields("Name").Value + Space(25), 25)
                    strLimo1 = Microsoft.VisualBasic.Left(rsLimos.Fields("PhoneNumber").Value + Space(25), 25)
                    sLimo = strLimo + " " + strLimo1
                    If rsLimos.Fields("Default").Value = True Then
                        DLim = sLimo
                        Me.cboLimos.Items.Add(sLimo)
                        intSel = Me.cboLimos.Items.Count - 1
                    Else
                        Me.cboLimos.Items.Add(sLimo)
                    End If
                    ' Limo IDs align with the combo the same way: combo index n maps to
                    ' alngLimoIDs(n + 1).
                    alngLimoIDs(Me.cboLimos.Items.Count) = rsLimos.Fields("ID").Value
                    ' Move to the next record
                    rsLimos.MoveNext()
                Loop

                Me.cboLimos.SelectedIndex = intSel
            End If
        Catch excep As Exception
        End Try

        ' Populate the Catering menu, if there are any
        Me.cboCatering.Items.Clear()
        ' Reset so the catering selection starts from the first entry.
        intSel = 0
        Try
            Dim sCCompany, sCPhone, cCompany As Object
            Dim rsCatering As Object = New ADODB.Recordset

            strSQL = "SELECT * FROM tblCatering WHERE AirportID = " & lngAirportID
            rsCatering.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            rsCatering.MoveLast()
            rsCatering.MoveFirst()

            If rsCatering.RecordCount > 0 Then
                rsCatering.MoveLast()
                rsCatering.MoveFirst()
                Do While Not rsCatering.EOF
                    ' Set the FBOFound variable to true
                    FBOFound = "True"
                    sCCompany = Microsoft.VisualBasic.Left(rsCatering.Fields("Name").Value + Space(25), 25)
                    sCPhone = Microsoft.VisualBasic.Left(rsCatering.Fields("PhoneNumber").Value + Space(25), 25)
                    cCompany = sCCompany + " " + sCPhone
                    If rsCatering.Fields("Default").Value = True Then
                        DCat = cCompany
                        Me.cboCatering.Items.Add(cCompany)
                        intSel = Me.cboCatering.Items.Count - 1
                    Else
                        Me.cboCatering.Items.Add(cCompany)
                    End If
                    ' Catering IDs follow the same pairing, so combo index n maps to
                    ' alngCaterIDs(n + 1).
                    alngCaterIDs(Me.cboCatering.Items.Count) = rsCatering.Fields("ID").Value
                    ' Move to the next record
                    rsCatering.MoveNext()
                Loop

                ' With no Default catering row, the first entry is selected.
                Me.cboCatering.SelectedIndex = intSel
            End If
        Catch excep As Exception
        End Try

    End Sub
End Class
