''' <summary>
''' Normalizes a month.day value in the shared DT, such as 3.15 for 15 March, after it has moved one
''' or two days forward or back, so that an overflowing day, day 0 or day -1 rolls into the
''' neighbouring month. Forward overflows are matched first, then December-into-January, then the
''' backward cases, written as m.00 and (m-1).99. Any value matched by no case is left unchanged,
''' and HC is set to "+" on every call.
''' </summary>
Module DateRollover
    Public DT As Object, HC As String
    Sub QPDTSUB()

        HC = "+"

        ' Each value is the first day past a month's end, such as 4.31; DT02 turns it into day 1
        ' of the next month, and 1.32 and 2.29 fall straight through to DT02.
        If DT = 1.32 Or DT = 2.29 Then

        ElseIf DT = 3.32 Or DT = 4.31 Then
            GoTo DT02

        ElseIf DT = 5.32 Or DT = 6.31 Then
            GoTo DT02

        ElseIf DT = 7.32 Or DT = 8.32 Then
            GoTo DT02

        ElseIf DT = 9.31 Or DT = 10.32 Then
            GoTo DT02

        ElseIf DT = 11.31 Then
            GoTo DT02
        Else
            GoTo DT01
        End If

DT02:
        ' Int keeps the month and adding 1.01 moves to day 1 of the next month: 4.31 gives 4 +
        ' 1.01 = 5.01.
        DT = Int(CDbl(DT)) + 1.01

        ' DT12 and DTend both lead straight to End Sub, so either jump ends the routine with the
        ' new DT.
        If DT > 10 Then GoTo DT12
        GoTo DTend


        '----- DT 01 --> 02 ----------------------------------------------------

DT01:
        ' A December overflow wraps to January rather than to month 13.
        If DT = 12.32 Then
            DT = 1.01

            GoTo DTend
        Else

        End If


        ' The same table one day further, for a value two days past month end: 2.3 becomes 3 +
        ' 1.02 = 3.02.
        If DT = 1.33 Or DT = 2.3 Then

        ElseIf DT = 3.33 Or DT = 4.32 Then
            GoTo DT03

        ElseIf DT = 5.33 Or DT = 6.32 Then
            GoTo DT03

        ElseIf DT = 7.33 Or DT = 8.33 Then
            GoTo DT03

        ElseIf DT = 9.32 Or DT = 10.33 Then
            GoTo DT03

        ElseIf DT = 11.32 Then
            GoTo DT03

        Else
            GoTo DT04
        End If

        '----- DT 02 --> 03 ----------------------------------------------------

DT03:
        DT = Int(CDbl(DT)) + 1.02

        If DT > 10 Then GoTo DT12
        GoTo DTend

DT04:
        If DT = 12.33 Then
            DT = 1.02

            GoTo DTend
        Else

        End If

        ' Day 0 of January, written 1, and day -1, written 0.99, wrap back to December 31 and
        ' December 30.
        If DT = 1 Then
            DT = 12.31
            GoTo DT12
        Else

        End If

        If DT = 0.99 Then
            DT = 12.3
            GoTo DT12
        Else

        End If
        '----- Antes --> Despues -----------------------------------------------
        If DT = 2 Then
            DT = 1.31
            GoTo DTend
        Else

        End If

        If DT = 1.99 Then
            DT = 1.3
            GoTo DTend
        Else

        End If

        ' Day 0 of March lands on February 28 and day -1 on February 27, so February is counted as
        ' 28 days.
        If DT = 3 Then
            DT = 2.28
            GoTo DTend
        Else

        End If

        If DT = 2.99 Then
            DT = 2.27
            GoTo DTend
        Else

        End If

        If DT = 4 Then
            DT = 3.31
            GoTo DTend
        Else

        End If

        If DT = 3.99 Then
            DT = 3.3
            GoTo DTend
        Else

        End If

        If DT = 5 Then
            DT = 4.3
            GoTo DTend
        Else

        End If

        If DT = 4.99 Then
            DT = 4.29
            GoTo DTend
        Else

        End If

        If DT = 6 Then
            DT = 5.31
            GoTo DTend
        Else

        End If

        If DT = 5.99 Then
            DT = 5.3
            GoTo DTend
        Else

        End If

        If DT = 7 Then
            DT = 6.3
            GoTo DTend
        Else

        End If

        If DT = 6.99 Then
            DT = 6.29
            GoTo DTend
        Else

        End If

        If DT = 8 Then
            DT = 7.31
            GoTo DTend
        Else

        End If

        If DT = 7.99 Then
            DT = 7.3
            GoTo DTend
        Else

        End If

        If DT = 9 Then
            DT = 8.31
            GoTo DTend
        Else

        End If

        If DT = 8.99 Then
            DT = 8.3
            GoTo DTend
        Else

        End If

        If DT = 10 Then
            DT = 9.3
            GoTo DTend
        Else

        End If

        If DT = 9.99 Then
            DT = 9.29
            GoTo DTend
        Else

        End If

        If DT = 11 Then
            DT = 10.31
            GoTo DT12
        Else

        End If

        If DT = 10.99 Then
            DT = 10.3
            GoTo DT12
        Else

        End If

        If DT = 12 Then
            DT = 11.3
            GoTo DT12
        Else

        End If

        If DT = 11.99 Then
            DT = 11.29
            GoTo DT12
        Else

        End If

        ' A value that matches no case reaches here unchanged, and both branches end the routine.
        If DT < 10 Then GoTo DTend

DT12:

DTend:


    End Sub
End Module
