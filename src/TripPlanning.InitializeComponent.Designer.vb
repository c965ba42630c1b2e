Partial Class TripPlanning
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TripPlanning))
        Me.chkPlanCat = New System.Windows.Forms.CheckBox
        Me.chkPlanLimo = New System.Windows.Forms.CheckBox
        Me.chkPlanPax = New System.Windows.Forms.CheckBox
        Me.chkPlanCr = New System.Windows.Forms.CheckBox
        Me.chkPlanFBO = New System.Windows.Forms.CheckBox
        Me.cboCatering = New System.Windows.Forms.ComboBox
        Me.cboLimos = New System.Windows.Forms.ComboBox
        Me.cboPaxHotels = New System.Windows.Forms.ComboBox
        Me.cboCrewHotels = New System.Windows.Forms.ComboBox
        Me.cboFBOs = New System.Windows.Forms.ComboBox
        Me.cmdPSave = New System.Windows.Forms.Button
        Me.cmdPilotComments = New System.Windows.Forms.Button
        Me.cmdPilPrint = New System.Windows.Forms.Button
        Me.cmdSummaryFormat = New System.Windows.Forms.Button
        Me.cmdPExitToPlanPage = New System.Windows.Forms.Button
        Me.lboPilot = New System.Windows.Forms.ListBox
        Me.chkPilFBO = New System.Windows.Forms.CheckBox
        Me.chkPilCat = New System.Windows.Forms.CheckBox
        Me.chkPilLimo = New System.Windows.Forms.CheckBox
        Me.chkPilPax = New System.Windows.Forms.CheckBox
        Me.chkPilCr = New System.Windows.Forms.CheckBox
        Me.cmdSSave = New System.Windows.Forms.Button
        Me.cmdSumComments = New System.Windows.Forms.Button
        Me.cmdSumPrint = New System.Windows.Forms.Button
        Me.lboSummary = New System.Windows.Forms.ListBox
        Me.cmdPilotFormat = New System.Windows.Forms.Button
        Me.cmdSExitToPlanPage = New System.Windows.Forms.Button
        Me.chkSumFBO = New System.Windows.Forms.CheckBox
        Me.chkSumCr = New System.Windows.Forms.CheckBox
        Me.chkSumPax = New System.Windows.Forms.CheckBox
        Me.chkSumLimo = New System.Windows.Forms.CheckBox
        Me.chkSumCat = New System.Windows.Forms.CheckBox
        Me.cmdExitQP = New System.Windows.Forms.Button
        Me.cmdContinuePlanning = New System.Windows.Forms.Button
        Me.lboQP = New System.Windows.Forms.ListBox
        Me.frameACChange = New System.Windows.Forms.GroupBox
        Me.cmdACCancel = New System.Windows.Forms.Button
        Me.cmdACSelect = New System.Windows.Forms.Button
        Me.flbQPAircraft = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Line6 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.frameQPName = New System.Windows.Forms.GroupBox
        Me.cmdFilNamCancel = New System.Windows.Forms.Button
        Me.cmdFilNamOK = New System.Windows.Forms.Button
        Me.txtQPFileName = New System.Windows.Forms.TextBox
        Me.Line4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.frameTaxiDefault = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtTaxiDefault = New System.Windows.Forms.TextBox
        Me.cmdApplyDefault = New System.Windows.Forms.Button
        Me.cmdExitTaxiDefault = New System.Windows.Forms.Button
        Me.cmdOKDefault = New System.Windows.Forms.Button
        Me.Line7 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.frameChFRes = New System.Windows.Forms.GroupBox
        Me.txtDefFRes = New System.Windows.Forms.TextBox
        Me.cmdCancelFRes = New System.Windows.Forms.Button
        Me.cmdChFResOK = New System.Windows.Forms.Button
        Me.Line8 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.frameQPRetDel = New System.Windows.Forms.GroupBox
        Me.cmdCanRetrieve = New System.Windows.Forms.Button
        Me.cmdRetDelQP = New System.Windows.Forms.Button
        Me.flbQPRetrieve = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Line5 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.frameFBOs = New System.Windows.Forms.GroupBox
        Me.cmdSelFBOok = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblDepDestCity = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblCatering = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblPaxHotels = New System.Windows.Forms.Label
        Me.lblCrewHotels = New System.Windows.Forms.Label
        Me.lblFBOs = New System.Windows.Forms.Label
        Me.framePilot = New System.Windows.Forms.GroupBox
        Me.btnExitQP1 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.framePilotComments = New System.Windows.Forms.GroupBox
        Me.cmdPilCancel = New System.Windows.Forms.Button
        Me.cmdErasePComments = New System.Windows.Forms.Button
        Me.cmdPilotComOK = New System.Windows.Forms.Button
        Me.txtPilotComments = New System.Windows.Forms.TextBox
        Me.txtPilotCatering = New System.Windows.Forms.TextBox
        Me.txtPilotLimo = New System.Windows.Forms.TextBox
        Me.txtPilotPax = New System.Windows.Forms.TextBox
        Me.txtPilotCrew = New System.Windows.Forms.TextBox
        Me.txtPilotFBO = New System.Windows.Forms.TextBox
        Me.txtQPLeg = New System.Windows.Forms.TextBox
        Me.txtDepAP = New System.Windows.Forms.TextBox
        Me.txtDestAP = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me._lblACType_0 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblPilQPTime = New System.Windows.Forms.Label
        Me.lblPilQPDist = New System.Windows.Forms.Label
        Me.lblPilot1 = New System.Windows.Forms.Label
        Me.lblPilot2 = New System.Windows.Forms.Label
        Me.frameSummary = New System.Windows.Forms.GroupBox
        Me.btnExitQP2 = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.frameSumComments = New System.Windows.Forms.GroupBox
        Me.cmdSumCancel = New System.Windows.Forms.Button
        Me.cmdEraseSComments = New System.Windows.Forms.Button
        Me.cmdSumComOK = New System.Windows.Forms.Button
        Me.txtSumComments = New System.Windows.Forms.TextBox
        Me.txtSumFBO = New System.Windows.Forms.TextBox
        Me.txtSumCrew = New System.Windows.Forms.TextBox
        Me.txtSumPax = New System.Windows.Forms.TextBox
        Me.txtSumLimo = New System.Windows.Forms.TextBox
        Me.txtSumCatering = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me._lblACType_1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblSumQPTime = New System.Windows.Forms.Label
        Me.lblSumQPDist = New System.Windows.Forms.Label
        Me.frameLegComments = New System.Windows.Forms.GroupBox
        Me.cmdEraseComments = New System.Windows.Forms.Button
        Me.cmdCancelComments = New System.Windows.Forms.Button
        Me.txtLegComments = New System.Windows.Forms.TextBox
        Me.cmdSaveComments = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.framePlanning = New System.Windows.Forms.GroupBox
        Me.cmdDestNext = New System.Windows.Forms.Button
        Me.cmdDestPrev = New System.Windows.Forms.Button
        Me.cmdDepNext = New System.Windows.Forms.Button
        Me.cmdDepPrev = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtDestCity = New System.Windows.Forms.TextBox
        Me.txtDepCity = New System.Windows.Forms.TextBox
        Me.txtDestSearch = New System.Windows.Forms.TextBox
        Me.txtDepSearch = New System.Windows.Forms.TextBox
        Me.txtFuelReserve = New System.Windows.Forms.TextBox
        Me.txtWind = New System.Windows.Forms.TextBox
        Me.txtLeg = New System.Windows.Forms.TextBox
        Me.txtDestID = New System.Windows.Forms.TextBox
        Me.txtDepID = New System.Windows.Forms.TextBox
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.txtTorL = New System.Windows.Forms.TextBox
        Me.cmdLegCancel = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblPrevLeg = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblMaxLegs = New System.Windows.Forms.Label
        Me.lblLeg = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.lblDestCity = New System.Windows.Forms.Label
        Me.lblDepCity = New System.Windows.Forms.Label
        Me.lblFuelReserve = New System.Windows.Forms.Label
        Me.lblWind = New System.Windows.Forms.Label
        Me.lblDestName = New System.Windows.Forms.Label
        Me.lblDepName = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TimerMaxLegs = New System.Windows.Forms.Timer(Me.components)
        Me.cmdEnterComments = New System.Windows.Forms.Button
        Me.lblQPTotals = New System.Windows.Forms.Label
        Me.lblQPDist = New System.Windows.Forms.Label
        Me.lblQPTime = New System.Windows.Forms.Label
        Me._lblACType_3 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me._lblACType_2 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblACType = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.mnuFilRetDel = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me._mnuFilRetDel_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFilRetDel_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveArray = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
        Me._mnuSaveArray_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuSaveArray_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFfile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnufil = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVieAirport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileArray = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileArray1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileArray2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilPriPilot = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilPriSum = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileArray3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilBackupdata = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnufileAray4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdiEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditArray1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdiInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdiDel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViePilot = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVieSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetReserve = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetBlock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewRoute = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label36 = New System.Windows.Forms.Label
        Me.frameACChange.SuspendLayout()
        Me.frameQPName.SuspendLayout()
        Me.frameTaxiDefault.SuspendLayout()
        Me.frameChFRes.SuspendLayout()
        Me.frameQPRetDel.SuspendLayout()
        Me.frameFBOs.SuspendLayout()
        Me.framePilot.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.framePilotComments.SuspendLayout()
        Me.frameSummary.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.frameSumComments.SuspendLayout()
        Me.frameLegComments.SuspendLayout()
        Me.framePlanning.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.lblACType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuFilRetDel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuSaveArray, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkPlanCat
        '
        Me.chkPlanCat.BackColor = System.Drawing.SystemColors.Control
        Me.chkPlanCat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPlanCat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanCat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlanCat.Location = New System.Drawing.Point(35, 263)
        Me.chkPlanCat.Name = "chkPlanCat"
        Me.chkPlanCat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPlanCat.Size = New System.Drawing.Size(17, 17)
        Me.chkPlanCat.TabIndex = 158
        Me.chkPlanCat.TabStop = False
        Me.chkPlanCat.UseVisualStyleBackColor = False
        '
        'chkPlanLimo
        '
        Me.chkPlanLimo.BackColor = System.Drawing.SystemColors.Control
        Me.chkPlanLimo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPlanLimo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanLimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlanLimo.Location = New System.Drawing.Point(35, 239)
        Me.chkPlanLimo.Name = "chkPlanLimo"
        Me.chkPlanLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPlanLimo.Size = New System.Drawing.Size(17, 17)
        Me.chkPlanLimo.TabIndex = 157
        Me.chkPlanLimo.TabStop = False
        Me.chkPlanLimo.UseVisualStyleBackColor = False
        '
        'chkPlanPax
        '
        Me.chkPlanPax.BackColor = System.Drawing.SystemColors.Control
        Me.chkPlanPax.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPlanPax.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanPax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlanPax.Location = New System.Drawing.Point(35, 215)
        Me.chkPlanPax.Name = "chkPlanPax"
        Me.chkPlanPax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPlanPax.Size = New System.Drawing.Size(17, 17)
        Me.chkPlanPax.TabIndex = 156
        Me.chkPlanPax.TabStop = False
        Me.chkPlanPax.UseVisualStyleBackColor = False
        '
        'chkPlanCr
        '
        Me.chkPlanCr.BackColor = System.Drawing.SystemColors.Control
        Me.chkPlanCr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPlanCr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanCr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlanCr.Location = New System.Drawing.Point(35, 191)
        Me.chkPlanCr.Name = "chkPlanCr"
        Me.chkPlanCr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPlanCr.Size = New System.Drawing.Size(17, 13)
        Me.chkPlanCr.TabIndex = 155
        Me.chkPlanCr.TabStop = False
        Me.chkPlanCr.UseVisualStyleBackColor = False
        '
        'chkPlanFBO
        '
        Me.chkPlanFBO.BackColor = System.Drawing.SystemColors.Control
        Me.chkPlanFBO.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPlanFBO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanFBO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlanFBO.Location = New System.Drawing.Point(35, 168)
        Me.chkPlanFBO.Name = "chkPlanFBO"
        Me.chkPlanFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPlanFBO.Size = New System.Drawing.Size(17, 17)
        Me.chkPlanFBO.TabIndex = 154
        Me.chkPlanFBO.TabStop = False
        Me.chkPlanFBO.UseVisualStyleBackColor = False
        '
        'cboCatering
        '
        Me.cboCatering.BackColor = System.Drawing.SystemColors.Window
        Me.cboCatering.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCatering.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCatering.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCatering.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboCatering.Location = New System.Drawing.Point(160, 264)
        Me.cboCatering.Name = "cboCatering"
        Me.cboCatering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCatering.Size = New System.Drawing.Size(449, 23)
        Me.cboCatering.TabIndex = 129
        '
        'cboLimos
        '
        Me.cboLimos.BackColor = System.Drawing.SystemColors.Window
        Me.cboLimos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLimos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLimos.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLimos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLimos.Location = New System.Drawing.Point(160, 240)
        Me.cboLimos.Name = "cboLimos"
        Me.cboLimos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboLimos.Size = New System.Drawing.Size(449, 23)
        Me.cboLimos.TabIndex = 128
        '
        'cboPaxHotels
        '
        Me.cboPaxHotels.BackColor = System.Drawing.SystemColors.Window
        Me.cboPaxHotels.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPaxHotels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaxHotels.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaxHotels.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPaxHotels.Location = New System.Drawing.Point(160, 215)
        Me.cboPaxHotels.Name = "cboPaxHotels"
        Me.cboPaxHotels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPaxHotels.Size = New System.Drawing.Size(449, 23)
        Me.cboPaxHotels.TabIndex = 127
        '
        'cboCrewHotels
        '
        Me.cboCrewHotels.BackColor = System.Drawing.SystemColors.Window
        Me.cboCrewHotels.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCrewHotels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCrewHotels.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCrewHotels.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboCrewHotels.Location = New System.Drawing.Point(160, 192)
        Me.cboCrewHotels.Name = "cboCrewHotels"
        Me.cboCrewHotels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCrewHotels.Size = New System.Drawing.Size(449, 23)
        Me.cboCrewHotels.TabIndex = 126
        '
        'cboFBOs
        '
        Me.cboFBOs.BackColor = System.Drawing.SystemColors.Window
        Me.cboFBOs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFBOs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFBOs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFBOs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFBOs.Location = New System.Drawing.Point(160, 168)
        Me.cboFBOs.Name = "cboFBOs"
        Me.cboFBOs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFBOs.Size = New System.Drawing.Size(449, 23)
        Me.cboFBOs.TabIndex = 125
        '
        'cmdPSave
        '
        Me.cmdPSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPSave.Location = New System.Drawing.Point(239, 424)
        Me.cmdPSave.Name = "cmdPSave"
        Me.cmdPSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPSave.Size = New System.Drawing.Size(50, 28)
        Me.cmdPSave.TabIndex = 16
        Me.cmdPSave.Text = " &Save"
        Me.cmdPSave.UseVisualStyleBackColor = False
        '
        'cmdPilotComments
        '
        Me.cmdPilotComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPilotComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPilotComments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPilotComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPilotComments.Location = New System.Drawing.Point(389, 424)
        Me.cmdPilotComments.Name = "cmdPilotComments"
        Me.cmdPilotComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPilotComments.Size = New System.Drawing.Size(140, 28)
        Me.cmdPilotComments.TabIndex = 18
        Me.cmdPilotComments.Text = "&Add/View Comments"
        Me.cmdPilotComments.UseVisualStyleBackColor = False
        '
        'cmdPilPrint
        '
        Me.cmdPilPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPilPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPilPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPilPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPilPrint.Location = New System.Drawing.Point(295, 424)
        Me.cmdPilPrint.Name = "cmdPilPrint"
        Me.cmdPilPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPilPrint.Size = New System.Drawing.Size(90, 28)
        Me.cmdPilPrint.TabIndex = 17
        Me.cmdPilPrint.Text = "&Print"
        Me.cmdPilPrint.UseVisualStyleBackColor = False
        '
        'cmdSummaryFormat
        '
        Me.cmdSummaryFormat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSummaryFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSummaryFormat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSummaryFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSummaryFormat.Location = New System.Drawing.Point(136, 424)
        Me.cmdSummaryFormat.Name = "cmdSummaryFormat"
        Me.cmdSummaryFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSummaryFormat.Size = New System.Drawing.Size(97, 28)
        Me.cmdSummaryFormat.TabIndex = 15
        Me.cmdSummaryFormat.Text = "&Format Change"
        Me.cmdSummaryFormat.UseVisualStyleBackColor = False
        '
        'cmdPExitToPlanPage
        '
        Me.cmdPExitToPlanPage.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPExitToPlanPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPExitToPlanPage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPExitToPlanPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPExitToPlanPage.Location = New System.Drawing.Point(16, 424)
        Me.cmdPExitToPlanPage.Name = "cmdPExitToPlanPage"
        Me.cmdPExitToPlanPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPExitToPlanPage.Size = New System.Drawing.Size(113, 28)
        Me.cmdPExitToPlanPage.TabIndex = 14
        Me.cmdPExitToPlanPage.Text = "&Continue  Planning"
        Me.cmdPExitToPlanPage.UseVisualStyleBackColor = False
        '
        'lboPilot
        '
        Me.lboPilot.BackColor = System.Drawing.SystemColors.Window
        Me.lboPilot.Cursor = System.Windows.Forms.Cursors.Default
        Me.lboPilot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lboPilot.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lboPilot.ItemHeight = 15
        Me.lboPilot.Location = New System.Drawing.Point(8, 48)
        Me.lboPilot.Name = "lboPilot"
        Me.lboPilot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lboPilot.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lboPilot.Size = New System.Drawing.Size(624, 124)
        Me.lboPilot.TabIndex = 13
        Me.lboPilot.TabStop = False
        '
        'chkPilFBO
        '
        Me.chkPilFBO.BackColor = System.Drawing.SystemColors.Control
        Me.chkPilFBO.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPilFBO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPilFBO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPilFBO.Location = New System.Drawing.Point(16, 80)
        Me.chkPilFBO.Name = "chkPilFBO"
        Me.chkPilFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPilFBO.Size = New System.Drawing.Size(17, 17)
        Me.chkPilFBO.TabIndex = 52
        Me.chkPilFBO.TabStop = False
        Me.chkPilFBO.UseVisualStyleBackColor = False
        '
        'chkPilCat
        '
        Me.chkPilCat.BackColor = System.Drawing.SystemColors.Control
        Me.chkPilCat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPilCat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPilCat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPilCat.Location = New System.Drawing.Point(16, 176)
        Me.chkPilCat.Name = "chkPilCat"
        Me.chkPilCat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPilCat.Size = New System.Drawing.Size(17, 17)
        Me.chkPilCat.TabIndex = 24
        Me.chkPilCat.TabStop = False
        Me.chkPilCat.UseVisualStyleBackColor = False
        '
        'chkPilLimo
        '
        Me.chkPilLimo.BackColor = System.Drawing.SystemColors.Control
        Me.chkPilLimo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPilLimo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPilLimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPilLimo.Location = New System.Drawing.Point(16, 152)
        Me.chkPilLimo.Name = "chkPilLimo"
        Me.chkPilLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPilLimo.Size = New System.Drawing.Size(17, 17)
        Me.chkPilLimo.TabIndex = 23
        Me.chkPilLimo.TabStop = False
        Me.chkPilLimo.UseVisualStyleBackColor = False
        '
        'chkPilPax
        '
        Me.chkPilPax.BackColor = System.Drawing.SystemColors.Control
        Me.chkPilPax.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPilPax.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPilPax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPilPax.Location = New System.Drawing.Point(16, 128)
        Me.chkPilPax.Name = "chkPilPax"
        Me.chkPilPax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPilPax.Size = New System.Drawing.Size(17, 17)
        Me.chkPilPax.TabIndex = 22
        Me.chkPilPax.TabStop = False
        Me.chkPilPax.UseVisualStyleBackColor = False
        '
        'chkPilCr
        '
        Me.chkPilCr.BackColor = System.Drawing.SystemColors.Control
        Me.chkPilCr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPilCr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPilCr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPilCr.Location = New System.Drawing.Point(16, 104)
        Me.chkPilCr.Name = "chkPilCr"
        Me.chkPilCr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPilCr.Size = New System.Drawing.Size(17, 17)
        Me.chkPilCr.TabIndex = 6
        Me.chkPilCr.TabStop = False
        Me.chkPilCr.UseVisualStyleBackColor = False
        '
        'cmdSSave
        '
        Me.cmdSSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSSave.Location = New System.Drawing.Point(238, 424)
        Me.cmdSSave.Name = "cmdSSave"
        Me.cmdSSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSSave.Size = New System.Drawing.Size(48, 28)
        Me.cmdSSave.TabIndex = 48
        Me.cmdSSave.Text = " &Save"
        Me.cmdSSave.UseVisualStyleBackColor = False
        '
        'cmdSumComments
        '
        Me.cmdSumComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSumComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSumComments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSumComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSumComments.Location = New System.Drawing.Point(389, 424)
        Me.cmdSumComments.Name = "cmdSumComments"
        Me.cmdSumComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSumComments.Size = New System.Drawing.Size(147, 28)
        Me.cmdSumComments.TabIndex = 50
        Me.cmdSumComments.Text = "&Add/View Comments"
        Me.cmdSumComments.UseVisualStyleBackColor = False
        '
        'cmdSumPrint
        '
        Me.cmdSumPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSumPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSumPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSumPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSumPrint.Location = New System.Drawing.Point(292, 424)
        Me.cmdSumPrint.Name = "cmdSumPrint"
        Me.cmdSumPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSumPrint.Size = New System.Drawing.Size(91, 28)
        Me.cmdSumPrint.TabIndex = 49
        Me.cmdSumPrint.Text = "&Print"
        Me.cmdSumPrint.UseVisualStyleBackColor = False
        '
        'lboSummary
        '
        Me.lboSummary.BackColor = System.Drawing.SystemColors.Window
        Me.lboSummary.Cursor = System.Windows.Forms.Cursors.Default
        Me.lboSummary.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lboSummary.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lboSummary.ItemHeight = 15
        Me.lboSummary.Location = New System.Drawing.Point(24, 16)
        Me.lboSummary.Name = "lboSummary"
        Me.lboSummary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lboSummary.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lboSummary.Size = New System.Drawing.Size(593, 244)
        Me.lboSummary.TabIndex = 51
        Me.lboSummary.TabStop = False
        '
        'cmdPilotFormat
        '
        Me.cmdPilotFormat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPilotFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPilotFormat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPilotFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPilotFormat.Location = New System.Drawing.Point(135, 424)
        Me.cmdPilotFormat.Name = "cmdPilotFormat"
        Me.cmdPilotFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPilotFormat.Size = New System.Drawing.Size(97, 28)
        Me.cmdPilotFormat.TabIndex = 47
        Me.cmdPilotFormat.Text = "&Format Change"
        Me.cmdPilotFormat.UseVisualStyleBackColor = False
        '
        'cmdSExitToPlanPage
        '
        Me.cmdSExitToPlanPage.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSExitToPlanPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSExitToPlanPage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSExitToPlanPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSExitToPlanPage.Location = New System.Drawing.Point(16, 424)
        Me.cmdSExitToPlanPage.Name = "cmdSExitToPlanPage"
        Me.cmdSExitToPlanPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSExitToPlanPage.Size = New System.Drawing.Size(113, 28)
        Me.cmdSExitToPlanPage.TabIndex = 46
        Me.cmdSExitToPlanPage.Text = "&Continue  Planning"
        Me.cmdSExitToPlanPage.UseVisualStyleBackColor = False
        '
        'chkSumFBO
        '
        Me.chkSumFBO.BackColor = System.Drawing.SystemColors.Control
        Me.chkSumFBO.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSumFBO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSumFBO.ForeColor = System.Drawing.Color.Red
        Me.chkSumFBO.Location = New System.Drawing.Point(16, 16)
        Me.chkSumFBO.Name = "chkSumFBO"
        Me.chkSumFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSumFBO.Size = New System.Drawing.Size(17, 13)
        Me.chkSumFBO.TabIndex = 53
        Me.chkSumFBO.TabStop = False
        Me.chkSumFBO.UseVisualStyleBackColor = False
        '
        'chkSumCr
        '
        Me.chkSumCr.BackColor = System.Drawing.SystemColors.Control
        Me.chkSumCr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSumCr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSumCr.ForeColor = System.Drawing.Color.Blue
        Me.chkSumCr.Location = New System.Drawing.Point(16, 40)
        Me.chkSumCr.Name = "chkSumCr"
        Me.chkSumCr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSumCr.Size = New System.Drawing.Size(17, 17)
        Me.chkSumCr.TabIndex = 40
        Me.chkSumCr.TabStop = False
        Me.chkSumCr.UseVisualStyleBackColor = False
        '
        'chkSumPax
        '
        Me.chkSumPax.BackColor = System.Drawing.SystemColors.Control
        Me.chkSumPax.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSumPax.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSumPax.ForeColor = System.Drawing.Color.Blue
        Me.chkSumPax.Location = New System.Drawing.Point(16, 64)
        Me.chkSumPax.Name = "chkSumPax"
        Me.chkSumPax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSumPax.Size = New System.Drawing.Size(17, 17)
        Me.chkSumPax.TabIndex = 39
        Me.chkSumPax.TabStop = False
        Me.chkSumPax.UseVisualStyleBackColor = False
        '
        'chkSumLimo
        '
        Me.chkSumLimo.BackColor = System.Drawing.SystemColors.Control
        Me.chkSumLimo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSumLimo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSumLimo.ForeColor = System.Drawing.Color.Blue
        Me.chkSumLimo.Location = New System.Drawing.Point(16, 88)
        Me.chkSumLimo.Name = "chkSumLimo"
        Me.chkSumLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSumLimo.Size = New System.Drawing.Size(17, 17)
        Me.chkSumLimo.TabIndex = 38
        Me.chkSumLimo.TabStop = False
        Me.chkSumLimo.UseVisualStyleBackColor = False
        '
        'chkSumCat
        '
        Me.chkSumCat.BackColor = System.Drawing.SystemColors.Control
        Me.chkSumCat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSumCat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSumCat.ForeColor = System.Drawing.Color.Blue
        Me.chkSumCat.Location = New System.Drawing.Point(16, 112)
        Me.chkSumCat.Name = "chkSumCat"
        Me.chkSumCat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSumCat.Size = New System.Drawing.Size(17, 17)
        Me.chkSumCat.TabIndex = 37
        Me.chkSumCat.TabStop = False
        Me.chkSumCat.UseVisualStyleBackColor = False
        '
        'cmdExitQP
        '
        Me.cmdExitQP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExitQP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExitQP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExitQP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExitQP.Location = New System.Drawing.Point(432, 376)
        Me.cmdExitQP.Name = "cmdExitQP"
        Me.cmdExitQP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExitQP.Size = New System.Drawing.Size(169, 41)
        Me.cmdExitQP.TabIndex = 142
        Me.cmdExitQP.Text = "E&xit PritaDex"
        Me.cmdExitQP.UseVisualStyleBackColor = False
        '
        'cmdContinuePlanning
        '
        Me.cmdContinuePlanning.BackColor = System.Drawing.SystemColors.Control
        Me.cmdContinuePlanning.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdContinuePlanning.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinuePlanning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdContinuePlanning.Location = New System.Drawing.Point(40, 376)
        Me.cmdContinuePlanning.Name = "cmdContinuePlanning"
        Me.cmdContinuePlanning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdContinuePlanning.Size = New System.Drawing.Size(169, 41)
        Me.cmdContinuePlanning.TabIndex = 130
        Me.cmdContinuePlanning.Text = "&Continue Planning"
        Me.cmdContinuePlanning.UseVisualStyleBackColor = False
        '
        'lboQP
        '
        Me.lboQP.BackColor = System.Drawing.SystemColors.Window
        Me.lboQP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lboQP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lboQP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lboQP.ItemHeight = 15
        Me.lboQP.Location = New System.Drawing.Point(0, 48)
        Me.lboQP.Name = "lboQP"
        Me.lboQP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lboQP.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lboQP.Size = New System.Drawing.Size(633, 244)
        Me.lboQP.TabIndex = 0
        Me.lboQP.TabStop = False
        '
        'frameACChange
        '
        Me.frameACChange.BackColor = System.Drawing.SystemColors.Control
        Me.frameACChange.Controls.Add(Me.cmdACCancel)
        Me.frameACChange.Controls.Add(Me.cmdACSelect)
        Me.frameACChange.Controls.Add(Me.flbQPAircraft)
        Me.frameACChange.Controls.Add(Me.Line6)
        Me.frameACChange.Controls.Add(Me.Label20)
        Me.frameACChange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameACChange.ForeColor = System.Drawing.Color.Black
        Me.frameACChange.Location = New System.Drawing.Point(154, 120)
        Me.frameACChange.Name = "frameACChange"
        Me.frameACChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameACChange.Size = New System.Drawing.Size(343, 249)
        Me.frameACChange.TabIndex = 76
        Me.frameACChange.TabStop = False
        Me.frameACChange.Text = "   Select/Change Aircraft Type   "
        Me.frameACChange.Visible = False
        '
        'cmdACCancel
        '
        Me.cmdACCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdACCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdACCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdACCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdACCancel.Location = New System.Drawing.Point(192, 192)
        Me.cmdACCancel.Name = "cmdACCancel"
        Me.cmdACCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdACCancel.Size = New System.Drawing.Size(105, 33)
        Me.cmdACCancel.TabIndex = 80
        Me.cmdACCancel.Text = "&Cancel"
        Me.cmdACCancel.UseVisualStyleBackColor = False
        '
        'cmdACSelect
        '
        Me.cmdACSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdACSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdACSelect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdACSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdACSelect.Location = New System.Drawing.Point(40, 192)
        Me.cmdACSelect.Name = "cmdACSelect"
        Me.cmdACSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdACSelect.Size = New System.Drawing.Size(105, 33)
        Me.cmdACSelect.TabIndex = 79
        Me.cmdACSelect.Text = "&Select Aircraft"
        Me.cmdACSelect.UseVisualStyleBackColor = False
        '
        'flbQPAircraft
        '
        Me.flbQPAircraft.BackColor = System.Drawing.SystemColors.Window
        Me.flbQPAircraft.Cursor = System.Windows.Forms.Cursors.Default
        Me.flbQPAircraft.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flbQPAircraft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.flbQPAircraft.FormattingEnabled = True
        Me.flbQPAircraft.Location = New System.Drawing.Point(80, 56)
        Me.flbQPAircraft.Name = "flbQPAircraft"
        Me.flbQPAircraft.Pattern = "*.AC"
        Me.flbQPAircraft.Size = New System.Drawing.Size(177, 124)
        Me.flbQPAircraft.TabIndex = 78
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line6.Location = New System.Drawing.Point(16, 16)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(176, 1)
        Me.Line6.TabIndex = 81
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(40, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(105, 17)
        Me.Label20.TabIndex = 77
        Me.Label20.Text = "Aircraft Files:"
        '
        'frameQPName
        '
        Me.frameQPName.BackColor = System.Drawing.SystemColors.Control
        Me.frameQPName.Controls.Add(Me.cmdFilNamCancel)
        Me.frameQPName.Controls.Add(Me.cmdFilNamOK)
        Me.frameQPName.Controls.Add(Me.txtQPFileName)
        Me.frameQPName.Controls.Add(Me.Line4)
        Me.frameQPName.Controls.Add(Me.Label2)
        Me.frameQPName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameQPName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameQPName.Location = New System.Drawing.Point(154, 110)
        Me.frameQPName.Name = "frameQPName"
        Me.frameQPName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameQPName.Size = New System.Drawing.Size(343, 241)
        Me.frameQPName.TabIndex = 62
        Me.frameQPName.TabStop = False
        Me.frameQPName.Text = "   QP File Save   "
        Me.frameQPName.Visible = False
        '
        'cmdFilNamCancel
        '
        Me.cmdFilNamCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFilNamCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFilNamCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFilNamCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFilNamCancel.Location = New System.Drawing.Point(192, 144)
        Me.cmdFilNamCancel.Name = "cmdFilNamCancel"
        Me.cmdFilNamCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFilNamCancel.Size = New System.Drawing.Size(97, 33)
        Me.cmdFilNamCancel.TabIndex = 66
        Me.cmdFilNamCancel.Text = "&Cancel"
        Me.cmdFilNamCancel.UseVisualStyleBackColor = False
        '
        'cmdFilNamOK
        '
        Me.cmdFilNamOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFilNamOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFilNamOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFilNamOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFilNamOK.Location = New System.Drawing.Point(48, 144)
        Me.cmdFilNamOK.Name = "cmdFilNamOK"
        Me.cmdFilNamOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFilNamOK.Size = New System.Drawing.Size(97, 33)
        Me.cmdFilNamOK.TabIndex = 65
        Me.cmdFilNamOK.Text = "&O. K."
        Me.cmdFilNamOK.UseVisualStyleBackColor = False
        '
        'txtQPFileName
        '
        Me.txtQPFileName.AcceptsReturn = True
        Me.txtQPFileName.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtQPFileName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQPFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQPFileName.Location = New System.Drawing.Point(104, 88)
        Me.txtQPFileName.MaxLength = 15
        Me.txtQPFileName.Name = "txtQPFileName"
        Me.txtQPFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtQPFileName.Size = New System.Drawing.Size(113, 21)
        Me.txtQPFileName.TabIndex = 64
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line4.Location = New System.Drawing.Point(16, 16)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(88, 1)
        Me.Line4.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(297, 33)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Enter Name of file to Save:  (Note: Do not add file Extension, also don't  use co" & _
            "mmas or slashes)"
        '
        'frameTaxiDefault
        '
        Me.frameTaxiDefault.BackColor = System.Drawing.SystemColors.Control
        Me.frameTaxiDefault.Controls.Add(Me.Label35)
        Me.frameTaxiDefault.Controls.Add(Me.txtTaxiDefault)
        Me.frameTaxiDefault.Controls.Add(Me.cmdApplyDefault)
        Me.frameTaxiDefault.Controls.Add(Me.cmdExitTaxiDefault)
        Me.frameTaxiDefault.Controls.Add(Me.cmdOKDefault)
        Me.frameTaxiDefault.Controls.Add(Me.Line7)
        Me.frameTaxiDefault.Controls.Add(Me.Label23)
        Me.frameTaxiDefault.Controls.Add(Me.Label21)
        Me.frameTaxiDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameTaxiDefault.ForeColor = System.Drawing.Color.Black
        Me.frameTaxiDefault.Location = New System.Drawing.Point(154, 134)
        Me.frameTaxiDefault.Name = "frameTaxiDefault"
        Me.frameTaxiDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameTaxiDefault.Size = New System.Drawing.Size(343, 249)
        Me.frameTaxiDefault.TabIndex = 84
        Me.frameTaxiDefault.TabStop = False
        Me.frameTaxiDefault.Text = "   Taxi Time Default   "
        Me.frameTaxiDefault.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(206, 129)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 14)
        Me.Label35.TabIndex = 94
        Me.Label35.Text = "(0-60)"
        '
        'txtTaxiDefault
        '
        Me.txtTaxiDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxiDefault.ForeColor = System.Drawing.Color.Blue
        Me.txtTaxiDefault.Location = New System.Drawing.Point(158, 127)
        Me.txtTaxiDefault.Name = "txtTaxiDefault"
        Me.txtTaxiDefault.Size = New System.Drawing.Size(42, 20)
        Me.txtTaxiDefault.TabIndex = 93
        '
        'cmdApplyDefault
        '
        Me.cmdApplyDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApplyDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApplyDefault.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApplyDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApplyDefault.Location = New System.Drawing.Point(128, 168)
        Me.cmdApplyDefault.Name = "cmdApplyDefault"
        Me.cmdApplyDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApplyDefault.Size = New System.Drawing.Size(81, 41)
        Me.cmdApplyDefault.TabIndex = 91
        Me.cmdApplyDefault.Text = "&Apply this Session"
        Me.cmdApplyDefault.UseVisualStyleBackColor = False
        '
        'cmdExitTaxiDefault
        '
        Me.cmdExitTaxiDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExitTaxiDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExitTaxiDefault.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExitTaxiDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExitTaxiDefault.Location = New System.Drawing.Point(232, 168)
        Me.cmdExitTaxiDefault.Name = "cmdExitTaxiDefault"
        Me.cmdExitTaxiDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExitTaxiDefault.Size = New System.Drawing.Size(81, 41)
        Me.cmdExitTaxiDefault.TabIndex = 86
        Me.cmdExitTaxiDefault.Text = "&Cancel"
        Me.cmdExitTaxiDefault.UseVisualStyleBackColor = False
        '
        'cmdOKDefault
        '
        Me.cmdOKDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOKDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOKDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOKDefault.Location = New System.Drawing.Point(24, 168)
        Me.cmdOKDefault.Name = "cmdOKDefault"
        Me.cmdOKDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOKDefault.Size = New System.Drawing.Size(81, 41)
        Me.cmdOKDefault.TabIndex = 85
        Me.cmdOKDefault.Text = "Apply/&Save"
        Me.cmdOKDefault.UseVisualStyleBackColor = False
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line7.Location = New System.Drawing.Point(16, 16)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(112, 1)
        Me.Line7.TabIndex = 92
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(72, 128)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(78, 21)
        Me.Label23.TabIndex = 90
        Me.Label23.Text = "Taxi Default:"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(30, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(273, 65)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = resources.GetString("Label21.Text")
        '
        'frameChFRes
        '
        Me.frameChFRes.BackColor = System.Drawing.SystemColors.Control
        Me.frameChFRes.Controls.Add(Me.txtDefFRes)
        Me.frameChFRes.Controls.Add(Me.cmdCancelFRes)
        Me.frameChFRes.Controls.Add(Me.cmdChFResOK)
        Me.frameChFRes.Controls.Add(Me.Line8)
        Me.frameChFRes.Controls.Add(Me.Label30)
        Me.frameChFRes.Controls.Add(Me.Label29)
        Me.frameChFRes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameChFRes.ForeColor = System.Drawing.Color.Black
        Me.frameChFRes.Location = New System.Drawing.Point(154, 96)
        Me.frameChFRes.Name = "frameChFRes"
        Me.frameChFRes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameChFRes.Size = New System.Drawing.Size(343, 249)
        Me.frameChFRes.TabIndex = 162
        Me.frameChFRes.TabStop = False
        Me.frameChFRes.Text = "   Change Fuel Reserve   "
        Me.frameChFRes.Visible = False
        '
        'txtDefFRes
        '
        Me.txtDefFRes.AcceptsReturn = True
        Me.txtDefFRes.BackColor = System.Drawing.SystemColors.Window
        Me.txtDefFRes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDefFRes.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefFRes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDefFRes.Location = New System.Drawing.Point(184, 120)
        Me.txtDefFRes.MaxLength = 5
        Me.txtDefFRes.Name = "txtDefFRes"
        Me.txtDefFRes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDefFRes.Size = New System.Drawing.Size(41, 21)
        Me.txtDefFRes.TabIndex = 167
        '
        'cmdCancelFRes
        '
        Me.cmdCancelFRes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelFRes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelFRes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelFRes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelFRes.Location = New System.Drawing.Point(200, 168)
        Me.cmdCancelFRes.Name = "cmdCancelFRes"
        Me.cmdCancelFRes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancelFRes.Size = New System.Drawing.Size(97, 41)
        Me.cmdCancelFRes.TabIndex = 164
        Me.cmdCancelFRes.Text = "&Cancel"
        Me.cmdCancelFRes.UseVisualStyleBackColor = False
        '
        'cmdChFResOK
        '
        Me.cmdChFResOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChFResOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChFResOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChFResOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChFResOK.Location = New System.Drawing.Point(48, 168)
        Me.cmdChFResOK.Name = "cmdChFResOK"
        Me.cmdChFResOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChFResOK.Size = New System.Drawing.Size(97, 41)
        Me.cmdChFResOK.TabIndex = 163
        Me.cmdChFResOK.Text = "&Save Fuel Reserve"
        Me.cmdChFResOK.UseVisualStyleBackColor = False
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line8.Location = New System.Drawing.Point(16, 16)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(136, 1)
        Me.Line8.TabIndex = 168
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(72, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(89, 17)
        Me.Label30.TabIndex = 166
        Me.Label30.Text = "Fuel Reserve :"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(32, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(273, 57)
        Me.Label29.TabIndex = 165
        Me.Label29.Text = "     Below is the default Fuel for this Aircraft.  Type in the fuel reserve you de" & _
            "sire then press <Save> or <Cancel> to exit."
        '
        'frameQPRetDel
        '
        Me.frameQPRetDel.BackColor = System.Drawing.SystemColors.Control
        Me.frameQPRetDel.Controls.Add(Me.cmdCanRetrieve)
        Me.frameQPRetDel.Controls.Add(Me.cmdRetDelQP)
        Me.frameQPRetDel.Controls.Add(Me.flbQPRetrieve)
        Me.frameQPRetDel.Controls.Add(Me.Line5)
        Me.frameQPRetDel.Controls.Add(Me.Label19)
        Me.frameQPRetDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameQPRetDel.ForeColor = System.Drawing.Color.Black
        Me.frameQPRetDel.Location = New System.Drawing.Point(154, 85)
        Me.frameQPRetDel.Name = "frameQPRetDel"
        Me.frameQPRetDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameQPRetDel.Size = New System.Drawing.Size(343, 249)
        Me.frameQPRetDel.TabIndex = 71
        Me.frameQPRetDel.TabStop = False
        Me.frameQPRetDel.Text = "   Retrieve / Delete   "
        Me.frameQPRetDel.Visible = False
        '
        'cmdCanRetrieve
        '
        Me.cmdCanRetrieve.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCanRetrieve.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCanRetrieve.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCanRetrieve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCanRetrieve.Location = New System.Drawing.Point(190, 194)
        Me.cmdCanRetrieve.Name = "cmdCanRetrieve"
        Me.cmdCanRetrieve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCanRetrieve.Size = New System.Drawing.Size(105, 33)
        Me.cmdCanRetrieve.TabIndex = 74
        Me.cmdCanRetrieve.Text = "&Cancel"
        Me.cmdCanRetrieve.UseVisualStyleBackColor = False
        '
        'cmdRetDelQP
        '
        Me.cmdRetDelQP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRetDelQP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRetDelQP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRetDelQP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRetDelQP.Location = New System.Drawing.Point(35, 193)
        Me.cmdRetDelQP.Name = "cmdRetDelQP"
        Me.cmdRetDelQP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRetDelQP.Size = New System.Drawing.Size(105, 33)
        Me.cmdRetDelQP.TabIndex = 73
        Me.cmdRetDelQP.Text = "Ret/Del"
        Me.cmdRetDelQP.UseVisualStyleBackColor = False
        '
        'flbQPRetrieve
        '
        Me.flbQPRetrieve.BackColor = System.Drawing.SystemColors.Window
        Me.flbQPRetrieve.Cursor = System.Windows.Forms.Cursors.Default
        Me.flbQPRetrieve.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flbQPRetrieve.ForeColor = System.Drawing.SystemColors.WindowText
        Me.flbQPRetrieve.FormattingEnabled = True
        Me.flbQPRetrieve.Location = New System.Drawing.Point(80, 56)
        Me.flbQPRetrieve.Name = "flbQPRetrieve"
        Me.flbQPRetrieve.Pattern = "*.QP"
        Me.flbQPRetrieve.Size = New System.Drawing.Size(177, 124)
        Me.flbQPRetrieve.TabIndex = 72
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line5.Location = New System.Drawing.Point(16, 16)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(112, 1)
        Me.Line5.TabIndex = 75
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(32, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(113, 17)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "PritaDex Files:"
        '
        'frameFBOs
        '
        Me.frameFBOs.BackColor = System.Drawing.SystemColors.Control
        Me.frameFBOs.Controls.Add(Me.chkPlanCat)
        Me.frameFBOs.Controls.Add(Me.chkPlanLimo)
        Me.frameFBOs.Controls.Add(Me.chkPlanPax)
        Me.frameFBOs.Controls.Add(Me.chkPlanCr)
        Me.frameFBOs.Controls.Add(Me.chkPlanFBO)
        Me.frameFBOs.Controls.Add(Me.cboCatering)
        Me.frameFBOs.Controls.Add(Me.cboLimos)
        Me.frameFBOs.Controls.Add(Me.cboPaxHotels)
        Me.frameFBOs.Controls.Add(Me.cboCrewHotels)
        Me.frameFBOs.Controls.Add(Me.cboFBOs)
        Me.frameFBOs.Controls.Add(Me.cmdSelFBOok)
        Me.frameFBOs.Controls.Add(Me.Label27)
        Me.frameFBOs.Controls.Add(Me.Line1)
        Me.frameFBOs.Controls.Add(Me.lblDepDestCity)
        Me.frameFBOs.Controls.Add(Me.Label24)
        Me.frameFBOs.Controls.Add(Me.lblCatering)
        Me.frameFBOs.Controls.Add(Me.Label26)
        Me.frameFBOs.Controls.Add(Me.lblPaxHotels)
        Me.frameFBOs.Controls.Add(Me.lblCrewHotels)
        Me.frameFBOs.Controls.Add(Me.lblFBOs)
        Me.frameFBOs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameFBOs.ForeColor = System.Drawing.Color.Blue
        Me.frameFBOs.Location = New System.Drawing.Point(1, 0)
        Me.frameFBOs.Name = "frameFBOs"
        Me.frameFBOs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameFBOs.Size = New System.Drawing.Size(638, 460)
        Me.frameFBOs.TabIndex = 92
        Me.frameFBOs.TabStop = False
        Me.frameFBOs.Text = "  FBO Selection  "
        '
        'cmdSelFBOok
        '
        Me.cmdSelFBOok.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelFBOok.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelFBOok.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelFBOok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelFBOok.Location = New System.Drawing.Point(184, 328)
        Me.cmdSelFBOok.Name = "cmdSelFBOok"
        Me.cmdSelFBOok.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelFBOok.Size = New System.Drawing.Size(257, 33)
        Me.cmdSelFBOok.TabIndex = 119
        Me.cmdSelFBOok.Text = "&O.K."
        Me.cmdSelFBOok.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(72, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(465, 33)
        Me.Label27.TabIndex = 159
        Me.Label27.Text = "    <Check> the box on the left if you would like to include this data when Quick" & _
            " Plan is printed."
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(32, 149)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(208, 1)
        Me.Line1.TabIndex = 160
        '
        'lblDepDestCity
        '
        Me.lblDepDestCity.BackColor = System.Drawing.SystemColors.Control
        Me.lblDepDestCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDepDestCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepDestCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDepDestCity.Location = New System.Drawing.Point(32, 128)
        Me.lblDepDestCity.Name = "lblDepDestCity"
        Me.lblDepDestCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDepDestCity.Size = New System.Drawing.Size(257, 17)
        Me.lblDepDestCity.TabIndex = 141
        Me.lblDepDestCity.Text = "lblDepDestCity"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(72, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(465, 65)
        Me.Label24.TabIndex = 140
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'lblCatering
        '
        Me.lblCatering.BackColor = System.Drawing.SystemColors.Control
        Me.lblCatering.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCatering.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatering.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCatering.Location = New System.Drawing.Point(66, 264)
        Me.lblCatering.Name = "lblCatering"
        Me.lblCatering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCatering.Size = New System.Drawing.Size(81, 17)
        Me.lblCatering.TabIndex = 124
        Me.lblCatering.Text = "Catering :"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Firebrick
        Me.Label26.Location = New System.Drawing.Point(66, 240)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(81, 17)
        Me.Label26.TabIndex = 123
        Me.Label26.Text = "Limos :"
        '
        'lblPaxHotels
        '
        Me.lblPaxHotels.BackColor = System.Drawing.SystemColors.Control
        Me.lblPaxHotels.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPaxHotels.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaxHotels.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPaxHotels.Location = New System.Drawing.Point(66, 216)
        Me.lblPaxHotels.Name = "lblPaxHotels"
        Me.lblPaxHotels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPaxHotels.Size = New System.Drawing.Size(90, 17)
        Me.lblPaxHotels.TabIndex = 122
        Me.lblPaxHotels.Text = "Pax Hotels:"
        '
        'lblCrewHotels
        '
        Me.lblCrewHotels.BackColor = System.Drawing.SystemColors.Control
        Me.lblCrewHotels.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCrewHotels.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrewHotels.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCrewHotels.Location = New System.Drawing.Point(66, 192)
        Me.lblCrewHotels.Name = "lblCrewHotels"
        Me.lblCrewHotels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCrewHotels.Size = New System.Drawing.Size(97, 17)
        Me.lblCrewHotels.TabIndex = 121
        Me.lblCrewHotels.Text = "Crew Hotels:"
        '
        'lblFBOs
        '
        Me.lblFBOs.BackColor = System.Drawing.SystemColors.Control
        Me.lblFBOs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFBOs.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFBOs.ForeColor = System.Drawing.Color.Firebrick
        Me.lblFBOs.Location = New System.Drawing.Point(66, 168)
        Me.lblFBOs.Name = "lblFBOs"
        Me.lblFBOs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFBOs.Size = New System.Drawing.Size(81, 17)
        Me.lblFBOs.TabIndex = 120
        Me.lblFBOs.Text = "FBOs :"
        '
        'framePilot
        '
        Me.framePilot.BackColor = System.Drawing.SystemColors.Control
        Me.framePilot.Controls.Add(Me.btnExitQP1)
        Me.framePilot.Controls.Add(Me.cmdPSave)
        Me.framePilot.Controls.Add(Me.cmdPilotComments)
        Me.framePilot.Controls.Add(Me.cmdPilPrint)
        Me.framePilot.Controls.Add(Me.cmdSummaryFormat)
        Me.framePilot.Controls.Add(Me.cmdPExitToPlanPage)
        Me.framePilot.Controls.Add(Me.lboPilot)
        Me.framePilot.Controls.Add(Me.Frame2)
        Me.framePilot.Controls.Add(Me._lblACType_0)
        Me.framePilot.Controls.Add(Me.Label18)
        Me.framePilot.Controls.Add(Me.Label17)
        Me.framePilot.Controls.Add(Me.lblPilQPTime)
        Me.framePilot.Controls.Add(Me.lblPilQPDist)
        Me.framePilot.Controls.Add(Me.lblPilot1)
        Me.framePilot.Controls.Add(Me.lblPilot2)
        Me.framePilot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePilot.ForeColor = System.Drawing.Color.Blue
        Me.framePilot.Location = New System.Drawing.Point(1, 0)
        Me.framePilot.Name = "framePilot"
        Me.framePilot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePilot.Size = New System.Drawing.Size(638, 460)
        Me.framePilot.TabIndex = 1
        Me.framePilot.TabStop = False
        Me.framePilot.Text = "  Pilot Format   "
        Me.framePilot.Visible = False
        '
        'btnExitQP1
        '
        Me.btnExitQP1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExitQP1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitQP1.ForeColor = System.Drawing.Color.Black
        Me.btnExitQP1.Location = New System.Drawing.Point(539, 424)
        Me.btnExitQP1.Name = "btnExitQP1"
        Me.btnExitQP1.Size = New System.Drawing.Size(78, 28)
        Me.btnExitQP1.TabIndex = 82
        Me.btnExitQP1.Text = "&Exit QP"
        Me.btnExitQP1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.framePilotComments)
        Me.Frame2.Controls.Add(Me.chkPilFBO)
        Me.Frame2.Controls.Add(Me.txtPilotCatering)
        Me.Frame2.Controls.Add(Me.txtPilotLimo)
        Me.Frame2.Controls.Add(Me.txtPilotPax)
        Me.Frame2.Controls.Add(Me.txtPilotCrew)
        Me.Frame2.Controls.Add(Me.txtPilotFBO)
        Me.Frame2.Controls.Add(Me.chkPilCat)
        Me.Frame2.Controls.Add(Me.chkPilLimo)
        Me.Frame2.Controls.Add(Me.chkPilPax)
        Me.Frame2.Controls.Add(Me.txtQPLeg)
        Me.Frame2.Controls.Add(Me.txtDepAP)
        Me.Frame2.Controls.Add(Me.txtDestAP)
        Me.Frame2.Controls.Add(Me.chkPilCr)
        Me.Frame2.Controls.Add(Me.Label25)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 200)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(625, 217)
        Me.Frame2.TabIndex = 5
        Me.Frame2.TabStop = False
        '
        'framePilotComments
        '
        Me.framePilotComments.BackColor = System.Drawing.SystemColors.Control
        Me.framePilotComments.Controls.Add(Me.cmdPilCancel)
        Me.framePilotComments.Controls.Add(Me.cmdErasePComments)
        Me.framePilotComments.Controls.Add(Me.cmdPilotComOK)
        Me.framePilotComments.Controls.Add(Me.txtPilotComments)
        Me.framePilotComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePilotComments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.framePilotComments.Location = New System.Drawing.Point(0, 73)
        Me.framePilotComments.Name = "framePilotComments"
        Me.framePilotComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePilotComments.Size = New System.Drawing.Size(625, 145)
        Me.framePilotComments.TabIndex = 69
        Me.framePilotComments.TabStop = False
        Me.framePilotComments.Text = " Leg Comments "
        '
        'cmdPilCancel
        '
        Me.cmdPilCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPilCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPilCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPilCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPilCancel.Location = New System.Drawing.Point(392, 96)
        Me.cmdPilCancel.Name = "cmdPilCancel"
        Me.cmdPilCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPilCancel.Size = New System.Drawing.Size(121, 36)
        Me.cmdPilCancel.TabIndex = 152
        Me.cmdPilCancel.Text = "&Cancel"
        Me.cmdPilCancel.UseVisualStyleBackColor = False
        '
        'cmdErasePComments
        '
        Me.cmdErasePComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdErasePComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdErasePComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdErasePComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdErasePComments.Location = New System.Drawing.Point(224, 96)
        Me.cmdErasePComments.Name = "cmdErasePComments"
        Me.cmdErasePComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdErasePComments.Size = New System.Drawing.Size(113, 36)
        Me.cmdErasePComments.TabIndex = 151
        Me.cmdErasePComments.Text = "&Erase Comment"
        Me.cmdErasePComments.UseVisualStyleBackColor = False
        '
        'cmdPilotComOK
        '
        Me.cmdPilotComOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPilotComOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPilotComOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPilotComOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPilotComOK.Location = New System.Drawing.Point(64, 96)
        Me.cmdPilotComOK.Name = "cmdPilotComOK"
        Me.cmdPilotComOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPilotComOK.Size = New System.Drawing.Size(113, 36)
        Me.cmdPilotComOK.TabIndex = 150
        Me.cmdPilotComOK.Text = "&Save Comments"
        Me.cmdPilotComOK.UseVisualStyleBackColor = False
        '
        'txtPilotComments
        '
        Me.txtPilotComments.AcceptsReturn = True
        Me.txtPilotComments.BackColor = System.Drawing.SystemColors.Window
        Me.txtPilotComments.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPilotComments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPilotComments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPilotComments.Location = New System.Drawing.Point(80, 24)
        Me.txtPilotComments.MaxLength = 360
        Me.txtPilotComments.Multiline = True
        Me.txtPilotComments.Name = "txtPilotComments"
        Me.txtPilotComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPilotComments.Size = New System.Drawing.Size(417, 57)
        Me.txtPilotComments.TabIndex = 70
        Me.txtPilotComments.TabStop = False
        Me.txtPilotComments.Text = "txtPilotComments"
        '
        'txtPilotCatering
        '
        Me.txtPilotCatering.AcceptsReturn = True
        Me.txtPilotCatering.BackColor = System.Drawing.SystemColors.Window
        Me.txtPilotCatering.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPilotCatering.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPilotCatering.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPilotCatering.Location = New System.Drawing.Point(128, 176)
        Me.txtPilotCatering.MaxLength = 0
        Me.txtPilotCatering.Name = "txtPilotCatering"
        Me.txtPilotCatering.ReadOnly = True
        Me.txtPilotCatering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPilotCatering.Size = New System.Drawing.Size(441, 21)
        Me.txtPilotCatering.TabIndex = 29
        Me.txtPilotCatering.TabStop = False
        '
        'txtPilotLimo
        '
        Me.txtPilotLimo.AcceptsReturn = True
        Me.txtPilotLimo.BackColor = System.Drawing.SystemColors.Window
        Me.txtPilotLimo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPilotLimo.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPilotLimo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPilotLimo.Location = New System.Drawing.Point(128, 152)
        Me.txtPilotLimo.MaxLength = 0
        Me.txtPilotLimo.Name = "txtPilotLimo"
        Me.txtPilotLimo.ReadOnly = True
        Me.txtPilotLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPilotLimo.Size = New System.Drawing.Size(441, 21)
        Me.txtPilotLimo.TabIndex = 28
        Me.txtPilotLimo.TabStop = False
        '
        'txtPilotPax
        '
        Me.txtPilotPax.AcceptsReturn = True
        Me.txtPilotPax.BackColor = System.Drawing.SystemColors.Window
        Me.txtPilotPax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPilotPax.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPilotPax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPilotPax.Location = New System.Drawing.Point(128, 128)
        Me.txtPilotPax.MaxLength = 0
        Me.txtPilotPax.Name = "txtPilotPax"
        Me.txtPilotPax.ReadOnly = True
        Me.txtPilotPax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPilotPax.Size = New System.Drawing.Size(441, 21)
        Me.txtPilotPax.TabIndex = 27
        Me.txtPilotPax.TabStop = False
        '
        'txtPilotCrew
        '
        Me.txtPilotCrew.AcceptsReturn = True
        Me.txtPilotCrew.BackColor = System.Drawing.SystemColors.Window
        Me.txtPilotCrew.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPilotCrew.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPilotCrew.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPilotCrew.Location = New System.Drawing.Point(128, 104)
        Me.txtPilotCrew.MaxLength = 0
        Me.txtPilotCrew.Name = "txtPilotCrew"
        Me.txtPilotCrew.ReadOnly = True
        Me.txtPilotCrew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPilotCrew.Size = New System.Drawing.Size(441, 21)
        Me.txtPilotCrew.TabIndex = 26
        Me.txtPilotCrew.TabStop = False
        '
        'txtPilotFBO
        '
        Me.txtPilotFBO.AcceptsReturn = True
        Me.txtPilotFBO.BackColor = System.Drawing.SystemColors.Window
        Me.txtPilotFBO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPilotFBO.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPilotFBO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPilotFBO.Location = New System.Drawing.Point(128, 80)
        Me.txtPilotFBO.MaxLength = 0
        Me.txtPilotFBO.Name = "txtPilotFBO"
        Me.txtPilotFBO.ReadOnly = True
        Me.txtPilotFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPilotFBO.Size = New System.Drawing.Size(441, 21)
        Me.txtPilotFBO.TabIndex = 25
        Me.txtPilotFBO.TabStop = False
        '
        'txtQPLeg
        '
        Me.txtQPLeg.AcceptsReturn = True
        Me.txtQPLeg.BackColor = System.Drawing.SystemColors.Window
        Me.txtQPLeg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtQPLeg.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQPLeg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtQPLeg.Location = New System.Drawing.Point(8, 24)
        Me.txtQPLeg.MaxLength = 0
        Me.txtQPLeg.Name = "txtQPLeg"
        Me.txtQPLeg.ReadOnly = True
        Me.txtQPLeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtQPLeg.Size = New System.Drawing.Size(25, 21)
        Me.txtQPLeg.TabIndex = 9
        Me.txtQPLeg.TabStop = False
        Me.txtQPLeg.Text = "1"
        '
        'txtDepAP
        '
        Me.txtDepAP.AcceptsReturn = True
        Me.txtDepAP.BackColor = System.Drawing.SystemColors.Window
        Me.txtDepAP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDepAP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepAP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDepAP.Location = New System.Drawing.Point(64, 24)
        Me.txtDepAP.MaxLength = 0
        Me.txtDepAP.Name = "txtDepAP"
        Me.txtDepAP.ReadOnly = True
        Me.txtDepAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDepAP.Size = New System.Drawing.Size(233, 21)
        Me.txtDepAP.TabIndex = 8
        Me.txtDepAP.TabStop = False
        Me.txtDepAP.Text = "Grand Junction"
        '
        'txtDestAP
        '
        Me.txtDestAP.AcceptsReturn = True
        Me.txtDestAP.BackColor = System.Drawing.SystemColors.Window
        Me.txtDestAP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDestAP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestAP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDestAP.Location = New System.Drawing.Point(336, 24)
        Me.txtDestAP.MaxLength = 0
        Me.txtDestAP.Name = "txtDestAP"
        Me.txtDestAP.ReadOnly = True
        Me.txtDestAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDestAP.Size = New System.Drawing.Size(233, 21)
        Me.txtDestAP.TabIndex = 7
        Me.txtDestAP.TabStop = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(200, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(241, 17)
        Me.Label25.TabIndex = 143
        Me.Label25.Text = " -  Destination Information  -"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Firebrick
        Me.Label9.Location = New System.Drawing.Point(40, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Catering:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Firebrick
        Me.Label8.Location = New System.Drawing.Point(40, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(81, 17)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Limo:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Firebrick
        Me.Label7.Location = New System.Drawing.Point(40, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Pax Hotel:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Firebrick
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(593, 17)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Leg     Departure Airport                      Destination Airport"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Firebrick
        Me.Label4.Location = New System.Drawing.Point(40, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(73, 17)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "FBO:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Firebrick
        Me.Label5.Location = New System.Drawing.Point(40, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(81, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Crew Hotel:"
        '
        '_lblACType_0
        '
        Me._lblACType_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblACType_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblACType_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblACType_0.ForeColor = System.Drawing.Color.Blue
        Me.lblACType.SetIndex(Me._lblACType_0, CType(0, Short))
        Me._lblACType_0.Location = New System.Drawing.Point(32, 176)
        Me._lblACType_0.Name = "_lblACType_0"
        Me._lblACType_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblACType_0.Size = New System.Drawing.Size(233, 17)
        Me._lblACType_0.TabIndex = 81
        Me._lblACType_0.Text = "AC Type"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(464, 176)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(65, 17)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Total Time :"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(239, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(146, 20)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Total Distance (n.mi.) :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPilQPTime
        '
        Me.lblPilQPTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblPilQPTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPilQPTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPilQPTime.ForeColor = System.Drawing.Color.Blue
        Me.lblPilQPTime.Location = New System.Drawing.Point(544, 176)
        Me.lblPilQPTime.Name = "lblPilQPTime"
        Me.lblPilQPTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPilQPTime.Size = New System.Drawing.Size(41, 17)
        Me.lblPilQPTime.TabIndex = 55
        Me.lblPilQPTime.Text = "12+01"
        '
        'lblPilQPDist
        '
        Me.lblPilQPDist.BackColor = System.Drawing.SystemColors.Control
        Me.lblPilQPDist.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPilQPDist.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPilQPDist.ForeColor = System.Drawing.Color.Blue
        Me.lblPilQPDist.Location = New System.Drawing.Point(400, 176)
        Me.lblPilQPDist.Name = "lblPilQPDist"
        Me.lblPilQPDist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPilQPDist.Size = New System.Drawing.Size(57, 16)
        Me.lblPilQPDist.TabIndex = 54
        Me.lblPilQPDist.Text = "12000"
        '
        'lblPilot1
        '
        Me.lblPilot1.BackColor = System.Drawing.SystemColors.Control
        Me.lblPilot1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPilot1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPilot1.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPilot1.Location = New System.Drawing.Point(8, 16)
        Me.lblPilot1.Name = "lblPilot1"
        Me.lblPilot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPilot1.Size = New System.Drawing.Size(624, 17)
        Me.lblPilot1.TabIndex = 4
        Me.lblPilot1.Text = "Leg   Date   Depart/Zone  Avg.Wnd  Dest/Zone  Fuel Burn  Reserve  Sunrise/Suns" & _
            "et"
        '
        'lblPilot2
        '
        Me.lblPilot2.BackColor = System.Drawing.SystemColors.Control
        Me.lblPilot2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPilot2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPilot2.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPilot2.Location = New System.Drawing.Point(40, 32)
        Me.lblPilot2.Name = "lblPilot2"
        Me.lblPilot2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPilot2.Size = New System.Drawing.Size(577, 17)
        Me.lblPilot2.TabIndex = 3
        Me.lblPilot2.Text = "  n.mi.  (Z)/Local    Flt.Tm.  (Z)/Local            Tot.Req."
        '
        'frameSummary
        '
        Me.frameSummary.BackColor = System.Drawing.SystemColors.Control
        Me.frameSummary.Controls.Add(Me.btnExitQP2)
        Me.frameSummary.Controls.Add(Me.cmdSSave)
        Me.frameSummary.Controls.Add(Me.cmdSumComments)
        Me.frameSummary.Controls.Add(Me.cmdSumPrint)
        Me.frameSummary.Controls.Add(Me.lboSummary)
        Me.frameSummary.Controls.Add(Me.cmdPilotFormat)
        Me.frameSummary.Controls.Add(Me.cmdSExitToPlanPage)
        Me.frameSummary.Controls.Add(Me.Frame3)
        Me.frameSummary.Controls.Add(Me._lblACType_1)
        Me.frameSummary.Controls.Add(Me.Label16)
        Me.frameSummary.Controls.Add(Me.Label13)
        Me.frameSummary.Controls.Add(Me.lblSumQPTime)
        Me.frameSummary.Controls.Add(Me.lblSumQPDist)
        Me.frameSummary.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameSummary.ForeColor = System.Drawing.Color.Blue
        Me.frameSummary.Location = New System.Drawing.Point(1, 0)
        Me.frameSummary.Name = "frameSummary"
        Me.frameSummary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameSummary.Size = New System.Drawing.Size(638, 460)
        Me.frameSummary.TabIndex = 30
        Me.frameSummary.TabStop = False
        Me.frameSummary.Text = " Summary Format  "
        Me.frameSummary.Visible = False
        '
        'btnExitQP2
        '
        Me.btnExitQP2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExitQP2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitQP2.ForeColor = System.Drawing.Color.Black
        Me.btnExitQP2.Location = New System.Drawing.Point(542, 424)
        Me.btnExitQP2.Name = "btnExitQP2"
        Me.btnExitQP2.Size = New System.Drawing.Size(75, 28)
        Me.btnExitQP2.TabIndex = 150
        Me.btnExitQP2.Text = "&Exit QP"
        Me.btnExitQP2.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.frameSumComments)
        Me.Frame3.Controls.Add(Me.chkSumFBO)
        Me.Frame3.Controls.Add(Me.chkSumCr)
        Me.Frame3.Controls.Add(Me.chkSumPax)
        Me.Frame3.Controls.Add(Me.chkSumLimo)
        Me.Frame3.Controls.Add(Me.chkSumCat)
        Me.Frame3.Controls.Add(Me.txtSumFBO)
        Me.Frame3.Controls.Add(Me.txtSumCrew)
        Me.Frame3.Controls.Add(Me.txtSumPax)
        Me.Frame3.Controls.Add(Me.txtSumLimo)
        Me.Frame3.Controls.Add(Me.txtSumCatering)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 280)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(609, 137)
        Me.Frame3.TabIndex = 31
        Me.Frame3.TabStop = False
        '
        'frameSumComments
        '
        Me.frameSumComments.BackColor = System.Drawing.SystemColors.Control
        Me.frameSumComments.Controls.Add(Me.cmdSumCancel)
        Me.frameSumComments.Controls.Add(Me.cmdEraseSComments)
        Me.frameSumComments.Controls.Add(Me.cmdSumComOK)
        Me.frameSumComments.Controls.Add(Me.txtSumComments)
        Me.frameSumComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameSumComments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frameSumComments.Location = New System.Drawing.Point(0, 0)
        Me.frameSumComments.Name = "frameSumComments"
        Me.frameSumComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameSumComments.Size = New System.Drawing.Size(609, 137)
        Me.frameSumComments.TabIndex = 67
        Me.frameSumComments.TabStop = False
        Me.frameSumComments.Text = " Leg Comments "
        '
        'cmdSumCancel
        '
        Me.cmdSumCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSumCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSumCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSumCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSumCancel.Location = New System.Drawing.Point(400, 88)
        Me.cmdSumCancel.Name = "cmdSumCancel"
        Me.cmdSumCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSumCancel.Size = New System.Drawing.Size(121, 36)
        Me.cmdSumCancel.TabIndex = 149
        Me.cmdSumCancel.Text = "&Cancel"
        Me.cmdSumCancel.UseVisualStyleBackColor = False
        '
        'cmdEraseSComments
        '
        Me.cmdEraseSComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEraseSComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseSComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEraseSComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEraseSComments.Location = New System.Drawing.Point(240, 88)
        Me.cmdEraseSComments.Name = "cmdEraseSComments"
        Me.cmdEraseSComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseSComments.Size = New System.Drawing.Size(113, 36)
        Me.cmdEraseSComments.TabIndex = 148
        Me.cmdEraseSComments.Text = "&Erase Comment"
        Me.cmdEraseSComments.UseVisualStyleBackColor = False
        '
        'cmdSumComOK
        '
        Me.cmdSumComOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSumComOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSumComOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSumComOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSumComOK.Location = New System.Drawing.Point(80, 88)
        Me.cmdSumComOK.Name = "cmdSumComOK"
        Me.cmdSumComOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSumComOK.Size = New System.Drawing.Size(113, 36)
        Me.cmdSumComOK.TabIndex = 147
        Me.cmdSumComOK.Text = "&Save Comments"
        Me.cmdSumComOK.UseVisualStyleBackColor = False
        '
        'txtSumComments
        '
        Me.txtSumComments.AcceptsReturn = True
        Me.txtSumComments.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumComments.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSumComments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumComments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSumComments.Location = New System.Drawing.Point(96, 24)
        Me.txtSumComments.MaxLength = 360
        Me.txtSumComments.Multiline = True
        Me.txtSumComments.Name = "txtSumComments"
        Me.txtSumComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSumComments.Size = New System.Drawing.Size(417, 57)
        Me.txtSumComments.TabIndex = 68
        Me.txtSumComments.TabStop = False
        Me.txtSumComments.Text = "txtSumComments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtSumFBO
        '
        Me.txtSumFBO.AcceptsReturn = True
        Me.txtSumFBO.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumFBO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSumFBO.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumFBO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSumFBO.Location = New System.Drawing.Point(128, 16)
        Me.txtSumFBO.MaxLength = 0
        Me.txtSumFBO.Name = "txtSumFBO"
        Me.txtSumFBO.ReadOnly = True
        Me.txtSumFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSumFBO.Size = New System.Drawing.Size(441, 21)
        Me.txtSumFBO.TabIndex = 36
        Me.txtSumFBO.TabStop = False
        '
        'txtSumCrew
        '
        Me.txtSumCrew.AcceptsReturn = True
        Me.txtSumCrew.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumCrew.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSumCrew.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumCrew.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSumCrew.Location = New System.Drawing.Point(128, 40)
        Me.txtSumCrew.MaxLength = 0
        Me.txtSumCrew.Name = "txtSumCrew"
        Me.txtSumCrew.ReadOnly = True
        Me.txtSumCrew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSumCrew.Size = New System.Drawing.Size(441, 21)
        Me.txtSumCrew.TabIndex = 35
        Me.txtSumCrew.TabStop = False
        '
        'txtSumPax
        '
        Me.txtSumPax.AcceptsReturn = True
        Me.txtSumPax.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumPax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSumPax.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumPax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSumPax.Location = New System.Drawing.Point(128, 64)
        Me.txtSumPax.MaxLength = 0
        Me.txtSumPax.Name = "txtSumPax"
        Me.txtSumPax.ReadOnly = True
        Me.txtSumPax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSumPax.Size = New System.Drawing.Size(441, 21)
        Me.txtSumPax.TabIndex = 34
        Me.txtSumPax.TabStop = False
        '
        'txtSumLimo
        '
        Me.txtSumLimo.AcceptsReturn = True
        Me.txtSumLimo.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumLimo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSumLimo.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumLimo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSumLimo.Location = New System.Drawing.Point(128, 88)
        Me.txtSumLimo.MaxLength = 0
        Me.txtSumLimo.Name = "txtSumLimo"
        Me.txtSumLimo.ReadOnly = True
        Me.txtSumLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSumLimo.Size = New System.Drawing.Size(441, 21)
        Me.txtSumLimo.TabIndex = 33
        Me.txtSumLimo.TabStop = False
        '
        'txtSumCatering
        '
        Me.txtSumCatering.AcceptsReturn = True
        Me.txtSumCatering.BackColor = System.Drawing.SystemColors.Window
        Me.txtSumCatering.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSumCatering.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSumCatering.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSumCatering.Location = New System.Drawing.Point(128, 112)
        Me.txtSumCatering.MaxLength = 0
        Me.txtSumCatering.Name = "txtSumCatering"
        Me.txtSumCatering.ReadOnly = True
        Me.txtSumCatering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSumCatering.Size = New System.Drawing.Size(441, 21)
        Me.txtSumCatering.TabIndex = 32
        Me.txtSumCatering.TabStop = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Firebrick
        Me.Label15.Location = New System.Drawing.Point(40, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(81, 17)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Crew Hotel:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Firebrick
        Me.Label14.Location = New System.Drawing.Point(40, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(73, 17)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "FBO:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Firebrick
        Me.Label12.Location = New System.Drawing.Point(40, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(81, 17)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Pax Hotel:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Firebrick
        Me.Label11.Location = New System.Drawing.Point(40, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(81, 17)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Limo:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Firebrick
        Me.Label10.Location = New System.Drawing.Point(40, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(81, 17)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Catering:"
        '
        '_lblACType_1
        '
        Me._lblACType_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblACType_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblACType_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblACType_1.ForeColor = System.Drawing.Color.Blue
        Me.lblACType.SetIndex(Me._lblACType_1, CType(1, Short))
        Me._lblACType_1.Location = New System.Drawing.Point(48, 264)
        Me._lblACType_1.Name = "_lblACType_1"
        Me._lblACType_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblACType_1.Size = New System.Drawing.Size(217, 17)
        Me._lblACType_1.TabIndex = 82
        Me._lblACType_1.Text = "ACType"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(456, 264)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(65, 17)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "Total Time :"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(264, 264)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(121, 17)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Total Distance (n.mi.) :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSumQPTime
        '
        Me.lblSumQPTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblSumQPTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSumQPTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumQPTime.ForeColor = System.Drawing.Color.Blue
        Me.lblSumQPTime.Location = New System.Drawing.Point(528, 264)
        Me.lblSumQPTime.Name = "lblSumQPTime"
        Me.lblSumQPTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSumQPTime.Size = New System.Drawing.Size(49, 17)
        Me.lblSumQPTime.TabIndex = 57
        Me.lblSumQPTime.Text = "2+04"
        '
        'lblSumQPDist
        '
        Me.lblSumQPDist.BackColor = System.Drawing.SystemColors.Control
        Me.lblSumQPDist.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSumQPDist.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumQPDist.ForeColor = System.Drawing.Color.Blue
        Me.lblSumQPDist.Location = New System.Drawing.Point(400, 264)
        Me.lblSumQPDist.Name = "lblSumQPDist"
        Me.lblSumQPDist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSumQPDist.Size = New System.Drawing.Size(49, 17)
        Me.lblSumQPDist.TabIndex = 56
        Me.lblSumQPDist.Text = "894"
        '
        'frameLegComments
        '
        Me.frameLegComments.BackColor = System.Drawing.SystemColors.Control
        Me.frameLegComments.Controls.Add(Me.cmdEraseComments)
        Me.frameLegComments.Controls.Add(Me.cmdCancelComments)
        Me.frameLegComments.Controls.Add(Me.txtLegComments)
        Me.frameLegComments.Controls.Add(Me.cmdSaveComments)
        Me.frameLegComments.Controls.Add(Me.Label34)
        Me.frameLegComments.Controls.Add(Me.Label33)
        Me.frameLegComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameLegComments.ForeColor = System.Drawing.Color.Blue
        Me.frameLegComments.Location = New System.Drawing.Point(6, 248)
        Me.frameLegComments.Name = "frameLegComments"
        Me.frameLegComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameLegComments.Size = New System.Drawing.Size(627, 193)
        Me.frameLegComments.TabIndex = 138
        Me.frameLegComments.TabStop = False
        Me.frameLegComments.Text = "Leg Comments :"
        Me.frameLegComments.Visible = False
        '
        'cmdEraseComments
        '
        Me.cmdEraseComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEraseComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEraseComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEraseComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEraseComments.Location = New System.Drawing.Point(248, 152)
        Me.cmdEraseComments.Name = "cmdEraseComments"
        Me.cmdEraseComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEraseComments.Size = New System.Drawing.Size(129, 25)
        Me.cmdEraseComments.TabIndex = 145
        Me.cmdEraseComments.Text = "&Erase Comments"
        Me.cmdEraseComments.UseVisualStyleBackColor = False
        '
        'cmdCancelComments
        '
        Me.cmdCancelComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelComments.Location = New System.Drawing.Point(424, 152)
        Me.cmdCancelComments.Name = "cmdCancelComments"
        Me.cmdCancelComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancelComments.Size = New System.Drawing.Size(121, 25)
        Me.cmdCancelComments.TabIndex = 146
        Me.cmdCancelComments.Text = "&Cancel"
        Me.cmdCancelComments.UseVisualStyleBackColor = False
        '
        'txtLegComments
        '
        Me.txtLegComments.AcceptsReturn = True
        Me.txtLegComments.BackColor = System.Drawing.SystemColors.Window
        Me.txtLegComments.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLegComments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLegComments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLegComments.Location = New System.Drawing.Point(104, 40)
        Me.txtLegComments.MaxLength = 360
        Me.txtLegComments.Multiline = True
        Me.txtLegComments.Name = "txtLegComments"
        Me.txtLegComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLegComments.Size = New System.Drawing.Size(417, 65)
        Me.txtLegComments.TabIndex = 139
        Me.txtLegComments.TabStop = False
        '
        'cmdSaveComments
        '
        Me.cmdSaveComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveComments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveComments.Location = New System.Drawing.Point(80, 152)
        Me.cmdSaveComments.Name = "cmdSaveComments"
        Me.cmdSaveComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveComments.Size = New System.Drawing.Size(121, 25)
        Me.cmdSaveComments.TabIndex = 144
        Me.cmdSaveComments.Text = "&Save Comments"
        Me.cmdSaveComments.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(40, 112)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(17, 9)
        Me.Label34.TabIndex = 175
        Me.Label34.Text = "*"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(64, 112)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(297, 17)
        Me.Label33.TabIndex = 174
        Me.Label33.Text = "Do not use < quotes  .. ""  ""  > in the text of the comments !!!"
        '
        'framePlanning
        '
        Me.framePlanning.BackColor = System.Drawing.SystemColors.Control
        Me.framePlanning.Controls.Add(Me.cmdDestNext)
        Me.framePlanning.Controls.Add(Me.cmdDestPrev)
        Me.framePlanning.Controls.Add(Me.cmdDepNext)
        Me.framePlanning.Controls.Add(Me.cmdDepPrev)
        Me.framePlanning.Controls.Add(Me.Frame4)
        Me.framePlanning.Controls.Add(Me.txtDestCity)
        Me.framePlanning.Controls.Add(Me.txtDepCity)
        Me.framePlanning.Controls.Add(Me.txtDestSearch)
        Me.framePlanning.Controls.Add(Me.txtDepSearch)
        Me.framePlanning.Controls.Add(Me.txtFuelReserve)
        Me.framePlanning.Controls.Add(Me.txtWind)
        Me.framePlanning.Controls.Add(Me.txtLeg)
        Me.framePlanning.Controls.Add(Me.txtDestID)
        Me.framePlanning.Controls.Add(Me.txtDepID)
        Me.framePlanning.Controls.Add(Me.txtTime)
        Me.framePlanning.Controls.Add(Me.txtDate)
        Me.framePlanning.Controls.Add(Me.txtTorL)
        Me.framePlanning.Controls.Add(Me.cmdLegCancel)
        Me.framePlanning.Controls.Add(Me.cmdBack)
        Me.framePlanning.Controls.Add(Me.Label32)
        Me.framePlanning.Controls.Add(Me.lblPrevLeg)
        Me.framePlanning.Controls.Add(Me.Label28)
        Me.framePlanning.Controls.Add(Me.lblMaxLegs)
        Me.framePlanning.Controls.Add(Me.lblLeg)
        Me.framePlanning.Controls.Add(Me.Line3)
        Me.framePlanning.Controls.Add(Me.lblDestCity)
        Me.framePlanning.Controls.Add(Me.lblDepCity)
        Me.framePlanning.Controls.Add(Me.lblFuelReserve)
        Me.framePlanning.Controls.Add(Me.lblWind)
        Me.framePlanning.Controls.Add(Me.lblDestName)
        Me.framePlanning.Controls.Add(Me.lblDepName)
        Me.framePlanning.Controls.Add(Me.lblTime)
        Me.framePlanning.Controls.Add(Me.lblDate)
        Me.framePlanning.Controls.Add(Me.Label1)
        Me.framePlanning.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePlanning.ForeColor = System.Drawing.Color.Blue
        Me.framePlanning.Location = New System.Drawing.Point(1, 0)
        Me.framePlanning.Name = "framePlanning"
        Me.framePlanning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePlanning.Size = New System.Drawing.Size(638, 460)
        Me.framePlanning.TabIndex = 93
        Me.framePlanning.TabStop = False
        Me.framePlanning.Text = "Planning Page"
        Me.framePlanning.Visible = False
        '
        'cmdDestNext
        '
        Me.cmdDestNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDestNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDestNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDestNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDestNext.Location = New System.Drawing.Point(472, 200)
        Me.cmdDestNext.Name = "cmdDestNext"
        Me.cmdDestNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDestNext.Size = New System.Drawing.Size(57, 17)
        Me.cmdDestNext.TabIndex = 136
        Me.cmdDestNext.TabStop = False
        Me.cmdDestNext.Text = "&Next"
        Me.cmdDestNext.UseVisualStyleBackColor = False
        '
        'cmdDestPrev
        '
        Me.cmdDestPrev.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDestPrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDestPrev.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDestPrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDestPrev.Location = New System.Drawing.Point(472, 184)
        Me.cmdDestPrev.Name = "cmdDestPrev"
        Me.cmdDestPrev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDestPrev.Size = New System.Drawing.Size(57, 17)
        Me.cmdDestPrev.TabIndex = 135
        Me.cmdDestPrev.TabStop = False
        Me.cmdDestPrev.Text = "&Prev."
        Me.cmdDestPrev.UseVisualStyleBackColor = False
        '
        'cmdDepNext
        '
        Me.cmdDepNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDepNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDepNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDepNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDepNext.Location = New System.Drawing.Point(472, 200)
        Me.cmdDepNext.Name = "cmdDepNext"
        Me.cmdDepNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDepNext.Size = New System.Drawing.Size(57, 17)
        Me.cmdDepNext.TabIndex = 134
        Me.cmdDepNext.TabStop = False
        Me.cmdDepNext.Text = "&Next"
        Me.cmdDepNext.UseVisualStyleBackColor = False
        '
        'cmdDepPrev
        '
        Me.cmdDepPrev.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDepPrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDepPrev.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDepPrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDepPrev.Location = New System.Drawing.Point(472, 184)
        Me.cmdDepPrev.Name = "cmdDepPrev"
        Me.cmdDepPrev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDepPrev.Size = New System.Drawing.Size(57, 17)
        Me.cmdDepPrev.TabIndex = 133
        Me.cmdDepPrev.TabStop = False
        Me.cmdDepPrev.Text = "&Prev."
        Me.cmdDepPrev.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.lblNotes)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.Color.Blue
        Me.Frame4.Location = New System.Drawing.Point(32, 368)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(561, 57)
        Me.Frame4.TabIndex = 117
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "     Helpful Notes :    "
        '
        'lblNotes
        '
        Me.lblNotes.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblNotes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNotes.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotes.Location = New System.Drawing.Point(24, 20)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNotes.Size = New System.Drawing.Size(513, 25)
        Me.lblNotes.TabIndex = 118
        Me.lblNotes.Text = "lblNotes"
        '
        'txtDestCity
        '
        Me.txtDestCity.AcceptsReturn = True
        Me.txtDestCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtDestCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDestCity.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDestCity.Location = New System.Drawing.Point(224, 200)
        Me.txtDestCity.MaxLength = 0
        Me.txtDestCity.Name = "txtDestCity"
        Me.txtDestCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDestCity.Size = New System.Drawing.Size(233, 21)
        Me.txtDestCity.TabIndex = 116
        Me.txtDestCity.TabStop = False
        '
        'txtDepCity
        '
        Me.txtDepCity.AcceptsReturn = True
        Me.txtDepCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtDepCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDepCity.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDepCity.Location = New System.Drawing.Point(224, 176)
        Me.txtDepCity.MaxLength = 0
        Me.txtDepCity.Name = "txtDepCity"
        Me.txtDepCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDepCity.Size = New System.Drawing.Size(233, 21)
        Me.txtDepCity.TabIndex = 115
        Me.txtDepCity.TabStop = False
        '
        'txtDestSearch
        '
        Me.txtDestSearch.AcceptsReturn = True
        Me.txtDestSearch.BackColor = System.Drawing.SystemColors.Window
        Me.txtDestSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDestSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDestSearch.Location = New System.Drawing.Point(224, 200)
        Me.txtDestSearch.MaxLength = 0
        Me.txtDestSearch.Name = "txtDestSearch"
        Me.txtDestSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDestSearch.Size = New System.Drawing.Size(233, 20)
        Me.txtDestSearch.TabIndex = 114
        Me.txtDestSearch.TabStop = False
        '
        'txtDepSearch
        '
        Me.txtDepSearch.AcceptsReturn = True
        Me.txtDepSearch.BackColor = System.Drawing.SystemColors.Window
        Me.txtDepSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDepSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDepSearch.Location = New System.Drawing.Point(224, 176)
        Me.txtDepSearch.MaxLength = 0
        Me.txtDepSearch.Name = "txtDepSearch"
        Me.txtDepSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDepSearch.Size = New System.Drawing.Size(233, 20)
        Me.txtDepSearch.TabIndex = 113
        Me.txtDepSearch.TabStop = False
        '
        'txtFuelReserve
        '
        Me.txtFuelReserve.AcceptsReturn = True
        Me.txtFuelReserve.BackColor = System.Drawing.SystemColors.Window
        Me.txtFuelReserve.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFuelReserve.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuelReserve.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFuelReserve.Location = New System.Drawing.Point(128, 256)
        Me.txtFuelReserve.MaxLength = 5
        Me.txtFuelReserve.Name = "txtFuelReserve"
        Me.txtFuelReserve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFuelReserve.Size = New System.Drawing.Size(41, 21)
        Me.txtFuelReserve.TabIndex = 110
        Me.txtFuelReserve.Text = "3000"
        '
        'txtWind
        '
        Me.txtWind.AcceptsReturn = True
        Me.txtWind.BackColor = System.Drawing.SystemColors.Window
        Me.txtWind.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWind.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWind.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWind.Location = New System.Drawing.Point(128, 232)
        Me.txtWind.MaxLength = 4
        Me.txtWind.Name = "txtWind"
        Me.txtWind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWind.Size = New System.Drawing.Size(33, 21)
        Me.txtWind.TabIndex = 109
        Me.txtWind.Text = "-59"
        '
        'txtLeg
        '
        Me.txtLeg.AcceptsReturn = True
        Me.txtLeg.BackColor = System.Drawing.SystemColors.Window
        Me.txtLeg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLeg.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLeg.Location = New System.Drawing.Point(128, 72)
        Me.txtLeg.MaxLength = 2
        Me.txtLeg.Name = "txtLeg"
        Me.txtLeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLeg.Size = New System.Drawing.Size(25, 21)
        Me.txtLeg.TabIndex = 106
        Me.txtLeg.Text = "12"
        '
        'txtDestID
        '
        Me.txtDestID.AcceptsReturn = True
        Me.txtDestID.BackColor = System.Drawing.SystemColors.Window
        Me.txtDestID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDestID.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDestID.Location = New System.Drawing.Point(128, 200)
        Me.txtDestID.MaxLength = 4
        Me.txtDestID.Name = "txtDestID"
        Me.txtDestID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDestID.Size = New System.Drawing.Size(41, 21)
        Me.txtDestID.TabIndex = 105
        Me.txtDestID.TabStop = False
        Me.txtDestID.Text = "CYQX"
        '
        'txtDepID
        '
        Me.txtDepID.AcceptsReturn = True
        Me.txtDepID.BackColor = System.Drawing.SystemColors.Window
        Me.txtDepID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDepID.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDepID.Location = New System.Drawing.Point(128, 176)
        Me.txtDepID.MaxLength = 4
        Me.txtDepID.Name = "txtDepID"
        Me.txtDepID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDepID.Size = New System.Drawing.Size(41, 21)
        Me.txtDepID.TabIndex = 104
        Me.txtDepID.TabStop = False
        Me.txtDepID.Text = "CYQX"
        '
        'txtTime
        '
        Me.txtTime.AcceptsReturn = True
        Me.txtTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTime.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTime.Location = New System.Drawing.Point(128, 144)
        Me.txtTime.MaxLength = 4
        Me.txtTime.Name = "txtTime"
        Me.txtTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTime.Size = New System.Drawing.Size(41, 21)
        Me.txtTime.TabIndex = 101
        Me.txtTime.Text = "0000"
        '
        'txtDate
        '
        Me.txtDate.AcceptsReturn = True
        Me.txtDate.BackColor = System.Drawing.SystemColors.Window
        Me.txtDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDate.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDate.Location = New System.Drawing.Point(128, 120)
        Me.txtDate.MaxLength = 5
        Me.txtDate.Name = "txtDate"
        Me.txtDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDate.Size = New System.Drawing.Size(41, 21)
        Me.txtDate.TabIndex = 99
        Me.txtDate.Text = "09/22"
        '
        'txtTorL
        '
        Me.txtTorL.AcceptsReturn = True
        Me.txtTorL.BackColor = System.Drawing.SystemColors.Window
        Me.txtTorL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTorL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTorL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTorL.Location = New System.Drawing.Point(128, 96)
        Me.txtTorL.MaxLength = 0
        Me.txtTorL.Name = "txtTorL"
        Me.txtTorL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTorL.Size = New System.Drawing.Size(20, 21)
        Me.txtTorL.TabIndex = 97
        Me.txtTorL.Text = "T"
        '
        'cmdLegCancel
        '
        Me.cmdLegCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLegCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLegCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLegCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLegCancel.Location = New System.Drawing.Point(368, 304)
        Me.cmdLegCancel.Name = "cmdLegCancel"
        Me.cmdLegCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLegCancel.Size = New System.Drawing.Size(161, 25)
        Me.cmdLegCancel.TabIndex = 95
        Me.cmdLegCancel.TabStop = False
        Me.cmdLegCancel.Text = "&Cancel"
        Me.cmdLegCancel.UseVisualStyleBackColor = False
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(112, 304)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(161, 25)
        Me.cmdBack.TabIndex = 94
        Me.cmdBack.TabStop = False
        Me.cmdBack.Text = "&Back one Step"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Firebrick
        Me.Label32.Location = New System.Drawing.Point(13, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(615, 17)
        Me.Label32.TabIndex = 169
        Me.Label32.Text = " Date  Departure            ETD    Destination          ETA     Time   Dist.(n" & _
            "m)"
        '
        'lblPrevLeg
        '
        Me.lblPrevLeg.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrevLeg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrevLeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrevLeg.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevLeg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPrevLeg.Location = New System.Drawing.Point(11, 41)
        Me.lblPrevLeg.Name = "lblPrevLeg"
        Me.lblPrevLeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrevLeg.Size = New System.Drawing.Size(615, 20)
        Me.lblPrevLeg.TabIndex = 168
        Me.lblPrevLeg.Text = "Previous Leg displayed here!"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Courier New", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(328, 80)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(209, 41)
        Me.Label28.TabIndex = 161
        Me.Label28.Text = "Hit <Enter/Return> after EACH entry."
        '
        'lblMaxLegs
        '
        Me.lblMaxLegs.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaxLegs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMaxLegs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxLegs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMaxLegs.Location = New System.Drawing.Point(168, 72)
        Me.lblMaxLegs.Name = "lblMaxLegs"
        Me.lblMaxLegs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMaxLegs.Size = New System.Drawing.Size(137, 17)
        Me.lblMaxLegs.TabIndex = 160
        Me.lblMaxLegs.Text = "Max of 20 Legs !!"
        Me.lblMaxLegs.Visible = False
        '
        'lblLeg
        '
        Me.lblLeg.BackColor = System.Drawing.SystemColors.Control
        Me.lblLeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLeg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLeg.Location = New System.Drawing.Point(24, 72)
        Me.lblLeg.Name = "lblLeg"
        Me.lblLeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLeg.Size = New System.Drawing.Size(89, 17)
        Me.lblLeg.TabIndex = 131
        Me.lblLeg.Text = "Leg :"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(40, 352)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(536, 1)
        Me.Line3.TabIndex = 171
        '
        'lblDestCity
        '
        Me.lblDestCity.BackColor = System.Drawing.SystemColors.Control
        Me.lblDestCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDestCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDestCity.Location = New System.Drawing.Point(192, 200)
        Me.lblDestCity.Name = "lblDestCity"
        Me.lblDestCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDestCity.Size = New System.Drawing.Size(41, 17)
        Me.lblDestCity.TabIndex = 112
        Me.lblDestCity.Text = "City :"
        '
        'lblDepCity
        '
        Me.lblDepCity.BackColor = System.Drawing.SystemColors.Control
        Me.lblDepCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDepCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDepCity.Location = New System.Drawing.Point(192, 176)
        Me.lblDepCity.Name = "lblDepCity"
        Me.lblDepCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDepCity.Size = New System.Drawing.Size(41, 17)
        Me.lblDepCity.TabIndex = 111
        Me.lblDepCity.Text = "City :"
        '
        'lblFuelReserve
        '
        Me.lblFuelReserve.BackColor = System.Drawing.SystemColors.Control
        Me.lblFuelReserve.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFuelReserve.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelReserve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFuelReserve.Location = New System.Drawing.Point(24, 256)
        Me.lblFuelReserve.Name = "lblFuelReserve"
        Me.lblFuelReserve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFuelReserve.Size = New System.Drawing.Size(97, 17)
        Me.lblFuelReserve.TabIndex = 108
        Me.lblFuelReserve.Text = "Fuel Reserve :"
        '
        'lblWind
        '
        Me.lblWind.BackColor = System.Drawing.SystemColors.Control
        Me.lblWind.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWind.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWind.Location = New System.Drawing.Point(24, 232)
        Me.lblWind.Name = "lblWind"
        Me.lblWind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWind.Size = New System.Drawing.Size(97, 17)
        Me.lblWind.TabIndex = 107
        Me.lblWind.Text = "Stored Winds :"
        '
        'lblDestName
        '
        Me.lblDestName.BackColor = System.Drawing.SystemColors.Control
        Me.lblDestName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDestName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDestName.Location = New System.Drawing.Point(24, 200)
        Me.lblDestName.Name = "lblDestName"
        Me.lblDestName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDestName.Size = New System.Drawing.Size(97, 17)
        Me.lblDestName.TabIndex = 103
        Me.lblDestName.Text = "Dest. Ident :"
        '
        'lblDepName
        '
        Me.lblDepName.BackColor = System.Drawing.SystemColors.Control
        Me.lblDepName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDepName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDepName.Location = New System.Drawing.Point(24, 176)
        Me.lblDepName.Name = "lblDepName"
        Me.lblDepName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDepName.Size = New System.Drawing.Size(97, 17)
        Me.lblDepName.TabIndex = 102
        Me.lblDepName.Text = "Dep. Ident :"
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTime.Location = New System.Drawing.Point(24, 144)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime.Size = New System.Drawing.Size(98, 17)
        Me.lblTime.TabIndex = 100
        Me.lblTime.Text = "Local Dep. Time :"
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(24, 120)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDate.Size = New System.Drawing.Size(98, 17)
        Me.lblDate.TabIndex = 98
        Me.lblDate.Text = "Departure Date :"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Designate T/L :"
        '
        'TimerMaxLegs
        '
        Me.TimerMaxLegs.Interval = 2000
        '
        'cmdEnterComments
        '
        Me.cmdEnterComments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnterComments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnterComments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnterComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnterComments.Location = New System.Drawing.Point(232, 376)
        Me.cmdEnterComments.Name = "cmdEnterComments"
        Me.cmdEnterComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnterComments.Size = New System.Drawing.Size(177, 41)
        Me.cmdEnterComments.TabIndex = 137
        Me.cmdEnterComments.Text = "En&ter/View Comments for the above Leg."
        Me.cmdEnterComments.UseVisualStyleBackColor = False
        '
        'lblQPTotals
        '
        Me.lblQPTotals.BackColor = System.Drawing.SystemColors.Control
        Me.lblQPTotals.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQPTotals.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQPTotals.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQPTotals.Location = New System.Drawing.Point(408, 304)
        Me.lblQPTotals.Name = "lblQPTotals"
        Me.lblQPTotals.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQPTotals.Size = New System.Drawing.Size(57, 17)
        Me.lblQPTotals.TabIndex = 173
        Me.lblQPTotals.Text = "Totals :"
        Me.lblQPTotals.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblQPDist
        '
        Me.lblQPDist.BackColor = System.Drawing.SystemColors.Control
        Me.lblQPDist.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQPDist.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQPDist.ForeColor = System.Drawing.Color.Blue
        Me.lblQPDist.Location = New System.Drawing.Point(536, 304)
        Me.lblQPDist.Name = "lblQPDist"
        Me.lblQPDist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQPDist.Size = New System.Drawing.Size(49, 17)
        Me.lblQPDist.TabIndex = 172
        Me.lblQPDist.Text = "2452"
        '
        'lblQPTime
        '
        Me.lblQPTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblQPTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQPTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQPTime.ForeColor = System.Drawing.Color.Blue
        Me.lblQPTime.Location = New System.Drawing.Point(472, 304)
        Me.lblQPTime.Name = "lblQPTime"
        Me.lblQPTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQPTime.Size = New System.Drawing.Size(41, 17)
        Me.lblQPTime.TabIndex = 171
        Me.lblQPTime.Text = "12+25"
        Me.lblQPTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblACType_3
        '
        Me._lblACType_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblACType_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblACType_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblACType_3.ForeColor = System.Drawing.Color.Blue
        Me.lblACType.SetIndex(Me._lblACType_3, CType(3, Short))
        Me._lblACType_3.Location = New System.Drawing.Point(16, 304)
        Me._lblACType_3.Name = "_lblACType_3"
        Me._lblACType_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblACType_3.Size = New System.Drawing.Size(281, 17)
        Me._lblACType_3.TabIndex = 153
        Me._lblACType_3.Text = "ACType"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(16, 336)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(409, 17)
        Me.Label22.TabIndex = 132
        Me.Label22.Text = "*     Select from the below items, or select various options from the menu above." & _
            ""
        '
        '_lblACType_2
        '
        Me._lblACType_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblACType_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblACType_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblACType_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblACType.SetIndex(Me._lblACType_2, CType(2, Short))
        Me._lblACType_2.Location = New System.Drawing.Point(376, 104)
        Me._lblACType_2.Name = "_lblACType_2"
        Me._lblACType_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblACType_2.Size = New System.Drawing.Size(233, 17)
        Me._lblACType_2.TabIndex = 83
        Me._lblACType_2.Text = "ACType"
        Me._lblACType_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(1, -9)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(636, 10)
        Me.Line2.TabIndex = 174
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Firebrick
        Me.Label3.Location = New System.Drawing.Point(13, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(609, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Leg Date  Departure            ETD    Destination          ETA    Flt.Tm.  Dist" & _
            ". Burn"
        '
        '_mnuFilRetDel_0
        '
        Me.mnuFilRetDel.SetIndex(Me._mnuFilRetDel_0, CType(0, Short))
        Me._mnuFilRetDel_0.Name = "_mnuFilRetDel_0"
        Me._mnuFilRetDel_0.Size = New System.Drawing.Size(235, 22)
        Me._mnuFilRetDel_0.Text = "   &Retrieve Stored QP"
        '
        '_mnuFilRetDel_1
        '
        Me.mnuFilRetDel.SetIndex(Me._mnuFilRetDel_1, CType(1, Short))
        Me._mnuFilRetDel_1.Name = "_mnuFilRetDel_1"
        Me._mnuFilRetDel_1.Size = New System.Drawing.Size(235, 22)
        Me._mnuFilRetDel_1.Text = "   &Delete Stored QP"
        '
        '_mnuSaveArray_0
        '
        Me.mnuSaveArray.SetIndex(Me._mnuSaveArray_0, CType(0, Short))
        Me._mnuSaveArray_0.Name = "_mnuSaveArray_0"
        Me._mnuSaveArray_0.Size = New System.Drawing.Size(175, 22)
        Me._mnuSaveArray_0.Text = "   &Pilot Format"
        '
        '_mnuSaveArray_1
        '
        Me.mnuSaveArray.SetIndex(Me._mnuSaveArray_1, CType(1, Short))
        Me._mnuSaveArray_1.Name = "_mnuSaveArray_1"
        Me._mnuSaveArray_1.Size = New System.Drawing.Size(175, 22)
        Me._mnuSaveArray_1.Text = "   &Summary Format"
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.Wheat
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFfile, Me.mnufil, Me.mnuEdit, Me.mnuView, Me.mnuSettings, Me.mnuViewRoute, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(639, 24)
        Me.MainMenu1.TabIndex = 175
        '
        'mnuFfile
        '
        Me.mnuFfile.Name = "mnuFfile"
        Me.mnuFfile.Size = New System.Drawing.Size(49, 20)
        Me.mnuFfile.Text = "    File"
        Me.mnuFfile.Visible = False
        '
        'mnufil
        '
        Me.mnufil.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVieAirport, Me.mnuFileArray, Me.mnuFilNew, Me.mnuFileArray1, Me._mnuFilRetDel_0, Me._mnuFilRetDel_1, Me.mnuFileArray2, Me.mnuFilSave, Me.mnuFilPrint, Me.mnuFileArray3, Me.mnuFilBackupdata, Me.mnufileAray4, Me.mnuFilExit})
        Me.mnufil.Name = "mnufil"
        Me.mnufil.Size = New System.Drawing.Size(49, 20)
        Me.mnufil.Text = "    &File"
        '
        'mnuVieAirport
        '
        Me.mnuVieAirport.Name = "mnuVieAirport"
        Me.mnuVieAirport.Size = New System.Drawing.Size(235, 22)
        Me.mnuVieAirport.Text = "   &Airport Data (Add/Edit/View)"
        '
        'mnuFileArray
        '
        Me.mnuFileArray.Name = "mnuFileArray"
        Me.mnuFileArray.Size = New System.Drawing.Size(232, 6)
        '
        'mnuFilNew
        '
        Me.mnuFilNew.Name = "mnuFilNew"
        Me.mnuFilNew.Size = New System.Drawing.Size(235, 22)
        Me.mnuFilNew.Text = "   Begin a &New QP"
        '
        'mnuFileArray1
        '
        Me.mnuFileArray1.Name = "mnuFileArray1"
        Me.mnuFileArray1.Size = New System.Drawing.Size(232, 6)
        '
        'mnuFileArray2
        '
        Me.mnuFileArray2.Name = "mnuFileArray2"
        Me.mnuFileArray2.Size = New System.Drawing.Size(232, 6)
        '
        'mnuFilSave
        '
        Me.mnuFilSave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuSaveArray_0, Me._mnuSaveArray_1})
        Me.mnuFilSave.Name = "mnuFilSave"
        Me.mnuFilSave.Size = New System.Drawing.Size(235, 22)
        Me.mnuFilSave.Text = "   &Save"
        '
        'mnuFilPrint
        '
        Me.mnuFilPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilPriPilot, Me.mnuFilPriSum})
        Me.mnuFilPrint.Name = "mnuFilPrint"
        Me.mnuFilPrint.Size = New System.Drawing.Size(235, 22)
        Me.mnuFilPrint.Text = "   &Print"
        '
        'mnuFilPriPilot
        '
        Me.mnuFilPriPilot.Name = "mnuFilPriPilot"
        Me.mnuFilPriPilot.Size = New System.Drawing.Size(166, 22)
        Me.mnuFilPriPilot.Text = "&Pilot Format"
        '
        'mnuFilPriSum
        '
        Me.mnuFilPriSum.Name = "mnuFilPriSum"
        Me.mnuFilPriSum.Size = New System.Drawing.Size(166, 22)
        Me.mnuFilPriSum.Text = "&Summary Format"
        '
        'mnuFileArray3
        '
        Me.mnuFileArray3.Name = "mnuFileArray3"
        Me.mnuFileArray3.Size = New System.Drawing.Size(232, 6)
        '
        'mnuFilBackupdata
        '
        Me.mnuFilBackupdata.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilBackup, Me.mnuFilRestore})
        Me.mnuFilBackupdata.Name = "mnuFilBackupdata"
        Me.mnuFilBackupdata.Size = New System.Drawing.Size(235, 22)
        Me.mnuFilBackupdata.Text = "   Backup/Restore data base"
        '
        'mnuFilBackup
        '
        Me.mnuFilBackup.Name = "mnuFilBackup"
        Me.mnuFilBackup.Size = New System.Drawing.Size(274, 22)
        Me.mnuFilBackup.Text = "  Backup database to drive""A"""
        '
        'mnuFilRestore
        '
        Me.mnuFilRestore.Name = "mnuFilRestore"
        Me.mnuFilRestore.Size = New System.Drawing.Size(274, 22)
        Me.mnuFilRestore.Text = "  Restore database from ""Backup disk"""
        '
        'mnufileAray4
        '
        Me.mnufileAray4.Name = "mnufileAray4"
        Me.mnufileAray4.Size = New System.Drawing.Size(232, 6)
        '
        'mnuFilExit
        '
        Me.mnuFilExit.Name = "mnuFilExit"
        Me.mnuFilExit.Size = New System.Drawing.Size(235, 22)
        Me.mnuFilExit.Text = "   E&xit PritaDex"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdiEdit, Me.mnuEditArray1, Me.mnuEdiInsert, Me.mnuEdiDel})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(51, 20)
        Me.mnuEdit.Text = "    &Edit"
        '
        'mnuEdiEdit
        '
        Me.mnuEdiEdit.Name = "mnuEdiEdit"
        Me.mnuEdiEdit.Size = New System.Drawing.Size(247, 22)
        Me.mnuEdiEdit.Text = "   &Edit this Leg"
        '
        'mnuEditArray1
        '
        Me.mnuEditArray1.Name = "mnuEditArray1"
        Me.mnuEditArray1.Size = New System.Drawing.Size(244, 6)
        '
        'mnuEdiInsert
        '
        Me.mnuEdiInsert.Name = "mnuEdiInsert"
        Me.mnuEdiInsert.Size = New System.Drawing.Size(247, 22)
        Me.mnuEdiInsert.Text = "   &Insert Blank Leg before this Leg"
        '
        'mnuEdiDel
        '
        Me.mnuEdiDel.Name = "mnuEdiDel"
        Me.mnuEdiDel.Size = New System.Drawing.Size(247, 22)
        Me.mnuEdiDel.Text = "   &Delete this Leg"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViePilot, Me.mnuVieSummary})
        Me.mnuView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(75, 20)
        Me.mnuView.Text = "    &View QP"
        '
        'mnuViePilot
        '
        Me.mnuViePilot.Name = "mnuViePilot"
        Me.mnuViePilot.Size = New System.Drawing.Size(175, 22)
        Me.mnuViePilot.Text = "   &Pilot Format"
        '
        'mnuVieSummary
        '
        Me.mnuVieSummary.Name = "mnuVieSummary"
        Me.mnuVieSummary.Size = New System.Drawing.Size(175, 22)
        Me.mnuVieSummary.Text = "   &Summary Format"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetChange, Me.mnuSetReserve, Me.mnuSetBlock})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(73, 20)
        Me.mnuSettings.Text = "    &Settings"
        '
        'mnuSetChange
        '
        Me.mnuSetChange.Name = "mnuSetChange"
        Me.mnuSetChange.Size = New System.Drawing.Size(319, 22)
        Me.mnuSetChange.Text = "   &Aircraft Type (Change/Select)"
        '
        'mnuSetReserve
        '
        Me.mnuSetReserve.Name = "mnuSetReserve"
        Me.mnuSetReserve.Size = New System.Drawing.Size(319, 22)
        Me.mnuSetReserve.Text = "   &Set/Change Fuel Reserve for selected Aircraft"
        '
        'mnuSetBlock
        '
        Me.mnuSetBlock.Name = "mnuSetBlock"
        Me.mnuSetBlock.Size = New System.Drawing.Size(319, 22)
        Me.mnuSetBlock.Text = "   &Change Block Time default"
        '
        'mnuViewRoute
        '
        Me.mnuViewRoute.Name = "mnuViewRoute"
        Me.mnuViewRoute.Size = New System.Drawing.Size(78, 20)
        Me.mnuViewRoute.Text = "View &Route"
        '
        'mnuHelp
        '
        Me.mnuHelp.BackColor = System.Drawing.Color.Wheat
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(56, 20)
        Me.mnuHelp.Text = "    &Help"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label36.Location = New System.Drawing.Point(-5, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(638, 1)
        Me.Label36.TabIndex = 176
        '
        'TripPlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(639, 461)
        Me.Controls.Add(Me.frameTaxiDefault)
        Me.Controls.Add(Me.frameACChange)
        Me.Controls.Add(Me.frameQPName)
        Me.Controls.Add(Me.frameChFRes)
        Me.Controls.Add(Me.frameQPRetDel)
        Me.Controls.Add(Me.frameFBOs)
        Me.Controls.Add(Me.framePlanning)
        Me.Controls.Add(Me.framePilot)
        Me.Controls.Add(Me.frameSummary)
        Me.Controls.Add(Me.frameLegComments)
        Me.Controls.Add(Me.cmdEnterComments)
        Me.Controls.Add(Me.cmdExitQP)
        Me.Controls.Add(Me.cmdContinuePlanning)
        Me.Controls.Add(Me.lboQP)
        Me.Controls.Add(Me.lblQPTotals)
        Me.Controls.Add(Me.lblQPDist)
        Me.Controls.Add(Me.lblQPTime)
        Me.Controls.Add(Me._lblACType_3)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me._lblACType_2)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Label36)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TripPlanning"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Trip Planning"
        Me.frameACChange.ResumeLayout(False)
        Me.frameQPName.ResumeLayout(False)
        Me.frameQPName.PerformLayout()
        Me.frameTaxiDefault.ResumeLayout(False)
        Me.frameTaxiDefault.PerformLayout()
        Me.frameChFRes.ResumeLayout(False)
        Me.frameChFRes.PerformLayout()
        Me.frameQPRetDel.ResumeLayout(False)
        Me.frameFBOs.ResumeLayout(False)
        Me.framePilot.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.framePilotComments.ResumeLayout(False)
        Me.framePilotComments.PerformLayout()
        Me.frameSummary.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.frameSumComments.ResumeLayout(False)
        Me.frameSumComments.PerformLayout()
        Me.frameLegComments.ResumeLayout(False)
        Me.frameLegComments.PerformLayout()
        Me.framePlanning.ResumeLayout(False)
        Me.framePlanning.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        CType(Me.lblACType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuFilRetDel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuSaveArray, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
