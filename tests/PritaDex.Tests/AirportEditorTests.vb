' Issue 10 (airport database editor, the View form) and issue 3 (ADODB over SQLite): File > Airport Data in the
' planner opens View on the sample data.mdb; each test works through View's own handlers and reads data.mdb back.

Public Class AirportEditorTests
    ''' <summary>
    ''' This is the program's own default-instance collection, so forms.View is the same View
    ''' instance the planner's menu handler shows, and its controls can be read after the handler
    ''' returns.
    ''' </summary>
    Private ReadOnly forms As PritaDex.My.MyProject.MyForms = PritaDex.My.MyProject.Forms

    ''' <summary>Starts the program (splash, disclaimer, planner) and opens View as File > Airport Data does.</summary>
    Private Function Open() As View
        ' StartPlanner brings the program up to the planner. The menu handler is then called
        ' directly with no sender, which is the same path File > Airport Data takes.
        ProgramFolder.StartPlanner().mnuVieAirport_Click(Nothing, EventArgs.Empty)
        Return forms.View
    End Function

    ''' <summary>
    ''' The search is run as a user would run it: pick the menu item, type into the box, then send
    ''' Enter to the box's KeyPress handler by name. Setting Text alone is not what the tests rely
    ''' on.
    ''' </summary>
    Private Sub FindIdent(v As View, ident As String)
        v.mnuFilSeaID_Click(Nothing, EventArgs.Empty)
        v.txtID.Text = ident
        ProgramFolder.Key(v, "txtID_KeyPress", ChrW(13))
    End Sub

    ''' <summary>
    ''' This is the city version of FindIdent. The text is a prefix, so "dal" reaches Dallas and
    ''' "wich" reaches Wichita.
    ''' </summary>
    Private Sub FindCity(v As View, city As String)
        v.mnuFilSeaCity_Click(Nothing, EventArgs.Empty)
        v.txtCTY.Text = city
        ProgramFolder.Key(v, "txtCTY_KeyPress", ChrW(13))
    End Sub

    ''' <summary>
    ''' The sqlite3 command-line tool runs on data.mdb in the current folder, with the query wrapped
    ''' in double quotes, so queries passed here must not contain a double quote. sqlite3 prints
    ''' rows one per line with columns split by "|", which is the form the assertions expect. The
    ''' output is read to the end before WaitForExit so that a full pipe cannot stall the child
    ''' process.
    ''' </summary>
    Private Shared Function Sql(query As String) As String
        Dim p = Process.Start(New ProcessStartInfo("sqlite3", "data.mdb """ & query & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim out = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return out.Trim()
    End Function

    <Fact>
    Sub IdentifierSearchShowsTheAirportAndItsDefaults_UnknownMovesToCity()
        ' An unknown identifier empties the box and brings up the city search. A known one then
        ' fills the form. The counts are checked in the order FBOs, crew hotels, pax hotels,
        ' limos, catering, and the pax hotel shown is the default. A later miss leaves no airport
        ' shown, so deleting an FBO is disabled.
        Dim v = Open()
        FindIdent(v, "zzzz")
        Assert.Equal("", v.txtID.Text)
        Assert.True(v.txtCTY.Visible)
        FindIdent(v, "kvny")
        Assert.Equal("Van Nuys", v.txtCity.Text)
        Assert.Equal({3, 1, 2, 1, 2}, {v.cboFBOs.Items.Count, v.cboCrewHotels.Items.Count, v.cboPaxHotels.Items.Count, v.cboLimos.Items.Count, v.cboCatering.Items.Count})
        Assert.StartsWith("Ventura Boulevard Hotel", CStr(v.cboPaxHotels.SelectedItem))
        FindIdent(v, "zzzz")
        Assert.False(v.mnuFilDelFBO.Enabled)
    End Sub

    <Fact>
    Sub CitySearchBrowsesInCityOrderAndStopsAtTheEnd()
        Dim v = Open()
        ' Next and Previous move in city order, with Denver right after Dallas. At Wichita, the
        ' last city, Next gives exactly one message and the form keeps showing Wichita.
        FindCity(v, "dal")
        Assert.Equal("Dallas", v.txtCity.Text)
        ProgramFolder.Raise(v, "cmdNext_Click")
        Assert.Equal("Denver", v.txtCity.Text)
        ProgramFolder.Raise(v, "cmdPrevious_Click")
        Assert.Equal("Dallas", v.txtCity.Text)
        FindCity(v, "wich")
        Using d As New Dialogs()
            ProgramFolder.Raise(v, "cmdNext_Click")
            Assert.Contains("end of the recordset", d.Texts.Single())
        End Using
        Assert.Equal("Wichita", v.txtCity.Text)
    End Sub

    <Fact>
    Sub MissingDatabaseIsToldWhenTheEditorOpens()
        Dim tp = ProgramFolder.StartPlanner()
        ' The database is removed after the planner has started, so the missing file is only met
        ' when the editor opens. The test needs exactly one message and no crash.
        File.Delete("data.mdb")
        Using d As New Dialogs()
            tp.mnuVieAirport_Click(Nothing, EventArgs.Empty)
            Assert.Single(d.Texts)
        End Using
    End Sub

    <Fact>
    Sub AddedAirportIsSavedAndItsIdentifierSearchFindsIt()
        Dim v = Open()
        v.mnuFilAddAP_Click(Nothing, EventArgs.Empty)
        ' The identifier is typed in lower case but is looked up as 'KAPA', so it is stored
        ' upper-cased. Std "-7" comes back as -7.0, and quote(Day) gives '' rather than NULL, so
        ' an empty Day box is saved as an empty string.
        v.txtIdentifier.Text = "kapa"
        ProgramFolder.Key(v, "txtIdentifier_KeyPress", ChrW(13))
        v.txtCity.Text = "Englewood" : v.txtState.Text = "CO" : v.txtLatitude.Text = "N39-34.2" : v.txtLongitude.Text = "W104-50.9"
        v.txtStandard.Text = "-7" : v.txtDay.Text = "" : v.txtZoneCode.Text = "M"
        ProgramFolder.Raise(v, "cmdAddOK_Click")
        Assert.Equal("Englewood|CO|-7.0|''|M", Sql("SELECT City, State, Std, quote(Day), ZoneCode FROM tblAirports WHERE Ident = 'KAPA'"))
        FindIdent(v, "kapa")
        Assert.Equal("Englewood", v.txtCity.Text)
    End Sub

    <Fact>
    Sub DuplicateIdentifierIsRefused()
        Dim v = Open()
        v.mnuFilAddAP_Click(Nothing, EventArgs.Empty)
        ' KDEN already exists in the sample data, so Enter on the identifier gives the duplicate
        ' message and clears the box.
        v.txtIdentifier.Text = "kden"
        Using d As New Dialogs()
            ProgramFolder.Key(v, "txtIdentifier_KeyPress", ChrW(13))
            Assert.Contains("Duplicate airport found", d.Texts.Single())
        End Using
        Assert.Equal("", v.txtIdentifier.Text)
    End Sub

    <Fact>
    Sub EditedAirportIsSaved_CancelChangesNothingAndLocksTheFields()
        Dim v = Open()
        FindCity(v, "den")
        v.mnuEdiAP_Click(Nothing, EventArgs.Empty)
        v.txtState.Text = "Colorado"
        v.txtZoneCode.Text = ""
        ' Each letter is put in through SelectedText, as typing at the caret does. The saved "MST"
        ' shows that the lower-case letters are stored upper-cased.
        For Each letter In "mst"
            v.txtZoneCode.SelectedText = letter
        Next
        ProgramFolder.Raise(v, "cmdSave_Click")
        ' A second edit is cancelled. The database keeps "Colorado", the box is put back, and the
        ' form returns to browsing: fields read-only and Next shown again.
        v.mnuEdiAP_Click(Nothing, EventArgs.Empty)
        v.txtState.Text = "XX"
        ProgramFolder.Raise(v, "cmdCxAddEdit_Click")
        Assert.Equal("Colorado|MST", Sql("SELECT State, ZoneCode FROM tblAirports WHERE Ident = 'KDEN'"))
        Assert.Equal("Colorado", v.txtState.Text)
        Assert.True(v.txtState.ReadOnly)
        Assert.True(v.cmdNext.Visible)
    End Sub

    <Fact>
    Sub DeletedAirportTakesItsServicesAndTheNextShows()
        Dim v = Open()
        ' Denver is the airport with ID 4 in the sample data, and the theory and the default test
        ' below rely on that too.
        FindCity(v, "den")
        Using New Dialogs(DialogResult.Yes)
            ProgramFolder.Raise(v, "mnuFilDelAP_Click")
        End Using
        Assert.Equal("Honolulu", v.txtCity.Text)
        ' One SELECT is built with six scalar subqueries: the airport row and its rows in the five
        ' service tables. The output is "0|0|0|0|0|0" only when every one is gone. Honolulu is
        ' shown because it follows Denver in city order.
        Assert.Equal("0|0|0|0|0|0", Sql("SELECT (SELECT count(*) FROM tblAirports WHERE ID = 4)" & String.Concat(
            From t In {"tblFBOs", "tblCrewHotels", "tblPaxHotels", "tblLimos", "tblCatering"} Select ", (SELECT count(*) FROM " & t & " WHERE AirportID = 4)")))
    End Sub

    <Fact>
    Sub DeletingTheLastInCityOrderShowsThePrevious()
        Dim v = Open()
        ' Wichita is last in city order, so there is no next airport and the previous one, Van
        ' Nuys, is shown.
        FindCity(v, "wich")
        Using New Dialogs(DialogResult.Yes)
            ProgramFolder.Raise(v, "mnuFilDelAP_Click")
        End Using
        Assert.Equal("Van Nuys", v.txtCity.Text)
        Assert.Equal("0", Sql("SELECT count(*) FROM tblAirports WHERE Ident = 'KICT'"))
    End Sub

    <Fact>
    Sub DeletingTheOnlyAirportLeavesAnEmptySearch()
        Dim v = Open()
        ' Every other airport is removed straight in the database while View stays open, so KBOS
        ' is the only record left. Deleting it must leave an empty form with Delete disabled.
        Sql("DELETE FROM tblAirports WHERE Ident <> 'KBOS'")
        FindIdent(v, "kbos")
        Using New Dialogs(DialogResult.Yes)
            ProgramFolder.Raise(v, "mnuFilDelAP_Click")
        End Using
        Assert.Equal("0", Sql("SELECT count(*) FROM tblAirports"))
        Assert.Equal("", v.txtIdentifier.Text)
        Assert.False(v.mnuFilDelAP.Enabled)
    End Sub

    ''' <summary>Add one, pick it (it becomes the only default), revise it, delete it: at Denver, for each kind.</summary>
    <Theory>
    <InlineData("tblFBOs", "cboFBOs", "mnuFilAddFBO", "txtFBOName", "cmdEnterFBO", "mnuEdiFBO", "cmdReviseFBO", "mnuFilDelFBO")>
    <InlineData("tblCrewHotels", "cboCrewHotels", "mnuFilAddCrewHotel", "txtCHotelName", "cmdEnterCHot", "mnuEdiCrew", "cmdRevCHot", "mnuFilDelCrew")>
    <InlineData("tblPaxHotels", "cboPaxHotels", "mnuFilAddPaxHotel", "txtPHotelName", "cmdEnterPHot", "mnuEdiPax", "cmdRevPHot", "mnuFilDelPax")>
    <InlineData("tblLimos", "cboLimos", "mnuFilAddLimo", "txtLimoName", "cmdEnterLimo", "mnuEdiLimos", "cmdRevLimo", "mnuFilDelLimo")>
    <InlineData("tblCatering", "cboCatering", "mnuFilAddCat", "txtCatName", "cmdEnterCat", "mnuEdiCatering", "cmdRevCat", "mnuFilDelCat")>
    Sub ServiceIsAddedPickedAsDefaultRevisedAndDeleted(table As String, combo As String, add As String, name As String, enter As String, edit As String, revise As String, delete As String)
        ' The service lists sit inside frames, so Controls.Find searches all descendants.
        ' [Default] is bracketed because DEFAULT is an SQLite keyword. The defaults query joins
        ' the names of every default row at Denver, so a single name in its result also proves the
        ' earlier default was cleared.
        Dim v = Open()
        FindIdent(v, "kden")
        Dim list = DirectCast(v.Controls.Find(combo, True)(0), ComboBox), box = v.Controls.Find(name, True)(0)
        Dim defaults = "SELECT group_concat(Name) FROM " & table & " WHERE AirportID = 4 AND [Default]"
        ProgramFolder.Raise(v, add & "_Click")
        box.Text = "Mesa Test"
        ProgramFolder.Raise(v, enter & "_Click")
        ' The new entry is taken to be last in the list, and choosing it is what makes it the
        ' default.
        list.SelectedIndex = list.Items.Count - 1
        Assert.Equal("Mesa Test", Sql(defaults))
        ProgramFolder.Raise(v, edit & "_Click")
        Assert.Equal("Mesa Test", box.Text)
        box.Text = "Mesa Revised"
        ProgramFolder.Raise(v, revise & "_Click")
        Assert.Equal("Mesa Revised", Sql(defaults))
        Using New Dialogs(DialogResult.Yes)
            ProgramFolder.Raise(v, delete & "_Click")
        End Using
        Assert.Equal("0", Sql("SELECT count(*) FROM " & table & " WHERE Name LIKE 'Mesa%'"))
        ' After the entry is deleted, exactly one default is left at Denver.
        Assert.Equal("1", Sql("SELECT count(*) FROM " & table & " WHERE AirportID = 4 AND [Default]"))
    End Sub

    <Fact>
    Sub PickingADefaultAfterNextOrPreviousSwitchesItOnTheAirportShown()
        Dim v = Open()
        ' Next moves from Dallas (ID 8) to Denver (ID 4) and Previous moves back. Each pick must
        ' set the default on the airport on screen at that moment, so the grouped result has one
        ' default for each of the two airports.
        FindCity(v, "dal")
        ProgramFolder.Raise(v, "cmdNext_Click")
        v.cboFBOs.SelectedIndex = 1
        ProgramFolder.Raise(v, "cmdPrevious_Click")
        v.cboFBOs.SelectedIndex = 1
        Assert.Equal("4|Mile High Aviation" & vbLf & "8|Lone Star Aviation", Sql("SELECT AirportID, group_concat(Name) FROM tblFBOs WHERE AirportID IN (4, 8) AND [Default] GROUP BY AirportID"))
    End Sub

    <Fact>
    Sub AnEmptiedListCannotBeRevised()
        Dim v = Open()
        FindIdent(v, "kden")
        Using New Dialogs(DialogResult.Yes)
            ' Denver's limo list is emptied by this delete, and with nothing left to revise the
            ' edit menu is disabled.
            ProgramFolder.Raise(v, "mnuFilDelLimo_Click")
        End Using
        Assert.Equal(0, v.cboLimos.Items.Count)
        Assert.False(v.mnuEdiLimos.Enabled)
    End Sub

    <Fact>
    Sub ReturnToPlanningPageShowsThePlanner()
        Dim v = Open()
        FindIdent(v, "kden")
        ' Leaving the editor shows the planner, hides View and turns off the service delete items,
        ' so they are not live the next time View opens.
        v.mnuFilExit_Click(Nothing, EventArgs.Empty)
        Assert.True(forms.TripPlanning.Visible)
        Assert.False(v.Visible)
        Assert.False(v.mnuFilDelFBO.Enabled)
    End Sub
End Class
