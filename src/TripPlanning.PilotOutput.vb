' Writes the trip plan's pilot summary as fixed-width text. The output is a dated title and
' distance/time totals, column headings, and the two prebuilt lines of each leg from Pilot1 and
' Pilot2. After those come an airport list (the first departure, then each leg's destination) and
' per-leg extras: crew hotel, pax hotel, limo, catering and comments. PilotToDisk and
' PilotToQP_Print write identical content and differ only in the output file name. PilotPrint
' first writes QP_Print.txt, then loads the same header and leg lines into PrinterString. Every
' method shares form-level state (NumLegs and the 1-based leg arrays), and the writers both use
' file number 1, so that number must be free when they run.
Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form

    Private Sub PilotToDisk()
        Dim a As String, b, c, Y, CallNu As Object
        ' VB.Left keeps the first 10 characters of today's date as the current culture formats it.
        CallNu = Space(15) & "PritaDex (for planning ONLY) - " & VB.Left(Today, 10)
        Dim R1 As Object = Space(14) & "Total QP Dist.(n.mi.): " & Str(TotQPDist) & " - Total QP Time: " & TotQPTime
        a = "------------------------------------------------------------------------------"
        b = "Leg   Date    Dep/Zone     Wind    Dest/Zone   Fuel Burn  Reserve   Dep  SR/SS"
        c = "      Dist    GMT/Local   Flt.Tm.  GMT/Local             Tot.Req.   Dest SR/SS"
        ' The name is the text box value uppercased plus ".txt", relative to the current
        ' directory; OpenMode.Output replaces any existing file of that name.
        FileOpen(1, UCase(txtQPFileName.Text) & ".txt", OpenMode.Output, OpenAccess.Default)
        PrintLine(1)
        PrintLine(1)
        PrintLine(1, TAB(5), CallNu)
        PrintLine(1, R1)
        ' Right-aligns the aircraft type in a 20-character field starting at column 59, so "C550"
        ' gets 16 leading spaces; a type longer than 20 keeps only its last 20 characters.
        PrintLine(1, TAB(5), UCase(txtQPFileName.Text), TAB(59), VB.Right(Space(20) + RTrim(ACType), 20))
        PrintLine(1, TAB(5), a)
        PrintLine(1, TAB(5), b)
        PrintLine(1, TAB(5), c)
        PrintLine(1, TAB(5), a)
        For Y = 1 To NumLegs
            PrintLine(1, TAB(5), Pilot1(Y))
            PrintLine(1, TAB(5), Pilot2(Y))
            PrintLine(1)
        Next Y
        ' Pads or truncates the identifier to 4 characters and the city to 13, so the FBO names
        ' line up; only leg 1's departure is listed, and each leg then adds its destination.
        PrintLine(1, TAB(5), VB.Left(DepId(1) & "    ", 4) & " " & VB.Left(DepCity(1) & Space(15), 13) & " " & DepartureFBO(1))
        For Y = 1 To NumLegs
            PrintLine(1, TAB(5), VB.Left(DestId(Y) & "    ", 4) & " " & VB.Left(DestCity(Y) & Space(15), 13) & " " & SelFBO(Y))
        Next Y
        PrintLine(1)
        For Y = 1 To NumLegs
            ' MiscPr becomes "True" when any service flag is 1 or the leg has a comment, so the
            ' separator and "Misc:" heading appear only for legs with something under them.
            MiscPr = ""
            If PDefCrew(Y) = 1 Then MiscPr = "True"
            If PDefPax(Y) = 1 Then MiscPr = "True"
            If PDefLimo(Y) = 1 Then MiscPr = "True"
            If PDefCat(Y) = 1 Then MiscPr = "True"
            ' String comparison: an empty comment or one of a single space is not greater than " "
            ' and is skipped.
            If LegComments(Y) > " " Then MiscPr = "True"
            If MiscPr = "True" Then
                PrintLine(1, TAB(5), a)
                PrintLine(1, TAB(5), "Misc: (" & Trim(DestCtSt(Y)) & ")")
            End If
            If PDefCrew(Y) = 1 Then
                PrintLine(1, TAB(10), "Crew Hotel: " & SelCrew(Y))
            End If
            If PDefPax(Y) = 1 Then
                PrintLine(1, TAB(10), "Pax Hotel:  " & SelPax(Y))
            End If
            If PDefLimo(Y) = 1 Then
                PrintLine(1, TAB(10), "Limo:       " & SelLim(Y))
            End If
            If PDefCat(Y) = 1 Then
                PrintLine(1, TAB(10), "Catering:   " & SelCat(Y))
            End If
            ' This blank line is written for every leg, even one with no extras.
            PrintLine(1)
            If LegComments(Y) > " " Then
                PrintLine(1, TAB(5), "Comments:")
                ' LStr is the input handed to StringToLines, which leaves the pieces in Comment
                ' and their count in NumLines.
                LStr = LegComments(Y) & " "
                StringToLines()

                ' Prints Comment(1) through Comment(NumLines - 1); when NumLines is 1 or less
                ' nothing is printed.
                For Z = 1 To NumLines - 1
                    PrintLine(1, TAB(10), Comment(Z))
                Next Z
            End If
        Next Y
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Same output as PilotToDisk but always to QP_Print.txt, which each call overwrites;
    ''' PilotPrint depends on it.
    ''' </summary>
    Private Sub PilotToQP_Print()
        Dim a As String, b, c, Y, CallNu As Object
        CallNu = Space(15) & "PritaDex (for planning ONLY) - " & VB.Left(Today, 10)
        Dim R1 As Object = Space(14) & "Total QP Dist.(n.mi.): " & Str(TotQPDist) & " - Total QP Time: " & TotQPTime
        a = "------------------------------------------------------------------------------"
        b = "Leg   Date    Dep/Zone     Wind    Dest/Zone   Fuel Burn  Reserve   Dep  SR/SS"
        c = "      Dist    GMT/Local   Flt.Tm.  GMT/Local             Tot.Req.   Dest SR/SS"
        FileOpen(1, "QP_Print.txt", OpenMode.Output, OpenAccess.Default)
        PrintLine(1)
        PrintLine(1)
        PrintLine(1, TAB(5), CallNu)
        PrintLine(1, R1)
        PrintLine(1, TAB(5), UCase(txtQPFileName.Text), TAB(59), VB.Right(Space(20) + RTrim(ACType), 20))
        PrintLine(1, TAB(5), a)
        PrintLine(1, TAB(5), b)
        PrintLine(1, TAB(5), c)
        PrintLine(1, TAB(5), a)
        For Y = 1 To NumLegs
            PrintLine(1, TAB(5), Pilot1(Y))
            PrintLine(1, TAB(5), Pilot2(Y))
            PrintLine(1)
        Next Y
        PrintLine(1, TAB(5), VB.Left(DepId(1) & "    ", 4) & " " & VB.Left(DepCity(1) & Space(15), 13) & " " & DepartureFBO(1))
        For Y = 1 To NumLegs
            PrintLine(1, TAB(5), VB.Left(DestId(Y) & "    ", 4) & " " & VB.Left(DestCity(Y) & Space(15), 13) & " " & SelFBO(Y))
        Next Y
        PrintLine(1)
        For Y = 1 To NumLegs
            MiscPr = ""
            If PDefCrew(Y) = 1 Then MiscPr = "True"
            If PDefPax(Y) = 1 Then MiscPr = "True"
            If PDefLimo(Y) = 1 Then MiscPr = "True"
            If PDefCat(Y) = 1 Then MiscPr = "True"
            If LegComments(Y) > " " Then MiscPr = "True"
            If MiscPr = "True" Then
                PrintLine(1, TAB(5), a)
                PrintLine(1, TAB(5), "Misc: (" & Trim(DestCtSt(Y)) & ")")
            End If
            If PDefCrew(Y) = 1 Then
                PrintLine(1, TAB(10), "Crew Hotel: " & SelCrew(Y))
            End If
            If PDefPax(Y) = 1 Then
                PrintLine(1, TAB(10), "Pax Hotel:  " & SelPax(Y))
            End If
            If PDefLimo(Y) = 1 Then
                PrintLine(1, TAB(10), "Limo:       " & SelLim(Y))
            End If
            If PDefCat(Y) = 1 Then
                PrintLine(1, TAB(10), "Catering:   " & SelCat(Y))
            End If
            PrintLine(1)
            If LegComments(Y) > " " Then
                PrintLine(1, TAB(5), "Comments:")
                LStr = LegComments(Y) & " "
                StringToLines()

                For Z = 1 To NumLines - 1
                    PrintLine(1, TAB(10), Comment(Z))
                Next Z
            End If
        Next Y
        FileClose(1)
    End Sub
    Private Sub PilotPrint()
        ' Refreshes QP_Print.txt before the in-memory lines are built.
        PilotToQP_Print()
        Dim b As String, c, d, g, Z, CallNu As Object
        Dim StartCol As Short = 5
        Dim i As Single = 0
        ' Uses fixed spaces instead of TAB because these strings are stored in PrinterString
        ' rather than written to a file.
        CallNu = Space(StartCol + 13) & "PritaDex (for planning ONLY) - " & VB.Left(Today, 10)
        Dim R1 As Object = Space(StartCol + 16) & "Total QP Dist.(n.mi.): " & Str(TotQPDist) & " - Total QP Time: " & TotQPTime
        b = Space(StartCol + 2) & "------------------------------------------------------------------------------"
        c = Space(StartCol + 2) & "Leg   Date    Dep/Zone     Wind    Dest/Zone   Fuel Burn  Reserve   Dep  SR/SS"
        d = Space(StartCol + 2) & "      Dist    GMT/Local   Flt.Tm.  GMT/Local              Tot.Req.  Dest SR/SS"

        g = Space(5)

        PrinterString(1) = CallNu
        PrinterString(2) = R1
        ' Space(43) stands in for the TAB(59) alignment used in the file versions.
        PrinterString(3) = Space(StartCol + 2) & txtQPFileName.Text & Space(43) & VB.Right(Space(20) + RTrim(ACType), 20)
        PrinterString(4) = b
        PrinterString(5) = c
        PrinterString(6) = d
        PrinterString(7) = b
        i = 7

        ' Each leg takes three consecutive slots because i grows by 2 while Z grows by 1. Leg 1
        ' fills 8, 9 and 10, and leg 2 fills 11, 12 and 13, so the last index is 7 + 3 * NumLegs,
        ' and PrinterString must be at least that long.
        For Z = 1 To NumLegs
            PrinterString(i + Z) = Space(StartCol + 2) & Pilot1(Z)
            PrinterString(i + Z + 1) = Space(StartCol + 2) & Pilot2(Z)
            PrinterString(i + Z + 2) = g
            i = i + 2
        Next Z

    End Sub

End Class
