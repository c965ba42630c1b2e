' Test helpers: the program folder put back to its shipped state, and the program's message boxes answered.

Friend Module ProgramFolder
    ''' <summary>The folder PritaDex.exe runs from in the tests (My.Application.Info.DirectoryPath).</summary>
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(Intro).Assembly.Location)
    Private ReadOnly Source As String = Path.GetFullPath(Path.Combine(Folder, "..", "..", "..", "..", "..", "src"))

    ''' <summary>Shipped data files and a fresh data.mdb in the program folder, which becomes the current folder; saved trips,
    ''' print files and backups are removed and the forms are closed, so each test starts as the program does.</summary>
    Sub Reset()
        Dim forms = PritaDex.My.MyProject.Forms
        forms.QPRoutes = Nothing : forms.QPHelp = Nothing : forms.View = Nothing
        forms.TripPlanning = Nothing : forms.Disc = Nothing : forms.Intro = Nothing
        Environment.CurrentDirectory = Folder
        For Each name In Directory.GetFiles(Folder)
            Dim ext = UCase(Path.GetExtension(name))
            If ext = ".QP" Or ext = ".TXT" Or ext = ".DAT" Or ext = ".AC" Or ext = ".MDB" Then File.Delete(name)
        Next
        If Directory.Exists("QPBackup") Then Directory.Delete("QPBackup", True)
        For Each name In {"QUICKPLN.DAT", "TZONES.DAT", "QPDefAC.DAT", "LEAR45.AC", "C560XL.AC"}
            File.Copy(Path.Combine(Source, name), Path.Combine(Folder, name))
        Next
        Dim sqlite = Process.Start(New ProcessStartInfo("sh", "-c ""sqlite3 data.mdb < '" & Path.Combine(Source, "data.sql") & "'""") With {.UseShellExecute = False})
        sqlite.WaitForExit()
    End Sub

    ''' <summary>Starts the program as the user does (splash, disclaimer Yes) and returns the planner; fresh puts the
    ''' program folder back first, and the comments the last test left in Globals are cleared.</summary>
    Function StartPlanner(Optional fresh As Boolean = True) As TripPlanning
        Dim forms = PritaDex.My.MyProject.Forms
        If fresh Then Reset() Else forms.TripPlanning = Nothing : forms.Disc = Nothing : forms.Intro = Nothing
        Array.Clear(LegComments, 0, LegComments.Length)
        forms.Intro.Show()
        Raise(forms.Intro, "IntroTimer_Tick")
        Using New Dialogs()
            Raise(forms.Disc, "cmdDiscYes_Click")
        End Using
        Return forms.TripPlanning
    End Function

    ''' <summary>Types text (Nothing keeps what the box shows) and presses Enter in a planner box.</summary>
    Sub Enter(tp As TripPlanning, box As TextBox, text As String)
        If text IsNot Nothing Then box.Text = text
        Key(tp, box.Name & "_KeyPress", ChrW(13))
    End Sub

    ''' <summary>Walks the open leg from the leg number to the reserve, taking the services frames with O.K. and
    ''' answering No to comments.</summary>
    Sub PlanLeg(tp As TripPlanning, tl As String, mmdd As String, hhmm As String, dep As String, dest As String, Optional wind As String = Nothing)
        Enter(tp, tp.txtLeg, Nothing)
        Enter(tp, tp.txtTorL, tl)
        Enter(tp, tp.txtDate, mmdd)
        Enter(tp, tp.txtTime, hhmm)
        Enter(tp, tp.txtDepID, dep)
        If tp.frameFBOs.Visible Then Raise(tp, "cmdSelFBOok_Click")
        Enter(tp, tp.txtDestID, dest)
        If tp.frameFBOs.Visible Then Raise(tp, "cmdSelFBOok_Click")
        Enter(tp, tp.txtWind, wind)
        Using New Dialogs(DialogResult.No)
            Enter(tp, tp.txtFuelReserve, Nothing)
        End Using
    End Sub

    ''' <summary>Calls a form's private handler (an event the user raises) by name.</summary>
    Sub Raise(target As Object, handler As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(target, {target, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Types one key into a box through its KeyPress handler, as the user's Enter does.</summary>
    Sub Key(target As Object, handler As String, ch As Char)
        Raise(target, handler, New KeyPressEventArgs(ch))
    End Sub
End Module

''' <summary>While alive, answers every modal window that is not the program's own (message boxes, print dialogs) with Answer,
''' keeping each message box's text in Texts.</summary>
Friend Class Dialogs
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answer As DialogResult
    Private WithEvents Clock As New Timer With {.Interval = 50}

    Sub New(Optional answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open.Modal AndAlso open.GetType().Assembly IsNot GetType(Intro).Assembly Then
                Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Texts.Add(If(text Is Nothing, open.Text, CStr(text.GetValue(open))))
                open.DialogResult = Answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
