Option Strict Off
Option Explicit On

Imports ADODB
Partial Friend Class View
    Inherits System.Windows.Forms.Form

    Public WithEvents Label26 As System.Windows.Forms.Label

    Private Sub View_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            cn = New ADODB.Connection
            ' The Jet database file is expected beside the executable.
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\data.mdb;Mode=Read|Write"
            'open connection
            cn.Open()
            rsAirports = New ADODB.Recordset
            ' Airports are browsed in city order.
            strSQL = "SELECT * FROM tblAirports ORDER by city"
            With rsAirports
                'open the recordset using my connection
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            End With
        Catch ex As Exception
            ' A missing or unreadable data.mdb is told, not dropped.
            MessageBox.Show(ex.Message)
        End Try

        Me.Location = Loc
        Me.Text = ProgName 'add to individual forms because the correct prog name will be used due to child forms.
        ClearControls()
        txtID.Text = ""
        txtCTY.Text = ""
        ' At load only the entry boxes txtID and txtCTY are shown. The display boxes for
        ' identifier and city stay hidden until a record is shown.
        txtID.Visible = True
        txtCTY.Visible = True
        txtIdentifier.Visible = False
        txtCity.Visible = False

        'tab order set here - not available in Properties
        txtID.TabIndex = 0
        txtCTY.TabIndex = 1

        ' The detail fields are taken out of the tab order, so Tab moves only between the two
        ' entry boxes.
        txtState.TabStop = False
        txtLatitude.TabStop = False
        txtLongitude.TabStop = False
        txtStandard.TabStop = False
        txtDay.TabStop = False
        txtZoneCode.TabStop = False
        txtComment.TabStop = False

        lblID.Visible = False
        lblCTY.Visible = False
        cmdIdentOK.Visible = False
        cmdCityOK.Visible = False
        cmdAddOK.Visible = False
        cmdSave.Visible = False
        cmdCxAddEdit.Visible = False
        cmdPrevious.Visible = False
        cmdNext.Visible = False
        TabStopFalse()
        frameAddAP.Visible = False
        frameAddFBO.Visible = False
        frameAddCHot.Visible = False
        frameAddPHot.Visible = False
        frameAddLimo.Visible = False
        frameAddCat.Visible = False
        'disable any menu items not needed at form load
        CLRmnu()
        DataLocked()
    End Sub
    ''' <summary>
    ''' Menus, airport fields and combos are locked together, and EnableData must stay the exact
    ''' mirror of this list.
    ''' </summary>
    Private Sub DisableData()
        'disable menu
        mnuFile.Enabled = False
        mnuEdit.Enabled = False
        mnuFilSearch.Enabled = False
        'disable airport info fields:
        txtIdentifier.Enabled = False
        txtCity.Enabled = False
        txtState.Enabled = False
        txtLatitude.Enabled = False
        txtLongitude.Enabled = False
        txtStandard.Enabled = False
        txtDay.Enabled = False
        txtZoneCode.Enabled = False
        txtComment.Enabled = False
        'disable combos
        cboFBOs.Enabled = False
        cboCrewHotels.Enabled = False
        cboPaxHotels.Enabled = False
        cboLimos.Enabled = False
        cboCatering.Enabled = False
    End Sub
    Private Sub EnableData()
        'enable menu
        mnuFile.Enabled = True
        mnuEdit.Enabled = True
        mnuFilSearch.Enabled = True
        'enable airport info fields:
        txtIdentifier.Enabled = True
        txtCity.Enabled = True
        txtState.Enabled = True
        txtLatitude.Enabled = True
        txtLongitude.Enabled = True
        txtStandard.Enabled = True
        txtDay.Enabled = True
        txtZoneCode.Enabled = True
        txtComment.Enabled = True
        'enable combos
        cboFBOs.Enabled = True
        cboCrewHotels.Enabled = True
        cboPaxHotels.Enabled = True
        cboLimos.Enabled = True
        cboCatering.Enabled = True
    End Sub
    ''' <summary>
    ''' Fills the airport fields from the current rsAirports row, then rebuilds each of the five
    ''' lists from its own table. Each list preselects its default entry and enables its edit and
    ''' delete menus only when it has rows.
    ''' </summary>
    Private Sub PopulateControls()
        Dim strCrewHotel As String
        Dim strCrewHtlName As String
        Dim strCrewHtlPhone As String
        Dim strPaxHotel As String
        Dim strPaxHtlName As String
        Dim strPaxHtlPhone As String
        Dim strFBO As String
        Dim strFBOName As String
        Dim strFBOPhone As String
        Dim strFBOFreq As String
        Dim strLimo As String
        Dim strLimoName As String
        Dim strLimoPhone As String
        Dim strCat As String
        Dim strCatName As String
        Dim strCatPhone As String

        Dim rsFBOs As ADODB.Recordset
        Dim rsCrewHotels As ADODB.Recordset
        Dim rsPaxHotels As ADODB.Recordset
        Dim rsCatering As ADODB.Recordset
        Dim rsLimos As ADODB.Recordset
        Dim strSQL As String = Nothing
        Dim intDefaultIndex As Integer = 0     'used to set the default (.SelectedIndex) item 
        ' Delete menus start disabled and are turned back on only by a list that has at least one
        ' row.
        mnuFilDelFBO.Enabled = False
        mnuFilDelCrew.Enabled = False
        mnuFilDelPax.Enabled = False
        mnuFilDelLimo.Enabled = False
        mnuFilDelCat.Enabled = False
        With rsAirports
            lngAirportID = rsAirports.Fields("ID").Value
            txtIdentifier.Text = rsAirports.Fields("Ident").Value
            ' Keeps the shown airport's identifier for later search and edit actions.
            SearchEditAirport = Me.rsAirports.Fields("Ident").Value
            txtCity.Text = rsAirports.Fields("City").Value
            txtState.Text = rsAirports.Fields("State").Value
            txtLatitude.Text = rsAirports.Fields("Lat").Value
            txtLongitude.Text = rsAirports.Fields("Long").Value
            txtStandard.Text = rsAirports.Fields("Std").Value
            txtDay.Text = rsAirports.Fields("Day").Value
            txtZoneCode.Text = rsAirports.Fields("ZoneCode").Value
            ' Clears the box first, so if reading or converting Comments fails, it stays empty
            ' rather than showing the previous airport's text.
            txtComment.Text = ""
            Try
                txtComment.Text = rsAirports.Fields("Comments").Value
            Catch ex As Exception

            End Try
        End With
        mnuFilAddAP.Enabled = True
        mnuFilDel.Enabled = True
        mnuFilDelAP.Enabled = True
        mnuEdiAP.Enabled = True
        mnuFilAddFBO.Enabled = True
        mnuFilAddCrewHotel.Enabled = True
        mnuFilAddPaxHotel.Enabled = True
        mnuFilAddLimo.Enabled = True
        mnuFilAddCat.Enabled = True
        mnuFilPrint.Enabled = True

        Clearcbos() 'call clearcbos procedure
        strFBO = Nothing
        strFBOName = Nothing
        strFBOFreq = Nothing
        strFBOPhone = Nothing
        rsFBOs = New ADODB.Recordset()
        ' The child lists are keyed on the current airport's ID, so rsAirports must be on a valid
        ' record before this runs.
        strSQL = "SELECT * FROM tblFBOs WHERE AirportID = " & rsAirports.Fields("ID").Value
        Try
            With rsFBOs
                'populate FBO recordset using rsAirports airportid as key
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            End With
        Catch ex As Exception

        End Try
        'clear cboFBOs combo control
        mnuEdiFBO.Enabled = False
        cboFBOs.Items.Clear()
        ClearFBOs()
        'add records to cboFBOs from rsFBOs
        If rsFBOs.RecordCount > 0 Then
            ' Walking to the last row and back leaves the cursor on the first record before the
            ' loop reads from it.
            rsFBOs.MoveLast()
            rsFBOs.MoveFirst()

            While rsFBOs.EOF = False
                ' Pads with blanks, then cuts to exactly 25 characters so the combo text lines up
                ' in columns. For example, "Acme" becomes "Acme" plus 21 blanks, and a
                ' 30-character name loses its last 5 characters.
                strFBOName = Microsoft.VisualBasic.Left(rsFBOs.Fields("Name").Value + Space(25), 25)
                strFBOPhone = Microsoft.VisualBasic.Left(rsFBOs.Fields("PhoneNumber").Value + Space(25), 25)
                ' Pads with 10 blanks but keeps only 7 characters, so "122.95" becomes "122.95 ".
                strFBOFreq = Microsoft.VisualBasic.Left(rsFBOs.Fields("Freq").Value + Space(10), 7)
                ' Each FBO line is 25 + 1 + 25 + 1 + 7 = 59 characters wide.
                strFBO = strFBOName & " " & strFBOPhone & " " & strFBOFreq
                'set default to the only FBO
                If rsFBOs.RecordCount = 1 Then
                    rsFBOs.Fields("Default").Value = True
                End If
                'set controls
                'add FBO to cboFBOs
                If rsFBOs.Fields("Default").Value = True Then
                    txtFBOName.Text = Microsoft.VisualBasic.Left(rsFBOs.Fields("Name").Value + Space(25), 25)
                    txtFBOPhone.Text = Microsoft.VisualBasic.Left(rsFBOs.Fields("PhoneNumber").Value + Space(25), 25)
                    txtFBOFreq.Text = Microsoft.VisualBasic.Left(rsFBOs.Fields("Freq").Value + Space(10), 7)
                    cboFBOs.Items.Add(strFBO)
                    intDefaultIndex = cboFBOs.Items.Count - 1
                    mnuEdiFBO.Enabled = True
                    mnuFilDelFBO.Enabled = True
                Else
                    cboFBOs.Items.Add(strFBO)
                    mnuEdiFBO.Enabled = True
                    mnuFilDelFBO.Enabled = True
                End If
                'add FBO IDs to array alngFBOIDs
                alngFBOIDs(cboFBOs.Items.Count) = rsFBOs.Fields("ID").Value
                rsFBOs.MoveNext()
            End While
            ' Setting SelectedIndex can raise the combo's selection-change handlers.
            cboFBOs.SelectedIndex = intDefaultIndex
        End If
        'clean up variables
        strCrewHotel = Nothing
        strCrewHtlName = Nothing
        strCrewHtlPhone = Nothing
        rsCrewHotels = New ADODB.Recordset()
        strSQL = "SELECT * FROM tblCrewHotels WHERE AirportID = " & rsAirports.Fields("ID").Value
        Try
            With rsCrewHotels
                'populate Crew Hotel recordset using rsAirports airportid as key
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
                ' On an empty result MoveLast raises an error, which the Catch absorbs, so an
                ' empty list falls through to the RecordCount test below.
                rsCrewHotels.MoveLast()
                rsCrewHotels.MoveFirst()
            End With
        Catch ex As Exception

        End Try
        'clear cboCrewHotels combo control
        mnuEdiCrew.Enabled = False
        cboCrewHotels.Items.Clear()
        ClearCrewHotels()
        'add records to cboCrewHotels from rsCrewHotels
        If rsCrewHotels.RecordCount > 0 Then
            rsCrewHotels.MoveLast()
            rsCrewHotels.MoveFirst()
            ' The default index variable is shared by all five lists, so it is reset here and for
            ' each list that follows. The FBO list relies on its initial value of 0.
            intDefaultIndex = 0

            While rsCrewHotels.EOF = False
                strCrewHtlName = Microsoft.VisualBasic.Left(rsCrewHotels.Fields("Name").Value + Space(25), 25)
                strCrewHtlPhone = Microsoft.VisualBasic.Left(rsCrewHotels.Fields("PhoneNumber").Value + Space(25), 25)

                strCrewHotel = strCrewHtlName & " " & strCrewHtlPhone
                'set default to the only Crew Hotel
                If rsCrewHotels.RecordCount = 1 Then
                    rsCrewHotels.Fields("Default").Value = True
                End If
                'add Crew Hotel to cboCrewHotels
                If rsCrewHotels.Fields("Default").Value = True Then
                    txtCHotelName.Text = Microsoft.VisualBasic.Left(rsCrewHotels.Fields("Name").Value + Space(25), 25)
                    txtCHotelPhone.Text = Microsoft.VisualBasic.Left(rsCrewHotels.Fields("PhoneNumber").Value + Space(25), 25)
                    cboCrewHotels.Items.Add(strCrewHotel)
                    intDefaultIndex = cboCrewHotels.Items.Count - 1
                    mnuEdiCrew.Enabled = True
                    mnuFilDelCrew.Enabled = True
                Else
                    cboCrewHotels.Items.Add(strCrewHotel)
                    mnuEdiCrew.Enabled = True
                    mnuFilDelCrew.Enabled = True
                End If
                'add Crew Hotel IDs to array
                alngCrewHotelIDs(cboCrewHotels.Items.Count) = rsCrewHotels.Fields("ID").Value
                rsCrewHotels.MoveNext()
            End While
            cboCrewHotels.SelectedIndex = intDefaultIndex
        End If
        'clean up variables
        strPaxHotel = Nothing
        strPaxHtlName = Nothing
        strPaxHtlPhone = Nothing
        rsPaxHotels = New ADODB.Recordset()
        strSQL = "SELECT * FROM tblPaxHotels WHERE AirportID = " & rsAirports.Fields("ID").Value
        Try
            With rsPaxHotels
                'populate Pax Hotel recordset using rsAirports airportid as key
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
                rsPaxHotels.MoveLast()
                rsPaxHotels.MoveFirst()
            End With
        Catch ex As Exception

        End Try
        'clear cboPaxHotels combo control
        mnuEdiPax.Enabled = False
        cboPaxHotels.Items.Clear()
        ClearPaxHotels()
        'add records to cboPaxHotels from rsPaxHotels
        If rsPaxHotels.RecordCount > 0 Then
            rsPaxHotels.MoveLast()
            rsPaxHotels.MoveFirst()
            intDefaultIndex = 0

            While rsPaxHotels.EOF = False
                strPaxHtlName = Microsoft.VisualBasic.Left(rsPaxHotels.Fields("Name").Value + Space(25), 25)
                strPaxHtlPhone = Microsoft.VisualBasic.Left(rsPaxHotels.Fields("PhoneNumber").Value + Space(25), 25)

                strPaxHotel = strPaxHtlName & " " & strPaxHtlPhone
                'set default to the only Pax Hotel
                If rsPaxHotels.RecordCount = 1 Then
                    rsPaxHotels.Fields("Default").Value = True
                End If
                'add Pax Hotel to cboPaxHotels
                If rsPaxHotels.Fields("Default").Value = True Then
                    txtPHotelName.Text = Microsoft.VisualBasic.Left(rsPaxHotels.Fields("Name").Value + Space(25), 25)
                    txtPHotelPhone.Text = Microsoft.VisualBasic.Left(rsPaxHotels.Fields("PhoneNumber").Value + Space(25), 25)
                    cboPaxHotels.Items.Add(strPaxHotel)
                    intDefaultIndex = cboPaxHotels.Items.Count - 1
                    mnuEdiPax.Enabled = True
                    mnuFilDelPax.Enabled = True
                Else
                    cboPaxHotels.Items.Add(strPaxHotel)
                    mnuEdiPax.Enabled = True
                    mnuFilDelPax.Enabled = True
                End If
                'add Pax Hotel IDs to array
                alngPaxHotelIDs(cboPaxHotels.Items.Count) = rsPaxHotels.Fields("ID").Value
                rsPaxHotels.MoveNext()
            End While
            cboPaxHotels.SelectedIndex = intDefaultIndex
        End If
        'clean up variables
        strLimo = Nothing
        strLimoName = Nothing
        strLimoPhone = Nothing
        rsLimos = New ADODB.Recordset()
        strSQL = "SELECT * FROM tblLimos WHERE AirportID = " & rsAirports.Fields("ID").Value
        Try
            With rsLimos
                'populate Limo recordset using rsAirports airportid as key
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
                rsLimos.MoveLast()
                rsLimos.MoveFirst()
            End With
        Catch ex As Exception

        End Try
        'clear cboLimos combo control
        mnuEdiLimos.Enabled = False
        cboLimos.Items.Clear()
        ClearLimos()
        'add records to cboLimos from rsLimos
        If rsLimos.RecordCount > 0 Then
            rsLimos.MoveLast()
            rsLimos.MoveFirst()
            intDefaultIndex = 0

            While rsLimos.EOF = False
                strLimoName = Microsoft.VisualBasic.Left(rsLimos.Fields("Name").Value + Space(25), 25)
                strLimoPhone = Microsoft.VisualBasic.Left(rsLimos.Fields("PhoneNumber").Value + Space(25), 25)

                strLimo = strLimoName & " " & strLimoPhone
                'set default to the only Limo
                If rsLimos.RecordCount = 1 Then
                    rsLimos.Fields("Default").Value = True
                End If

                'add Limo to cboLimos
                If rsLimos.Fields("Default").Value = True Then
                    txtLimoName.Text = Microsoft.VisualBasic.Left(rsLimos.Fields("Name").Value + Space(25), 25)
                    txtLimoPhone.Text = Microsoft.VisualBasic.Left(rsLimos.Fields("PhoneNumber").Value + Space(25), 25)
                    cboLimos.Items.Add(strLimo)
                    intDefaultIndex = cboLimos.Items.Count - 1
                    mnuEdiLimos.Enabled = True
                    mnuFilDelLimo.Enabled = True
                Else
                    cboLimos.Items.Add(strLimo)
                    mnuEdiLimos.Enabled = True
                    mnuFilDelLimo.Enabled = True
                End If
                'add Limo IDs to array
                alngLimoIDs(cboLimos.Items.Count) = rsLimos.Fields("ID").Value
                rsLimos.MoveNext()
            End While
            cboLimos.SelectedIndex = intDefaultIndex
        End If
        'clean up variables
        strCat = Nothing
        strCatName = Nothing
        strCatPhone = Nothing
        rsCatering = New ADODB.Recordset()
        strSQL = "SELECT * FROM tblCatering WHERE AirportID = " & rsAirports.Fields("ID").Value
        Try
            With rsCatering
                'populate Catering recordset using rsAirports airportid as key
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
                rsCatering.MoveLast()
                rsCatering.MoveFirst()
            End With
        Catch ex As Exception

        End Try
        'clear cboCatering combo control
        mnuEdiCatering.Enabled = False
        cboCatering.Items.Clear()
        ClearCatering()
        'add records to cboCatering from rsCatering
        If rsCatering.RecordCount > 0 Then
            rsCatering.MoveLast()
            rsCatering.MoveFirst()
            intDefaultIndex = 0

            While rsCatering.EOF = False
                strCatName = Microsoft.VisualBasic.Left(rsCatering.Fields("Name").Value + Space(25), 25)
                strCatPhone = Microsoft.VisualBasic.Left(rsCatering.Fields("PhoneNumber").Value + Space(25), 25)

                strCat = strCatName & " " & strCatPhone
                'set default to the only Catering
                If rsCatering.RecordCount = 1 Then
                    rsCatering.Fields("Default").Value = True
                End If

                'add Catering to cboCatering
                If rsCatering.Fields("Default").Value = True Then
                    txtCatName.Text = Microsoft.VisualBasic.Left(rsCatering.Fields("Name").Value + Space(25), 25)
                    txtCatPhone.Text = Microsoft.VisualBasic.Left(rsCatering.Fields("PhoneNumber").Value + Space(25), 25)
                    cboCatering.Items.Add(strCat)
                    intDefaultIndex = cboCatering.Items.Count - 1
                    mnuEdiCatering.Enabled = True
                    mnuFilDelCat.Enabled = True
                Else
                    cboCatering.Items.Add(strCat)
                    mnuEdiCatering.Enabled = True
                    mnuFilDelCat.Enabled = True
                End If
                'add Catering IDs to array
                alngCaterIDs(cboCatering.Items.Count) = rsCatering.Fields("ID").Value
                rsCatering.MoveNext()
            End While
            cboCatering.SelectedIndex = intDefaultIndex
        End If
    End Sub
    Private Sub SelectAllText(ByRef txtTarget As Object)
        txtTarget.SelectionStart = 0
        txtTarget.SelectionLength = Len(txtTarget.Text)
    End Sub
    ''' <summary>
    ''' Splits LStr into lines of at most 51 characters in LL, breaking at a blank found up to 15
    ''' characters back. LStr is consumed as lines are taken, and LL must have room for NumLines + 1
    ''' entries. A line with no blank in that reach is cut at 51 characters.
    ''' </summary>
    Private Sub StringToLines() 'puts LStr into LL(1 to n)
        Dim i As Object
        Dim y As Object
        Dim SF(20) As String
        Dim LineLen As Object = 51
        'This procedure puts LStr into LL(1 To n), scanning backward from
        'LineLen for a blank, up to 15 characters back.
        Dim StrLen As Object
        Dim nn As Object
        'SF is used as a temp variable
        StrLen = Len(LStr)
        ' Rounds the line count up. For example, 120 characters / 51 = 2.35, which gives 3 lines,
        ' while 102 characters gives exactly 2.
        nn = Int(StrLen / LineLen)
        If StrLen / LineLen > nn Then
            NumLines = nn + 1
        Else
            NumLines = nn
        End If
        ' Cuts at blanks can leave lines as short as 36 characters, so up to twice the rounded
        ' count may be needed; NumLines is set to the lines used when the rest is placed.
        For i = 1 To NumLines * 2
            ' Tries break points from LineLen back to LineLen - 15, which is 16 positions in all.
            For y = 0 To 15
                ' For the last short piece, the width shrinks to what is left, so Left and Right
                ' stay within the string.
                If StrLen <= LineLen Then LineLen = StrLen
                SF(i) = Microsoft.VisualBasic.Left(LStr, LineLen - y)
                'The indexing of a string to test for a blank doesn't work.
                If Microsoft.VisualBasic.Right(SF(i), 1) = " " Or y = 15 Or y = LineLen - 1 Then
                    ' With no blank in the window, the line is cut at its full width instead.
                    If Microsoft.VisualBasic.Right(SF(i), 1) <> " " Then y = 0
                    ' The taken line keeps its trailing blank, if any, and the remainder starts
                    ' right after it.
                    LL(i) = Microsoft.VisualBasic.Left(LStr, LineLen - y)
                    LStr = Microsoft.VisualBasic.Right(LStr, StrLen - LineLen + y)
                    StrLen = Len(LStr)
                    'If the rest of the string will fit, move it in and exit.
                    If StrLen <= LineLen Then
                        'Move the rest to the next line
                        LL(i + 1) = LStr
                        ' Cuts at blanks can need more lines than the rounded count: count the lines used.
                        If StrLen > 0 Then NumLines = i + 1
                        ' Leaves both loops at once, since the rest of the text is already placed.
                        GoTo 100
                    End If
                    Exit For
                End If
            Next y
            ' After the scan, any remainder that fits is placed on the next line and splitting
            ' stops.
            If Len(LStr) <= LineLen Then
                'Move the rest to the next line
                LL(i + 1) = LStr
                Exit For
            End If
        Next i
100:
    End Sub
    ''' <summary>
    ''' Only the airport fields are cleared here. The combos and their detail boxes are left
    ''' untouched.
    ''' </summary>
    Private Sub ClearControls()
        txtIdentifier.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtLatitude.Text = ""
        txtLongitude.Text = ""
        txtStandard.Text = ""
        txtDay.Text = ""
        txtZoneCode.Text = ""
        txtComment.Text = ""
    End Sub
End Class
