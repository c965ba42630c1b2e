<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QPHelp
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmdCancelHelp As System.Windows.Forms.Button
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents QPHelpLabel1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QPHelp))
		Me.cmdCancelHelp = New System.Windows.Forms.Button
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.QPHelpLabel1 = New System.Windows.Forms.Label
		Me._QPSSTab_TabPage2 = New System.Windows.Forms.TabPage
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.btnUpdateTZ = New System.Windows.Forms.Button
		Me.lblTZMessage = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblAboutQP1 = New System.Windows.Forms.Label
		Me.lblAboutQP2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.lblQPPhone = New System.Windows.Forms.Label
		Me.lblQPName = New System.Windows.Forms.Label
		Me.lblQPAddress = New System.Windows.Forms.Label
		Me.lblQPCity = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.lblAboutQP3 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.lblQPEmail = New System.Windows.Forms.Label
		Me._QPSSTab_TabPage1 = New System.Windows.Forms.TabPage
		Me.rtbQPLic = New System.Windows.Forms.RichTextBox
		Me._QPSSTab_TabPage0 = New System.Windows.Forms.TabPage
		Me.rtbQPHelp = New System.Windows.Forms.RichTextBox
		Me.QPSSTab = New System.Windows.Forms.TabControl
		Me.panelTZupdate = New System.Windows.Forms.Panel
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.btnUpdateTZWeb = New System.Windows.Forms.Button
		Me.btnUpdateCancel = New System.Windows.Forms.Button
		Me.txtUpdateEmail = New System.Windows.Forms.TextBox
		Me.txtUpdateCompany = New System.Windows.Forms.TextBox
		Me.txtUpdateName = New System.Windows.Forms.TextBox
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me._QPSSTab_TabPage2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me._QPSSTab_TabPage1.SuspendLayout()
		Me._QPSSTab_TabPage0.SuspendLayout()
		Me.QPSSTab.SuspendLayout()
		Me.panelTZupdate.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdCancelHelp
		'
		Me.cmdCancelHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancelHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelHelp.Location = New System.Drawing.Point(181, 423)
		Me.cmdCancelHelp.Name = "cmdCancelHelp"
		Me.cmdCancelHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelHelp.Size = New System.Drawing.Size(265, 30)
		Me.cmdCancelHelp.TabIndex = 1
		Me.cmdCancelHelp.Text = "&Return to Planning"
		Me.cmdCancelHelp.UseVisualStyleBackColor = False
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(609, 434)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(9, 17)
		Me.Label10.TabIndex = 24
		Me.Label10.Text = " "
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.White
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(601, 434)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(9, 17)
		Me.Label11.TabIndex = 23
		Me.Label11.Text = " "
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.Blue
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(593, 434)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(9, 17)
		Me.Label12.TabIndex = 22
		Me.Label12.Text = " "
		'
		'QPHelpLabel1
		'
		Me.QPHelpLabel1.BackColor = System.Drawing.Color.Wheat
		Me.QPHelpLabel1.Cursor = System.Windows.Forms.Cursors.Default
		Me.QPHelpLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QPHelpLabel1.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.QPHelpLabel1.Location = New System.Drawing.Point(9, 9)
		Me.QPHelpLabel1.Name = "QPHelpLabel1"
		Me.QPHelpLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QPHelpLabel1.Size = New System.Drawing.Size(620, 23)
		Me.QPHelpLabel1.TabIndex = 0
		'
		'_QPSSTab_TabPage2
		'
		Me._QPSSTab_TabPage2.Controls.Add(Me.Frame1)
		Me._QPSSTab_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._QPSSTab_TabPage2.Name = "_QPSSTab_TabPage2"
		Me._QPSSTab_TabPage2.Size = New System.Drawing.Size(617, 361)
		Me._QPSSTab_TabPage2.TabIndex = 2
		Me._QPSSTab_TabPage2.Text = "About QP"
		Me._QPSSTab_TabPage2.UseVisualStyleBackColor = True
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.btnUpdateTZ)
		Me.Frame1.Controls.Add(Me.lblTZMessage)
		Me.Frame1.Controls.Add(Me.Label9)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.lblAboutQP1)
		Me.Frame1.Controls.Add(Me.lblAboutQP2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.lblQPPhone)
		Me.Frame1.Controls.Add(Me.lblQPName)
		Me.Frame1.Controls.Add(Me.lblQPAddress)
		Me.Frame1.Controls.Add(Me.lblQPCity)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.lblAboutQP3)
		Me.Frame1.Controls.Add(Me.Label8)
		Me.Frame1.Controls.Add(Me.lblQPEmail)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(40, 15)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(545, 326)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		'
		'btnUpdateTZ
		'
		Me.btnUpdateTZ.Location = New System.Drawing.Point(304, 117)
		Me.btnUpdateTZ.Name = "btnUpdateTZ"
		Me.btnUpdateTZ.Size = New System.Drawing.Size(176, 37)
		Me.btnUpdateTZ.TabIndex = 27
		Me.btnUpdateTZ.Text = "Update TZ"
		Me.btnUpdateTZ.UseVisualStyleBackColor = True
		Me.btnUpdateTZ.Visible = False
		'
		'lblTZMessage
		'
		Me.lblTZMessage.AutoSize = True
		Me.lblTZMessage.ForeColor = System.Drawing.Color.Green
		Me.lblTZMessage.Location = New System.Drawing.Point(290, 97)
		Me.lblTZMessage.Name = "lblTZMessage"
		Me.lblTZMessage.Size = New System.Drawing.Size(11, 14)
		Me.lblTZMessage.TabIndex = 26
		Me.lblTZMessage.Text = "-"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(421, 302)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(103, 17)
		Me.Label9.TabIndex = 25
		Me.Label9.Text = "Copyright, 1989-2017"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(33, 81)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(133, 17)
		Me.Label2.TabIndex = 19
		Me.Label2.Text = "Serial Number :"
		'
		'lblAboutQP1
		'
		Me.lblAboutQP1.BackColor = System.Drawing.SystemColors.Control
		Me.lblAboutQP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAboutQP1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAboutQP1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAboutQP1.Location = New System.Drawing.Point(192, 65)
		Me.lblAboutQP1.Name = "lblAboutQP1"
		Me.lblAboutQP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAboutQP1.Size = New System.Drawing.Size(233, 17)
		Me.lblAboutQP1.TabIndex = 18
		Me.lblAboutQP1.Text = "lblAboutQP1"
		'
		'lblAboutQP2
		'
		Me.lblAboutQP2.BackColor = System.Drawing.SystemColors.Control
		Me.lblAboutQP2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAboutQP2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAboutQP2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAboutQP2.Location = New System.Drawing.Point(192, 81)
		Me.lblAboutQP2.Name = "lblAboutQP2"
		Me.lblAboutQP2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAboutQP2.Size = New System.Drawing.Size(233, 17)
		Me.lblAboutQP2.TabIndex = 17
		Me.lblAboutQP2.Text = "lblAboutQP2"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(33, 65)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(122, 17)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "Name :"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Firebrick
		Me.Label3.Location = New System.Drawing.Point(16, 168)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(233, 25)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "For Questions or Orders :"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(56, 200)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(73, 17)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Write to :"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(56, 264)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(57, 17)
		Me.Label5.TabIndex = 13
		Me.Label5.Text = "Phone :"
		'
		'lblQPPhone
		'
		Me.lblQPPhone.BackColor = System.Drawing.SystemColors.Control
		Me.lblQPPhone.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQPPhone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQPPhone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQPPhone.Location = New System.Drawing.Point(192, 264)
		Me.lblQPPhone.Name = "lblQPPhone"
		Me.lblQPPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQPPhone.Size = New System.Drawing.Size(177, 17)
		Me.lblQPPhone.TabIndex = 12
		Me.lblQPPhone.Text = "lblQPPhone"
		'
		'lblQPName
		'
		Me.lblQPName.BackColor = System.Drawing.SystemColors.Control
		Me.lblQPName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQPName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQPName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQPName.Location = New System.Drawing.Point(192, 200)
		Me.lblQPName.Name = "lblQPName"
		Me.lblQPName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQPName.Size = New System.Drawing.Size(281, 17)
		Me.lblQPName.TabIndex = 11
		Me.lblQPName.Text = "lblQPName"
		'
		'lblQPAddress
		'
		Me.lblQPAddress.BackColor = System.Drawing.SystemColors.Control
		Me.lblQPAddress.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQPAddress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQPAddress.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQPAddress.Location = New System.Drawing.Point(192, 216)
		Me.lblQPAddress.Name = "lblQPAddress"
		Me.lblQPAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQPAddress.Size = New System.Drawing.Size(281, 17)
		Me.lblQPAddress.TabIndex = 10
		Me.lblQPAddress.Text = "lblQPAddress"
		'
		'lblQPCity
		'
		Me.lblQPCity.BackColor = System.Drawing.SystemColors.Control
		Me.lblQPCity.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQPCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQPCity.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQPCity.Location = New System.Drawing.Point(192, 232)
		Me.lblQPCity.Name = "lblQPCity"
		Me.lblQPCity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQPCity.Size = New System.Drawing.Size(281, 17)
		Me.lblQPCity.TabIndex = 9
		Me.lblQPCity.Text = "lblQPCity"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Lucida Handwriting", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Firebrick
		Me.Label6.Location = New System.Drawing.Point(56, 24)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(425, 41)
		Me.Label6.TabIndex = 8
		Me.Label6.Text = "PRITADEX"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(33, 97)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(144, 17)
		Me.Label7.TabIndex = 7
		Me.Label7.Text = "TZ Database Exp. "
		'
		'lblAboutQP3
		'
		Me.lblAboutQP3.BackColor = System.Drawing.SystemColors.Control
		Me.lblAboutQP3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAboutQP3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAboutQP3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAboutQP3.Location = New System.Drawing.Point(192, 97)
		Me.lblAboutQP3.Name = "lblAboutQP3"
		Me.lblAboutQP3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAboutQP3.Size = New System.Drawing.Size(92, 17)
		Me.lblAboutQP3.TabIndex = 6
		Me.lblAboutQP3.Text = "lblAboutQP3"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(56, 280)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(97, 17)
		Me.Label8.TabIndex = 5
		Me.Label8.Text = "Email Address :"
		'
		'lblQPEmail
		'
		Me.lblQPEmail.BackColor = System.Drawing.SystemColors.Control
		Me.lblQPEmail.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQPEmail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQPEmail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQPEmail.Location = New System.Drawing.Point(192, 280)
		Me.lblQPEmail.Name = "lblQPEmail"
		Me.lblQPEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQPEmail.Size = New System.Drawing.Size(137, 17)
		Me.lblQPEmail.TabIndex = 4
		Me.lblQPEmail.Text = "lblQPEmail"
		'
		'_QPSSTab_TabPage1
		'
		Me._QPSSTab_TabPage1.Controls.Add(Me.rtbQPLic)
		Me._QPSSTab_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._QPSSTab_TabPage1.Name = "_QPSSTab_TabPage1"
		Me._QPSSTab_TabPage1.Size = New System.Drawing.Size(617, 361)
		Me._QPSSTab_TabPage1.TabIndex = 1
		Me._QPSSTab_TabPage1.Text = "QP License Agreement"
		Me._QPSSTab_TabPage1.UseVisualStyleBackColor = True
		'
		'rtbQPLic
		'
		Me.rtbQPLic.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rtbQPLic.HideSelection = False
		Me.rtbQPLic.Location = New System.Drawing.Point(6, 11)
		Me.rtbQPLic.MaxLength = 10000
		Me.rtbQPLic.Name = "rtbQPLic"
		Me.rtbQPLic.ReadOnly = True
		Me.rtbQPLic.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.rtbQPLic.Size = New System.Drawing.Size(609, 330)
		Me.rtbQPLic.TabIndex = 20
		Me.rtbQPLic.TabStop = False
		Me.rtbQPLic.Text = ""
		'
		'_QPSSTab_TabPage0
		'
		Me._QPSSTab_TabPage0.Controls.Add(Me.rtbQPHelp)
		Me._QPSSTab_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._QPSSTab_TabPage0.Name = "_QPSSTab_TabPage0"
		Me._QPSSTab_TabPage0.Size = New System.Drawing.Size(617, 361)
		Me._QPSSTab_TabPage0.TabIndex = 0
		Me._QPSSTab_TabPage0.Text = "PritaDex Help"
		Me._QPSSTab_TabPage0.UseVisualStyleBackColor = True
		'
		'rtbQPHelp
		'
		Me.rtbQPHelp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rtbQPHelp.HideSelection = False
		Me.rtbQPHelp.Location = New System.Drawing.Point(6, 11)
		Me.rtbQPHelp.MaxLength = 10000
		Me.rtbQPHelp.Name = "rtbQPHelp"
		Me.rtbQPHelp.ReadOnly = True
		Me.rtbQPHelp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.rtbQPHelp.Size = New System.Drawing.Size(609, 333)
		Me.rtbQPHelp.TabIndex = 21
		Me.rtbQPHelp.Text = ""
		'
		'QPSSTab
		'
		Me.QPSSTab.Controls.Add(Me._QPSSTab_TabPage0)
		Me.QPSSTab.Controls.Add(Me._QPSSTab_TabPage1)
		Me.QPSSTab.Controls.Add(Me._QPSSTab_TabPage2)
		Me.QPSSTab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QPSSTab.ItemSize = New System.Drawing.Size(42, 18)
		Me.QPSSTab.Location = New System.Drawing.Point(8, 35)
		Me.QPSSTab.Name = "QPSSTab"
		Me.QPSSTab.SelectedIndex = 2
		Me.QPSSTab.Size = New System.Drawing.Size(625, 387)
		Me.QPSSTab.TabIndex = 2
		'
		'panelTZupdate
		'
		Me.panelTZupdate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panelTZupdate.Controls.Add(Me.Label23)
		Me.panelTZupdate.Controls.Add(Me.Label22)
		Me.panelTZupdate.Controls.Add(Me.Label20)
		Me.panelTZupdate.Controls.Add(Me.Label21)
		Me.panelTZupdate.Controls.Add(Me.btnUpdateTZWeb)
		Me.panelTZupdate.Controls.Add(Me.btnUpdateCancel)
		Me.panelTZupdate.Controls.Add(Me.txtUpdateEmail)
		Me.panelTZupdate.Controls.Add(Me.txtUpdateCompany)
		Me.panelTZupdate.Controls.Add(Me.txtUpdateName)
		Me.panelTZupdate.Controls.Add(Me.Label19)
		Me.panelTZupdate.Controls.Add(Me.Label18)
		Me.panelTZupdate.Controls.Add(Me.Label17)
		Me.panelTZupdate.Controls.Add(Me.Label16)
		Me.panelTZupdate.Controls.Add(Me.Label15)
		Me.panelTZupdate.Controls.Add(Me.Label14)
		Me.panelTZupdate.Controls.Add(Me.Label13)
		Me.panelTZupdate.Location = New System.Drawing.Point(131, 65)
		Me.panelTZupdate.Margin = New System.Windows.Forms.Padding(4)
		Me.panelTZupdate.Name = "panelTZupdate"
		Me.panelTZupdate.Size = New System.Drawing.Size(393, 388)
		Me.panelTZupdate.TabIndex = 27
		Me.panelTZupdate.Visible = False
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.Location = New System.Drawing.Point(18, 112)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(93, 14)
		Me.Label23.TabIndex = 15
		Me.Label23.Text = "*  (required items)"
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.Color.Red
		Me.Label22.Location = New System.Drawing.Point(9, 184)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(18, 24)
		Me.Label22.TabIndex = 14
		Me.Label22.Text = "*"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.Color.Red
		Me.Label20.Location = New System.Drawing.Point(9, 148)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(18, 24)
		Me.Label20.TabIndex = 12
		Me.Label20.Text = "*"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.Red
		Me.Label21.Location = New System.Drawing.Point(9, 219)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(18, 24)
		Me.Label21.TabIndex = 13
		Me.Label21.Text = "*"
		'
		'btnUpdateTZWeb
		'
		Me.btnUpdateTZWeb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnUpdateTZWeb.ForeColor = System.Drawing.Color.Blue
		Me.btnUpdateTZWeb.Location = New System.Drawing.Point(198, 281)
		Me.btnUpdateTZWeb.Name = "btnUpdateTZWeb"
		Me.btnUpdateTZWeb.Size = New System.Drawing.Size(150, 32)
		Me.btnUpdateTZWeb.TabIndex = 11
		Me.btnUpdateTZWeb.Text = "Update TZ"
		Me.btnUpdateTZWeb.UseVisualStyleBackColor = True
		'
		'btnUpdateCancel
		'
		Me.btnUpdateCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnUpdateCancel.Location = New System.Drawing.Point(30, 281)
		Me.btnUpdateCancel.Name = "btnUpdateCancel"
		Me.btnUpdateCancel.Size = New System.Drawing.Size(146, 32)
		Me.btnUpdateCancel.TabIndex = 10
		Me.btnUpdateCancel.Text = "Cancel"
		Me.btnUpdateCancel.UseVisualStyleBackColor = True
		'
		'txtUpdateEmail
		'
		Me.txtUpdateEmail.Location = New System.Drawing.Point(98, 219)
		Me.txtUpdateEmail.Name = "txtUpdateEmail"
		Me.txtUpdateEmail.Size = New System.Drawing.Size(250, 20)
		Me.txtUpdateEmail.TabIndex = 9
		'
		'txtUpdateCompany
		'
		Me.txtUpdateCompany.Location = New System.Drawing.Point(97, 184)
		Me.txtUpdateCompany.Name = "txtUpdateCompany"
		Me.txtUpdateCompany.Size = New System.Drawing.Size(250, 20)
		Me.txtUpdateCompany.TabIndex = 8
		'
		'txtUpdateName
		'
		Me.txtUpdateName.Location = New System.Drawing.Point(97, 148)
		Me.txtUpdateName.Name = "txtUpdateName"
		Me.txtUpdateName.Size = New System.Drawing.Size(250, 20)
		Me.txtUpdateName.TabIndex = 7
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(27, 221)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(41, 15)
		Me.Label19.TabIndex = 6
		Me.Label19.Text = "Email:"
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(27, 186)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(63, 15)
		Me.Label18.TabIndex = 5
		Me.Label18.Text = "Company:"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(27, 150)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(43, 15)
		Me.Label17.TabIndex = 4
		Me.Label17.Text = "Name:"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(52, 87)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(213, 14)
		Me.Label16.TabIndex = 3
		Me.Label16.Text = "more easily.  All data is secure and private."
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(52, 73)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(274, 14)
		Me.Label15.TabIndex = 2
		Me.Label15.Text = "update our records and keep PritaDex up to date "
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(52, 59)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(266, 14)
		Me.Label14.TabIndex = 1
		Me.Label14.Text = "Entry of your Name and Email address will allow us to"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(109, 21)
		Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(156, 19)
		Me.Label13.TabIndex = 0
		Me.Label13.Text = "Time Zones Update"
		'
		'QPHelp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(639, 461)
		Me.Controls.Add(Me.panelTZupdate)
		Me.Controls.Add(Me.cmdCancelHelp)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.QPHelpLabel1)
		Me.Controls.Add(Me.QPSSTab)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "QPHelp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.Text = "QPHelp"
		Me._QPSSTab_TabPage2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me._QPSSTab_TabPage1.ResumeLayout(False)
		Me._QPSSTab_TabPage0.ResumeLayout(False)
		Me.QPSSTab.ResumeLayout(False)
		Me.panelTZupdate.ResumeLayout(False)
		Me.panelTZupdate.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
    Public WithEvents _QPSSTab_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTZMessage As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblAboutQP1 As System.Windows.Forms.Label
    Public WithEvents lblAboutQP2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents lblQPPhone As System.Windows.Forms.Label
    Public WithEvents lblQPName As System.Windows.Forms.Label
    Public WithEvents lblQPAddress As System.Windows.Forms.Label
    Public WithEvents lblQPCity As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblAboutQP3 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents lblQPEmail As System.Windows.Forms.Label
    Public WithEvents _QPSSTab_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents rtbQPLic As System.Windows.Forms.RichTextBox
    Public WithEvents _QPSSTab_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents rtbQPHelp As System.Windows.Forms.RichTextBox
    Public WithEvents QPSSTab As System.Windows.Forms.TabControl
    Friend WithEvents btnUpdateTZ As System.Windows.Forms.Button
    Friend WithEvents panelTZupdate As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnUpdateTZWeb As System.Windows.Forms.Button
    Friend WithEvents btnUpdateCancel As System.Windows.Forms.Button
    Friend WithEvents txtUpdateEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtUpdateCompany As System.Windows.Forms.TextBox
    Friend WithEvents txtUpdateName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
#End Region
End Class
