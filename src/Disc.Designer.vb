<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Disc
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
	Public WithEvents cmdDiscYes As System.Windows.Forms.Button
	Public WithEvents cmdDiscExit As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents DiscLabel1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Disc))
		Me.cmdDiscYes = New System.Windows.Forms.Button
		Me.cmdDiscExit = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.DiscLabel1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmdDiscYes.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDiscYes.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDiscYes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDiscYes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDiscYes.Location = New System.Drawing.Point(136, 401)
		Me.cmdDiscYes.Name = "cmdDiscYes"
		Me.cmdDiscYes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDiscYes.Size = New System.Drawing.Size(113, 33)
		Me.cmdDiscYes.TabIndex = 2
		Me.cmdDiscYes.Text = "&Yes"
		Me.cmdDiscYes.UseVisualStyleBackColor = False
		Me.cmdDiscExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDiscExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDiscExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDiscExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDiscExit.Location = New System.Drawing.Point(394, 401)
		Me.cmdDiscExit.Name = "cmdDiscExit"
		Me.cmdDiscExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDiscExit.Size = New System.Drawing.Size(113, 33)
		Me.cmdDiscExit.TabIndex = 1
		Me.cmdDiscExit.Text = "&Exit"
		Me.cmdDiscExit.UseVisualStyleBackColor = False
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Lucida Handwriting", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Firebrick
		Me.Label1.Location = New System.Drawing.Point(96, 64)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(449, 33)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "QUICK  PLANNING"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(104, 128)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(433, 86)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = resources.GetString("Label2.Text")
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(104, 227)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(433, 104)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = resources.GetString("Label3.Text")
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Green
		Me.Label4.Location = New System.Drawing.Point(100, 366)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(437, 32)
		Me.Label4.TabIndex = 3
		Me.Label4.Text = "Click (Yes) to accept the above conditions, or (Exit) to decline."
		Me.DiscLabel1.BackColor = System.Drawing.Color.Wheat
		Me.DiscLabel1.Cursor = System.Windows.Forms.Cursors.Default
		Me.DiscLabel1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiscLabel1.ForeColor = System.Drawing.Color.Black
		Me.DiscLabel1.Location = New System.Drawing.Point(5, 5)
		Me.DiscLabel1.Name = "DiscLabel1"
		Me.DiscLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiscLabel1.Size = New System.Drawing.Size(630, 30)
		Me.DiscLabel1.TabIndex = 0
		Me.DiscLabel1.Text = "PritaDex ver:"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(639, 461)
		Me.Controls.Add(Me.cmdDiscYes)
		Me.Controls.Add(Me.cmdDiscExit)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.DiscLabel1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Disc"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "QP Disc."
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
