Friend Class QPHelp
    Inherits System.Windows.Forms.Form

    Dim FileData As String
    Private Sub cmdCancelHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelHelp.Click
        'cancel help file 
        Loc = Location
        Call FormPosition()
        'have to call the old form directly since it is still loaded
        TripPlanning.Show()
        Me.Hide()
    End Sub

    Private Sub QPHelp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'load the help file dynamically 

        Location = Loc
        rtbQPHelp.LoadFile(My.Application.Info.DirectoryPath & "\QPHelp.rtf") 'no lable for file
        rtbQPLic.LoadFile(My.Application.Info.DirectoryPath & "\QPLicense.rtf") 'no lable for file

        lblAboutQP1.Text = LTrim(ProgName)
        lblAboutQP2.Text = SN
        lblAboutQP3.Text = TzExpire
        lblQPName.Text = QPName
        lblQPAddress.Text = QPAddress
        lblQPCity.Text = QPCity
        lblQPPhone.Text = QPPhone
        lblQPEmail.Text = Email
        Label9.Text = CopyrightDate

    End Sub
    Public Function IsValidEmailFormat(ByVal s As String) As Boolean
        Try
            Dim MailCheck As New System.Net.Mail.MailAddress(s)
            Return True
        Catch
            Return False
        End Try
    End Function
    Private Sub btnUpdateCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panelTZupdate.Visible = False
    End Sub
    Private Sub btnUpdateTZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateTZ.Click

        'first check and make sure we are connected to the internet
        Try
            Dim online As Boolean

            online = My.Computer.Network.Ping("www.planner-support.example")
            If Not online Then Throw New Exception("No answer from the update site")

            'if no connection then do not display the update panel and send a message
        Catch ex As Exception
            MsgBox("Connection Lost! or update not" & vbNewLine & _
                   "available at this time.")
            Exit Sub
        Finally
        End Try

        QPSSTab.Enabled = False

        panelTZupdate.Visible = True
        txtUpdateName.Focus()

    End Sub
    Private Sub btnUpdateTZWeb_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateTZWeb.Click

        'send the information to the pritadex web site

        'check for entry in the name field
        If txtUpdateName.Text = "" Then
            Beep()
            txtUpdateName.Text = ""
            txtUpdateName.Focus()
            Exit Sub
        End If

        'check for entry in the company field
        If txtUpdateCompany.Text = "" Then
            Beep()
            txtUpdateCompany.Text = ""
            txtUpdateCompany.Focus()
            Exit Sub
        End If

        'check for entry in the email address field
        If txtUpdateEmail.Text = "" Then
            Beep()
            txtUpdateEmail.Text = ""
            txtUpdateEmail.Focus()
            Exit Sub
        End If

        'send and retrieve data to and from pritadex site 
        Dim WebStream As System.IO.Stream = Nothing
        Dim WebReader As System.IO.StreamReader
        Dim client As System.Net.WebClient = Nothing


        Try
            client = New System.Net.WebClient
            WebStream = client.OpenRead("http://www.planner-updates.example/qp_tz_return_data.php?name=" & Uri.EscapeDataString(txtUpdateName.Text) & "&email=" & Uri.EscapeDataString(txtUpdateEmail.Text) & "&co_name=" & Uri.EscapeDataString(txtUpdateCompany.Text))
            WebReader = New System.IO.StreamReader(WebStream)

            'read the information for the TZ file from the QP server
            FileData = WebReader.ReadToEnd()
            WebReader.Close()
        Catch ex As Exception
            MsgBox("Update may not be available. Try later or" & vbNewLine & _
                   "contact PritaDex.")
            Exit Sub
        Finally
            If WebStream IsNot Nothing Then WebStream.Close()
            client.Dispose()
        End Try

        'backup current TZ file first
        BackupOldTZFile()

        'save the updated file just downloaded.
        SaveTZfile()

        'load the TZ with the updated entries; if the new file cannot be read, the backup is put
        'back and loaded, and the TZ message shows again what it showed before
        Dim OldMessage As String = lblTZMessage.Text, OldColor As Color = lblTZMessage.ForeColor
        Try
            LoadTZ()
        Catch ex As Exception
            FileClose(1)
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\tzonesBU.dat", My.Application.Info.DirectoryPath & "\TZONES.DAT", True)
            LoadTZ()
            lblTZMessage.Text = OldMessage
            lblTZMessage.ForeColor = OldColor
            btnUpdateTZ.Visible = True
            MsgBox("Update may not be available. Try later or" & vbNewLine & _
                   "contact PritaDex.")
            Exit Sub
        End Try

        'hide label and button and panel for data entry
        panelTZupdate.Visible = False
        QPSSTab.Enabled = True
    End Sub
    Private Sub BackupOldTZFile()

        'store current database before saving the new file from the web

        FileOpen(1, My.Application.Info.DirectoryPath & "\tzonesBU.dat", OpenMode.Output)

        ' The names are written in quotes, as TZONES.DAT has them, so a comma in one reads back as one field.
        WriteLine(1, N1)
        WriteLine(1, N2)
        WriteLine(1, N3)
        PrintLine(1, N4)
        PrintLine(1, N5)
        PrintLine(1, TzExpire)
        PrintLine(1, PR1)
        PrintLine(1, PR2)
        PrintLine(1, PR3)
        PrintLine(1, TZ)
        For I As Integer = 1 To Val(TZ)
            PrintLine(1, ZC(I))
            PrintLine(1, B1(I))
            PrintLine(1, B2(I))
        Next I

        FileClose(1)

    End Sub

    Private Sub SaveTZfile()

        Dim MyFile As Integer = FreeFile()
        FileOpen(MyFile, My.Application.Info.DirectoryPath & "\TZONES.DAT", OpenMode.Output)

        PrintLine(MyFile, FileData)

        FileClose(MyFile)

    End Sub
    Private Sub LoadTZ()

        FileOpen(1, My.Application.Info.DirectoryPath & "\tzones.dat", OpenMode.Input)

        Input(1, N1)
        Input(1, N2)
        Input(1, N3)
        Input(1, N4)
        Input(1, N5)
        Input(1, TzExpire)
        Input(1, PR1)
        Input(1, PR2)
        Input(1, PR3)
        Input(1, TZ)
        Dim ZoneCount As Integer = CInt(Math.Min(Math.Max(Val(TZ), 0), Math.Min(UBound(ZC), Math.Min(UBound(B1), UBound(B2)))))
        If Val(TZ) <> ZoneCount Then
            TZ = ZoneCount
        End If
        For I As Integer = 1 To ZoneCount
            Input(1, ZC(I))
            Input(1, B1(I))
            Input(1, B2(I))
        Next I

        FileClose(1)

        lblTZMessage.ForeColor = Color.Green
        lblTZMessage.Text = "TZ database is current!"
        btnUpdateTZ.Visible = "false"

        lblAboutQP3.Text = TzExpire

    End Sub
    Private Sub btnUpdateCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateCancel.Click
        'close the update form reenable form for use
        panelTZupdate.Visible = False
        QPSSTab.Enabled = True
    End Sub
End Class
