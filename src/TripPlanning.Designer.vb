Option Strict Off
Option Explicit On
Partial Class TripPlanning
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents cmdSummaryFormat As System.Windows.Forms.Button
	Public WithEvents cmdPExitToPlanPage As System.Windows.Forms.Button
	Public WithEvents lboPilot As System.Windows.Forms.ListBox
	Public WithEvents cmdPilCancel As System.Windows.Forms.Button
	Public WithEvents cmdErasePComments As System.Windows.Forms.Button
	Public WithEvents cmdPilotComOK As System.Windows.Forms.Button
	Public WithEvents txtPilotComments As System.Windows.Forms.TextBox
	Public WithEvents framePilotComments As System.Windows.Forms.GroupBox
	Public WithEvents chkPilFBO As System.Windows.Forms.CheckBox
	Public WithEvents txtPilotCatering As System.Windows.Forms.TextBox
	Public WithEvents txtPilotLimo As System.Windows.Forms.TextBox
	Public WithEvents txtPilotPax As System.Windows.Forms.TextBox
	Public WithEvents txtPilotCrew As System.Windows.Forms.TextBox
	Public WithEvents txtPilotFBO As System.Windows.Forms.TextBox
	Public WithEvents chkPilCat As System.Windows.Forms.CheckBox
	Public WithEvents chkPilLimo As System.Windows.Forms.CheckBox
	Public WithEvents chkPilPax As System.Windows.Forms.CheckBox
	Public WithEvents txtQPLeg As System.Windows.Forms.TextBox
	Public WithEvents txtDepAP As System.Windows.Forms.TextBox
	Public WithEvents txtDestAP As System.Windows.Forms.TextBox
	Public WithEvents chkPilCr As System.Windows.Forms.CheckBox
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _lblACType_0 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents lblPilQPTime As System.Windows.Forms.Label
	Public WithEvents lblPilQPDist As System.Windows.Forms.Label
	Public WithEvents lblPilot1 As System.Windows.Forms.Label
	Public WithEvents lblPilot2 As System.Windows.Forms.Label
	Public WithEvents framePilot As System.Windows.Forms.GroupBox
	Public WithEvents cmdSSave As System.Windows.Forms.Button
	Public WithEvents cmdSumComments As System.Windows.Forms.Button
	Public WithEvents cmdSumPrint As System.Windows.Forms.Button
	Public WithEvents lboSummary As System.Windows.Forms.ListBox
	Public WithEvents cmdPilotFormat As System.Windows.Forms.Button
	Public WithEvents cmdSExitToPlanPage As System.Windows.Forms.Button
	Public WithEvents cmdSumCancel As System.Windows.Forms.Button
	Public WithEvents cmdEraseSComments As System.Windows.Forms.Button
	Public WithEvents cmdSumComOK As System.Windows.Forms.Button
	Public WithEvents txtSumComments As System.Windows.Forms.TextBox
	Public WithEvents frameSumComments As System.Windows.Forms.GroupBox
	Public WithEvents chkSumFBO As System.Windows.Forms.CheckBox
	Public WithEvents chkSumCr As System.Windows.Forms.CheckBox
	Public WithEvents chkSumPax As System.Windows.Forms.CheckBox
	Public WithEvents chkSumLimo As System.Windows.Forms.CheckBox
	Public WithEvents chkSumCat As System.Windows.Forms.CheckBox
	Public WithEvents txtSumFBO As System.Windows.Forms.TextBox
	Public WithEvents txtSumCrew As System.Windows.Forms.TextBox
	Public WithEvents txtSumPax As System.Windows.Forms.TextBox
	Public WithEvents txtSumLimo As System.Windows.Forms.TextBox
	Public WithEvents txtSumCatering As System.Windows.Forms.TextBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _lblACType_1 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
#End Region 
End Class
