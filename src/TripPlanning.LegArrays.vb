Imports ADODB
Imports VB = Microsoft.VisualBasic
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each leg array is declared with upper bound 25, so indices 0 to 25 exist. Legs use 1 upward,
    ''' and mnuEdiInsert_Click writes index NumLegs + 1 while shifting legs. DepZone and DestZone
    ''' are set to 0 for a new leg and are shown right-aligned through Str.
    ''' </summary>
    Dim DepZone(25) As Object
    Dim DestZone(25) As Object
    ''' <summary>
    ''' Once txtTorL_KeyPress accepts input, this holds only "T" or "L". New legs after the first
    ''' default to "T".
    ''' </summary>
    Dim T_L(25) As String                        'used in itinerary file to define takeoff and landing
    ''' <summary>
    ''' txtTime_Leave fills only one of DepTm and LndTm for a leg, chosen by T_L, and sets the other
    ''' to "".
    ''' </summary>
    Dim DepTm(25) As String                      'leg departure time; 1 to 25
    Dim LndTm(25) As String                      'leg landing time; 1 to 25
    ''' <summary>
    ''' A leg with an empty date shows LegDate(Leg - 1) when it is entered. Index 0 exists, so that
    ''' lookup stays in range for leg 1 before LegDate(1) replaces it.
    ''' </summary>
    Dim LegDate(25) As String                    'leg date; 1 to 25
    Dim QPDate(25) As String                     'QP date; 1 to 25
    Dim DepCity(25) As String                    'departure city
    Dim DestCity(25) As String                   'destination city
    ''' <summary>
    ''' PilotFormatShow copies these into txtDepAP and txtDestAP for the last leg. The entry boxes
    ''' use DepCtSt and DestCtSt instead.
    ''' </summary>
    Dim DepCS(25) As String                      'departure city & state
    Dim DestCS(25) As String                     'destination city & state
    Dim DepState(25) As String                   'used to obtain departure state
    Dim DestState(25) As String                  'used to obtain destination state
    ''' <summary>
    ''' Only index 1 is read, by PilotFormatShow, for the departure row above the per-leg SelFBO
    ''' rows.
    ''' </summary>
    Dim DepartureFBO(25) As String
    Dim DepFBO(25) As String
    Dim DestFBO(25) As String
    ''' <summary>
    ''' Index n holds 25 spaces, then "Leg" and n. mnuEdiInsert_Click rebuilds it for every leg that
    ''' moves.
    ''' </summary>
    Dim Summary1(25) As String                   'holds summary information
    Dim Summary2(25) As String
    Dim Summary3(25) As String
    Dim Summary4(25) As String
    Dim Summary5(25) As String
    Dim Summary6(25) As String
    Dim Summary7(25) As String
    Dim DepSRise(25) As String
    Dim DepSSet(25) As String
    Dim DestSRise(25) As String
    Dim DestSSet(25) As String
    Dim DepStdZ(25) As String
    Dim DepDayZ(25) As String
    Dim DepZC(25) As String
    ''' <summary>
    ''' QPDep sets these from B1 and B2 of the first ZC entry that equals the trimmed DepZC(Leg).
    ''' With no match they keep 4.01 and 10.28.
    ''' </summary>
    Dim DepB11(25) As Object
    Dim DepB22(25) As Object
    Dim DestStdZ(25) As String
    Dim DestDayZ(25) As String
    Dim DestZC(25) As String
    ''' <summary>
    ''' QPDest fills these the same way from DestZC(Leg).
    ''' </summary>
    Dim DestB11(25) As Object
    Dim DestB22(25) As Object
    ''' <summary>
    ''' The Pilot1 line shows this right-aligned in three columns, and txtWind shows it with leading
    ''' spaces trimmed.
    ''' </summary>
    Dim WComp(25) As String
    Dim LegDist(25) As String
    Dim LegBurn(25) As String
    ''' <summary>
    ''' When this is empty, txtFuelReserve shows the default MR instead.
    ''' </summary>
    Dim LegReserve(25) As String
    Dim LegTot(25) As String
    Dim SumDepCh(25) As String
    Dim SumDestCh(25) As String
    ''' <summary>
    ''' These are appended directly after ETDL and ETAL in each leg's QPLeg line.
    ''' </summary>
    Dim PilotDepCh(25) As String
    Dim PilotDestCh(25) As String
    ''' <summary>
    ''' PilotFormatShow treats the value 1 as selected. Crew, pax, limo or catering equal to 1, or a
    ''' comment, adds that leg's Misc block. An inserted leg starts with FBO 1 and the rest 0.
    ''' </summary>
    Dim PDefFBO(25) As Object
    Dim PDefCrew(25) As Object
    Dim PDefPax(25) As Object
    Dim PDefLimo(25) As Object
    Dim PDefCat(25) As Object
    ''' <summary>
    ''' PilotFormatShow calls StringToLines on LStr, then prints Comment(1) to Comment(NumLines -
    ''' 1).
    ''' </summary>
    Dim Comment(25) As String
    Dim Segment(25) As String                    'leg segment string
    ''' <summary>
    ''' Upper bound 50 gives slots 0 to 50.
    ''' </summary>
    Private alngFBOIDs(50) As Integer 'FBOID array for circular lists
    Private alngCrewHotelIDs(50) As Integer 'Crew hotel circular list array of hotelIDs
    Private alngPaxHotelIDs(50) As Integer 'Pax hotel circular list array of hotelIDs
    Private alngLimoIDs(50) As Integer 'Limo circular list array of IDs
    Private alngCaterIDs(50) As Integer 'catering circular list array of IDs
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	''' <summary>
	''' components is disposed only when Disposing is True, and the base Dispose runs in every case.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
    ''' <summary>
    ''' Assigning a control to a WithEvents field attaches every method with a Handles clause for
    ''' that field's events.
    ''' </summary>
    Public WithEvents cmdACCancel As System.Windows.Forms.Button
    Public WithEvents cmdACSelect As System.Windows.Forms.Button
    Public WithEvents flbQPAircraft As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents frameACChange As System.Windows.Forms.GroupBox
    Public WithEvents cmdFilNamCancel As System.Windows.Forms.Button
    Public WithEvents cmdFilNamOK As System.Windows.Forms.Button
    Public WithEvents txtQPFileName As System.Windows.Forms.TextBox
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents frameQPName As System.Windows.Forms.GroupBox
    Public WithEvents cmdApplyDefault As System.Windows.Forms.Button
    Public WithEvents cmdExitTaxiDefault As System.Windows.Forms.Button
    Public WithEvents cmdOKDefault As System.Windows.Forms.Button
    Public WithEvents Line7 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents frameTaxiDefault As System.Windows.Forms.GroupBox
    Public WithEvents txtDefFRes As System.Windows.Forms.TextBox
    Public WithEvents cmdCancelFRes As System.Windows.Forms.Button
    Public WithEvents cmdChFResOK As System.Windows.Forms.Button
    Public WithEvents Line8 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents frameChFRes As System.Windows.Forms.GroupBox
    Public WithEvents cmdCanRetrieve As System.Windows.Forms.Button
    Public WithEvents cmdRetDelQP As System.Windows.Forms.Button
    Public WithEvents flbQPRetrieve As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents frameQPRetDel As System.Windows.Forms.GroupBox
    Public WithEvents chkPlanCat As System.Windows.Forms.CheckBox
    Public WithEvents chkPlanLimo As System.Windows.Forms.CheckBox
    Public WithEvents chkPlanPax As System.Windows.Forms.CheckBox
    Public WithEvents chkPlanCr As System.Windows.Forms.CheckBox
    Public WithEvents chkPlanFBO As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These five combo boxes are switched together by EnableCBOs and DisableCBOs. DisableTP and
    ''' EnableTP call those, while EnableTop leaves them unchanged.
    ''' </summary>
    Public WithEvents cboCatering As System.Windows.Forms.ComboBox
    Public WithEvents cboLimos As System.Windows.Forms.ComboBox
    Public WithEvents cboPaxHotels As System.Windows.Forms.ComboBox
    Public WithEvents cboCrewHotels As System.Windows.Forms.ComboBox
    Public WithEvents cboFBOs As System.Windows.Forms.ComboBox
    Public WithEvents cmdSelFBOok As System.Windows.Forms.Button
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents lblDepDestCity As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents lblCatering As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents lblPaxHotels As System.Windows.Forms.Label
    Public WithEvents lblCrewHotels As System.Windows.Forms.Label
    Public WithEvents lblFBOs As System.Windows.Forms.Label
    Public WithEvents frameFBOs As System.Windows.Forms.GroupBox
    Public WithEvents cmdPSave As System.Windows.Forms.Button
    Public WithEvents cmdPilotComments As System.Windows.Forms.Button
    Public WithEvents cmdPilPrint As System.Windows.Forms.Button
#End Region 
End Class
