' Handles two jobs on the trip-planning form: choosing ground services at an airport and finding
' airports by city or identifier. Each of the four service combo handlers maps the selected index
' to a row ID and builds a fixed-width name-and-phone line. When the picked row is not yet its
' airport's default, the handler rewrites Default on that airport's rows so the picked one becomes
' the default. The city and identifier searches both reopen the shared rsAirports recordset and
' position it with Find. The current row is then copied into the departure or destination fields
' for the current leg.
Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
	Private Sub cboCrewHotels_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCrewHotels.SelectedIndexChanged
		Dim lngName, lngPhoneNumber As Object
		Dim rsTemp0 As New ADODB.Recordset
		Dim rsTemp1 As New ADODB.Recordset
		' The ID arrays are read at SelectedIndex + 1, so combo item 0 maps to array element 1.
		Dim strSQL As String = "SELECT * FROM tblCrewHotels WHERE ID = " & alngCrewHotelIDs(cboCrewHotels.SelectedIndex + 1)
		Try
			With rsTemp0
				.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
				' MoveFirst raises an error on an empty result, so an ID with no row ends the
				' handler without touching DCrew or any defaults.
				.MoveFirst()
			End With
		Catch excep As Exception
			'Never mind
			Exit Sub
		End Try
		lngName = rsTemp0.Fields("Name").Value
		lngPhoneNumber = rsTemp0.Fields("PhoneNumber").Value
		' The name is padded with 25 spaces and then cut to 25 characters, so the phone always
		' starts at column 27. "Hilton" becomes "Hilton" plus 19 spaces, then a space and the
		' number; a 30-character name loses its last 5 characters.
		DCrew = VB.Left(lngName + Space(25), 25) & " " + lngPhoneNumber    'Changed 08/02/08
		' A row already marked default needs no rewrite, so reselecting the current default skips
		' the second query.
		If rsTemp0.Fields("Default").Value = False Then
			strSQL = "SELECT * FROM tblCrewHotels WHERE AirportID = " & lngAirportID & ""
			Try
				With rsTemp1
					.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
					.MoveFirst()
					If .RecordCount > 0 Then
						' Each row for the airport is written False and saved, and the picked row
						' is then set True and saved again, leaving it the only default. Errors
						' are swallowed, so rows saved before a failure keep their new values.
						For I = 1 To .RecordCount
							.Fields("Default").Value = False
							.Update()
							If .Fields("ID").Value = alngCrewHotelIDs(cboCrewHotels.SelectedIndex + 1) Then
								.Fields("Default").Value = True
								.Update()
							End If
							.MoveNext()
						Next I
					End If
				End With
			Catch excep As Exception
				'Nevermind
			End Try
		End If
	End Sub
	
	''' <summary>
	''' Same flow as the crew hotel handler, using tblPaxHotels, alngPaxHotelIDs and DPax.
	''' </summary>
	Private Sub cboPaxHotels_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPaxHotels.SelectedIndexChanged
		Dim lngName, lngPhoneNumber As Object
		Dim strSQL As String = Nothing
		Dim rsTemp0, rsTemp1 As New ADODB.Recordset
		strSQL = "SELECT * FROM tblPaxHotels WHERE ID = " & alngPaxHotelIDs(cboPaxHotels.SelectedIndex + 1) & ""
		Try
			With rsTemp0
				.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
				.MoveFirst()
			End With
		Catch excep As Exception
			'Never mind
			Exit Sub
		End Try
		lngName = rsTemp0.Fields("Name").Value
		lngPhoneNumber = rsTemp0.Fields("PhoneNumber").Value
		DPax = VB.Left(lngName + Space(25), 25) & " " + lngPhoneNumber    'Changed 08/02/08
		If rsTemp0.Fields("Default").Value = False Then
			strSQL = "SELECT * FROM tblPaxHotels WHERE AirportID = " & lngAirportID
			Try
				With rsTemp1
					.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
					.MoveFirst()
					If .RecordCount > 0 Then
						For I = 1 To .RecordCount
							.Fields("Default").Value = False
							.Update()
							If .Fields("ID").Value = alngPaxHotelIDs(cboPaxHotels.SelectedIndex + 1) Then
								.Fields("Default").Value = True
								.Update()
							End If
							.MoveNext()
						Next I
					End If
				End With
			Catch excep As Exception
			End Try
		End If
	End Sub
	
	''' <summary>
	''' Same flow as the crew hotel handler, using tblLimos, alngLimoIDs and DLim.
	''' </summary>
	Private Sub cboLimos_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboLimos.SelectedIndexChanged
		Dim lngName, lngPhoneNumber As Object
		Dim strSQL As String = Nothing
		Dim rsTemp0, rsTemp1 As New ADODB.Recordset
		strSQL = "SELECT * FROM tblLimos WHERE ID = " & alngLimoIDs(cboLimos.SelectedIndex + 1)
		Try
			With rsTemp0
				.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
				.MoveFirst()
			End With
		Catch excep As Exception
			'Never mind
			Exit Sub
		End Try
		lngName = rsTemp0.Fields("Name").Value
		lngPhoneNumber = rsTemp0.Fields("PhoneNumber").Value
		DLim = VB.Left(lngName + Space(25), 25) & " " + lngPhoneNumber    'Changed 08/02/08
		If rsTemp0.Fields("Default").Value = False Then
			strSQL = "SELECT * FROM tblLimos WHERE AirportID = " & lngAirportID
			Try
				With rsTemp1
					.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
					.MoveFirst()
					If .RecordCount > 0 Then
						For I = 1 To .RecordCount
							.Fields("Default").Value = False
							.Update()
							If .Fields("ID").Value = alngLimoIDs(cboLimos.SelectedIndex + 1) Then
								.Fields("Default").Value = True
								.Update()
							End If
							.MoveNext()
						Next I
					End If
				End With
			Catch excep As Exception
			End Try
		End If
	End Sub
	
	''' <summary>
	''' Same flow as the crew hotel handler, using tblCatering, alngCaterIDs and DCat.
	''' </summary>
	Private Sub cboCatering_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCatering.SelectedIndexChanged
		Dim lngName, lngPhoneNumber As Object
		Dim strSQL As String = Nothing
		Dim rsTemp1, rsTemp0 As New ADODB.Recordset
		strSQL = "SELECT * FROM tblCatering WHERE ID = " & alngCaterIDs(cboCatering.SelectedIndex + 1)
		Try
			With rsTemp0
				.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
				.MoveFirst()
			End With
		Catch excep As Exception
			'Never mind
			Exit Sub
		End Try
		lngName = rsTemp0.Fields("Name").Value
		lngPhoneNumber = rsTemp0.Fields("PhoneNumber").Value
		DCat = VB.Left(lngName + Space(25), 25) & " " + lngPhoneNumber    'Changed 08/02/08
		If rsTemp0.Fields("Default").Value = False Then
			strSQL = "SELECT * FROM tblCatering WHERE AirportID = " & lngAirportID
			Try
				With rsTemp1
					.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
					.MoveFirst()
					If .RecordCount > 0 Then
						For I = 1 To .RecordCount
							.Fields("Default").Value = False
							.Update()
							If .Fields("ID").Value = alngCaterIDs(cboCatering.SelectedIndex + 1) Then
								.Fields("Default").Value = True
								.Update()
							End If
							.MoveNext()
						Next I
					End If
				End With
			Catch excep As Exception
			End Try
		End If
	End Sub
	
	Private Sub CSearch()
		' A fresh recordset replaces the shared one, which PopulateCSearch then reads.
		rsAirports = New ADODB.Recordset
		Dim strSQL As String = "SELECT * FROM tblAirports ORDER by City"
		Try
			With rsAirports
				.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
			End With
			' Because rows are ordered by City, this lands on the first city at or after the typed
			' text, so a partial entry like "Bos" reaches "Boston". An apostrophe is doubled, as the
			' filter's quoting needs; text past the last city shows the last one.
			rsAirports.Find("City >= '" & Replace(CtySearch, "'", "''") & "'")
			If rsAirports.EOF Then rsAirports.MoveLast()
		Catch excep As Exception
		End Try
		' Runs even when opening or Find failed, and reads whatever row rsAirports is on at that
		' point.
		PopulateCSearch()
	End Sub
	
	Private Sub PopulateCSearch()
		Dim A As Object
		' City and State are trimmed and joined, so "Boston " and "MA" become "Boston, MA".
		A = Trim(rsAirports.Fields("City").Value) & ", " & Trim(rsAirports.Fields("State").Value)
		' Only the exact value "Departure" fills the departure fields; any other IDD value fills
		' the destination fields. Either way the search box is hidden, the city box is shown, and
		' the text and identifier are stored at index Leg.
		If IDD = "Departure" Then
			txtDepCity.Visible = True
			txtDepSearch.Visible = False
			txtDepID.Text = rsAirports.Fields("Ident").Value
			DepCtSt(Leg) = A
			txtDepCity.Text = DepCtSt(Leg)
			DepId(Leg) = txtDepID.Text
		Else
			txtDestCity.Visible = True
			txtDestSearch.Visible = False
			txtDestID.Text = rsAirports.Fields("Ident").Value
			DestCtSt(Leg) = A
			txtDestCity.Text = DestCtSt(Leg)
			DestId(Leg) = txtDestID.Text
		End If
		
	End Sub
	
	Private Sub SearchID()
		' Cleared first, so a failed lookup leaves no identifier from an earlier search.
		txtIdentifier = ""
		rsAirports = New ADODB.Recordset
		Dim strSQL As String = "SELECT * FROM tblAirports ORDER by Ident"
		With rsAirports
			' The open sits outside the Try, so a failed query raises to the caller and Airport is
			' not set.
			.Open(strSQL, cn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic, CommandTypeEnum.adCmdText)
		End With
		Try
			' Find needs an exact match on DepDestID. With no match the recordset sits at EOF,
			' reading Fields raises an error, and the catch replaces "Found" with "Not Found". An
			' error raised inside PopulateControls also ends as "Not Found".
			rsAirports.Find("Ident = '" & DepDestID & "'")
			Airport = "Found"
			txtIdentifier = rsAirports.Fields("Ident").Value
			ZAirportID = rsAirports.Fields("ID").Value
			PopulateControls()
		Catch excep As Exception
			Airport = "Not Found"
		End Try
	End Sub
End Class
