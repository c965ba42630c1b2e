' Splash form that loads eleven fields from QUICKPLN.DAT in the program folder into shared
' variables and shows the contact ones on labels. When its timer fires, it saves its location,
' shows Disc and hides itself, or ends the program once the trial state is "Expired". The trial
' check stores an offset-shifted first-use date in sysconfiglog.dat and reads it back on later
' runs. It turns that date and today into day counts through the shared Mo, Da and Yr fields, and
' ends the program after 30 days or when today falls before the first use.
Option Explicit On 
Imports System
Imports System.Windows.Forms
Friend Class Intro
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Mo, Da and Yr must be set before each DateToNumber call, which overwrites Mo and Yr and
	''' leaves its result in ExpNum.
	''' </summary>
	Dim Da, Mo, Yr, ExpNum As Short
    ''' <summary>
    ''' FirstUse is the input and NewFirstUse the output of both Encript and Decript.
    ''' </summary>
    Dim FirstUse, NewFirstUse, Demo As String
    Private Sub Intro_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Demo = ""
        ' File number 1 is also used in DemoExpire, so each user closes it before the next opens
        ' it.
        FileOpen(1, My.Application.Info.DirectoryPath & "\QUICKPLN.DAT", OpenMode.Input)
        Input(1, QPName)
        Input(1, QPAddress)
        Input(1, QPCity)
        Input(1, QPPhone)
        Input(1, SN)
        Input(1, Taxi)
        Input(1, Email)
        Input(1, Var2)
        Input(1, Var3)
        Input(1, Var4)
        Input(1, Var5)
        FileClose(1)
        lblQPName.Text = QPName
        lblAddress.Text = QPAddress
        lblCityState.Text = QPCity
        lblPhone.Text = "PH: " & QPPhone
        lblEmail.Text = Email
        Label1.Text = ("copyright 1989-" & Year(Today))
        IntroLabel1.Text = ProgName
    End Sub
    Private Sub IntroTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IntroTimer.Tick
        IntroTimer.Enabled = False
        Loc = Me.Location
        FormPosition()
        Disc.Show()
        ' Demo becomes "Expired" only in DemoExpire, and End then stops the whole application.
        If Demo = "Expired" Then End
        Me.Hide()
    End Sub
    Private Sub DemoExpire()
        Dim TheEnding, Today As Object
        Dim x As Short
        Dim y, DateMnth As String
        x = 0 : Today = 0 : TheEnding = 0 : DateMnth = ""
        SN = (SN & " - DEMO")
        If My.Computer.FileSystem.FileExists("" & (My.Application.Info.DirectoryPath) & "\sysconfiglog.dat") Then
            FileOpen(1, "" & (My.Application.Info.DirectoryPath) & "\sysconfiglog.dat", OpenMode.Input)
            ' The stored first line is the shifted date followed by a four-character suffix, which
            ' Decript skips.
            Input(1, FirstUse) : Input(1, DateMnth) : DateMnth = Mid(DateMnth, 7, 2)
            FileClose(1)
            Decript()
            FirstUse = NewFirstUse
        Else
            ' DateString has the form MM-dd-yyyy, ten characters.
            FirstUse = DateString
            Encript()
            FirstUse = (NewFirstUse & "JFFC")
            DateMnth = Strings.Left(FirstUse, 2)
            FileOpen(1, "" & (My.Application.Info.DirectoryPath) & "\sysconfiglog.dat", OpenMode.Output)
            PrintLine(1, FirstUse) : PrintLine(1, ("202856" & DateMnth & "44XC&8"))
            FileClose(1)
            ' FirstUse is reset to the plain date, so the parsing below sees the same unshifted
            ' form in both branches.
            FirstUse = DateString
        End If
        ' For "03-15-2024" this gives Mo 3, Da 15 and Yr 24, the last two digits.
        Mo = CShort(Val(Strings.Left(FirstUse, 2))) : Da = CShort(Val(Mid(FirstUse, 4, 2))) : Yr = CShort(Val(Strings.Right(FirstUse, 2))) : DateToNumber() : TheEnding = ExpNum
        Mo = CShort(Val(Strings.Left(DateString, 2))) : Da = CShort(Val(Mid(DateString, 4, 2))) : Yr = CShort(Val(Strings.Right(DateString, 2))) : DateToNumber() : Today = ExpNum
        ' x is the number of days left, e.g. a first use of 8469 and today 8481 give 30 - 12 = 18.
        x = CShort(30 - (Today - TheEnding))
        ProgName = (" PritaDex - DEMO (expires in " & Str(x) & " days!)")
        ' The trial ends past 30 days, or when the clock reads earlier than the first use.
        If ((Today > TheEnding + 30) Or (Today < TheEnding)) Then
            Demo = "Expired"
            IntroTimer.Interval = 30000
            Beep()
            y = "Your 30 day demo period expired.  Please purchase the" & Chr(13) & (Chr(10))
            y = y & "complete version by going to: www.itinerary-tools.example" & Chr(13) & Chr(10)
            y = y & "or email:  info@itinerary-tools.example"
            MsgBox(y, MsgBoxStyle.OkOnly, "Demo period - 30days (expired)") : End
        End If
    End Sub
    ''' <summary>
    ''' Builds Yr*365 plus the days of the months before Mo plus Da, decrementing Yr and Mo first.
    ''' For Mo 3, Da 15, Yr 24 in a non-leap year: 23*365 + (31+28) + 15 = 8469.
    ''' </summary>
    Private Sub DateToNumber()
        Dim Yrdays, MnthDaysA, LastNumOfDays, Fill As Object
        Dim LeapYrTest As String
        LeapYrTest = ""
        Yr = CShort(Yr - 1) : Mo = CShort(Mo - 1) : If Mo < 1 Then Mo = CShort(12 And (Yr = Yr - 1))
        If ((Yr = 2012) Or (Yr = 2016) Or (Yr = 2020) Or (Yr = 2024) Or (Yr = 2028) Or (Yr = 2032)) Then LeapYrTest = "leap"
        Fill = 31 : Dim Mar As Object = 31 : Dim Apr As Object = 30 : Dim May As Object = 31 : Dim Jun As Object = 30 : Dim Jul As Object = 31 : Dim Aug As Object = 31 : Dim Sep As Object = 30 : Dim Oct As Object = 31 : Dim Nov As Object = 30 : Dim Dec As Object = 31
        If LeapYrTest = "leap" Then LastNumOfDays = 29 Else LastNumOfDays = 28
        MnthDaysA = 0 : If Mo = 1 Then MnthDaysA = Fill
        If Mo = 2 Then MnthDaysA = (Fill + LastNumOfDays)
        If Mo = 3 Then MnthDaysA = (Fill + LastNumOfDays + Mar)
        If Mo = 4 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr)
        If Mo = 5 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May)
        If Mo = 6 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun)
        If Mo = 7 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun + Jul)
        If Mo = 8 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun + Jul + Aug)
        If Mo = 9 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun + Jul + Aug + Sep)
        If Mo = 10 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun + Jul + Aug + Sep + Oct)
        If Mo = 11 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun + Jul + Aug + Sep + Oct + Nov)
        If Mo = 12 Then MnthDaysA = (Fill + LastNumOfDays + Mar + Apr + May + Jun + Jul + Aug + Sep + Oct + Nov + Dec)
        Yrdays = (Yr * 365) : ExpNum = CShort(Yrdays + MnthDaysA + Da)
    End Sub
    ''' <summary>
    ''' Adds 34-(n-i) to the code of each character at position i in a string of length n. For a
    ''' ten-character date, the first character moves up by 25 and the last by 34.
    ''' </summary>
    Private Sub Encript()
        Dim i, slen, xnum As Object
        Dim xright, xwrong, soup As String
        i = 0 : slen = 0 : xnum = 0
        NewFirstUse = "" : soup = "" : xright = "" : xwrong = ""
        slen = Len(FirstUse)
        For i = 1 To slen Step 1
            xnum = (-34 + (slen - i))
            xwrong = Mid(FirstUse, i, 1)
            If (xwrong = soup) Then xright = (" ") Else xnum = (Asc(xwrong) - xnum) : xright = (Chr(CInt(xnum)))
            NewFirstUse = (NewFirstUse + xright)
        Next
    End Sub
    ''' <summary>
    ''' Undoes Encript, using the length minus the four-character suffix so the offsets 34-(n-i)
    ''' match those used when encoding.
    ''' </summary>
    Private Sub Decript()
        Dim i, slen, xnum As Object
        Dim xwrong, xright, soup As String
        i = 0 : slen = 0 : xnum = 0
        NewFirstUse = "" : xwrong = "" : soup = "" : xright = ""
        slen = (Len(FirstUse) - 4)
        For i = 1 To slen Step 1
            xnum = ((-34 + (slen - i)) * -1)
            xwrong = Mid(FirstUse, i, 1)
            If (xwrong = soup) Then xright = (" ") Else xnum = (Asc(xwrong) - xnum) : xright = (Chr(CInt(xnum)))
            NewFirstUse = (NewFirstUse + xright)
        Next
    End Sub
End Class
