' Shows a map of one flight leg, fetched as a picture from the gcmap.com map service, and lets the
' user step between legs and change the map settings. The shared MapLeg, NumLegs, DepId and DestId
' values choose the leg. Load, Prev and Next set button visibility from them, then call
' DisplayRoute. DisplayRoute builds the request URL from the leg, Etop_min and the engine-out
' speed box, and webDownloadImage turns the answer into an Image. Radio buttons and edits to the
' speed box only enable the display button, so a new setting is drawn when that button is clicked.
Imports System
Imports System.IO
Imports System.Net

Friend Class QPRoutes
    ''' <summary>
    ''' Both fields are strings given numbers, so they hold "90" and "360" and join into the URL as
    ''' text; the 90 default matches RadioButton2.
    ''' </summary>
    Dim Url As String, Route As String, Etop_min As String = 90, Eng_out_spd As String = 360
    Private Sub QPRoutes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ProgName
        Me.Location = Loc
        btnDisplayRoute.Enabled = False

        'Display buttons for legs based on MapLeg number
        If (MapLeg = 1 And NumLegs = 1) Then
            ' A single leg hides both buttons, the first of several hides only Prev, and the last
            ' hides only Next.
            btnPrev.Visible = False
            btnNext.Visible = False
        End If
        If (MapLeg > 1 And MapLeg < NumLegs) Then
            btnPrev.Visible = True
            btnNext.Visible = True
        End If
        If (MapLeg > 1 And MapLeg = NumLegs) Then
            btnPrev.Visible = True
            btnNext.Visible = False
        End If
        If (MapLeg = 1 And NumLegs > 1) Then
            btnPrev.Visible = False
            btnNext.Visible = True
        End If
        ' Drawn at once so the form opens with the current leg's map, using the speed box's text
        ' as it stands.
        DisplayRoute()
    End Sub

    Private Sub btnDisplayRoute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayRoute.Click
        Dim EngOutSpeed As Integer
        ' Non-numeric text counts as 0 so it falls into the rejected range below; for example 250
        ' is kept and drawn, while 150 or "abc" beeps, resets the box to 360 and leaves the map as
        ' it was.
        If IsNumeric(txtEngOut.Text) Then
            EngOutSpeed = txtEngOut.Text
        Else
            EngOutSpeed = 0
        End If
        If EngOutSpeed >= 200 And EngOutSpeed <= 600 Then
            txtEngOut.Text = EngOutSpeed
        Else
            Beep()
            txtEngOut.Text = "360"
            GoTo skip
        End If
        DisplayRoute()
skip:
    End Sub
    Private Sub DisplayRoute()
        Eng_out_spd = txtEngOut.Text
        Route = DepId(MapLeg) + "-" + DestId(MapLeg)
        Label2.Text = Route
        ' For a leg from "AAA" to "BBB" with the defaults, the request carries P=AAA-BBB, E=90 and
        ' EV=360, the last given in knots by EU=kts.
        Url = "http://www.gcmap.com/map?P=" + Route + "&E=" + Etop_min + _
        "&PATH-COLOR=green&MS=wls&MR=50&MX=450x300&PM=*&PW=3" + _
        "&EV=" + Eng_out_spd + "&EU=kts"
        ' With no network, a map server error or an answer that is no picture, no map is shown and the
        ' user is told; the map shown before is released once it is replaced.
        Dim OldMap As Image = PictureBox1.Image
        Try
            ' With saveFile False nothing is written, so the path argument goes unused here.
            PictureBox1.Image = webDownloadImage(Url, False, "D:\01A_Temp\ETOPS.jpg")
        Catch ex As Exception
            PictureBox1.Image = Nothing
            MsgBox("Map not available!" & vbNewLine & vbNewLine & "Requires Internet Connection or website" & vbNewLine & "not available at this time.")
        End Try
        If OldMap IsNot Nothing Then OldMap.Dispose()
        ' Stays disabled until a radio button or the speed box changes, so the same map is not
        ' fetched twice.
        btnDisplayRoute.Enabled = False
    End Sub
    ''' <summary>
    ''' Failures from the download or from decoding the bytes are not caught here; they reach the
    ''' Catch in DisplayRoute.
    ''' </summary>
    Private Function webDownloadImage(ByVal Url As String, Optional ByVal saveFile As Boolean = False, Optional ByVal location As String = "C:\") As Image
        Dim LocalBitmap As Image
        Dim bytes() As Byte
        Using client As WebClient = New WebClient()
            bytes = client.DownloadData(Url)
        End Using
        ' The stream is left open because a Bitmap made from a stream needs that stream for as
        ' long as the Bitmap lives.
        Dim stream As New MemoryStream(bytes)
        If (saveFile) Then
            My.Computer.FileSystem.WriteAllBytes(location, bytes, False)
        End If
        LocalBitmap = New Bitmap(stream)
        Return LocalBitmap
    End Function

    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        ' Saved so a form that reads Loc, as Load does here, opens at this position.
        Loc = Me.Location
        FormPosition()
        TripPlanning.Show()
        Me.Close()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Only records the value sent as E; the map is redrawn when the display button is clicked.
        Etop_min = 60
        btnDisplayRoute.Enabled = True
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Etop_min = 90
        btnDisplayRoute.Enabled = True
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Etop_min = 120
        btnDisplayRoute.Enabled = True
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Etop_min = 138
        btnDisplayRoute.Enabled = True
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Etop_min = 180
        btnDisplayRoute.Enabled = True
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        Etop_min = 240
        btnDisplayRoute.Enabled = True
    End Sub
    Private Sub txtEngOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEngOut.TextChanged
        btnDisplayRoute.Enabled = True
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Prev shows only when MapLeg is above 1, so a click keeps MapLeg within 1 to NumLegs; the
        ' checks below then set the buttons for the new leg.
        MapLeg = MapLeg - 1
        If (MapLeg = 1 And NumLegs = 1) Then
            btnPrev.Visible = False
            btnNext.Visible = False
        End If
        If (MapLeg > 1 And MapLeg < NumLegs) Then
            btnPrev.Visible = True
            btnNext.Visible = True
        End If
        If (MapLeg > 1 And MapLeg = NumLegs) Then
            btnPrev.Visible = True
            btnNext.Visible = False
        End If
        If (MapLeg = 1 And NumLegs > 1) Then
            btnPrev.Visible = False
            btnNext.Visible = True
        End If
        Route = DepId(MapLeg) + "-" + DestId(MapLeg)
        Label2.Text = Route
        DisplayRoute()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Next shows only below NumLegs; for example moving from leg 2 to 3 of 3 shows Prev and
        ' hides Next.
        MapLeg = MapLeg + 1
        If (MapLeg = 1 And NumLegs = 1) Then
            btnPrev.Visible = False
            btnNext.Visible = False
        End If
        If (MapLeg > 1 And MapLeg < NumLegs) Then
            btnPrev.Visible = True
            btnNext.Visible = True
        End If
        If (MapLeg > 1 And MapLeg = NumLegs) Then
            btnPrev.Visible = True
            btnNext.Visible = False
        End If
        If (MapLeg = 1 And NumLegs > 1) Then
            btnPrev.Visible = False
            btnNext.Visible = True
        End If
        Route = DepId(MapLeg) + "-" + DestId(MapLeg)
        Label2.Text = Route
        DisplayRoute()
    End Sub
End Class
