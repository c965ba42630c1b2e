' Disclaimer form that reopens at the shared Loc position and runs Main; accepting opens
' TripPlanning and warns if no aircraft is selected, while exiting ends the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Disc
	Inherits System.Windows.Forms.Form
	
    Private Sub Disc_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Location = Loc
        Call Main()

        'show program name on disclaimer form
        DiscLabel1.Text = ProgName

        'setting Yes as default button
        cmdDiscYes.TabIndex = 0
        cmdDiscExit.TabIndex = 1
    End Sub
	
    Private Sub cmdDiscYes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDiscYes.Click

        ' Store this form's position in the shared Loc before calling FormPosition.
        Loc = Location
        Call FormPosition()

        TripPlanning.Show()
        Me.Hide()
        ' An empty SelAC means no aircraft is chosen, and the warning appears over the already
        ' visible TripPlanning form.
        If SelAC = "" Then
            Dim msg As String
            msg = "Before continuing, you must select an AIRCRAFT."
            msg = msg & "  Select <Settings> above then <Select/Change Aircraft>."
            MsgBox(msg, MsgBoxStyle.OkOnly, "Warning!")
        End If
    End Sub
	
    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub cmdDiscExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDiscExit.Click
        End
    End Sub
	
End Class
