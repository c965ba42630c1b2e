''' <summary>
''' Holds the program's shared state and its startup sequence. Main clears the string fields and
''' sets fixed values. It then reads the time zone parameters from TZONES.DAT and a default aircraft
''' file name from QPDefAC.DAT. AircraftSel then loads that aircraft's file into ACType, EW, TS, FF,
''' TF, MR and NumPoints. If that step fails, SelAC is cleared before the Intro form is shown. The
''' three wind subs each overwrite the whole W table, so whichever ran last decides its contents.
''' </summary>
Module Globals

    Public IDD
    Public Airport As String
    Public DefaultFormat As String
    Public ProgName As String
    Public LegComments(25) As String
    Public LegDt(25) As String
    Public QPName As String
    Public QPCity As String
    Public Var2, Var1, Var3, Var4, Var5 As String
    Public QPFormat As String
    Public QPAddress As String
    Public QPPhone As String
    Public Email As String
    Public MapLeg As String
    Public Leg, EditLeg, NumLegs
    Public Edit As String
    Public PrinterString(500) As String
    Public DFBO, DCrew, DPax, DLim, DCat
    Public PR3, PR2, PR1, N5, N4, N3, N2, N1, SN, Taxi As String
    Public ETDL(25) As String, ETDZ(25) As String, ETAL(25) As String
    Public ETAZ(25) As String, ETE(25) As String, TimeCh(25) As String
    Public DepId(25) As String, DestId(25) As String, QPLeg(25) As String
    Public Pilot1(25) As String, Pilot2(25) As String, DepCtSt(25) As String
    Public DestCtSt(25) As String, SelFBO(25) As String, SelCrew(25) As String
    Public SelPax(25) As String, SelLim(25) As String, SelCat(25) As String
    Public TzExpire As String
    Public TZ As Short
    Public QuickPlnSelAC As String
    Public ACType As String
    Public SelAC As String
    Public W(37) As Object, EW As String
    Public Mon(12) As String
    Public TF, MR
    Public ProgTop, CSearchData, ProgLeft
    Public DefaultPage As String
    Public CopyrightDate As String
    Public TS(100) As Object, FF(100) As Object, ZC(48) As String, B1(48) As Object, B2(48) As Object, NumPoints As Short
    Public Loc, ZZ1, Sunleg
    Public Sunrise As String, Sunset As String, PadHour As String, PadMinute As String, Latt As String
    Public Lonn As String, NetConnection As String

    Sub FormPosition()
        ' Places all six forms at the same shared Loc, so it must be set before this is called.
        Intro.Location = Loc
        Disc.Location = Loc
        TripPlanning.Location = Loc
        View.Location = Loc
        QPHelp.Location = Loc
        QPRoutes.Location = Loc
    End Sub

    Sub Main()
        Dim i As Object

        i = 0
        N1 = ""
        N2 = ""
        N3 = ""
        N4 = ""
        N5 = ""
        PR1 = ""
        PR2 = ""
        PR3 = ""
        TripPlanning.lboQP.Location = New Point((3), (48))

        ProgName = " PritaDex  (ver 1.18.1) "
        DefaultFormat = "Pilot"
        ' Right(DateString, 4) takes the four-digit year at the end of the system date string, so
        ' the notice always ends with the current year.
        CopyrightDate = "Copyright, 1989 - " & Right(DateString, 4)
        Mon(1) = "Jan"
        Mon(2) = "Feb"
        Mon(3) = "Mar"
        Mon(4) = "Apr"
        Mon(5) = "May"
        Mon(6) = "Jun"
        Mon(7) = "Jul"
        Mon(8) = "Aug"
        Mon(9) = "Sep"
        Mon(10) = "Oct"
        Mon(11) = "Nov"
        Mon(12) = "Dec"

        ' Read in the Time Zone Parameters

        FileOpen(1, My.Application.Info.DirectoryPath + "\" + "TZONES.DAT", OpenMode.Input)
        ' The values are read in a fixed order, so the fields must appear in TZONES.DAT in exactly
        ' this sequence. The sequence is five N values, the expiry, three PR values and then the
        ' entry count TZ.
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
        ' Entries are stored from index 1 up to TZ, one ZC, B1, B2 triple per entry, and index 0
        ' is left unused. A TZ of 0 or less reads no entries.
        For i = 1 To TZ
            Input(1, ZC(i))
            Input(1, B1(i))
            Input(1, B2(i))
        Next i
        FileClose(1)

        ' The handler covers only the QPDefAC read and AircraftSel. An error raised inside
        ' AircraftSel, which has no handler of its own, also lands at ErrOut. Errors in the
        ' TZONES.DAT read above are not caught here.
        On Error GoTo ErrOut
        FileOpen(2, My.Application.Info.DirectoryPath + "\" + "QPDefAC.DAT", OpenMode.Input)
        Input(2, SelAC)
        FileClose(2)
        AircraftSel()
        GoTo ExitOut
ErrOut:
        ' AircraftSel also uses file number 2, so this closes whichever file was left open.
        ' Clearing SelAC marks that no aircraft was loaded.
        FileClose(2)
        SelAC = ""
ExitOut:
        On Error GoTo 0

        Intro.Visible = True

    End Sub

    Sub NoAmWinds()
        ' Each wind sub fills all 37 entries. The values are mirrored around index 9 and around
        ' index 27, and entries 0, 18 and 36 are equal.
        W(0) = -30
        W(1) = -23
        W(2) = -17
        W(3) = -10
        W(4) = 0
        W(5) = 7
        W(6) = 11
        W(7) = 13
        W(8) = 14
        W(9) = 15
        W(10) = 14
        W(11) = 13
        W(12) = 11
        W(13) = 7
        W(14) = 0
        W(15) = -10
        W(16) = -17
        W(17) = -23
        W(18) = -30
        W(19) = -34
        W(20) = -39
        W(21) = -44
        W(22) = -47
        W(23) = -52
        W(24) = -54
        W(25) = -57
        W(26) = -58
        W(27) = -60
        W(28) = -58
        W(29) = -57
        W(30) = -54
        W(31) = -52
        W(32) = -47
        W(33) = -44
        W(34) = -39
        W(35) = -34
        W(36) = -30
    End Sub
    Sub MidWinds()
        W(0) = -20
        W(1) = -15
        W(2) = -10
        W(3) = -5
        W(4) = 2
        W(5) = 6
        W(6) = 9
        W(7) = 11
        W(8) = 12
        W(9) = 13
        W(10) = 12
        W(11) = 11
        W(12) = 9
        W(13) = 6
        W(14) = 2
        W(15) = -5
        W(16) = -10
        W(17) = -15
        W(18) = -20
        W(19) = -22
        W(20) = -26
        W(21) = -28
        W(22) = -30
        W(23) = -33
        W(24) = -34
        W(25) = -35
        W(26) = -36
        W(27) = -38
        W(28) = -36
        W(29) = -35
        W(30) = -34
        W(31) = -33
        W(32) = -30
        W(33) = -28
        W(34) = -26
        W(35) = -22
        W(36) = -20
    End Sub

    Sub EqWinds()
        W(0) = -9
        W(1) = -6
        W(2) = -3
        W(3) = -1
        W(4) = 3
        W(5) = 6
        W(6) = 8
        W(7) = 9
        W(8) = 10
        W(9) = 10
        W(10) = 10
        W(11) = 9
        W(12) = 8
        W(13) = 6
        W(14) = 3
        W(15) = -1
        W(16) = -3
        W(17) = -6
        W(18) = -9
        W(19) = -10
        W(20) = -12
        W(21) = -13
        W(22) = -13
        W(23) = -14
        W(24) = -14
        W(25) = -14
        W(26) = -15
        W(27) = -15
        W(28) = -15
        W(29) = -14
        W(30) = -14
        W(31) = -14
        W(32) = -13
        W(33) = -13
        W(34) = -12
        W(35) = -10
        W(36) = -9
    End Sub

    Sub AircraftSel()
        Dim i As Object

        FileOpen(2, My.Application.Info.DirectoryPath + "\" + SelAC, OpenMode.Input)
        Input(2, NumPoints)
        ' A positive first value is treated as the point count. For example, a file starting with
        ' 10 gives 11 values each for TS and FF, at indexes 0 to 10.
        If NumPoints > 0 Then
            Input(2, ACType)
            Input(2, EW)
            For i = 0 To NumPoints
                Input(2, TS(i))
            Next i
            For i = 0 To NumPoints
                Input(2, FF(i))
            Next i
            Input(2, TF)
            Input(2, MR)
            FileClose(2)
            QuickPlnSelAC = SelAC
        Else
            ' Otherwise the file is reopened so the first value is read again, this time as
            ' ACType. This file layout has no count field and always holds 49 points.
            FileClose(2)
            FileOpen(2, My.Application.Info.DirectoryPath + "\" + SelAC, OpenMode.Input)
            Input(2, ACType)
            Input(2, EW)
            For i = 0 To 48
                Input(2, TS(i))
            Next i
            For i = 0 To 48
                Input(2, FF(i))
            Next i
            Input(2, TF)
            Input(2, MR)
            FileClose(2)
            QuickPlnSelAC = SelAC
            ' NumPoints is set to the last index read, matching the counted layout where it is
            ' also the top index.
            NumPoints = 48
        End If

    End Sub

End Module
