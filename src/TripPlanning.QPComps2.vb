' Derives a flight leg's other local time from whichever time is given: the takeoff time, or the
' landing time when T_L(Leg) is "L". It also derives both Zulu times and the en-route text, and
' stores every result in per-leg arrays indexed by Leg. Work is done in decimal hours, wrapped
' into one day with day-change flags. A crossed midnight shifts the leg date DT and repeats the
' pass with re-read zones. A1Sub pads all time text through the shared PadHour and PadMinute
' fields.
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.String
Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zones are hours subtracted from local time to get Zulu, ET is decimal hours and Taxi is
    ''' minutes.
    ''' </summary>
    Sub QPComps2()
        Dim MinuteText As String
        Dim ARINT, ALM As Object
        Dim Landing As String
        Dim ArrHours, TaxiHours As Object
        Dim A10 As String
        Dim Hr, Hr2, Mn, DepHours As Object
        Dim TakeOff As String
        Dim DifAR As Object
        Dim DIF, TZNEXT As Object
        Dim ZDEP, ZDEST As Object
        Dim DepZulu, ArrZulu As Object
        DifAR = 0
        ' Taxi minutes become hours truncated to four decimals, e.g. 10 gives 0.1666.
        TaxiHours = Int(Val(Taxi) / 60 * 10000) / 10000
        HC = ""
        ZDEP = DepZone(Leg)
        ZDEST = DestZone(Leg)
        DT = Val(LegDt(Leg))
        SumDestCh(Leg) = "   "
        SumDepCh(Leg) = "   "
        PilotDestCh(Leg) = "   "
        PilotDepCh(Leg) = "   "
        If T_L(Leg) = "L" Then GoTo 2020
        Do
            TakeOff = LTrim(DepTm(Leg))
            Hr = Val(TakeOff) / 100
            Hr2 = Int(Hr)
            ' HHMM text is split into decimal hours: "1430" gives 14.3, minutes 0.3*100/60 = 0.5,
            ' so DepHours is 14.5.
            Mn = (Hr - Hr2) * 100 / 60
            DepHours = Hr2 + Mn
            ' Departure minus its zone gives Zulu; adding flight, taxi and the destination zone
            ' gives local arrival.
            ArrHours = DepHours - ZDEP + ET + ZDEST + TaxiHours
            DIF = ArrHours - Int(ArrHours)
            ' A fraction of 0.984 or more (59.04 minutes) rounds up to the next hour, so the later
            ' minute rounding can never yield 60.
            If DIF >= 0.984 Then ArrHours = Int(ArrHours) + 1

            ' Wraps into 0 to 24 hours and flags how many days the arrival moved; -30 hours gets
            ' 48 added and becomes 18.
            If ArrHours >= 48 Then
                ArrHours = ArrHours - 48
                SumDestCh(Leg) = " 2 DAYS HENCE !"
                PilotDestCh(Leg) = "+2D"
            ElseIf ArrHours >= 24 Then
                ArrHours = ArrHours - 24
                SumDestCh(Leg) = " NEXT DAY !"
                PilotDestCh(Leg) = "+D "
            ElseIf ArrHours <= -24 Then
                ArrHours = ArrHours + 48
                SumDestCh(Leg) = " 2 DAYS PRIOR !"
                PilotDestCh(Leg) = "-2D"
            ElseIf ArrHours < 0 Then
                ArrHours = ArrHours + 24
                SumDestCh(Leg) = " PREVIOUS DAY !"
                PilotDestCh(Leg) = "-D "
            End If
            ' HC is cleared before and after this loop, so a "+" here can only come from the
            ' routines called inside it.
            If HC = "+" Then Exit Do
            If (((PilotDestCh(Leg) <> "+D ") And (PilotDestCh(Leg) <> "+2D")) And ((PilotDestCh(Leg) <> "-D ") And (PilotDestCh(Leg) <> "-2D"))) Then Exit Do
            ' On a day change DT moves 0.01 per day and the leg date is rewritten. The loop ends
            ' once arrival is before 02:00; otherwise the destination zone is re-read and the
            ' arrival recomputed.
            If PilotDestCh(Leg) = "+D " Then DT = DT + 0.01 : DT = Int(DT * 100 + 0.5) / 100 : GoTo 15
            If PilotDestCh(Leg) = "+2D" Then DT = DT + 0.02 : DT = Int(DT * 100 + 0.5) / 100 : GoTo 15
            If PilotDestCh(Leg) = "-D " Then DT = DT - 0.01 : GoTo 15
            If PilotDestCh(Leg) = "-2D" Then DT = DT - 0.02 : GoTo 15

15:         QPDest()
            QPDTSUB()
            LegDt(Leg) = LTrim(Str(DT))
            If ArrHours < 2 Then Exit Do
            DestTZ()
            ZDEST = DestZone(Leg)
        Loop
        HC = ""
        TZNEXT = ZDEST - ZDEP
        ARINT = Int(ArrHours)
        ' Minutes are rounded, e.g. 9.5 hours gives 9 and 30; after A1Sub and LTrim the landing
        ' text is "0930".
        ALM = Int((ArrHours - ARINT) * 60 + 0.5)
        A1 = Str(ARINT)
        MinuteText = Str(ALM)
        PadHour = A1
        PadMinute = MinuteText
        A1Sub()
        A1 = PadHour
        MinuteText = LTrim(PadMinute)
        GoTo ERR1
2020:
        ' Mirror of the takeoff loop: departure is landing plus departure zone minus destination
        ' zone, flight and taxi.
        Do
            PilotDepCh(Leg) = "   "
            SumDepCh(Leg) = "   "
            Landing = LndTm(Leg)
            Hr = Val(Landing) / 100
            Hr2 = Int(Hr)
            Mn = (Hr - Hr2) * 100 / 60
            ArrHours = Hr2 + Mn
            DepHours = ArrHours + ZDEP - ET - ZDEST - TaxiHours
            DIF = DepHours - Int(DepHours)
            If DIF >= 0.984 Then DepHours = Int(DepHours) + 1
            If DepHours <= -24 Then
                DepHours = DepHours + 48
                SumDepCh(Leg) = " 2 DAYS PRIOR !"
                PilotDepCh(Leg) = "-2D"
            ElseIf (DepHours < 0) Then
                DepHours = DepHours + 24
                SumDepCh(Leg) = " PREVIOUS DAY !"
                PilotDepCh(Leg) = "-D "
            ElseIf DepHours >= 24 Then
                DepHours = DepHours - 24
                SumDepCh(Leg) = " NEXT DAY !"
                PilotDepCh(Leg) = "+D "
            End If
            ' With HC "+", DT may move one step after comparing DifAR, the previous pass's
            ' DepHours (0 on the first pass), with the current DepHours; the loop then ends.
            If HC = "+" Then
                If (DifAR >= 2300) And (DepHours >= 0) Then
                    DT = DT + 0.01 : QPDTSUB() : Exit Do
                ElseIf (DifAR < 100) And (DepHours >= 2300) Then
                    DT = DT - 0.01 : QPDTSUB() : Exit Do
                End If
                Exit Do
            End If
            DifAR = DepHours
            ' Only an earlier-day departure repeats the loop; a next-day departure keeps its flag
            ' and exits.
            If (PilotDepCh(Leg) <> "-D ") And (PilotDepCh(Leg) <> "-2D") Then Exit Do
            If PilotDepCh(Leg) = "-D " Then DT = DT - 0.01 : GoTo 19
            If PilotDepCh(Leg) = "-2D" Then DT = DT - 0.02 : GoTo 19
19:         QPDep()
            QPDTSUB()
            LegDt(Leg) = LTrim(Str(DT))
            DepTZ()
            ZDEP = DepZone(Leg)
        Loop
        HC = ""
        TZNEXT = ZDEST - ZDEP
        ARINT = Int(DepHours)
        ALM = Int((DepHours - ARINT) * 60 + 0.5)
        A1 = Str(ARINT)
        MinuteText = Str(ALM)
        PadHour = A1
        PadMinute = MinuteText
        A1Sub()
        A1 = PadHour
        MinuteText = LTrim(PadMinute)
        GoTo ERR2
ERR1:
        ' Only the computed local time is built here; the given time keeps the text read at the
        ' start.
        Landing = A1 + MinuteText
        Landing = LTrim(Landing)
        GoTo ERR3
ERR2:
        TakeOff = A1 + VB.Right(MinuteText, 2)
        TakeOff = LTrim(TakeOff)
ERR3:
        ' Both paths meet with local DepHours. Zulu departure wraps into 0 to 24 without flags,
        ' e.g. 1.5 local at zone 3 gives -1.5, then 22.5, text "2230".
        DepZulu = DepHours - ZDEP
        DIF = DepZulu - Int(DepZulu)
        If DIF >= 0.984 Then
            DepZulu = Int(DepZulu) + 1
        End If
        If DepZulu >= 48 Then
            DepZulu = DepZulu - 48
        ElseIf DepZulu >= 24 Then
            DepZulu = DepZulu - 24
        End If
        If DepZulu <= -24 Then
            DepZulu = DepZulu + 48
        ElseIf DepZulu < 0 Then
            DepZulu = DepZulu + 24
        End If
        ARINT = Int(DepZulu)
        A1 = Str(ARINT)
        ALM = Int((DepZulu - ARINT) * 60 + 0.5)
        MinuteText = Str(ALM)
        PadHour = A1
        PadMinute = MinuteText
        A1Sub()
        A1 = PadHour
        MinuteText = LTrim(PadMinute)
        Dim A30 As String
        Dim A20 As String
        A20 = A1 & VB.Right(MinuteText, 2)
        A20 = LTrim(A20)
        ' Zulu arrival is Zulu departure plus flight and taxi, wrapped the same way.
        ArrZulu = DepHours - ZDEP + ET + TaxiHours
        DIF = ArrZulu - Int(ArrZulu)
        If DIF >= 0.984 Then
            ArrZulu = Int(ArrZulu) + 1
        End If
        If ArrZulu >= 48 Then
            ArrZulu = ArrZulu - 48
        ElseIf ArrZulu >= 24 Then
            ArrZulu = ArrZulu - 24
        End If
        If ArrZulu <= -24 Then
            ArrZulu = ArrZulu + 48
        ElseIf ArrZulu < 0 Then
            ArrZulu = ArrZulu + 24
        End If
        ARINT = Int(ArrZulu)
        A1 = Str(ARINT)
        ALM = Int((ArrZulu - ARINT) * 60 + 0.5)
        MinuteText = Str(ALM)
        PadHour = A1
        PadMinute = MinuteText
        A1Sub()
        A1 = PadHour
        MinuteText = LTrim(PadMinute)
        A30 = A1 & VB.Right(MinuteText, 2)
        A30 = LTrim(A30)
        ' ET is written as hours "+" minutes, e.g. 2.25 gives "02+15".
        ARINT = Int(ET)
        A1 = Str(ARINT)
        ALM = Int((ET - ARINT) * 60 + 0.5)
        MinuteText = Str(ALM)
        PadHour = A1
        PadMinute = MinuteText
        A1Sub()
        A1 = PadHour
        MinuteText = LTrim(PadMinute)
        A10 = A1 & "+" & VB.Right(MinuteText, 2)
        ETDL(Leg) = TakeOff
        ETDZ(Leg) = A20
        ETAL(Leg) = Landing
        ETAZ(Leg) = A30
        ETE(Leg) = LTrim(A10)
        ' Str already supplies the minus sign, so only zero or positive zone differences get "+",
        ' e.g. "+0".
        If TZNEXT < 0 Then
            TimeCh(Leg) = Str(TZNEXT)
        Else : TimeCh(Leg) = "+" & LTrim(Str(TZNEXT))
        End If
    End Sub

    ''' <summary>
    ''' Zero-pads single-digit Str output passed in PadHour and PadMinute. Hours keep the leading
    ''' space (" 7" becomes " 07"). Minutes lose it except zero, which becomes " 00", so callers
    ''' LTrim or take two characters.
    ''' </summary>
    Sub A1Sub()
        Dim A1, A2 As String
        A1 = PadHour
        A2 = PadMinute
        If A1 = " 0" Then
            A1 = " 00"
        ElseIf A1 = " 1" Then
            A1 = " 01"
        End If
        If A1 = " 2" Then
            A1 = " 02"
        ElseIf A1 = " 3" Then
            A1 = " 03"
        End If
        If A1 = " 4" Then
            A1 = " 04"
        ElseIf A1 = " 5" Then
            A1 = " 05"
        End If
        If A1 = " 6" Then
            A1 = " 06"
        ElseIf A1 = " 7" Then
            A1 = " 07"
        End If
        If A1 = " 8" Then
            A1 = " 08"
        ElseIf A1 = " 9" Then
            A1 = " 09"
        End If
        If A2 = " 0" Then
            A2 = " 00"
        ElseIf A2 = " 1" Then
            A2 = "01"
        End If
        If A2 = " 2" Then
            A2 = "02"
        ElseIf A2 = " 3" Then
            A2 = "03"
        End If
        If A2 = " 4" Then
            A2 = "04"
        ElseIf A2 = " 5" Then
            A2 = "05"
        End If
        If A2 = " 6" Then
            A2 = "06"
        ElseIf A2 = " 7" Then
            A2 = "07"
        End If
        If A2 = " 8" Then
            A2 = "08"
        ElseIf A2 = " 9" Then
            A2 = "09"
        End If
        PadHour = A1
        PadMinute = A2
    End Sub
End Class
