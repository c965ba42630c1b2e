' Issue 8: the Help window, the time-zone table's expiry and update, and the route map's address.
Public Class HelpAndMapTests
    ''' <summary>
    ''' Instance plus NonPublic reaches the forms' private members; a public method is not matched
    ''' by these flags, so GetMethod would return Nothing for it.
    ''' </summary>
    Private Const Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

    ''' <summary>
    ''' Invokes a parameterless private method with no arguments, unlike ProgramFolder.Raise, which
    ''' passes a sender and EventArgs; it suits plain subs such as DoesTZExpire or LoadTZ, not event
    ''' handlers.
    ''' </summary>
    Private Shared Sub Run(target As Object, method As String)
        target.GetType().GetMethod(method, Flags).Invoke(target, Nothing)
    End Sub

    <Fact>
    Sub HelpOpensOnAboutWithItsTextsAndReturnsToPlanning()
        Dim tp = StartPlanner()
        ' Opening Help must hide the planner, and cmdCancelHelp_Click must show it again; the
        ' checks in between read the Help form while it is up.
        ProgramFolder.Raise(tp, "mnuHelp_Click")
        ' The My.Forms default instance is the same form the handler showed, so its controls can
        ' be read directly.
        Dim help = PritaDex.My.MyProject.Forms.QPHelp
        Assert.True(help.Visible)
        Assert.False(tp.Visible)
        Assert.Contains("Planning a trip with PritaDex", help.rtbQPHelp.Text)
        Assert.Contains("Licence Agreement", help.rtbQPLic.Text)
        ' The expiry and the company name both come from the shipped TZONES.DAT that StartPlanner
        ' copies in; the error-page test below edits these same two strings in that file.
        Assert.Equal("12-31-2027", help.lblAboutQP3.Text)
        Assert.Equal("Sample Aviation Flight Dept.", help.lblQPName.Text)
        ProgramFolder.Raise(help, "cmdCancelHelp_Click")
        Assert.True(tp.Visible)
    End Sub

    <Fact>
    Sub DoesTZExpireWarnsForAPastDateOnly()
        Dim tp = StartPlanner()
        Dim help = PritaDex.My.MyProject.Forms.QPHelp
        ' TzExpire is a shared global, so DoesTZExpire sees the value set here; a far-off expiry
        ' must raise no message box at all, which the empty Texts proves.
        TzExpire = "12-31-2099"
        Using d As New Dialogs()
            Run(tp, "DoesTZExpire")
            Assert.Empty(d.Texts)
        End Using
        Assert.Equal("  Your TZ database is current!", help.lblTZMessage.Text)
        ' A past expiry must raise exactly one message box, whose text starts with the stored
        ' value, and turn the label red.
        TzExpire = "01-15-2025"
        Using d As New Dialogs()
            Run(tp, "DoesTZExpire")
            Assert.StartsWith("Your Time Zones db expired on 01-15-2025.", Assert.Single(d.Texts))
        End Using
        Assert.Equal("  Your TZ database has expired!", help.lblTZMessage.Text)
        Assert.Equal(Drawing.Color.Red, help.lblTZMessage.ForeColor)
    End Sub

    <Fact>
    Sub UpdateTZKeepsTheOldTableAndSavesAndLoadsTheNewOneAsTZONES()
        Dim tp = StartPlanner()
        Dim help = PritaDex.My.MyProject.Forms.QPHelp
        ' The web service's answer, as btnUpdateTZWeb_Click reads it.
        help.GetType().GetField("FileData", Flags).SetValue(help, "N" & vbCrLf & "C" & vbCrLf & "E" & vbCrLf & vbCrLf & vbCrLf & "06-30-2031" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "1" & vbCrLf & "C" & vbCrLf & "3.08" & vbCrLf & "11.01" & vbCrLf)
        ' Order matters: the backup copies the old TZONES.DAT to tzonesBU.dat before SaveTZfile
        ' overwrites it, and LoadTZ then reads the new file into the globals, as the last two
        ' asserts confirm.
        Run(help, "BackupOldTZFile")
        Run(help, "SaveTZfile")
        Run(help, "LoadTZ")
        Assert.Equal("06-30-2031", TzExpire)
        Assert.Equal(1, TZ)
        Assert.Equal("TZ database is current!", help.lblTZMessage.Text)
        Assert.Contains("06-30-2031", File.ReadAllText("TZONES.DAT"))
        Assert.Contains("12-31-2027", File.ReadAllText("tzonesBU.dat"))
    End Sub

    <Fact>
    Sub UpdateTZAnsweredWithAnErrorPageKeepsTheOldTableForThisRunAndTheNext()
        ' StartPlanner(fresh:=False) below does not reset, so the folder is reset here before
        ' TZONES.DAT is edited.
        ProgramFolder.Reset()
        ' A comma inside the company name and a past expiry; the name must come back whole after a
        ' later reload.
        File.WriteAllText("TZONES.DAT", File.ReadAllText("TZONES.DAT").Replace("Sample Aviation Flight Dept.", "Sample Aviation, Flight Dept.").Replace("12-31-2027", "01-15-2025"))
        Dim tp = StartPlanner(fresh:=False)
        Dim help = PritaDex.My.MyProject.Forms.QPHelp
        ' All three boxes are filled so the handler goes on to the download; the last test shows
        ' it stopping earlier without a name.
        help.txtUpdateName.Text = "Jane Smith"
        help.txtUpdateCompany.Text = "Sample Aviation"
        help.txtUpdateEmail.Text = "ops@sample-aviation.example"
        ' The update site answers a short error page with status 200, through a proxy on loopback.
        Dim site As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        site.Start()
        Dim answer = Threading.Tasks.Task.Run(Sub()
                                                  ' Serves one connection: the request is read into a
                                                  ' throwaway buffer, then a 200 reply with a short
                                                  ' HTML body is sent and the connection closed.
                                                  Using client = site.AcceptTcpClient(), stream = client.GetStream()
                                                      stream.Read(New Byte(8191) {}, 0, 8192)
                                                      Dim page = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/html" & vbCrLf & vbCrLf & "<html><body>Service unavailable</body></html>" & vbCrLf)
                                                      stream.Write(page, 0, page.Length)
                                                  End Using
                                              End Sub)
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(site.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            Using d As New Dialogs()
                ProgramFolder.Raise(help, "btnUpdateTZWeb_Click_1")
                Assert.StartsWith("Update may not be available.", Assert.Single(d.Texts))
            End Using
        Finally
            ' Restoring the proxy and stopping the listener in Finally keeps a failed assert from
            ' leaving later tests pointed at this port.
            Net.WebRequest.DefaultWebProxy = proxy
            site.Stop()
        End Try
        ' A completed task shows the handler really fetched the page, so the asserts below test
        ' its reaction to that page.
        Assert.True(answer.IsCompleted)
        Assert.Equal("01-15-2025", TzExpire)
        ' 7 is the shipped table's zone count, still in force for this run.
        Assert.Equal(7, TZ)
        Assert.Equal("  Your TZ database has expired!", help.lblTZMessage.Text)
        Assert.Equal(Drawing.Color.Red, help.lblTZMessage.ForeColor)
        ' Restarting without a reset reloads TZONES.DAT from disk: the edited name, the old expiry
        ' and the seven shipped zone codes show the page was not saved as the table.
        StartPlanner(fresh:=False)
        Assert.Equal("Sample Aviation, Flight Dept.", N1)
        Assert.Equal("01-15-2025", TzExpire)
        Assert.Equal({"E", "C", "M", "A", "P", "K", "H"}, ZC.Skip(1).Take(7))
    End Sub

    <Fact>
    Sub RouteMapOpenedWithNoNetworkTellsTheUserAndShowsNoMap()
        ProgramFolder.Reset()
        DepId(1) = "KDEN" : DestId(1) = "KLAX" : NumLegs = 1 : MapLeg = "1"
        ' A proxy port that nothing listens on: every map download fails as with no network.
        Dim closed As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        closed.Start()
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(closed.LocalEndpoint, Net.IPEndPoint).Port)
        closed.Stop()
        Dim map = PritaDex.My.MyProject.Forms.QPRoutes
        Try
            Using d As New Dialogs()
                ' Showing the form starts the map download; its failure must give one message box
                ' while the form still opens.
                map.Show()
                Assert.StartsWith("Map not available!", Assert.Single(d.Texts))
            End Using
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.True(map.Visible)
        Assert.Null(map.PictureBox1.Image)
        Assert.Equal("KDEN-KLAX", map.Label2.Text)
        map.Close()
    End Sub

    <Fact>
    Sub UpdateTZWithNoNameAsksAgainWithoutFetching()
        Dim tp = StartPlanner()
        Dim help = PritaDex.My.MyProject.Forms.QPHelp
        help.txtUpdateCompany.Text = "Sample Aviation"
        help.txtUpdateEmail.Text = "ops@sample-aviation.example"
        ' With no name the handler stops before any backup or download: no tzonesBU.dat exists and
        ' the expiry is unchanged.
        ProgramFolder.Raise(help, "btnUpdateTZWeb_Click_1")
        Assert.False(File.Exists("tzonesBU.dat"))
        Assert.Equal("12-31-2027", TzExpire)
    End Sub

    <Fact>
    Sub RetrievedTripsMapOpensOnItsFirstLegAfterALaterLegOfAnotherTrip()
        Dim tp = StartPlanner()
        ' Trip One, a single leg KDEN-KLAX, is saved; after New, with No declining to save, a
        ' two-leg trip leaves MapLeg at 2.
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        ProgramFolder.PlanLeg(tp, "T", "0615", "0800", "KDEN", "KLAX")
        tp.mnuSaveArray(0).PerformClick()
        tp.txtQPFileName.Text = "One"
        ProgramFolder.Raise(tp, "cmdFilNamOK_Click")
        Using New Dialogs(DialogResult.No)
            tp.mnuFilNew.PerformClick()
        End Using
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        ProgramFolder.PlanLeg(tp, "T", "0616", "0900", "KICT", "KTEB")
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        ProgramFolder.PlanLeg(tp, "T", "0617", "0900", "KTEB", "KBOS")
        Assert.Equal("2", MapLeg)
        Using New Dialogs(DialogResult.No)
            ' MapLeg is still 2 from the other trip; retrieving the one-leg trip One must set it
            ' back to its first leg.
            tp.mnuFilRetDel(0).PerformClick()
        End Using
        ProgramFolder.Raise(tp, "cmdRetDelQP_Click")
        Assert.Equal("KDEN-KLAX", DepId(MapLeg) & "-" & DestId(MapLeg))
    End Sub

    <Fact>
    Sub MapOpensOnTheNewLastLegAfterTheLastLegIsDeleted()
        Dim tp = StartPlanner()
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        ProgramFolder.PlanLeg(tp, "T", "0310", "0800", "KORD", "KATL")
        ProgramFolder.Raise(tp, "cmdContinuePlanning_Click")
        ' Nothing keeps the date and departure boxes as shown, carrying leg 1's values, so leg 2
        ' runs KATL-KMIA.
        ProgramFolder.PlanLeg(tp, "T", Nothing, "1300", Nothing, "KMIA")
        tp.lboQP.SelectedIndex = 1
        ProgramFolder.Raise(tp, "lboQP_Click")
        ' Deleting the selected last leg must move MapLeg to the new last leg, leg 1.
        ProgramFolder.Raise(tp, "mnuEdiDel_Click")
        Assert.Equal("KORD-KATL", DepId(MapLeg) & "-" & DestId(MapLeg))
    End Sub

    <Fact>
    Sub RouteMapAddressNamesTheLegEtopsAndEngineOutSpeed()
        ProgramFolder.Reset()
        DepId(2) = "KDEN" : DestId(2) = "KLAX" : NumLegs = 2 : MapLeg = "2"
        Dim map = PritaDex.My.MyProject.Forms.QPRoutes
        Dim url = map.GetType().GetField("Url", Flags)
        map.txtEngOut.Text = "700"
        ' 700 is refused: the box is put back to 360 and Url stays Nothing, so no address is
        ' built.
        ProgramFolder.Raise(map, "btnDisplayRoute_Click")
        Assert.Equal("360", map.txtEngOut.Text)
        Assert.Null(url.GetValue(map))
        map.RadioButton3.Checked = True
        map.txtEngOut.Text = "250"
        Using New Dialogs()
            ' With RadioButton3 checked the address carries E=120 and the typed 250 as EV, after
            ' the leg's identifiers as DEP-DEST.
            Run(map, "DisplayRoute")
        End Using
        Assert.Equal("http://www.gcmap.com/map?P=KDEN-KLAX&E=120&PATH-COLOR=green&MS=wls&MR=50&MX=450x300&PM=*&PW=3&EV=250&EU=kts", url.GetValue(map))
    End Sub
End Class
