' Computes sunrise and sunset clock times for one month.day date read from LegDt(CInt(Sunleg)) and
' stores them as four-digit hhmm strings in Sunrise and Sunset. The date and today's system date
' pick the year, and the Latt and Lonn strings become signed decimal degrees. The same solar steps
' then run twice, once for rise and once for set. Each result is shifted by a longitude-derived
' zone and ZZ1, wrapped into 0 to 24 hours and formatted.
Option Strict Off
Option Explicit On 
Module SunriseSunset
    Public Sub QPSunn()
        Dim Rtime, Stime, Tzc, Span As Object
        Dim Zzdgree As String
        Dim s1 As Object = Val(LegDt(CInt(Sunleg)))
        Dim Zt, Lpr, Fnxt, Fnx2 As Object
        Dim Sun, Sunsm, Zzdigreestr, Zzminstr As String
        Dim Ylong, Hr, Hs As Object
        Dim Zztyl, CurDay As String
        Dim Lz As Object
        Dim YYr As String
        Dim Oby, Ylat As Object
        Dim Adeg As String
        Dim Lrise, Lset, Qrise, Qset As Object
        Dim Rat As String
        Dim Mrise, Mset As Object
        Dim Zzmin, CurMonth As String
        Dim Fnm As Object = Int(CDbl(s1))
        ' The day is the fractional part times 100, with 0.005 absorbing binary rounding; for
        ' 3.05, Fnm is 3 and Lz is Int(5.5), which is 5.
        Lz = Int((s1 - Fnm + 0.005) * 100) 'decimal value
        CurMonth = Left(DateString, 2)
        CurDay = Mid(DateString, 4, 2)
        YYr = Right(DateString, 4)
        Oby = Val(YYr)
        Span = Val(CurMonth & "." & CurDay)
        ' A date earlier in the year than today is taken as next year, which only matters for the
        ' leap-year test.
        If s1 >= Span Then
        Else
            Oby = Oby + 1
        End If
        '
        'lattitude+ or -
        '
        Zztyl = Left(Latt, 1)
        Dim Nday, Fnxtd, Fnx2d As Object
        Dim Sunnn, Sunst As String
        Dim RArise, RAset As Object
        Dim Zzsign As String
        ' S and E give a minus sign, so north latitude and west longitude come out positive.
        If (Zztyl = "S") Or (Zztyl = "E") Then
            Zzsign = "-"
        Else
            Zzsign = "+"
        End If
        ' Takes two degree digits after the letter, and the last four characters as minutes,
        ' converted to degrees rounded to three decimals; 30 minutes adds 0.5.
        Zzdgree = Mid(Latt, 2, 2)
        Zzmin = Right(Latt, 4)
        Adeg = Zzsign & Zzdgree
        Rat = Zzsign & Str((Int(Val(Zzmin) / 60 * 1000 + 0.5)) / 1000)
        Ylat = Val(Adeg) + Val(Rat)
        'Longitude+ or - 
        Zztyl = Left(Lonn, 1)
        If (Zztyl = "S") Or (Zztyl = "E") Then
            Zzsign = "-"
        Else
            Zzsign = "+"
        End If
        Zzdgree = Mid(Lonn, 2, 3)
        Zzmin = Right(Lonn, 4)
        Zzdigreestr = Zzsign & Zzdgree
        Zzminstr = Zzsign & Str((Int(Val(Zzmin) / 60 * 1000 + 0.5)) / 1000)
        Ylong = Val(Zzdigreestr) + Val(Zzminstr)
        Lpr = Oby / 4 - Int(Oby / 4)
        Dim Trise, Tset, M_degree, CosHr, CosHs, Sdrise, Sdset, Zone, Kf As Object
        ' Kf is 1 only in leap years, as in the Gregorian rule: divisible by 4, except centuries
        ' not divisible by 400.
        If Lpr <> 0 Then
            Kf = 2
        ElseIf Oby / 100 - Int(Oby / 100) = 0 And Oby / 400 - Int(Oby / 400) <> 0 Then
            Kf = 2
        Else
            Kf = 1
        End If
        ' Day of the year; for March 5 in a common year this gives 91 - 2 + 5 - 30, which is 64.
        Nday = Int(275 * Fnm / 9) - Kf * Int((Fnm + 9) / 12) + Lz - 30
        M_degree = 57.29578
        ' Approximate event times, using 6 h for rise and 18 h for set, shifted by longitude at 15
        ' degrees per hour.
        Trise = Nday + (Ylong / 15 + 6) / 24
        Tset = Nday + (Ylong / 15 + 18) / 24
        Mrise = 0.9856 * Trise - 3.289
        Mset = 0.9856 * Tset - 3.289
        Lrise = Mrise + 1.916 * Math.Sin(Mrise / M_degree) + 0.02 * Math.Sin(2 * Mrise / M_degree) + 282.634
        If Lrise < 360 Then
        Else
            Do
                Lrise = Lrise - 360
            Loop While Lrise > 360
        End If
        Lset = Mset + 1.916 * Math.Sin(Mset / M_degree) + 0.02 * Math.Sin(2 * Mset / M_degree) + 282.634
        If Lset < 360 Then
        Else
            Do
                Lset = Lset - 360
            Loop While Lset > 360
        End If
        ' Quadrant 1 to 4 of the longitude; the lines below move the arctangent result into that
        ' same quadrant.
        Qrise = Int(Lrise / 90) + 1
        Qset = Int(Lset / 90) + 1
        RArise = M_degree * Math.Atan(0.91746 * Math.Tan(Lrise / M_degree))
        RAset = M_degree * Math.Atan(0.91746 * Math.Tan(Lset / M_degree))
        RAset = Math.Abs(RAset)
        RArise = Math.Abs(RArise)
        If Qrise = 2 Then RArise = RArise + 2 * (90 - RArise)
        If Qrise = 3 Then RArise = 3 * RArise + 2 * (90 - RArise)
        If Qrise = 4 Then RArise = 3 * RArise + 4 * (90 - RArise)
        If Qset = 2 Then RAset = RAset + 2 * (90 - RAset)
        If Qset = 3 Then RAset = 3 * RAset + 2 * (90 - RAset)
        If Qset = 4 Then RAset = 3 * RAset + 4 * (90 - RAset)
        Sdrise = 0.39782 * Math.Sin(Lrise / M_degree)
        Sdset = 0.39782 * Math.Sin(Lset / M_degree)
        ' Cosine of the hour angle; when its size exceeds 1, the square root below yields NaN.
        CosHr = (-0.01454 - Sdrise * Math.Sin(Ylat / M_degree)) / (Math.Sqrt(1 - Sdrise ^ 2) * Math.Cos(Ylat / M_degree))
        CosHs = (-0.01454 - Sdset * Math.Sin(Ylat / M_degree)) / (Math.Sqrt(1 - Sdset ^ 2) * Math.Cos(Ylat / M_degree))
        ' Arccosine built from Atan as 90 degrees minus atan(x/sqrt(1-x^2)); rising uses 360 minus
        ' this angle.
        Hr = M_degree * (1.5708 - Math.Atan(CosHr / Math.Sqrt(1 - CosHr ^ 2)))
        Hs = M_degree * (1.5708 - Math.Atan(CosHs / Math.Sqrt(1 - CosHs ^ 2)))
        Tzc = Ylong / 15 - Int((Ylong - 7.5) / 15) - 1
        If Ylong <= 0 Then
            Zone = -1 * Int((Ylong + 7.5) / 15)
        Else
            Zone = Int((Ylong - 7.5) / -15)
        End If
        Zt = ZZ1 - Zone
        ' Each time is wrapped once into 0 to 24 hours.
        Rtime = Zt + (360 - Hr) / 15 + RArise / 15 - 0.06571 * Trise - 6.622 + Tzc
        If Rtime < 0 Then Rtime = Rtime + 24
        If Rtime > 24 Then Rtime = Rtime - 24
        Stime = Zt + Hs / 15 + RAset / 15 - 0.06571 * Tset - 6.622 + Tzc
        If Stime < 0 Then Stime = Stime + 24
        If Stime > 24 Then Stime = Stime - 24
        ' Hours and truncated minutes, each zero-padded; 6.75 gives "0645".
        Fnxtd = Int(CDbl(Rtime))
        Fnxt = Int((Rtime - Int(CDbl(Rtime))) * 60)
        Sunnn = LTrim(Str(Fnxtd))
        Sun = LTrim(Str(Fnxt))
        If Fnxtd < 10 Then Sunnn = "0" & Sunnn
        If Fnxt < 10 Then Sun = "0" & Sun
        If Fnxt = 0 Then Sun = "00"
        Sunrise = Sunnn & Sun
        Fnx2d = Int(CDbl(Stime))
        Fnx2 = Int((Stime - Int(CDbl(Stime))) * 60)
        Sunst = LTrim(Str(Fnx2d))
        Sunsm = LTrim(Str(Fnx2))
        If Fnx2d < 10 Then Sunst = "0" & Sunst
        If Fnx2 < 10 Then Sunsm = "0" & Sunsm
        If Fnx2 = 0 Then Sunsm = "00"
        Sunset = Sunst & Sunsm
    End Sub
End Module
