Partial Class View
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(View))
		Me.cmdNext = New System.Windows.Forms.Button
		Me.cmdPrevious = New System.Windows.Forms.Button
		Me.frameAddAP = New System.Windows.Forms.GroupBox
		Me.cmdAddOK = New System.Windows.Forms.Button
		Me.cmdCxAddEdit = New System.Windows.Forms.Button
		Me.cmdSave = New System.Windows.Forms.Button
		Me.frameAddCat = New System.Windows.Forms.GroupBox
		Me.txtCatName = New System.Windows.Forms.TextBox
		Me.txtCatPhone = New System.Windows.Forms.TextBox
		Me.cmdCancelCat = New System.Windows.Forms.Button
		Me.cmdEnterCat = New System.Windows.Forms.Button
		Me.cmdRevCat = New System.Windows.Forms.Button
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Line6 = New System.Windows.Forms.Label
		Me.frameAddLimo = New System.Windows.Forms.GroupBox
		Me.cmdRevLimo = New System.Windows.Forms.Button
		Me.cmdEnterLimo = New System.Windows.Forms.Button
		Me.cmdCancelLimo = New System.Windows.Forms.Button
		Me.txtLimoPhone = New System.Windows.Forms.TextBox
		Me.txtLimoName = New System.Windows.Forms.TextBox
		Me.Line5 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.frameAddPHot = New System.Windows.Forms.GroupBox
		Me.cmdRevPHot = New System.Windows.Forms.Button
		Me.cmdEnterPHot = New System.Windows.Forms.Button
		Me.cmdCancelPHot = New System.Windows.Forms.Button
		Me.txtPHotelPhone = New System.Windows.Forms.TextBox
		Me.txtPHotelName = New System.Windows.Forms.TextBox
		Me.Line4 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.frameAddCHot = New System.Windows.Forms.GroupBox
		Me.cmdCancelCHot = New System.Windows.Forms.Button
		Me.cmdEnterCHot = New System.Windows.Forms.Button
		Me.cmdRevCHot = New System.Windows.Forms.Button
		Me.txtCHotelPhone = New System.Windows.Forms.TextBox
		Me.txtCHotelName = New System.Windows.Forms.TextBox
		Me.Line2 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.frameAddFBO = New System.Windows.Forms.GroupBox
		Me.txtFBOPhone = New System.Windows.Forms.TextBox
		Me.txtFBOName = New System.Windows.Forms.TextBox
		Me.cmdReviseFBO = New System.Windows.Forms.Button
		Me.cmdEnterFBO = New System.Windows.Forms.Button
		Me.cmdCancelFBO = New System.Windows.Forms.Button
		Me.txtFBOFreq = New System.Windows.Forms.TextBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.cboCatering = New System.Windows.Forms.ComboBox
		Me.cboLimos = New System.Windows.Forms.ComboBox
		Me.cboPaxHotels = New System.Windows.Forms.ComboBox
		Me.cboCrewHotels = New System.Windows.Forms.ComboBox
		Me.cboFBOs = New System.Windows.Forms.ComboBox
		Me.txtCTY = New System.Windows.Forms.TextBox
		Me.txtID = New System.Windows.Forms.TextBox
		Me.cmdIdentOK = New System.Windows.Forms.Button
		Me.cmdCityOK = New System.Windows.Forms.Button
		Me.txtComment = New System.Windows.Forms.TextBox
		Me.txtZoneCode = New System.Windows.Forms.TextBox
		Me.txtDay = New System.Windows.Forms.TextBox
		Me.txtStandard = New System.Windows.Forms.TextBox
		Me.txtLongitude = New System.Windows.Forms.TextBox
		Me.txtLatitude = New System.Windows.Forms.TextBox
		Me.txtState = New System.Windows.Forms.TextBox
		Me.txtCity = New System.Windows.Forms.TextBox
		Me.txtIdentifier = New System.Windows.Forms.TextBox
		Me.Line3 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.lblCTY = New System.Windows.Forms.Label
		Me.lblID = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.mnuFileArray1 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.mnuFileArray2 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.mnuFileArray3 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.mnuFileArray4 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.mnuFileExitArray1 = New Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAdd = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAddFBO = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAddCrewHotel = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAddPaxHotel = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAddLimo = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAddCat = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilDel = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilDelAP = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuFileArray2_0 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuFilDelFBO = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilDelCrew = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilDelPax = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilDelLimo = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilDelCat = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilAddAP = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuFileArray1_0 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuFilPrint = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuFileArray3_0 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuFilExit = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuFileExitArray1_0 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuEdiAP = New System.Windows.Forms.ToolStripMenuItem
		Me._mnuFileArray4_0 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuEdiFBO = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuEdiCrew = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuEdiPax = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuEdiLimos = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuEdiCatering = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilSearch = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilSeaID = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFilSeaCity = New System.Windows.Forms.ToolStripMenuItem
		Me.Label26 = New System.Windows.Forms.Label
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.frameAddAP.SuspendLayout()
		Me.frameAddCat.SuspendLayout()
		Me.frameAddLimo.SuspendLayout()
		Me.frameAddPHot.SuspendLayout()
		Me.frameAddCHot.SuspendLayout()
		Me.frameAddFBO.SuspendLayout()
		CType(Me.mnuFileArray1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mnuFileArray2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mnuFileArray3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mnuFileArray4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mnuFileExitArray1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdNext
		'
		Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNext.Location = New System.Drawing.Point(304, 68)
		Me.cmdNext.Name = "cmdNext"
		Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNext.Size = New System.Drawing.Size(73, 20)
		Me.cmdNext.TabIndex = 21
		Me.cmdNext.TabStop = False
		Me.cmdNext.Text = "&Next"
		Me.cmdNext.UseVisualStyleBackColor = False
		Me.cmdNext.Visible = False
		'
		'cmdPrevious
		'
		Me.cmdPrevious.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrevious.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrevious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPrevious.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrevious.Location = New System.Drawing.Point(304, 46)
		Me.cmdPrevious.Name = "cmdPrevious"
		Me.cmdPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrevious.Size = New System.Drawing.Size(73, 19)
		Me.cmdPrevious.TabIndex = 20
		Me.cmdPrevious.TabStop = False
		Me.cmdPrevious.Text = "&Previous"
		Me.cmdPrevious.UseVisualStyleBackColor = False
		Me.cmdPrevious.Visible = False
		'
		'frameAddAP
		'
		Me.frameAddAP.BackColor = System.Drawing.SystemColors.Control
		Me.frameAddAP.Controls.Add(Me.cmdAddOK)
		Me.frameAddAP.Controls.Add(Me.cmdCxAddEdit)
		Me.frameAddAP.Controls.Add(Me.cmdSave)
		Me.frameAddAP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameAddAP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frameAddAP.Location = New System.Drawing.Point(11, 304)
		Me.frameAddAP.Name = "frameAddAP"
		Me.frameAddAP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameAddAP.Size = New System.Drawing.Size(616, 145)
		Me.frameAddAP.TabIndex = 78
		Me.frameAddAP.TabStop = False
		'
		'cmdAddOK
		'
		Me.cmdAddOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAddOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAddOK.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAddOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAddOK.Location = New System.Drawing.Point(88, 56)
		Me.cmdAddOK.Name = "cmdAddOK"
		Me.cmdAddOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAddOK.Size = New System.Drawing.Size(193, 41)
		Me.cmdAddOK.TabIndex = 80
		Me.cmdAddOK.Text = "OK - &Add to Data Base"
		Me.cmdAddOK.UseVisualStyleBackColor = False
		'
		'cmdCxAddEdit
		'
		Me.cmdCxAddEdit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCxAddEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCxAddEdit.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCxAddEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCxAddEdit.Location = New System.Drawing.Point(352, 56)
		Me.cmdCxAddEdit.Name = "cmdCxAddEdit"
		Me.cmdCxAddEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCxAddEdit.Size = New System.Drawing.Size(185, 41)
		Me.cmdCxAddEdit.TabIndex = 81
		Me.cmdCxAddEdit.Text = "&Cancel"
		Me.cmdCxAddEdit.UseVisualStyleBackColor = False
		'
		'cmdSave
		'
		Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSave.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSave.Location = New System.Drawing.Point(80, 56)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSave.Size = New System.Drawing.Size(193, 41)
		Me.cmdSave.TabIndex = 79
		Me.cmdSave.Text = "&Save this Data"
		Me.cmdSave.UseVisualStyleBackColor = False
		'
		'frameAddCat
		'
		Me.frameAddCat.BackColor = System.Drawing.SystemColors.Control
		Me.frameAddCat.Controls.Add(Me.txtCatName)
		Me.frameAddCat.Controls.Add(Me.txtCatPhone)
		Me.frameAddCat.Controls.Add(Me.cmdCancelCat)
		Me.frameAddCat.Controls.Add(Me.cmdEnterCat)
		Me.frameAddCat.Controls.Add(Me.cmdRevCat)
		Me.frameAddCat.Controls.Add(Me.Label25)
		Me.frameAddCat.Controls.Add(Me.Label24)
		Me.frameAddCat.Controls.Add(Me.Line6)
		Me.frameAddCat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameAddCat.ForeColor = System.Drawing.Color.Blue
		Me.frameAddCat.Location = New System.Drawing.Point(136, 160)
		Me.frameAddCat.Name = "frameAddCat"
		Me.frameAddCat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameAddCat.Size = New System.Drawing.Size(385, 169)
		Me.frameAddCat.TabIndex = 70
		Me.frameAddCat.TabStop = False
		Me.frameAddCat.Text = "   Catering   "
		Me.frameAddCat.Visible = False
		'
		'txtCatName
		'
		Me.txtCatName.AcceptsReturn = True
		Me.txtCatName.BackColor = System.Drawing.SystemColors.Window
		Me.txtCatName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCatName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCatName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCatName.Location = New System.Drawing.Point(128, 32)
		Me.txtCatName.MaxLength = 25
		Me.txtCatName.Name = "txtCatName"
		Me.txtCatName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCatName.Size = New System.Drawing.Size(185, 21)
		Me.txtCatName.TabIndex = 75
		'
		'txtCatPhone
		'
		Me.txtCatPhone.AcceptsReturn = True
		Me.txtCatPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtCatPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCatPhone.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCatPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCatPhone.Location = New System.Drawing.Point(128, 64)
		Me.txtCatPhone.MaxLength = 25
		Me.txtCatPhone.Name = "txtCatPhone"
		Me.txtCatPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCatPhone.Size = New System.Drawing.Size(185, 21)
		Me.txtCatPhone.TabIndex = 74
		'
		'cmdCancelCat
		'
		Me.cmdCancelCat.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelCat.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelCat.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancelCat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelCat.Location = New System.Drawing.Point(232, 112)
		Me.cmdCancelCat.Name = "cmdCancelCat"
		Me.cmdCancelCat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelCat.Size = New System.Drawing.Size(81, 41)
		Me.cmdCancelCat.TabIndex = 73
		Me.cmdCancelCat.Text = "&Cancel"
		Me.cmdCancelCat.UseVisualStyleBackColor = False
		'
		'cmdEnterCat
		'
		Me.cmdEnterCat.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEnterCat.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEnterCat.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdEnterCat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEnterCat.Location = New System.Drawing.Point(80, 112)
		Me.cmdEnterCat.Name = "cmdEnterCat"
		Me.cmdEnterCat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEnterCat.Size = New System.Drawing.Size(81, 41)
		Me.cmdEnterCat.TabIndex = 72
		Me.cmdEnterCat.Text = "OK to &Add"
		Me.cmdEnterCat.UseVisualStyleBackColor = False
		'
		'cmdRevCat
		'
		Me.cmdRevCat.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRevCat.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRevCat.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRevCat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRevCat.Location = New System.Drawing.Point(72, 112)
		Me.cmdRevCat.Name = "cmdRevCat"
		Me.cmdRevCat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRevCat.Size = New System.Drawing.Size(81, 41)
		Me.cmdRevCat.TabIndex = 71
		Me.cmdRevCat.Text = "OK to &Revise"
		Me.cmdRevCat.UseVisualStyleBackColor = False
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(24, 32)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(97, 17)
		Me.Label25.TabIndex = 77
		Me.Label25.Text = "Catering Name :"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(19, 64)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(102, 17)
		Me.Label24.TabIndex = 76
		Me.Label24.Text = "Catering Phone :"
		'
		'Line6
		'
		Me.Line6.BackColor = System.Drawing.Color.Blue
		Me.Line6.Location = New System.Drawing.Point(16, 16)
		Me.Line6.Name = "Line6"
		Me.Line6.Size = New System.Drawing.Size(80, 1)
		Me.Line6.TabIndex = 78
		'
		'frameAddLimo
		'
		Me.frameAddLimo.BackColor = System.Drawing.SystemColors.Control
		Me.frameAddLimo.Controls.Add(Me.cmdRevLimo)
		Me.frameAddLimo.Controls.Add(Me.cmdEnterLimo)
		Me.frameAddLimo.Controls.Add(Me.cmdCancelLimo)
		Me.frameAddLimo.Controls.Add(Me.txtLimoPhone)
		Me.frameAddLimo.Controls.Add(Me.txtLimoName)
		Me.frameAddLimo.Controls.Add(Me.Line5)
		Me.frameAddLimo.Controls.Add(Me.Label23)
		Me.frameAddLimo.Controls.Add(Me.Label22)
		Me.frameAddLimo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameAddLimo.ForeColor = System.Drawing.Color.Blue
		Me.frameAddLimo.Location = New System.Drawing.Point(136, 152)
		Me.frameAddLimo.Name = "frameAddLimo"
		Me.frameAddLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameAddLimo.Size = New System.Drawing.Size(385, 177)
		Me.frameAddLimo.TabIndex = 62
		Me.frameAddLimo.TabStop = False
		Me.frameAddLimo.Text = "   Limo   "
		Me.frameAddLimo.Visible = False
		'
		'cmdRevLimo
		'
		Me.cmdRevLimo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRevLimo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRevLimo.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRevLimo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRevLimo.Location = New System.Drawing.Point(64, 120)
		Me.cmdRevLimo.Name = "cmdRevLimo"
		Me.cmdRevLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRevLimo.Size = New System.Drawing.Size(81, 41)
		Me.cmdRevLimo.TabIndex = 68
		Me.cmdRevLimo.Text = "OK to &Revise"
		Me.cmdRevLimo.UseVisualStyleBackColor = False
		'
		'cmdEnterLimo
		'
		Me.cmdEnterLimo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEnterLimo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEnterLimo.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdEnterLimo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEnterLimo.Location = New System.Drawing.Point(56, 120)
		Me.cmdEnterLimo.Name = "cmdEnterLimo"
		Me.cmdEnterLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEnterLimo.Size = New System.Drawing.Size(81, 41)
		Me.cmdEnterLimo.TabIndex = 67
		Me.cmdEnterLimo.Text = "OK to &Add"
		Me.cmdEnterLimo.UseVisualStyleBackColor = False
		'
		'cmdCancelLimo
		'
		Me.cmdCancelLimo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelLimo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelLimo.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancelLimo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelLimo.Location = New System.Drawing.Point(248, 120)
		Me.cmdCancelLimo.Name = "cmdCancelLimo"
		Me.cmdCancelLimo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelLimo.Size = New System.Drawing.Size(81, 41)
		Me.cmdCancelLimo.TabIndex = 69
		Me.cmdCancelLimo.Text = "&Cancel"
		Me.cmdCancelLimo.UseVisualStyleBackColor = False
		'
		'txtLimoPhone
		'
		Me.txtLimoPhone.AcceptsReturn = True
		Me.txtLimoPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtLimoPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLimoPhone.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLimoPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLimoPhone.Location = New System.Drawing.Point(128, 80)
		Me.txtLimoPhone.MaxLength = 25
		Me.txtLimoPhone.Name = "txtLimoPhone"
		Me.txtLimoPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLimoPhone.Size = New System.Drawing.Size(185, 21)
		Me.txtLimoPhone.TabIndex = 66
		'
		'txtLimoName
		'
		Me.txtLimoName.AcceptsReturn = True
		Me.txtLimoName.BackColor = System.Drawing.SystemColors.Window
		Me.txtLimoName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLimoName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLimoName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLimoName.Location = New System.Drawing.Point(128, 48)
		Me.txtLimoName.MaxLength = 25
		Me.txtLimoName.Name = "txtLimoName"
		Me.txtLimoName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLimoName.Size = New System.Drawing.Size(185, 21)
		Me.txtLimoName.TabIndex = 65
		'
		'Line5
		'
		Me.Line5.BackColor = System.Drawing.Color.Blue
		Me.Line5.Location = New System.Drawing.Point(16, 16)
		Me.Line5.Name = "Line5"
		Me.Line5.Size = New System.Drawing.Size(56, 1)
		Me.Line5.TabIndex = 70
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(24, 80)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(89, 17)
		Me.Label23.TabIndex = 64
		Me.Label23.Text = "Limo Phone :"
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(24, 48)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(81, 17)
		Me.Label22.TabIndex = 63
		Me.Label22.Text = "Limo Name :"
		'
		'frameAddPHot
		'
		Me.frameAddPHot.BackColor = System.Drawing.SystemColors.Control
		Me.frameAddPHot.Controls.Add(Me.cmdRevPHot)
		Me.frameAddPHot.Controls.Add(Me.cmdEnterPHot)
		Me.frameAddPHot.Controls.Add(Me.cmdCancelPHot)
		Me.frameAddPHot.Controls.Add(Me.txtPHotelPhone)
		Me.frameAddPHot.Controls.Add(Me.txtPHotelName)
		Me.frameAddPHot.Controls.Add(Me.Line4)
		Me.frameAddPHot.Controls.Add(Me.Label21)
		Me.frameAddPHot.Controls.Add(Me.Label20)
		Me.frameAddPHot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameAddPHot.ForeColor = System.Drawing.Color.Blue
		Me.frameAddPHot.Location = New System.Drawing.Point(136, 144)
		Me.frameAddPHot.Name = "frameAddPHot"
		Me.frameAddPHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameAddPHot.Size = New System.Drawing.Size(385, 169)
		Me.frameAddPHot.TabIndex = 54
		Me.frameAddPHot.TabStop = False
		Me.frameAddPHot.Text = "   Pax Hotel   "
		Me.frameAddPHot.Visible = False
		'
		'cmdRevPHot
		'
		Me.cmdRevPHot.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRevPHot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRevPHot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRevPHot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRevPHot.Location = New System.Drawing.Point(64, 112)
		Me.cmdRevPHot.Name = "cmdRevPHot"
		Me.cmdRevPHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRevPHot.Size = New System.Drawing.Size(81, 41)
		Me.cmdRevPHot.TabIndex = 60
		Me.cmdRevPHot.Text = "OK to &Revise"
		Me.cmdRevPHot.UseVisualStyleBackColor = False
		'
		'cmdEnterPHot
		'
		Me.cmdEnterPHot.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEnterPHot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEnterPHot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdEnterPHot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEnterPHot.Location = New System.Drawing.Point(56, 112)
		Me.cmdEnterPHot.Name = "cmdEnterPHot"
		Me.cmdEnterPHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEnterPHot.Size = New System.Drawing.Size(81, 41)
		Me.cmdEnterPHot.TabIndex = 59
		Me.cmdEnterPHot.Text = "OK to &Add"
		Me.cmdEnterPHot.UseVisualStyleBackColor = False
		'
		'cmdCancelPHot
		'
		Me.cmdCancelPHot.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelPHot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelPHot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancelPHot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelPHot.Location = New System.Drawing.Point(248, 112)
		Me.cmdCancelPHot.Name = "cmdCancelPHot"
		Me.cmdCancelPHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelPHot.Size = New System.Drawing.Size(81, 41)
		Me.cmdCancelPHot.TabIndex = 61
		Me.cmdCancelPHot.Text = "&Cancel"
		Me.cmdCancelPHot.UseVisualStyleBackColor = False
		'
		'txtPHotelPhone
		'
		Me.txtPHotelPhone.AcceptsReturn = True
		Me.txtPHotelPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtPHotelPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPHotelPhone.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPHotelPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPHotelPhone.Location = New System.Drawing.Point(128, 64)
		Me.txtPHotelPhone.MaxLength = 25
		Me.txtPHotelPhone.Name = "txtPHotelPhone"
		Me.txtPHotelPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPHotelPhone.Size = New System.Drawing.Size(185, 21)
		Me.txtPHotelPhone.TabIndex = 58
		Me.txtPHotelPhone.Text = " "
		'
		'txtPHotelName
		'
		Me.txtPHotelName.AcceptsReturn = True
		Me.txtPHotelName.BackColor = System.Drawing.SystemColors.Window
		Me.txtPHotelName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPHotelName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPHotelName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPHotelName.Location = New System.Drawing.Point(128, 32)
		Me.txtPHotelName.MaxLength = 25
		Me.txtPHotelName.Name = "txtPHotelName"
		Me.txtPHotelName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPHotelName.Size = New System.Drawing.Size(185, 21)
		Me.txtPHotelName.TabIndex = 57
		Me.txtPHotelName.Text = " "
		'
		'Line4
		'
		Me.Line4.BackColor = System.Drawing.Color.Blue
		Me.Line4.Location = New System.Drawing.Point(16, 16)
		Me.Line4.Name = "Line4"
		Me.Line4.Size = New System.Drawing.Size(88, 1)
		Me.Line4.TabIndex = 62
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(24, 64)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(89, 17)
		Me.Label21.TabIndex = 56
		Me.Label21.Text = "Hotel Phone :"
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(24, 32)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(81, 17)
		Me.Label20.TabIndex = 55
		Me.Label20.Text = "Hotel Name :"
		'
		'frameAddCHot
		'
		Me.frameAddCHot.BackColor = System.Drawing.SystemColors.Control
		Me.frameAddCHot.Controls.Add(Me.cmdCancelCHot)
		Me.frameAddCHot.Controls.Add(Me.cmdEnterCHot)
		Me.frameAddCHot.Controls.Add(Me.cmdRevCHot)
		Me.frameAddCHot.Controls.Add(Me.txtCHotelPhone)
		Me.frameAddCHot.Controls.Add(Me.txtCHotelName)
		Me.frameAddCHot.Controls.Add(Me.Line2)
		Me.frameAddCHot.Controls.Add(Me.Label19)
		Me.frameAddCHot.Controls.Add(Me.Label18)
		Me.frameAddCHot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameAddCHot.ForeColor = System.Drawing.Color.Blue
		Me.frameAddCHot.Location = New System.Drawing.Point(136, 136)
		Me.frameAddCHot.Name = "frameAddCHot"
		Me.frameAddCHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameAddCHot.Size = New System.Drawing.Size(385, 177)
		Me.frameAddCHot.TabIndex = 41
		Me.frameAddCHot.TabStop = False
		Me.frameAddCHot.Text = "   Crew Hotel Data   "
		Me.frameAddCHot.Visible = False
		'
		'cmdCancelCHot
		'
		Me.cmdCancelCHot.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelCHot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelCHot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancelCHot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelCHot.Location = New System.Drawing.Point(248, 128)
		Me.cmdCancelCHot.Name = "cmdCancelCHot"
		Me.cmdCancelCHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelCHot.Size = New System.Drawing.Size(81, 41)
		Me.cmdCancelCHot.TabIndex = 53
		Me.cmdCancelCHot.Text = "&Cancel"
		Me.cmdCancelCHot.UseVisualStyleBackColor = False
		'
		'cmdEnterCHot
		'
		Me.cmdEnterCHot.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEnterCHot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEnterCHot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdEnterCHot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEnterCHot.Location = New System.Drawing.Point(56, 128)
		Me.cmdEnterCHot.Name = "cmdEnterCHot"
		Me.cmdEnterCHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEnterCHot.Size = New System.Drawing.Size(81, 41)
		Me.cmdEnterCHot.TabIndex = 52
		Me.cmdEnterCHot.Text = "OK to &Add"
		Me.cmdEnterCHot.UseVisualStyleBackColor = False
		'
		'cmdRevCHot
		'
		Me.cmdRevCHot.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRevCHot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRevCHot.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRevCHot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRevCHot.Location = New System.Drawing.Point(64, 128)
		Me.cmdRevCHot.Name = "cmdRevCHot"
		Me.cmdRevCHot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRevCHot.Size = New System.Drawing.Size(81, 41)
		Me.cmdRevCHot.TabIndex = 51
		Me.cmdRevCHot.Text = "OK to &Revise"
		Me.cmdRevCHot.UseVisualStyleBackColor = False
		'
		'txtCHotelPhone
		'
		Me.txtCHotelPhone.AcceptsReturn = True
		Me.txtCHotelPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtCHotelPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCHotelPhone.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCHotelPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCHotelPhone.Location = New System.Drawing.Point(128, 64)
		Me.txtCHotelPhone.MaxLength = 25
		Me.txtCHotelPhone.Name = "txtCHotelPhone"
		Me.txtCHotelPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCHotelPhone.Size = New System.Drawing.Size(185, 21)
		Me.txtCHotelPhone.TabIndex = 45
		'
		'txtCHotelName
		'
		Me.txtCHotelName.AcceptsReturn = True
		Me.txtCHotelName.BackColor = System.Drawing.SystemColors.Window
		Me.txtCHotelName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCHotelName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCHotelName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCHotelName.Location = New System.Drawing.Point(128, 32)
		Me.txtCHotelName.MaxLength = 25
		Me.txtCHotelName.Name = "txtCHotelName"
		Me.txtCHotelName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCHotelName.Size = New System.Drawing.Size(185, 21)
		Me.txtCHotelName.TabIndex = 44
		'
		'Line2
		'
		Me.Line2.BackColor = System.Drawing.Color.Blue
		Me.Line2.Location = New System.Drawing.Point(16, 16)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(120, 1)
		Me.Line2.TabIndex = 54
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(24, 64)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(81, 17)
		Me.Label19.TabIndex = 50
		Me.Label19.Text = "Hotel Phone :"
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(24, 32)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(89, 17)
		Me.Label18.TabIndex = 49
		Me.Label18.Text = "Hotel Name :"
		'
		'frameAddFBO
		'
		Me.frameAddFBO.BackColor = System.Drawing.SystemColors.Control
		Me.frameAddFBO.Controls.Add(Me.txtFBOPhone)
		Me.frameAddFBO.Controls.Add(Me.txtFBOName)
		Me.frameAddFBO.Controls.Add(Me.cmdReviseFBO)
		Me.frameAddFBO.Controls.Add(Me.cmdEnterFBO)
		Me.frameAddFBO.Controls.Add(Me.cmdCancelFBO)
		Me.frameAddFBO.Controls.Add(Me.txtFBOFreq)
		Me.frameAddFBO.Controls.Add(Me.Label17)
		Me.frameAddFBO.Controls.Add(Me.Label16)
		Me.frameAddFBO.Controls.Add(Me.Label15)
		Me.frameAddFBO.Controls.Add(Me.Line1)
		Me.frameAddFBO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameAddFBO.ForeColor = System.Drawing.Color.Blue
		Me.frameAddFBO.Location = New System.Drawing.Point(136, 128)
		Me.frameAddFBO.Name = "frameAddFBO"
		Me.frameAddFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameAddFBO.Size = New System.Drawing.Size(385, 193)
		Me.frameAddFBO.TabIndex = 36
		Me.frameAddFBO.TabStop = False
		Me.frameAddFBO.Text = "   FBO Data   "
		Me.frameAddFBO.Visible = False
		'
		'txtFBOPhone
		'
		Me.txtFBOPhone.AcceptsReturn = True
		Me.txtFBOPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtFBOPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFBOPhone.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFBOPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFBOPhone.Location = New System.Drawing.Point(128, 64)
		Me.txtFBOPhone.MaxLength = 25
		Me.txtFBOPhone.Name = "txtFBOPhone"
		Me.txtFBOPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFBOPhone.Size = New System.Drawing.Size(185, 21)
		Me.txtFBOPhone.TabIndex = 43
		'
		'txtFBOName
		'
		Me.txtFBOName.AcceptsReturn = True
		Me.txtFBOName.BackColor = System.Drawing.SystemColors.Window
		Me.txtFBOName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFBOName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFBOName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFBOName.Location = New System.Drawing.Point(128, 32)
		Me.txtFBOName.MaxLength = 25
		Me.txtFBOName.Name = "txtFBOName"
		Me.txtFBOName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFBOName.Size = New System.Drawing.Size(185, 21)
		Me.txtFBOName.TabIndex = 42
		'
		'cmdReviseFBO
		'
		Me.cmdReviseFBO.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReviseFBO.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReviseFBO.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdReviseFBO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReviseFBO.Location = New System.Drawing.Point(64, 136)
		Me.cmdReviseFBO.Name = "cmdReviseFBO"
		Me.cmdReviseFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReviseFBO.Size = New System.Drawing.Size(81, 41)
		Me.cmdReviseFBO.TabIndex = 39
		Me.cmdReviseFBO.Text = "OK to &Revise"
		Me.cmdReviseFBO.UseVisualStyleBackColor = False
		'
		'cmdEnterFBO
		'
		Me.cmdEnterFBO.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEnterFBO.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEnterFBO.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdEnterFBO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEnterFBO.Location = New System.Drawing.Point(56, 136)
		Me.cmdEnterFBO.Name = "cmdEnterFBO"
		Me.cmdEnterFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEnterFBO.Size = New System.Drawing.Size(81, 41)
		Me.cmdEnterFBO.TabIndex = 38
		Me.cmdEnterFBO.Text = "OK to &Add"
		Me.cmdEnterFBO.UseVisualStyleBackColor = False
		'
		'cmdCancelFBO
		'
		Me.cmdCancelFBO.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelFBO.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelFBO.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancelFBO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelFBO.Location = New System.Drawing.Point(248, 136)
		Me.cmdCancelFBO.Name = "cmdCancelFBO"
		Me.cmdCancelFBO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelFBO.Size = New System.Drawing.Size(81, 41)
		Me.cmdCancelFBO.TabIndex = 40
		Me.cmdCancelFBO.Text = "&Cancel"
		Me.cmdCancelFBO.UseVisualStyleBackColor = False
		'
		'txtFBOFreq
		'
		Me.txtFBOFreq.AcceptsReturn = True
		Me.txtFBOFreq.BackColor = System.Drawing.SystemColors.Window
		Me.txtFBOFreq.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFBOFreq.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFBOFreq.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFBOFreq.Location = New System.Drawing.Point(128, 96)
		Me.txtFBOFreq.MaxLength = 7
		Me.txtFBOFreq.Name = "txtFBOFreq"
		Me.txtFBOFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFBOFreq.Size = New System.Drawing.Size(57, 21)
		Me.txtFBOFreq.TabIndex = 37
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(16, 96)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(81, 17)
		Me.Label17.TabIndex = 48
		Me.Label17.Text = "Frequency :"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(24, 64)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(81, 17)
		Me.Label16.TabIndex = 47
		Me.Label16.Text = "FBO Phone :"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(24, 32)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(81, 17)
		Me.Label15.TabIndex = 46
		Me.Label15.Text = "FBO Name :"
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.Blue
		Me.Line1.Location = New System.Drawing.Point(16, 16)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(80, 1)
		Me.Line1.TabIndex = 49
		'
		'cboCatering
		'
		Me.cboCatering.BackColor = System.Drawing.SystemColors.Window
		Me.cboCatering.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboCatering.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCatering.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboCatering.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboCatering.Location = New System.Drawing.Point(112, 408)
		Me.cboCatering.Name = "cboCatering"
		Me.cboCatering.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboCatering.Size = New System.Drawing.Size(481, 23)
		Me.cboCatering.TabIndex = 30
		Me.cboCatering.TabStop = False
		'
		'cboLimos
		'
		Me.cboLimos.BackColor = System.Drawing.SystemColors.Window
		Me.cboLimos.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboLimos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboLimos.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboLimos.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboLimos.Location = New System.Drawing.Point(112, 384)
		Me.cboLimos.Name = "cboLimos"
		Me.cboLimos.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboLimos.Size = New System.Drawing.Size(481, 23)
		Me.cboLimos.TabIndex = 29
		Me.cboLimos.TabStop = False
		'
		'cboPaxHotels
		'
		Me.cboPaxHotels.BackColor = System.Drawing.SystemColors.Window
		Me.cboPaxHotels.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPaxHotels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPaxHotels.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboPaxHotels.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPaxHotels.Location = New System.Drawing.Point(112, 360)
		Me.cboPaxHotels.Name = "cboPaxHotels"
		Me.cboPaxHotels.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPaxHotels.Size = New System.Drawing.Size(481, 23)
		Me.cboPaxHotels.TabIndex = 28
		Me.cboPaxHotels.TabStop = False
		'
		'cboCrewHotels
		'
		Me.cboCrewHotels.BackColor = System.Drawing.SystemColors.Window
		Me.cboCrewHotels.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboCrewHotels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCrewHotels.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboCrewHotels.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboCrewHotels.Location = New System.Drawing.Point(112, 336)
		Me.cboCrewHotels.Name = "cboCrewHotels"
		Me.cboCrewHotels.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboCrewHotels.Size = New System.Drawing.Size(481, 23)
		Me.cboCrewHotels.TabIndex = 27
		Me.cboCrewHotels.TabStop = False
		'
		'cboFBOs
		'
		Me.cboFBOs.BackColor = System.Drawing.SystemColors.Window
		Me.cboFBOs.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFBOs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFBOs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboFBOs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFBOs.Location = New System.Drawing.Point(112, 312)
		Me.cboFBOs.Name = "cboFBOs"
		Me.cboFBOs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFBOs.Size = New System.Drawing.Size(481, 23)
		Me.cboFBOs.TabIndex = 26
		Me.cboFBOs.TabStop = False
		'
		'txtCTY
		'
		Me.txtCTY.AcceptsReturn = True
		Me.txtCTY.BackColor = System.Drawing.SystemColors.Window
		Me.txtCTY.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCTY.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCTY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTY.Location = New System.Drawing.Point(112, 55)
		Me.txtCTY.MaxLength = 25
		Me.txtCTY.Name = "txtCTY"
		Me.txtCTY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCTY.Size = New System.Drawing.Size(185, 21)
		Me.txtCTY.TabIndex = 12
		Me.txtCTY.TabStop = False
		Me.txtCTY.Text = "txtCTY"
		'
		'txtID
		'
		Me.txtID.AcceptsReturn = True
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.Location = New System.Drawing.Point(112, 31)
		Me.txtID.MaxLength = 4
		Me.txtID.Name = "txtID"
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.Size = New System.Drawing.Size(41, 21)
		Me.txtID.TabIndex = 11
		Me.txtID.TabStop = False
		Me.txtID.Text = "txtID"
		'
		'cmdIdentOK
		'
		Me.cmdIdentOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdIdentOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdIdentOK.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdIdentOK.ForeColor = System.Drawing.Color.Firebrick
		Me.cmdIdentOK.Location = New System.Drawing.Point(411, 28)
		Me.cmdIdentOK.Name = "cmdIdentOK"
		Me.cmdIdentOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdIdentOK.Size = New System.Drawing.Size(64, 24)
		Me.cmdIdentOK.TabIndex = 23
		Me.cmdIdentOK.TabStop = False
		Me.cmdIdentOK.Text = "Search"
		Me.cmdIdentOK.UseVisualStyleBackColor = False
		'
		'cmdCityOK
		'
		Me.cmdCityOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCityOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCityOK.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCityOK.ForeColor = System.Drawing.Color.Firebrick
		Me.cmdCityOK.Location = New System.Drawing.Point(521, 52)
		Me.cmdCityOK.Name = "cmdCityOK"
		Me.cmdCityOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCityOK.Size = New System.Drawing.Size(72, 24)
		Me.cmdCityOK.TabIndex = 22
		Me.cmdCityOK.TabStop = False
		Me.cmdCityOK.Text = "Search"
		Me.cmdCityOK.UseVisualStyleBackColor = False
		'
		'txtComment
		'
		Me.txtComment.AcceptsReturn = True
		Me.txtComment.BackColor = System.Drawing.SystemColors.Window
		Me.txtComment.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtComment.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtComment.Location = New System.Drawing.Point(112, 224)
		Me.txtComment.MaxLength = 400
		Me.txtComment.Multiline = True
		Me.txtComment.Name = "txtComment"
		Me.txtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtComment.Size = New System.Drawing.Size(385, 73)
		Me.txtComment.TabIndex = 19
		Me.txtComment.TabStop = False
		'
		'txtZoneCode
		'
		Me.txtZoneCode.AcceptsReturn = True
		Me.txtZoneCode.BackColor = System.Drawing.SystemColors.Window
		Me.txtZoneCode.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtZoneCode.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtZoneCode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtZoneCode.Location = New System.Drawing.Point(112, 200)
		Me.txtZoneCode.MaxLength = 3
		Me.txtZoneCode.Name = "txtZoneCode"
		Me.txtZoneCode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtZoneCode.Size = New System.Drawing.Size(33, 21)
		Me.txtZoneCode.TabIndex = 18
		Me.txtZoneCode.TabStop = False
		Me.txtZoneCode.Text = "Text8"
		'
		'txtDay
		'
		Me.txtDay.AcceptsReturn = True
		Me.txtDay.BackColor = System.Drawing.SystemColors.Window
		Me.txtDay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDay.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDay.Location = New System.Drawing.Point(112, 176)
		Me.txtDay.MaxLength = 0
		Me.txtDay.Name = "txtDay"
		Me.txtDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDay.Size = New System.Drawing.Size(41, 21)
		Me.txtDay.TabIndex = 17
		Me.txtDay.TabStop = False
		Me.txtDay.Text = "Text7"
		'
		'txtStandard
		'
		Me.txtStandard.AcceptsReturn = True
		Me.txtStandard.BackColor = System.Drawing.SystemColors.Window
		Me.txtStandard.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStandard.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStandard.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStandard.Location = New System.Drawing.Point(112, 151)
		Me.txtStandard.MaxLength = 0
		Me.txtStandard.Name = "txtStandard"
		Me.txtStandard.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStandard.Size = New System.Drawing.Size(41, 21)
		Me.txtStandard.TabIndex = 16
		Me.txtStandard.TabStop = False
		Me.txtStandard.Text = "Text6"
		'
		'txtLongitude
		'
		Me.txtLongitude.AcceptsReturn = True
		Me.txtLongitude.BackColor = System.Drawing.SystemColors.Window
		Me.txtLongitude.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLongitude.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLongitude.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLongitude.Location = New System.Drawing.Point(112, 127)
		Me.txtLongitude.MaxLength = 9
		Me.txtLongitude.Name = "txtLongitude"
		Me.txtLongitude.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLongitude.Size = New System.Drawing.Size(73, 21)
		Me.txtLongitude.TabIndex = 15
		Me.txtLongitude.TabStop = False
		Me.txtLongitude.Text = "W173-55.4"
		'
		'txtLatitude
		'
		Me.txtLatitude.AcceptsReturn = True
		Me.txtLatitude.BackColor = System.Drawing.SystemColors.Window
		Me.txtLatitude.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLatitude.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLatitude.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLatitude.Location = New System.Drawing.Point(112, 103)
		Me.txtLatitude.MaxLength = 8
		Me.txtLatitude.Name = "txtLatitude"
		Me.txtLatitude.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLatitude.Size = New System.Drawing.Size(65, 21)
		Me.txtLatitude.TabIndex = 14
		Me.txtLatitude.TabStop = False
		Me.txtLatitude.Text = "N34-22.3"
		'
		'txtState
		'
		Me.txtState.AcceptsReturn = True
		Me.txtState.BackColor = System.Drawing.SystemColors.Window
		Me.txtState.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtState.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtState.Location = New System.Drawing.Point(112, 79)
		Me.txtState.MaxLength = 20
		Me.txtState.Name = "txtState"
		Me.txtState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtState.Size = New System.Drawing.Size(145, 21)
		Me.txtState.TabIndex = 13
		Me.txtState.TabStop = False
		Me.txtState.Text = "txtState"
		'
		'txtCity
		'
		Me.txtCity.AcceptsReturn = True
		Me.txtCity.BackColor = System.Drawing.Color.White
		Me.txtCity.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCity.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCity.Location = New System.Drawing.Point(112, 55)
		Me.txtCity.MaxLength = 25
		Me.txtCity.Name = "txtCity"
		Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCity.Size = New System.Drawing.Size(185, 21)
		Me.txtCity.TabIndex = 12
		Me.txtCity.TabStop = False
		Me.txtCity.Text = "txtCity"
		'
		'txtIdentifier
		'
		Me.txtIdentifier.AcceptsReturn = True
		Me.txtIdentifier.BackColor = System.Drawing.Color.White
		Me.txtIdentifier.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIdentifier.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIdentifier.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIdentifier.Location = New System.Drawing.Point(112, 31)
		Me.txtIdentifier.MaxLength = 4
		Me.txtIdentifier.Name = "txtIdentifier"
		Me.txtIdentifier.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIdentifier.Size = New System.Drawing.Size(41, 21)
		Me.txtIdentifier.TabIndex = 11
		Me.txtIdentifier.TabStop = False
		Me.txtIdentifier.Text = "txtI"
		'
		'Line3
		'
		Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line3.Location = New System.Drawing.Point(0, 0)
		Me.Line3.Name = "Line3"
		Me.Line3.Size = New System.Drawing.Size(640, 1)
		Me.Line3.TabIndex = 79
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(8, 408)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(97, 17)
		Me.Label14.TabIndex = 35
		Me.Label14.Text = "Catering"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(8, 384)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(97, 17)
		Me.Label13.TabIndex = 34
		Me.Label13.Text = "Limos"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(8, 360)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(97, 17)
		Me.Label12.TabIndex = 33
		Me.Label12.Text = "Pax Hotels"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(8, 336)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(97, 17)
		Me.Label11.TabIndex = 32
		Me.Label11.Text = "Crew Hotels"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(8, 312)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(97, 17)
		Me.Label10.TabIndex = 31
		Me.Label10.Text = "FBOs"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblCTY
		'
		Me.lblCTY.BackColor = System.Drawing.SystemColors.Control
		Me.lblCTY.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCTY.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCTY.ForeColor = System.Drawing.Color.Green
		Me.lblCTY.Location = New System.Drawing.Point(303, 59)
		Me.lblCTY.Name = "lblCTY"
		Me.lblCTY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCTY.Size = New System.Drawing.Size(225, 17)
		Me.lblCTY.TabIndex = 25
		Me.lblCTY.Text = "Enter CITY, then ""Search"" - or tab to Ident."
		'
		'lblID
		'
		Me.lblID.BackColor = System.Drawing.SystemColors.Control
		Me.lblID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblID.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblID.ForeColor = System.Drawing.Color.Green
		Me.lblID.Location = New System.Drawing.Point(160, 32)
		Me.lblID.Name = "lblID"
		Me.lblID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblID.Size = New System.Drawing.Size(256, 20)
		Me.lblID.TabIndex = 24
		Me.lblID.Text = "Enter IDENT, then Press ""Search"" - or tab to City."
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(0, 224)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(105, 17)
		Me.Label9.TabIndex = 8
		Me.Label9.Text = "A/P Comments"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(16, 200)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(89, 17)
		Me.Label8.TabIndex = 7
		Me.Label8.Text = "Zone Code"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(0, 176)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(105, 17)
		Me.Label7.TabIndex = 6
		Me.Label7.Text = "Time (DAY)"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(0, 151)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(105, 17)
		Me.Label6.TabIndex = 5
		Me.Label6.Text = "Time (STD)"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 127)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(89, 17)
		Me.Label5.TabIndex = 4
		Me.Label5.Text = "Longitude"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(16, 103)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(89, 17)
		Me.Label4.TabIndex = 3
		Me.Label4.Text = "Latitude"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(0, 79)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(105, 17)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "State/Country"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 55)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(89, 17)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "City"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 31)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(89, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Identifier"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.Color.Wheat
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuFilSearch})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(639, 24)
		Me.MainMenu1.TabIndex = 80
		'
		'mnuFile
		'
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilAdd, Me.mnuFilDel, Me.mnuFilAddAP, Me._mnuFileArray1_0, Me.mnuFilPrint, Me._mnuFileArray3_0, Me.mnuFilExit, Me._mnuFileExitArray1_0, Me.mnuExit})
		Me.mnuFile.Name = "mnuFile"
		Me.mnuFile.Size = New System.Drawing.Size(61, 20)
		Me.mnuFile.Text = "    &File    "
		'
		'mnuFilAdd
		'
		Me.mnuFilAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilAddFBO, Me.mnuFilAddCrewHotel, Me.mnuFilAddPaxHotel, Me.mnuFilAddLimo, Me.mnuFilAddCat})
		Me.mnuFilAdd.Name = "mnuFilAdd"
		Me.mnuFilAdd.Size = New System.Drawing.Size(202, 22)
		Me.mnuFilAdd.Text = "&Add Data to Airport"
		'
		'mnuFilAddFBO
		'
		Me.mnuFilAddFBO.Name = "mnuFilAddFBO"
		Me.mnuFilAddFBO.Size = New System.Drawing.Size(167, 22)
		Me.mnuFilAddFBO.Text = "   Add &FBO"
		'
		'mnuFilAddCrewHotel
		'
		Me.mnuFilAddCrewHotel.Name = "mnuFilAddCrewHotel"
		Me.mnuFilAddCrewHotel.Size = New System.Drawing.Size(167, 22)
		Me.mnuFilAddCrewHotel.Text = "   Add &Crew Hotel"
		'
		'mnuFilAddPaxHotel
		'
		Me.mnuFilAddPaxHotel.Name = "mnuFilAddPaxHotel"
		Me.mnuFilAddPaxHotel.Size = New System.Drawing.Size(167, 22)
		Me.mnuFilAddPaxHotel.Text = "   Add &Pax Hotel"
		'
		'mnuFilAddLimo
		'
		Me.mnuFilAddLimo.Name = "mnuFilAddLimo"
		Me.mnuFilAddLimo.Size = New System.Drawing.Size(167, 22)
		Me.mnuFilAddLimo.Text = "   Add &Limo"
		'
		'mnuFilAddCat
		'
		Me.mnuFilAddCat.Name = "mnuFilAddCat"
		Me.mnuFilAddCat.Size = New System.Drawing.Size(167, 22)
		Me.mnuFilAddCat.Text = "   Add Ca&tering"
		'
		'mnuFilDel
		'
		Me.mnuFilDel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilDelAP, Me._mnuFileArray2_0, Me.mnuFilDelFBO, Me.mnuFilDelCrew, Me.mnuFilDelPax, Me.mnuFilDelLimo, Me.mnuFilDelCat})
		Me.mnuFilDel.Name = "mnuFilDel"
		Me.mnuFilDel.Size = New System.Drawing.Size(202, 22)
		Me.mnuFilDel.Text = "&Delete Data"
		'
		'mnuFilDelAP
		'
		Me.mnuFilDelAP.Name = "mnuFilDelAP"
		Me.mnuFilDelAP.Size = New System.Drawing.Size(225, 22)
		Me.mnuFilDelAP.Text = "Delete &Airport"
		'
		'_mnuFileArray2_0
		'
		Me._mnuFileArray2_0.Name = "_mnuFileArray2_0"
		Me._mnuFileArray2_0.Size = New System.Drawing.Size(222, 6)
		'
		'mnuFilDelFBO
		'
		Me.mnuFilDelFBO.Name = "mnuFilDelFBO"
		Me.mnuFilDelFBO.Size = New System.Drawing.Size(225, 22)
		Me.mnuFilDelFBO.Text = "   Delete Selected &FBO"
		'
		'mnuFilDelCrew
		'
		Me.mnuFilDelCrew.Name = "mnuFilDelCrew"
		Me.mnuFilDelCrew.Size = New System.Drawing.Size(225, 22)
		Me.mnuFilDelCrew.Text = "   Delete Selected &Crew Hotel"
		'
		'mnuFilDelPax
		'
		Me.mnuFilDelPax.Name = "mnuFilDelPax"
		Me.mnuFilDelPax.Size = New System.Drawing.Size(225, 22)
		Me.mnuFilDelPax.Text = "   Delete Selected &Pax Hotel"
		'
		'mnuFilDelLimo
		'
		Me.mnuFilDelLimo.Name = "mnuFilDelLimo"
		Me.mnuFilDelLimo.Size = New System.Drawing.Size(225, 22)
		Me.mnuFilDelLimo.Text = "   Delete Selected &Limo"
		'
		'mnuFilDelCat
		'
		Me.mnuFilDelCat.Name = "mnuFilDelCat"
		Me.mnuFilDelCat.Size = New System.Drawing.Size(225, 22)
		Me.mnuFilDelCat.Text = "   Delete Selected Ca&tering"
		'
		'mnuFilAddAP
		'
		Me.mnuFilAddAP.Name = "mnuFilAddAP"
		Me.mnuFilAddAP.Size = New System.Drawing.Size(202, 22)
		Me.mnuFilAddAP.Text = "Add &New Airport"
		'
		'_mnuFileArray1_0
		'
		Me._mnuFileArray1_0.Name = "_mnuFileArray1_0"
		Me._mnuFileArray1_0.Size = New System.Drawing.Size(199, 6)
		'
		'mnuFilPrint
		'
		Me.mnuFilPrint.Name = "mnuFilPrint"
		Me.mnuFilPrint.Size = New System.Drawing.Size(202, 22)
		Me.mnuFilPrint.Text = "&Print"
		'
		'_mnuFileArray3_0
		'
		Me._mnuFileArray3_0.Name = "_mnuFileArray3_0"
		Me._mnuFileArray3_0.Size = New System.Drawing.Size(199, 6)
		'
		'mnuFilExit
		'
		Me.mnuFilExit.Name = "mnuFilExit"
		Me.mnuFilExit.Size = New System.Drawing.Size(202, 22)
		Me.mnuFilExit.Text = "&Return to Planning Page"
		'
		'_mnuFileExitArray1_0
		'
		Me._mnuFileExitArray1_0.Name = "_mnuFileExitArray1_0"
		Me._mnuFileExitArray1_0.Size = New System.Drawing.Size(199, 6)
		'
		'mnuExit
		'
		Me.mnuExit.Name = "mnuExit"
		Me.mnuExit.Size = New System.Drawing.Size(202, 22)
		Me.mnuExit.Text = "E&xit PritaDex"
		'
		'mnuEdit
		'
		Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdiAP, Me._mnuFileArray4_0, Me.mnuEdiFBO, Me.mnuEdiCrew, Me.mnuEdiPax, Me.mnuEdiLimos, Me.mnuEdiCatering})
		Me.mnuEdit.Name = "mnuEdit"
		Me.mnuEdit.Size = New System.Drawing.Size(39, 20)
		Me.mnuEdit.Text = "&Edit"
		'
		'mnuEdiAP
		'
		Me.mnuEdiAP.Name = "mnuEdiAP"
		Me.mnuEdiAP.Size = New System.Drawing.Size(150, 22)
		Me.mnuEdiAP.Text = "&Airport"
		'
		'_mnuFileArray4_0
		'
		Me._mnuFileArray4_0.Name = "_mnuFileArray4_0"
		Me._mnuFileArray4_0.Size = New System.Drawing.Size(147, 6)
		'
		'mnuEdiFBO
		'
		Me.mnuEdiFBO.Name = "mnuEdiFBO"
		Me.mnuEdiFBO.Size = New System.Drawing.Size(150, 22)
		Me.mnuEdiFBO.Text = "    &FBO"
		'
		'mnuEdiCrew
		'
		Me.mnuEdiCrew.Name = "mnuEdiCrew"
		Me.mnuEdiCrew.Size = New System.Drawing.Size(150, 22)
		Me.mnuEdiCrew.Text = "    &Crew Hotels"
		'
		'mnuEdiPax
		'
		Me.mnuEdiPax.Name = "mnuEdiPax"
		Me.mnuEdiPax.Size = New System.Drawing.Size(150, 22)
		Me.mnuEdiPax.Text = "    &Pax Hotels"
		'
		'mnuEdiLimos
		'
		Me.mnuEdiLimos.Name = "mnuEdiLimos"
		Me.mnuEdiLimos.Size = New System.Drawing.Size(150, 22)
		Me.mnuEdiLimos.Text = "    &Limos"
		'
		'mnuEdiCatering
		'
		Me.mnuEdiCatering.Name = "mnuEdiCatering"
		Me.mnuEdiCatering.Size = New System.Drawing.Size(150, 22)
		Me.mnuEdiCatering.Text = "    Ca&tering"
		'
		'mnuFilSearch
		'
		Me.mnuFilSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilSeaID, Me.mnuFilSeaCity})
		Me.mnuFilSearch.Name = "mnuFilSearch"
		Me.mnuFilSearch.Size = New System.Drawing.Size(118, 20)
		Me.mnuFilSearch.Text = "    Airport &Search    "
		'
		'mnuFilSeaID
		'
		Me.mnuFilSeaID.Name = "mnuFilSeaID"
		Me.mnuFilSeaID.Size = New System.Drawing.Size(130, 22)
		Me.mnuFilSeaID.Text = "   &Identifier"
		'
		'mnuFilSeaCity
		'
		Me.mnuFilSeaCity.Name = "mnuFilSeaCity"
		Me.mnuFilSeaCity.Size = New System.Drawing.Size(130, 22)
		Me.mnuFilSeaCity.Text = "   &City"
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label26.Location = New System.Drawing.Point(0, 22)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(638, 1)
		Me.Label26.TabIndex = 161
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'View
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(639, 461)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.frameAddAP)
		Me.Controls.Add(Me.frameAddCat)
		Me.Controls.Add(Me.frameAddLimo)
		Me.Controls.Add(Me.frameAddPHot)
		Me.Controls.Add(Me.frameAddCHot)
		Me.Controls.Add(Me.frameAddFBO)
		Me.Controls.Add(Me.cboCatering)
		Me.Controls.Add(Me.cboLimos)
		Me.Controls.Add(Me.cboPaxHotels)
		Me.Controls.Add(Me.cboCrewHotels)
		Me.Controls.Add(Me.cboFBOs)
		Me.Controls.Add(Me.txtCTY)
		Me.Controls.Add(Me.txtID)
		Me.Controls.Add(Me.cmdIdentOK)
		Me.Controls.Add(Me.cmdCityOK)
		Me.Controls.Add(Me.cmdNext)
		Me.Controls.Add(Me.cmdPrevious)
		Me.Controls.Add(Me.txtComment)
		Me.Controls.Add(Me.txtZoneCode)
		Me.Controls.Add(Me.txtDay)
		Me.Controls.Add(Me.txtStandard)
		Me.Controls.Add(Me.txtLongitude)
		Me.Controls.Add(Me.txtLatitude)
		Me.Controls.Add(Me.txtState)
		Me.Controls.Add(Me.txtCity)
		Me.Controls.Add(Me.txtIdentifier)
		Me.Controls.Add(Me.Line3)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.lblCTY)
		Me.Controls.Add(Me.lblID)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 42)
		Me.MaximizeBox = False
		Me.Name = "View"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = " "
		Me.frameAddAP.ResumeLayout(False)
		Me.frameAddCat.ResumeLayout(False)
		Me.frameAddCat.PerformLayout()
		Me.frameAddLimo.ResumeLayout(False)
		Me.frameAddLimo.PerformLayout()
		Me.frameAddPHot.ResumeLayout(False)
		Me.frameAddPHot.PerformLayout()
		Me.frameAddCHot.ResumeLayout(False)
		Me.frameAddCHot.PerformLayout()
		Me.frameAddFBO.ResumeLayout(False)
		Me.frameAddFBO.PerformLayout()
		CType(Me.mnuFileArray1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mnuFileArray2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mnuFileArray3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mnuFileArray4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mnuFileExitArray1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
