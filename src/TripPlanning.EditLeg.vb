Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
    '************************************************************'
    '                                                          '
    '    BELOW IS THE SUB HANDLING THE EDIT MENU EVENT         '
    '                                                          '
    '************************************************************'
    Public Sub mnuEdiEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEdiEdit.Click
        '    Allow editing of leg information already entered.
        Call EditlboQP()
        Leg = EditLeg       'Get leg to edit
        txtDate.Text = LegDate(Leg)     'Set date to old value
        'Check departure for the leg which was previously saved
        If Leg > 1 Then
            If DepId(Leg) = vbNullString Then   'No departuire for that leg
                DepId(Leg) = DestId(Leg - 1)    'Yes, so insert departure loc same as arrival loc
                DepCtSt(Leg) = DestCtSt(Leg - 1)    'Insert departure city/state
            End If
            ' Runs after the empty check, so for leg 2 onward the departure always ends up equal
            ' to the previous leg's arrival. Leg 1 keeps its saved departure.
            If DepId(Leg) <> DestId(Leg - 1) Then
                DepId(Leg) = DestId(Leg - 1)    'Yes, so insert departure loc same as arrival loc
                DepCtSt(Leg) = DestCtSt(Leg - 1)    'Insert departure city/state
            End If
        End If
        txtDepID.Text = DepId(Leg)  'Display Previous Departure ID
        txtDepCity.Text = DepCtSt(Leg)  'Display Previous Departure name and state
        'Check if the program is displaying or enteringh fuel reserve info
        If LegReserve(Leg) = vbNullString Then  'Displaying calculated values
            ' LTrim drops leading spaces, such as the one Str puts before positive numbers.
            txtFuelReserve.Text = LTrim(MR)    'Set Reserve fuel to old value
        Else    'Entering fuel reserve info
            txtFuelReserve.Text = LTrim(LegReserve(Leg))  'Set Reserve fuel to old value
        End If
        'Display old leg information for editing
        framePlanning.Visible = True
        txtLeg.Text = Leg   'Store leg number
        txtLeg.Enabled = True
        txtLeg.Focus()  'Display leg number in FROM text box
        ' Selected text is replaced by the first keystroke.
        SelectAllText(txtLeg)   'Select leg number so cursor is at highest point
        ' Menus and Continue stay off so no other edit, insert or delete starts mid-edit.
        MenuDisable()   'Call for Edit Menu disabling
        mnuEdiEdit.Enabled = False
        mnuEdiDel.Enabled = False
        mnuEdiInsert.Enabled = False
        cmdContinuePlanning.Enabled = False
        cmdEnterComments.Visible = False    'Make Command Button invisible
        framePlanning.Text = "Leg # " & Str(Leg)    'Enter Leg # in Frame
        'Check if first leg
        If Leg = 1 Then
            lblPrevLeg.Text = vbNullString  'Set Label to Null String
            Exit Sub
        End If
        Dim PrevLeg As String
        ' Skips the first three characters and takes up to 77. A shorter entry gives whatever is
        ' left, and one under four characters gives an empty label.
        PrevLeg = Mid(QPLeg(Leg - 1), 4, 77)  'Get arrival loc & time for prvs leg
        lblPrevLeg.Text = PrevLeg   'Set label to contain prev leg arrival
    End Sub
End Class
