<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Intro
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents IntroTimer As System.Windows.Forms.Timer
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lblQPName As System.Windows.Forms.Label
	Public WithEvents lblAddress As System.Windows.Forms.Label
	Public WithEvents lblCityState As System.Windows.Forms.Label
	Public WithEvents lblPhone As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents lblEmail As System.Windows.Forms.Label
	Public WithEvents IntroLabel1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Intro))
		Me.IntroTimer = New System.Windows.Forms.Timer(components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.lblQPName = New System.Windows.Forms.Label
		Me.lblAddress = New System.Windows.Forms.Label
		Me.lblCityState = New System.Windows.Forms.Label
		Me.lblPhone = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.lblEmail = New System.Windows.Forms.Label
		Me.IntroLabel1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'IntroTimer
		'
		Me.IntroTimer.Enabled = True
		Me.IntroTimer.Interval = 3000
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(27, 440)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(177, 17)
		Me.Label1.TabIndex = 13
		Me.Label1.Text = "Copyright, 1989-...."
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Lucida Handwriting", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Firebrick
		Me.Label8.Location = New System.Drawing.Point(184, 64)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(265, 65)
		Me.Label8.TabIndex = 12
		Me.Label8.Text = "QUICK"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Lucida Handwriting", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Firebrick
		Me.Label2.Location = New System.Drawing.Point(85, 129)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(470, 65)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "~ PLANNING ~"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.DimGray
		Me.Label3.Location = New System.Drawing.Point(232, 215)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(177, 17)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "an Itinerary Planner for :"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.DimGray
		Me.Label4.Location = New System.Drawing.Point(248, 232)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(145, 17)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "Corporate  Aircraft"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblQPName
		'
		Me.lblQPName.BackColor = System.Drawing.SystemColors.Control
		Me.lblQPName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQPName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQPName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQPName.Location = New System.Drawing.Point(224, 312)
		Me.lblQPName.Name = "lblQPName"
		Me.lblQPName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQPName.Size = New System.Drawing.Size(185, 17)
		Me.lblQPName.TabIndex = 8
		Me.lblQPName.Text = "Name"
		Me.lblQPName.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblAddress
		'
		Me.lblAddress.BackColor = System.Drawing.SystemColors.Control
		Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAddress.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAddress.Location = New System.Drawing.Point(224, 328)
		Me.lblAddress.Name = "lblAddress"
		Me.lblAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAddress.Size = New System.Drawing.Size(185, 17)
		Me.lblAddress.TabIndex = 7
		Me.lblAddress.Text = "Address"
		Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblCityState
		'
		Me.lblCityState.BackColor = System.Drawing.SystemColors.Control
		Me.lblCityState.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCityState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCityState.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCityState.Location = New System.Drawing.Point(224, 344)
		Me.lblCityState.Name = "lblCityState"
		Me.lblCityState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCityState.Size = New System.Drawing.Size(185, 17)
		Me.lblCityState.TabIndex = 6
		Me.lblCityState.Text = "City, State"
		Me.lblCityState.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblPhone
		'
		Me.lblPhone.BackColor = System.Drawing.SystemColors.Control
		Me.lblPhone.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPhone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPhone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPhone.Location = New System.Drawing.Point(224, 376)
		Me.lblPhone.Name = "lblPhone"
		Me.lblPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPhone.Size = New System.Drawing.Size(185, 17)
		Me.lblPhone.TabIndex = 5
		Me.lblPhone.Text = "Phone"
		Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Blue
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(617, 435)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(10, 17)
		Me.Label5.TabIndex = 4
		Me.Label5.Text = " "
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.White
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(607, 435)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(10, 17)
		Me.Label6.TabIndex = 3
		Me.Label6.Text = " "
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(597, 435)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(12, 17)
		Me.Label7.TabIndex = 2
		Me.Label7.Text = " "
		'
		'lblEmail
		'
		Me.lblEmail.BackColor = System.Drawing.SystemColors.Control
		Me.lblEmail.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEmail.Location = New System.Drawing.Point(224, 392)
		Me.lblEmail.Name = "lblEmail"
		Me.lblEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEmail.Size = New System.Drawing.Size(185, 17)
		Me.lblEmail.TabIndex = 1
		Me.lblEmail.Text = "Email"
		Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'IntroLabel1
		'
		Me.IntroLabel1.BackColor = System.Drawing.Color.Wheat
		Me.IntroLabel1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IntroLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IntroLabel1.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.IntroLabel1.Location = New System.Drawing.Point(5, 5)
		Me.IntroLabel1.Name = "IntroLabel1"
		Me.IntroLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IntroLabel1.Size = New System.Drawing.Size(631, 30)
		Me.IntroLabel1.TabIndex = 0
		Me.IntroLabel1.Text = " "
		'
		'Intro
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(639, 461)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.lblQPName)
		Me.Controls.Add(Me.lblAddress)
		Me.Controls.Add(Me.lblCityState)
		Me.Controls.Add(Me.lblPhone)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.lblEmail)
		Me.Controls.Add(Me.IntroLabel1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Intro"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "QP Intro"
		Me.ResumeLayout(False)

	End Sub
End Class
