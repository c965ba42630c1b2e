' Stand-in for the program's web hosts, served on loopback port 80 (the host names map to 127.0.0.1
' in /etc/hosts): the time-zone update service of www.planner-updates.example, which works out a
' new TZONES.DAT for the coming year; the route map renderer of www.gcmap.com, here only a plain
' PNG naming the route; and a short answer for anything else, so the pinged hosts answer.
Module WebStub

    ' Zone code, daylight rule ("US": 2nd Sunday of March to 1st Sunday of November; "": none).
    ReadOnly Zones As String(,) = {{"E", "US"}, {"C", "US"}, {"M", "US"}, {"A", ""}, {"P", "US"}, {"K", "US"}, {"H", ""}}

    Sub Main(args As String())
        Dim listener As New HttpListener()
        ' A named host binds the address it resolves to, so these all share one socket on loopback.
        For Each host As String In {"localhost", "www.planner-updates.example", "www.gcmap.com", "www.qp-updates.example", "www.planner-support.example", "www.flightroutes.example"}
            listener.Prefixes.Add("http://" & host & ":80/")
        Next
        listener.Start()
        Console.WriteLine("WebStub listening on port 80")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim status As Integer = 200
        Dim type As String = "text/plain"
        Dim body As Byte()
        Select Case request.Url.AbsolutePath.ToLowerInvariant()
            Case "/qp_tz_return_data.php"
                Dim name As String = request.QueryString("name"), email As String = request.QueryString("email"), company As String = request.QueryString("co_name")
                If String.IsNullOrEmpty(name) OrElse String.IsNullOrEmpty(email) OrElse String.IsNullOrEmpty(company) Then
                    status = 400
                    body = Encoding.ASCII.GetBytes("name, email and co_name are required" & vbCrLf)
                Else
                    body = Encoding.UTF8.GetBytes(TimeZoneTable(name, company, email, Date.Today))
                End If
            Case "/map"
                Dim size As String() = (request.QueryString("MX") & "").Split("x"c)
                Dim width, height As Integer
                If size.Length = 2 AndAlso Integer.TryParse(size(0), width) AndAlso Integer.TryParse(size(1), height) AndAlso width > 0 AndAlso height > 0 AndAlso width <= 2000 AndAlso height <= 2000 Then
                    type = "image/png"
                    body = MapImage(request.QueryString("P"), request.QueryString("E"), request.QueryString("EV"), request.QueryString("EU"), width, height)
                Else
                    status = 400
                    body = Encoding.ASCII.GetBytes("MX must be WIDTHxHEIGHT" & vbCrLf)
                End If
            Case Else
                body = Encoding.ASCII.GetBytes(request.Url.Host & " is up" & vbCrLf)
        End Select
        Console.WriteLine("{0} {1} {2} -> {3}", Now.ToString("s"), request.Url.Host, request.Url.PathAndQuery, status)
        context.Response.StatusCode = status
        context.Response.ContentType = type
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    ' TZONES.DAT as Globals.Main and QPHelp.LoadTZ read it, one field a line: N1 name, N2 company,
    ' N3 email, N4 issue date, N5 empty, expiry (MM-DD-YYYY, a year ahead), PR1..PR3 empty (the
    ' program uses neither), zone count, then per zone its code and the daylight start and end as
    ' M.DD. A zone without daylight gets 13.00 and 0.00: DepTZ/DestTZ then read every date as
    ' standard time.
    Function TimeZoneTable(name As String, company As String, email As String, today As Date) As String
        Dim dst1 As Date = NextDate(today, 3, 2), dst2 As Date = NextDate(today, 11, 1)
        Dim lines As New List(Of String) From {Quoted(name), Quoted(company), Quoted(email), today.ToString("MM-dd-yyyy"), "",
            today.AddYears(1).ToString("MM-dd-yyyy"), "", "", "", CStr(Zones.GetLength(0))}
        For i As Integer = 0 To Zones.GetLength(0) - 1
            lines.Add(Zones(i, 0))
            If Zones(i, 1) = "US" Then
                lines.Add(String.Format(CultureInfo.InvariantCulture, "{0}.{1:00}", dst1.Month, dst1.Day))
                lines.Add(String.Format(CultureInfo.InvariantCulture, "{0}.{1:00}", dst2.Month, dst2.Day))
            Else
                lines.Add("13.00")
                lines.Add("0.00")
            End If
        Next
        Return String.Join(vbCrLf, lines) & vbCrLf
    End Function

    ' The nth Sunday of the month, in the twelve months from today on.
    Function NextDate(today As Date, month As Integer, nth As Integer) As Date
        For year As Integer = today.Year To today.Year + 1
            Dim first As New Date(year, month, 1)
            Dim d As Date = first.AddDays((7 - first.DayOfWeek) Mod 7 + 7 * (nth - 1))
            If d >= today Then Return d
        Next
        Throw New ArgumentException("no date")
    End Function

    ' VB's Input splits at commas outside quotes, so the user's text is sent quoted.
    Function Quoted(text As String) As String
        Return """" & text.Replace("""", "'") & """"
    End Function

    ' A plain stand-in for a map: two dots joined by a line, the route and the ETOPS figures.
    Function MapImage(route As String, etops As String, speed As String, unit As String, width As Integer, height As Integer) As Byte()
        Using bmp As New Bitmap(width, height), g As Graphics = Graphics.FromImage(bmp), font As New Font(FontFamily.GenericSansSerif, 10), out As New MemoryStream()
            g.Clear(Color.FromArgb(232, 240, 248))
            Dim ends As String() = (route & "").Split("-"c)
            Dim a As New PointF(width * 0.2F, height * 0.6F), b As New PointF(width * 0.8F, height * 0.4F)
            g.DrawLine(New Pen(Color.Green, 3), a, b)
            g.FillEllipse(Brushes.Red, a.X - 4, a.Y - 4, 8, 8)
            g.FillEllipse(Brushes.Red, b.X - 4, b.Y - 4, 8, 8)
            g.DrawString(ends(0), font, Brushes.Black, a.X - 10, a.Y + 8)
            If ends.Length > 1 Then g.DrawString(ends(ends.Length - 1), font, Brushes.Black, b.X - 10, b.Y + 8)
            g.DrawString("Route " & route, font, Brushes.Black, 8, 8)
            g.DrawString("ETOPS " & etops & " min at " & speed & " " & unit, font, Brushes.Black, 8, 26)
            bmp.Save(out, Imaging.ImageFormat.Png)
            Return out.ToArray()
        End Using
    End Function

End Module
