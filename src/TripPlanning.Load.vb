' Loads the trip-planning form: opens the airport recordset from the database beside the program,
' resets the leg counters and hides the working panels, then checks for a backup and a network
' connection before checking the time-zone data's expiry. The planning, cancel and summary
' handlers move between the planning panel, the pilot view and the summary list. They work from
' shared leg arrays indexed 1 to NumLegs and from DefaultPage, which records the page to return
' to. DoesTZExpire reads NetConnection, so the ping must run before it.
Option Strict Off
Option Explicit On
Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form

    Public WithEvents Label36 As System.Windows.Forms.Label

    ''' <summary>
    ''' Opens the airport data before any controls are set up. A failure here is caught and shown,
    ''' and the form still loads without the recordset.
    ''' </summary>
    Private Sub TripPlanning_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        ' Any failure opening the connection or the recordset is shown in a message box and
        ' loading continues, so cn or rsAirports may be left unopened for later code.
        Try
            cn = New ADODB.Connection
            With cn
                .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\data.mdb;Mode=Read|Write"
                .Open()
            End With

            rsAirports = New ADODB.Recordset
            strSQL = "SELECT * FROM tblAirports ORDER by city"
            With rsAirports
                ' A keyset cursor with pessimistic locking lets the city-ordered airport rows be
                ' scrolled and updated.
                .Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic, ADODB.CommandTypeEnum.adCmdText)
            End With
        Catch e As Exception
            MessageBox.Show(e.Message)
        Finally

        End Try

        Me.Text = ProgName
        DefaultPage = "QP"
        lblACType(2).Text = ACType
        lblACType(3).Text = ACType
        lblQPDist.Text = Nothing
        lblQPTime.Text = Nothing
        ' Planning starts on leg 1 with no legs stored yet; cmdContinuePlanning later derives the
        ' next leg as NumLegs + 1.
        Leg = 1
        NumLegs = 0
        PLeg = 1
        txtLeg.Text = CStr(Leg)
        txtTorL.Text = "T"
        txtFuelReserve.Text = CStr(MR)
        txtTaxiDefault.Text = Taxi
        MenuLeg0()
        mnuFilNew.Enabled = False
        mnuFilSave.Enabled = False
        mnuEdit.Enabled = False
        mnuEdiEdit.Enabled = False
        mnuEdit.Enabled = False
        txtDepSearch.Visible = False
        txtDestSearch.Visible = False
        framePilot.Visible = False
        framePlanning.Visible = False
        frameFBOs.Visible = False
        frameSummary.Visible = False
        frameSumComments.Visible = False
        framePilotComments.Visible = False
        frameChFRes.Visible = False
        cmdDepPrev.Visible = False
        cmdDepNext.Visible = False
        cmdDestPrev.Visible = False
        cmdDestNext.Visible = False
        frameQPName.Visible = False
        frameQPRetDel.Visible = False
        frameACChange.Visible = False
        frameTaxiDefault.Visible = False
        frameLegComments.Visible = False
        framePlanning.Text = "Leg # " & Str(Leg)
        cmdEnterComments.Visible = True
        cmdEnterComments.Enabled = False
        cmdContinuePlanning.Text = "&Begin Planning"
        mnuFilRestore.Text = "Restore database"
        ' The backup date is read only when the backed-up database exists; BackupDate.dat is read
        ' as the backup path followed by the date, using file number 1. Without a backup,
        ' restoring is disabled.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\QPBackup\Data.mdb") Then
            FileOpen(1, My.Application.Info.DirectoryPath & "\QPBackup\BackupDate.dat", OpenMode.Input)
            Input(1, BUPath)
            Input(1, Update_Date)
            FileClose(1)
            mnuFilBackup.Text = "Backup data (Last backup: " & Update_Date & ")"
        Else
            mnuFilBackup.Text = "Backup database"
            mnuFilRestore.Enabled = False
        End If
        ' NetConnection is set to "no" only when the ping throws; a ping that returns False leaves
        ' it at whatever value it already held.
        Try
            If My.Computer.Network.Ping("www.qp-updates.example") Then
                NetConnection = "yes"
            End If
        Catch ex As Exception
            NetConnection = "no"
            QPHelp.btnUpdateTZ.Visible = False
        End Try
        ' Must follow the ping, because the expiry check chooses its message and update button by
        ' NetConnection.
        DoesTZExpire()
        mnuViewRoute.Enabled = False

    End Sub
    ''' <summary>
    ''' Turns the expiry date and today's date into comparable numbers of the form year*365 +
    ''' month*30 + day and compares them, so the data still counts as current on the expiry day
    ''' itself. Once it has expired, the message and the update button depend on whether the network
    ''' was reached.
    ''' </summary>
    Private Sub DoesTZExpire()
        Dim YrDay, Mnt, TZTimeVal, TLastDayMo As String
        Dim DateFromNow As String
        Dim CalculatedTodayTimeVal As String

        'Generate current date in a single number
        Dim CurMonth As Integer 'Integer used for current month
        Dim CurDay As Integer   'Integer used for current day
        Dim CurYear As Integer  'Integer used for current year
        CurMonth = Now.Month    'get the Current month
        CurDay = Now.Day        'get the current day
        CurYear = Now.Year      'get the current year

        'Generate expiration date in a single number .
        Mnt = TzExpire.Substring(TzExpire.Length - 4, 4)
        YrDay = TzExpire.Substring(0, 2)
        TLastDayMo = TzExpire.Substring(3, 2)
        TZTimeVal = ((365 * Val(Mnt)) + (30 * Val(YrDay)) + Val(TLastDayMo)).ToString
        DateFromNow = ((365 * Val(Mnt - 1)) + (30 * Val(YrDay)) + Val(TLastDayMo)).ToString
        CalculatedTodayTimeVal = ((CurYear * 365) + (CurMonth * 30) + CurDay).ToString 'Todays date as a number


        If Val(CalculatedTodayTimeVal) <= Val(TZTimeVal) Then
            QPHelp.lblTZMessage.Text = "  Your TZ database is current!"
            ' The string "false" is converted to Boolean because Option Strict is off.
            QPHelp.btnUpdateTZ.Visible = "false"
        End If

        If Val(CalculatedTodayTimeVal) > Val(TZTimeVal) Then
            QPHelp.lblTZMessage.ForeColor = Color.Red
            QPHelp.lblTZMessage.Text = "  Your TZ database has expired!"
            If NetConnection = "yes" Then
                Beep()
                MsgBox("Your Time Zones db expired on " & TzExpire & ". Click the " & vbCrLf & _
                "<Help> Tab on next page, then the <About QP> tab To Update.")
                QPHelp.btnUpdateTZ.Visible = "true"
            Else
                Beep()
                MsgBox("Your Time Zones db expired on " & TzExpire & ". To update, " & vbCrLf & _
                "connect your computer to the internet and run QP again." & vbCrLf & _
                "To continue without update, click <OK>")
                QPHelp.btnUpdateTZ.Visible = "false"
            End If

        End If

    End Sub
    ''' <summary>
    ''' Variant of the expiry check that also warns ahead of time: a year gap of more than one
    ''' counts as current, and within the last 15 date units before expiry it warns and shows the
    ''' update button.
    ''' </summary>
    Private Sub DoesTZExpire2()
        Dim YrDay, Mnt, TZTimeVal, TLastDayMo As String
        Dim DateFromNow As String
        Dim CalculatedTodayTimeVal As String

        'Generate current date in a single number
        Dim CurMonth As Integer 'Integer used for current month
        Dim CurDay As Integer   'Integer used for current day
        Dim CurYear As Integer  'Integer used for current year
        CurMonth = Now.Month    'get the Current month
        CurDay = Now.Day        'get the current day
        CurYear = Now.Year      'get the current year

        'Generate expiration date in a single number .
        Mnt = TzExpire.Substring(TzExpire.Length - 4, 4)
        YrDay = TzExpire.Substring(0, 2)
        TLastDayMo = TzExpire.Substring(3, 2)
        TZTimeVal = ((365 * Val(Mnt)) + (30 * Val(YrDay)) + Val(TLastDayMo)).ToString
        ' DateFromNow is the expiry value less 365, marking one year before expiry; Option Strict
        ' Off lets the year string take part in the subtraction.
        DateFromNow = ((365 * Val(Mnt - 1)) + (30 * Val(YrDay)) + Val(TLastDayMo)).ToString
        CalculatedTodayTimeVal = ((CurYear * 365) + (CurMonth * 30) + CurDay).ToString 'Todays date as a number


        ' Compares only the year parts, so an expiry year two or more beyond the current year
        ' counts as current without checking the month or day.
        If ((Mnt) - CurYear) > 1 Then
            QPHelp.lblTZMessage.Text = "  Your TZ database is current!"
            QPHelp.btnUpdateTZ.Visible = "false"
        ElseIf Val(DateFromNow) < Val(CalculatedTodayTimeVal) And Val(CalculatedTodayTimeVal) <= Val(TZTimeVal) Then
            QPHelp.lblTZMessage.Text = "  Your TZ database is current!"
            QPHelp.btnUpdateTZ.Visible = "false"
            ' Under month*30 + day, 15 units is about half a month; an expiry value of 738000
            ' warns for today values 737986 through 738000, and the value 738000 itself gives the
            ' "expires today" message.
            If (Val(TZTimeVal) - 15) < Val(CalculatedTodayTimeVal) And Val(CalculatedTodayTimeVal) <= Val(TZTimeVal) Then
                Beep()
                If Val(CalculatedTodayTimeVal) = Val(TZTimeVal) Then
                    MsgBox("Your Time Zones db expires today!  To update click the " & vbCrLf & _
                    "<Help> Tab on the next page, then the <About QP> tab to Update.")
                Else
                    MsgBox("Your Time Zones db will expire on " & TzExpire & ". You may update early.  Click" & vbCrLf & _
                           "the <Help> Tab on the next page, then the <About QP> tab To Update.")
                End If
                QPHelp.btnUpdateTZ.Visible = "true"
            End If
        ElseIf NetConnection = "yes" Then
            Beep()
            MsgBox("Your Time Zones db expired on " & TzExpire & ". Click the " & vbCrLf & _
            "<Help> Tab on next page, then the <About QP> tab To Update.")
            QPHelp.lblTZMessage.ForeColor = Color.Red
            QPHelp.lblTZMessage.Text = "Your Time Zones db has expired.  "
            QPHelp.btnUpdateTZ.Visible = "true"
        Else
            Beep()
            MsgBox("Your Time Zones db has expired on " & TzExpire & ". To update, " & vbCrLf & "connect your computer to the internet and run QP again.")
            QPHelp.btnUpdateTZ.Visible = "false"
            QPHelp.lblTZMessage.Text = "Your Time Zones db has expired."
        End If

    End Sub
    ''' <summary>
    ''' Starts the leg after the last stored one. The departure fields come from the previous leg's
    ''' destination so that the legs chain, and destination, wind and reserve come from any values
    ''' already stored for this leg index.
    ''' </summary>
    Private Sub cmdContinuePlanning_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContinuePlanning.Click
        DefaultPage = "QP"
        MenuDisable()
        Edit = Nothing
        Leg = NumLegs + 1
        txtLeg.Text = CStr(Leg)
        txtTorL.Text = "T"
        txtDate.Text = LegDate(Leg - 1)
        txtTime.Text = Nothing
        lblTime.Text = "Local Dep. Time :"
        txtDepID.Text = DestId(Leg - 1)
        txtDepCity.Text = DestCtSt(Leg - 1)
        txtDestID.Text = DestId(Leg)
        txtDestCity.Text = DestCtSt(Leg)
        txtWind.Text = LTrim(WComp(Leg))
        ' A leg without its own reserve falls back to the default reserve MR.
        If LegReserve(Leg) = Nothing Then
            txtFuelReserve.Text = LTrim(CStr(MR))
        Else
            txtFuelReserve.Text = LTrim(LegReserve(Leg))
        End If
        framePlanning.Visible = True
        framePlanning.Text = "Leg # " & Str(NumLegs + 1)
        cmdContinuePlanning.Visible = False
        cmdExitQP.Visible = False
        cmdEnterComments.Visible = False
        txtLeg.Enabled = True
        txtLeg.Focus()
        If (Leg = 1) Then
            lblPrevLeg.Text = Nothing
        Else
            Dim strPrevLeg As String
            ' Shows the previous leg's stored line from its fourth character onward, at most 77
            ' characters.
            strPrevLeg = Mid(QPLeg(Leg - 1), 4, 77)
            lblPrevLeg.Text = strPrevLeg
        End If

    End Sub
    Private Sub cmdLegCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLegCancel.Click
        framePlanning.Visible = False
        cmdEnterComments.Visible = True
        cmdExitQP.Visible = True
        cmdEnterComments.Enabled = False
        MenuEnable()
        cmdContinuePlanning.Visible = True
        cmdContinuePlanning.Enabled = True
        ' DefaultPage decides where cancelling returns: "QP" focuses the continue button, "Pilot"
        ' reopens the pilot view, and any other value reopens the summary.
        If DefaultPage = "QP" Then
            cmdContinuePlanning.Focus()
        ElseIf DefaultPage = "Pilot" Then
            mnuViePilot_Click(mnuViePilot, New System.EventArgs())
        Else
            mnuVieSummary_Click(mnuVieSummary, New System.EventArgs())
        End If
    End Sub
    Private Sub cmdSExitToPlanPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSExitToPlanPage.Click
        DefaultPage = "QP"
        SExitToPlanPage()
    End Sub
    ''' <summary>
    ''' Used by the summary's exit button to close the summary panels and restore the planning
    ''' page's buttons and menus.
    ''' </summary>
    Private Sub SExitToPlanPage()
        cmdSumComments.Visible = True
        frameSumComments.Visible = False
        frameSummary.Visible = False
        cmdContinuePlanning.Visible = True
        cmdExitQP.Visible = True
        MenuVis()
        EnableTP()
        mnuEdit.Enabled = False
    End Sub
    ''' <summary>
    ''' Late-bound on Object, so any control with SelectionStart, SelectionLength and Text can be
    ''' passed; its whole text is selected.
    ''' </summary>
    Private Sub SelectAllText(ByRef txtTarget As Object)
        txtTarget.SelectionStart = 0
        txtTarget.SelectionLength = Len(txtTarget.Text)
    End Sub
    Private Sub SumFormatShow()
        Dim pseparator As String
        ' This local Leg hides the form-level Leg, so building the summary leaves the current
        ' planning leg unchanged.
        Dim Leg As Object
        pseparator = "-----------------------------------------------------------------------------"
        Leg = 0
        'Sets menu checks and enables/disables for summary format
        mnuViePilot.Checked = False
        mnuVieSummary.Checked = True
        mnuFilPriPilot.Checked = False
        mnuFilPriSum.Checked = True
        mnuSaveArray(0).Checked = False
        mnuSaveArray(1).Checked = True
        'Creates summary
        lboSummary.Items.Clear()
        ' Each leg adds exactly eight list lines, seven summary lines and a blank spacer, and the
        ' selected-index arithmetic below relies on that count.
        For Leg = 1 To NumLegs
            lboSummary.Items.Add(Summary1(Leg))
            lboSummary.Items.Add(Summary2(Leg))
            lboSummary.Items.Add(Summary3(Leg))
            lboSummary.Items.Add(Summary4(Leg))
            lboSummary.Items.Add(Summary5(Leg))
            lboSummary.Items.Add(Summary6(Leg))
            lboSummary.Items.Add(Summary7(Leg))
            lboSummary.Items.Add(Space(60))
        Next Leg
        ' After all the leg blocks, a Misc block is written only for legs that have a crew, pax,
        ' limo or catering flag equal to 1 or a comment that sorts above a space.
        For Leg = 1 To NumLegs
            MiscPr = Nothing
            If PDefCrew(Leg) = 1 Then
                MiscPr = "True"
            End If
            If PDefPax(Leg) = 1 Then
                MiscPr = "True"
            End If
            If PDefLimo(Leg) = 1 Then
                MiscPr = "True"
            End If
            If PDefCat(Leg) = 1 Then
                MiscPr = "True"
            End If
            If LegComments(Leg) > " " Then
                MiscPr = "True"
            End If
            If MiscPr = "True" Then
                lboSummary.Items.Add(pseparator)
                lboSummary.Items.Add("     Misc: (" & Trim(DestCtSt(Leg)) & ")")
            End If
            If PDefCrew(Leg) = 1 Then
                lboSummary.Items.Add("          Crew Hotel: " & SelCrew(Leg))
            End If
            If PDefPax(Leg) = 1 Then
                lboSummary.Items.Add("          Pax Hotel:  " & SelPax(Leg))
            End If
            If PDefLimo(Leg) = 1 Then
                lboSummary.Items.Add("          Limo:       " & SelLim(Leg))
            End If
            If PDefCat(Leg) = 1 Then
                lboSummary.Items.Add("          Catering:   " & SelCat(Leg))
            End If
            If LegComments(Leg) > " " Then
                lboSummary.Items.Add("     Comments:")
                LStr = LegComments(Leg) & " "
                StringToLines()
                ' StringToLines splits LStr into the Comment entries, and entries 1 through
                ' NumLines - 1 are listed.
                For Z = 1 To NumLines - 1
                    lboSummary.Items.Add("          " & Comment(Z))
                Next Z
            End If
        Next Leg
        QLeg = NumLegs
        PLeg = NumLegs
        ' L is a string, but Option Strict Off lets it index the selection arrays, so the text
        ' boxes show the last leg's choices.
        L = CStr(NumLegs)
        lblACType(1).Text = ACType
        lblSumQPDist.Text = CStr(TotQPDist)
        lblSumQPTime.Text = TotQPTime
        txtSumFBO.Text = SelFBO(L)
        txtSumCrew.Text = SelCrew(L)
        txtSumPax.Text = SelPax(L)
        txtSumLimo.Text = SelLim(L)
        txtSumCatering.Text = SelCat(L)
        MenuNotVis()
        frameSummary.Visible = True
        ' DefaultLeg is clamped to NumLegs, and the selection lands on that leg's blank spacer:
        ' DefaultLeg 2 gives index 2*8-1 = 15. A value below 1 selects the last leg's spacer.
        If DefaultLeg > NumLegs Then
            DefaultLeg = NumLegs
        End If
        If DefaultLeg < 1 Then
            lboSummary.SelectedIndex = NumLegs * 8 - 1
        Else
            lboSummary.SelectedIndex = (DefaultLeg * 8) - 1
        End If

        lboSummary.Focus()
    End Sub

    ''' <summary>
    ''' Locks the pilot page's controls while the file-name panel is open; Frmt and SelPage tell the
    ''' later save step to write the pilot format from the pilot page.
    ''' </summary>
    Private Sub cmdPSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPSave.Click
        cmdPExitToPlanPage.Enabled = False
        cmdSummaryFormat.Enabled = False
        cmdPSave.Enabled = False
        cmdPilPrint.Enabled = False
        cmdPilotComments.Enabled = False
        lboPilot.Enabled = False
        Frmt = "Pilot"
        SelPage = "P/S"
        frameQPName.Visible = True
        txtQPFileName.Text = QPSaveName
        txtQPFileName.Focus()

    End Sub

End Class
