' Handles selection, double-click and key events for three list boxes on the trip-planning form:
' the pilot list, the summary list and the leg list lboQP. Selecting in the pilot or summary list
' converts the row index to a leg number and loads that leg's stored FBO, crew, passenger, limo,
' catering and comment values. Selecting in the leg list sets EditLeg and fills the leg editing
' fields. Double-clicks all end in mnuEdiEdit_Click. Ctrl+C or Tab copies the selected rows to the
' clipboard.
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form

    Private Sub lboPilot_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lboPilot.SelectedIndexChanged
        ' Fields are blanked first so that any field the leg's arrays do not fill still shows a
        ' blank instead of the previous leg's values.
        txtQPLeg.Text = " "
        Dim DepAirport As Object = " "
        Dim DestAirport As Object = " "
        txtDepAP.Text = " "
        txtDestAP.Text = " "
        txtPilotFBO.Text = " "
        txtPilotCrew.Text = " "
        txtPilotPax.Text = " "
        txtPilotLimo.Text = " "
        txtPilotCatering.Text = " "

        ' The pilot list has three rows per leg. For example, indexes 0–2 give Int(1.17)–Int(1.83)
        ' = 1 and index 3 gives Int(2.17) = 2. Rows past the last leg are clamped to NumLegs. With
        ' no selection (-1) the result is Int(0.83) = 0.
        PLeg = Int((lboPilot.SelectedIndex + 3.5) / 3) : If PLeg > NumLegs Then PLeg = NumLegs

        framePilotComments.Text = "Pilot Comments Leg #" & Str(PLeg)
        ' DefaultLeg is kept in form state so that the chosen leg stays available after this
        ' handler returns.
        DefaultLeg = PLeg
        txtQPLeg.Text = CStr(PLeg)
        DepAirport = DepId(PLeg) : DestAirport = DestId(PLeg)
        txtDepAP.Text = DepCS(PLeg) : txtDestAP.Text = DestCS(PLeg)
        txtPilotFBO.Text = SelFBO(PLeg) : txtPilotCrew.Text = SelCrew(PLeg)
        txtPilotPax.Text = SelPax(PLeg) : txtPilotLimo.Text = SelLim(PLeg)
        txtPilotCatering.Text = SelCat(PLeg)
        txtLegComments.Text = LegComments(PLeg)
        txtPilotComments.Text = LegComments(PLeg)
        ' The stored per-leg defaults are assigned straight to CheckState, so they must hold valid
        ' CheckState values.
        chkPilFBO.CheckState = PDefFBO(PLeg)
        chkPilCr.CheckState = PDefCrew(PLeg)
        chkPilPax.CheckState = PDefPax(PLeg)
        chkPilLimo.CheckState = PDefLimo(PLeg)
        chkPilCat.CheckState = PDefCat(PLeg)
    End Sub
    Private Sub lboPilot_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lboPilot.DoubleClick
        DefaultPage = "Pilot"
        ' The leg is recomputed with the same three-rows-per-leg mapping. EditLeg must be set
        ' before PExitToPlanPage and mnuEdiEdit_Click run so that the edit opens this leg.
        PLeg = Int((lboPilot.SelectedIndex + 3.5) / 3) : If PLeg > NumLegs Then PLeg = NumLegs
        EditLeg = PLeg
        PExitToPlanPage()
        mnuEdiEdit_Click(mnuEdiEdit, New System.EventArgs())
    End Sub
    Private Sub lboPilot_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lboPilot.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Key code 3 is Ctrl+C and 9 is Tab. Either one copies every selected row.
        If KeyAscii = 3 Or KeyAscii = 9 Then
            Dim ContentCopy As String
            Dim i As Short
            ' The copied text starts with a line break, and each selected row is followed by CRLF.
            ' For example, two selected rows give CRLF, row, CRLF, row, CRLF.
            ContentCopy = vbCrLf
            For i = 0 To lboPilot.Items.Count - 1
                If (lboPilot.GetSelected(i) = True) Then ContentCopy = ContentCopy & VB6.GetItemString(lboPilot, i) & vbCrLf
            Next i
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ContentCopy)
        End If
        ' The key is written back unchanged and is marked handled only when its code is zero.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the leg editing fields for EditLeg. The date comes from LegDt and the cities from
    ''' DepCS and DestCS. The departure time is shown when T_L is "T", otherwise the arrival time.
    ''' </summary>
    Private Sub EditlboQP()
        txtDepCity.Text = "" : txtDestCity.Text = ""
        txtLeg.Text = EditLeg
        txtTorL.Text = T_L(EditLeg)
        If (T_L(EditLeg)) = "T" Then
            txtTime.Text = DepTm(EditLeg)
            lblTime.Text = "Local Dep. Time :"
        Else
            txtTime.Text = LndTm(EditLeg)
            lblTime.Text = "Local Arr. Time :"
        End If
        txtDate.Text = LegDt(EditLeg)
        txtDepID.Text = DepId(EditLeg)
        txtDepCity.Text = DepCS(EditLeg)

        txtDestID.Text = DestId(EditLeg) : txtDestCity.Text = DestCS(EditLeg)
        txtWind.Text = LTrim(WComp(EditLeg))
        txtFuelReserve.Text = LTrim(LegReserve(EditLeg))
    End Sub
    Private Sub lboQP_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lboQP.SelectedIndexChanged
        ' List rows are zero-based and legs are one-based, so row 0 is leg 1.
        Edit = "yes" : EditLeg = lboQP.SelectedIndex + 1
        txtLegComments.Text = LegComments(EditLeg)
        mnuEdit.Enabled = True
        mnuEdiEdit.Enabled = True
        mnuEdiInsert.Enabled = True
        mnuEdiDel.Enabled = True
        ' DisablePln runs before lboQPSelect refills the fields for the newly selected leg.
        DisablePln()
        lboQPSelect()
        cmdEnterComments.Visible = True
        cmdEnterComments.Enabled = True
    End Sub
    Private Sub lboQP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboQP.Click
        ' A click also records the leg as a string in MapLeg.
        EditLeg = lboQP.SelectedIndex + 1
        MapLeg = CStr(EditLeg)
    End Sub

    Private Sub lboQP_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lboQP.DoubleClick
        mnuEdiEdit_Click(mnuEdiEdit, New System.EventArgs())
    End Sub
    Private Sub lboQP_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lboQP.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 3 Or KeyAscii = 9 Then

            Dim ContentCopy As String
            Dim i As Short
            ContentCopy = vbCrLf
            For i = 0 To lboQP.Items.Count - 1
                If (lboQP.GetSelected(i) = True) Then ContentCopy = ContentCopy & VB6.GetItemString(lboQP, i) & vbCrLf
            Next i
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ContentCopy)
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Works like EditlboQP, but reads the date from LegDate and the cities from DepCtSt and
    ''' DestCtSt.
    ''' </summary>
    Private Sub lboQPSelect()

        txtLeg.Text = EditLeg
        txtTorL.Text = T_L(EditLeg)
        If txtTorL.Text = "T" Then
            txtTime.Text = DepTm(EditLeg)
            lblTime.Text = "Local Dep. Time :"
        Else
            ' Any T_L value other than "T" is shown as "L", with the arrival time.
            txtTorL.Text = "L"
            txtTime.Text = LndTm(EditLeg)
            lblTime.Text = "Local Arr. Time :"
        End If
        txtDate.Text = LegDate(EditLeg)
        txtDepID.Text = DepId(EditLeg)
        txtDepCity.Text = DepCtSt(EditLeg)
        txtDestID.Text = DestId(EditLeg)
        txtDestCity.Text = DestCtSt(EditLeg)
        txtWind.Text = LTrim(WComp(EditLeg))
        txtFuelReserve.Text = LTrim(LegReserve(EditLeg))
    End Sub

    Private Sub lboSummary_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lboSummary.SelectedIndexChanged
        txtSumFBO.Text = " " : txtSumCrew.Text = " " : txtSumPax.Text = " " : txtSumLimo.Text = " " : txtSumCatering.Text = " "
        ' The summary list has eight rows per leg. For example, index 7 gives Int(15.5/8) = 1 and
        ' index 8 gives Int(16.5/8) = 2. The result is clamped to NumLegs.
        PLeg = Int((lboSummary.SelectedIndex + 8.5) / 8) : If PLeg > NumLegs Then PLeg = NumLegs
        frameSumComments.Text = "Summary Comments Leg #" & Str(PLeg)
        DefaultLeg = PLeg
        txtSumFBO.Text = SelFBO(PLeg) : txtSumCrew.Text = SelCrew(PLeg)
        txtSumPax.Text = SelPax(PLeg) : txtSumLimo.Text = SelLim(PLeg)
        txtSumCatering.Text = SelCat(PLeg)
        txtLegComments.Text = LegComments(PLeg)
        txtSumComments.Text = LegComments(PLeg)
        chkSumFBO.CheckState = PDefFBO(PLeg)
        chkSumCr.CheckState = PDefCrew(PLeg)
        chkSumPax.CheckState = PDefPax(PLeg)
        chkSumLimo.CheckState = PDefLimo(PLeg)
        chkSumCat.CheckState = PDefCat(PLeg)
    End Sub
    Private Sub lboSummary_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lboSummary.DoubleClick
        DefaultPage = "Summary"
        ' This uses the same eight-rows-per-leg mapping. EditLeg is set before SExitToPlanPage and
        ' the edit menu handler run.
        PLeg = Int((lboSummary.SelectedIndex + 8.5) / 8) : If PLeg > NumLegs Then PLeg = NumLegs
        EditLeg = PLeg
        SExitToPlanPage()
        mnuEdiEdit_Click(mnuEdiEdit, New System.EventArgs())
    End Sub
    Private Sub lboSummary_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lboSummary.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Copies the selected summary rows the same way as the other two lists do.
        If KeyAscii = 3 Or KeyAscii = 9 Then
            Dim ContentCopy As String
            Dim i As Short
            ContentCopy = vbCrLf
            For i = 0 To lboSummary.Items.Count - 1
                If (lboSummary.GetSelected(i) = True) Then ContentCopy = ContentCopy & VB6.GetItemString(lboSummary, i) & vbCrLf
            Next i
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ContentCopy)
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


End Class
