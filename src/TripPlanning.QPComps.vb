' Works out a leg's burn by finding a table index from the elapsed time and then recomputing the
' time from that index twice more. The result is saved right-aligned in seven characters.
Option Strict Off
Option Explicit On
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
    Sub QPComps()
        Dim DC, A2, I As Object
        DC = Val(WComp(Leg))
        If DI > NumPoints - 1 Then DI = NumPoints
        GS = TS(DI) + DC
        ET = Int(D1 / GS * 100) / 100
        A2 = Int((TS(DI) * ET) / 100 + 0.5)
        If A2 < 0 Then A2 = 0
        ' Each pass feeds the new index back in, so that it settles.
        For I = 1 To 2
            If A2 > NumPoints - 1 Then A2 = NumPoints
            GS = TS(A2) + DC
            ET = Int(D1 / GS * 100) / 100
            A2 = Int((TS(A2) * ET) / 100 + 0.5)
        Next I
        If A2 > NumPoints - 1 Then A2 = NumPoints
        FB = Int(FF(A2) * ET)
        LegBurn(Leg) = Strings.Right("       " & Str(Int(CDbl(FB))), 7)
    End Sub
End Class
