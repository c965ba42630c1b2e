Imports ADODB
Imports VB = Microsoft.VisualBasic

Imports System.IO

Partial Public Class TripPlanning 'Trip Planning
    Inherits System.Windows.Forms.Form

    'Print Variables

    'File Control

    ''Public Object Variables
    'Public String Variables
    'Public String arrays

    ''Public Form Variables
    'Public Strings

    Public Sub QPLegg()

        'Set up the leg Information for the Leg Grid
        Dim tDate, tDepC, tArrivC, ttot, tPilotS, tPilot As String

        ''Date
        tDate = VB.Right("  " & Str(Leg), 2) & "  " & QPDate(Leg) & " "

        'Departure Information
        tDepC = VB.Left(DepCity(Leg) & "(" & DepId(Leg) & ")" & Space(20), 20) & " "

        'Depart Time
        tPilotS = tDepC & ETDL(Leg) & PilotDepCh(Leg)

        'Arrive Information
        tArrivC = VB.Left(DestCity(Leg) & "(" & DestId(Leg) & ")" & Space(20), 20) & " "

        'Arrive Time
        tPilot = tArrivC & ETAL(Leg) & PilotDestCh(Leg) & " "

        'Flight Time, Distance and Burn
        ttot = ETE(Leg) & LegDist(Leg) & LegBurn(Leg)

        'Set the Legg variable that will be switched to an array
        QPLeg(Leg) = tDate & tPilotS & tPilot & ttot
    End Sub
    Public Sub Pilot()
        'Set the Leg infomation for the Pilot Leg Grid
        Dim tDist, tDate, tBurn, ttot, tFlightTime As String
        Dim tArrive As String

        'Date/Identifier
        tDate = VB.Right("  " & Str(Leg), 2) & "    " & QPDate(Leg) & "   " & VB.Left(DepId(Leg) & "  ", 4) & VB.Right("     " & Str(DepZone(Leg)), 5) & "     "

        'Arrival
        tArrive = VB.Right("   " & WComp(Leg), 3) & "    " & VB.Left(DestId(Leg) & "  ", 4) & VB.Right("     " & Str(DestZone(Leg)), 5) & "   "

        tBurn = LegBurn(Leg) & "   " & LegReserve(Leg) & "     " & DepSRise(Leg) & "/" & DepSSet(Leg)
        Pilot1(Leg) = tDate & tArrive & tBurn

        tDist = "   " & LegDist(Leg) & "    " & ETDZ(Leg) & " " & ETDL(Leg) & PilotDepCh(Leg) & " "

        tFlightTime = ETE(Leg) & "   " & ETAZ(Leg) & " " & ETAL(Leg) & PilotDestCh(Leg) & "   "

        ttot = "       " & LegTot(Leg) & "     " & DestSRise(Leg) & "/" & DestSSet(Leg)
        Pilot2(Leg) = tDist & tFlightTime & ttot
        DepCtSt(Leg) = DepCity(Leg) & ", " & DepState(Leg)

        DestCtSt(Leg) = DestCity(Leg) & ", " & DestState(Leg)

        ' "Yes" keeps the leg's own selections for one leg only. Clearing the flag means the next
        ' leg gets the defaults again.
        If AcChange = "Yes" Then
            AcChange = Nothing
        Else
            SelFBO(Leg) = DFBO
            SelCrew(Leg) = DCrew
            SelPax(Leg) = DPax
            SelLim(Leg) = DLim
            SelCat(Leg) = DCat
        End If

    End Sub
    Public Sub Summary()
        ' XQ carries the time into CivTime and back out, so each result must be read before XQ is
        ' set again.
        XQ = ETDL(Leg)

        'Get the current time of the leg
        Call CivTime()
        Dim SumDTime As String = XQ
        XQ = ETAL(Leg)
        'Get the Arrival time of the current leg
        Call CivTime()
        Dim SumATime As String = XQ

        Summary1(Leg) = Space(25) & "Leg " & Str(Leg)
        ' DepCtSt and DestCtSt are filled by Pilot, so Pilot must run for this leg before Summary.
        Summary2(Leg) = QPDate(Leg) & "    " & "Depart: " & DepCtSt(Leg) & "(" & DepId(Leg) & ")" & " at: " & SumDTime & SumDepCh(Leg)
        Summary3(Leg) = "            FBO: " & DepFBO(Leg)

        Summary4(Leg) = "         Arrive: " & DestCtSt(Leg) & "(" & DestId(Leg) & ")" & " at: " & SumATime & SumDestCh(Leg)

        Summary5(Leg) = "            FBO: " & DestFBO(Leg)
        Summary6(Leg) = "         Flight Time = " & ETE(Leg) & " : Time Change = " & TimeCh(Leg)
        Summary7(Leg) = "         Distance ... " & LTrim(LegDist(Leg)) & " n.mi."

    End Sub


    Private Sub PrinterRoutine()
        filePath = My.Application.Info.DirectoryPath & "\QP_Print.txt"
        Try
            ' If QP_Print.txt cannot be opened, the outer Catch shows the error and no dialog
            ' appears.
            streamToPrint = New StreamReader(filePath)
            Try
                printFont = New Font("Courier New", 10)
                Dim pd As New System.Drawing.Printing.PrintDocument
                AddHandler pd.PrintPage, AddressOf pd_PrintPage
                PrintDialog1.AllowSomePages = True
                PrintDialog1.ShowHelp = True
                PrintDialog1.Document = pd
                Dim result As DialogResult = PrintDialog1.ShowDialog
                If (result = DialogResult.OK) Then
                    pd.Print()
                End If
                pd.Dispose()
            Finally
                ' This runs only after pd.Print returns, so every page has been read from the open
                ' reader before it is closed.
                streamToPrint.Close()
                If printFont IsNot Nothing Then printFont.Dispose()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each call draws one page, and streamToPrint keeps its place between calls, so the next page
    ''' starts at the line after the last one drawn.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, _
       ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim linesPerPage As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = 30
        Dim topMargin As Single = 30
        Dim line As String = Nothing
        ' Lines that fit on the page. For example, a margin height of 1000 and a font height of 16
        ' gives 62.5, so 62 lines are drawn.
        linesPerPage = ev.MarginBounds.Height / _
           printFont.GetHeight(ev.Graphics)

        ' Mono's print graphics count a display unit as 1/72 inch, where the page bounds are in 1/100 inch.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then ev.Graphics.Transform = New Drawing2D.Matrix(0.72, 0, 0, 0.72, 0, 0)
        While count + 1 < linesPerPage

            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            Dim yPos As Single = _
               topMargin + (count * printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(line, printFont, _
               System.Drawing.Brushes.Black, leftMargin, _
               yPos, New StringFormat())
            count += 1

        End While
        ' Another page is asked for only while the file has lines left, so a file that ends at the
        ' bottom of a page gives no blank page.
        If streamToPrint.Peek() >= 0 Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    Private Sub btnExitQP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitQP1.Click
        End
    End Sub

    Private Sub btnExitQP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitQP2.Click
        End
    End Sub

    Private Sub mnuFilBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilBackup.Click
        BackupFiles()
    End Sub
    Private Sub mnuFilRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilRestore.Click
        RestoreFiles()
    End Sub
    Private Sub BackupFiles()

        'Save current data in a folder for backup;
        'if folder currently exists, replace existing data; if folder doesn't yet exist, create it

        'Checking for existing backup
        Dim str5 As String

        ' Only Data.mdb is checked to tell whether a backup folder already exists.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\QPBackup\Data.mdb") Then
            ' File number 1 is closed on both paths so that it is free for the FileOpen below.
            FileClose(1)
        Else
            FileClose(1)
            ' The folder may be left from a backup that stopped before Data.mdb was copied.
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\QPBackup")
        End If
        FileOpen(1, My.Application.Info.DirectoryPath & "\QPBackup\BackupDate.dat", OpenMode.Output)
        ' The first line of BackupDate.dat holds its own path, and the second holds the date.
        PrintLine(1, My.Application.Info.DirectoryPath & "\QPBackup\BackupDate.dat")
        PrintLine(1, DateString)
        FileClose(1)

        Update_Date = DateString
        ' The menu shows the new date even if the copies below do not finish.
        mnuFilBackup.Text = "Backup data (Last backup: " & Update_Date & ")"

        'Copies only those files changed by user input
        ' The overwrite form of CopyFile: Mono's runtime takes the UIOption forms for a folder copy and
        ' throws on a file.
        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\data.mdb",
                    My.Application.Info.DirectoryPath & "\QPBackup\Data.mdb",
                    True)
        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\QPDefAC.DAT",
                    My.Application.Info.DirectoryPath & "\QPBackup\QPDefAC.dat",
                    True)
        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\QUICKPLN.DAT",
                           My.Application.Info.DirectoryPath & "\QPBackup\QuickPln.dat",
                           True)
        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\TZONES.DAT",
                           My.Application.Info.DirectoryPath & "\QPBackup\TZones.dat",
                           True)

        str5 = vbNewLine & "Data has been backed up in:" & vbNewLine & vbNewLine
        str5 = str5 & My.Application.Info.DirectoryPath & "\QPBackup\" & vbNewLine & vbNewLine
        MsgBox(str5)

        mnuFilRestore.Enabled = True

    End Sub
    Private Sub RestoreFiles()
        'Overwrites files with backup copies of those same files
        Dim myMsg As String = "Data has been restored."

        ' Only Data.mdb is checked before all four files are restored.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\QPBackup\Data.mdb") Then
            FileClose(1)
            ' If any copy fails, the ones after it are skipped, but the ones before it have
            ' already overwritten the working files.
            Try
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\QPBackup\Data.mdb",
                    My.Application.Info.DirectoryPath & "\data.mdb",
                    True)
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\QPBackup\QPDefAC.dat",
                    My.Application.Info.DirectoryPath & "\QPDefAC.DAT",
                    True)
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\QPBackup\QuickPln.dat",
                           My.Application.Info.DirectoryPath & "\QUICKPLN.DAT",
                           True)
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\QPBackup\TZones.dat",
                           My.Application.Info.DirectoryPath & "\TZONES.DAT",
                           True)
            Catch ex As Exception
                myMsg = "An error has occured.  Your Data" & vbNewLine & vbNewLine & " may not be completely restored."
            Finally
                MsgBox(myMsg)
            End Try
        Else
            FileClose(1)
            MsgBox("Unable to restore." & vbNewLine & vbNewLine & "Data not present in this directory!")
        End If
    End Sub

    Private Sub mnuViewRoute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewRoute.Click
        'Check that the map site can be reached, then show the route view

        Try
            Dim myPing As Boolean
            myPing = My.Computer.Network.Ping("www.gcmap.com")
            If myPing = False Then
                Throw New Exception("No answer from the map site")
            End If
        Catch ex As Exception
            ' A ping with no answer, or an exception from Ping, reaches this message and stops the route view.
            MsgBox("Map not available!" & vbNewLine & vbNewLine & "Requires Internet Connection or website" & vbNewLine & "not available at this time.")
            Exit Sub
        Finally
        End Try

        Loc = Me.Location
        FormPosition()
        QPRoutes.Show()
        Me.Hide()

    End Sub

End Class
