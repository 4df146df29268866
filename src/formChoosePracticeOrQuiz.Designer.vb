<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formChoosePracticeOrQuiz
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents cmdQuit As System.Windows.Forms.Button
	Public WithEvents cmd2 As System.Windows.Forms.Button
	Public WithEvents cmd1 As System.Windows.Forms.Button
	Public WithEvents cmd0 As System.Windows.Forms.Button
	Public WithEvents cmdHome As System.Windows.Forms.Button
	Public WithEvents lblChoose As System.Windows.Forms.Label
	Public WithEvents lblActivity2 As System.Windows.Forms.Label
	Public WithEvents lblActivity1 As System.Windows.Forms.Label
	Public WithEvents lblActivity0 As System.Windows.Forms.Label
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents lblTitle As System.Windows.Forms.Label
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formChoosePracticeOrQuiz))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdQuit = New System.Windows.Forms.Button
		Me.cmd2 = New System.Windows.Forms.Button
		Me.cmd1 = New System.Windows.Forms.Button
		Me.cmd0 = New System.Windows.Forms.Button
		Me.cmdHome = New System.Windows.Forms.Button
		Me.lblChoose = New System.Windows.Forms.Label
		Me.lblActivity2 = New System.Windows.Forms.Label
		Me.lblActivity1 = New System.Windows.Forms.Label
		Me.lblActivity0 = New System.Windows.Forms.Label
		Me.lblTitle = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line2, Me.Line1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(994, 699)
		Me.ShapeContainer1.TabIndex = 11
		Me.ShapeContainer1.TabStop = False
		'
		'Line2
		'
		Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Name = "Line2"
		Me.Line2.X1 = 0
		Me.Line2.X2 = 992
		Me.Line2.Y1 = 616
		Me.Line2.Y2 = 616
		'
		'Line1
		'
		Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Name = "Line1"
		Me.Line1.X1 = 0
		Me.Line1.X2 = 992
		Me.Line1.Y1 = 87
		Me.Line1.Y2 = 87
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(24, 552)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(129, 49)
		Me.cmdHelp.TabIndex = 10
		Me.cmdHelp.Text = "Help"
		Me.cmdHelp.UseVisualStyleBackColor = False
		'
		'cmdQuit
		'
		Me.cmdQuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdQuit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdQuit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdQuit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdQuit.Location = New System.Drawing.Point(840, 632)
		Me.cmdQuit.Name = "cmdQuit"
		Me.cmdQuit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdQuit.Size = New System.Drawing.Size(129, 49)
		Me.cmdQuit.TabIndex = 8
		Me.cmdQuit.Text = "Exit Program"
		Me.cmdQuit.UseVisualStyleBackColor = False
		'
		'cmd2
		'
		Me.cmd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmd2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd2.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd2.Location = New System.Drawing.Point(240, 392)
		Me.cmd2.Name = "cmd2"
		Me.cmd2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd2.Size = New System.Drawing.Size(200, 77)
		Me.cmd2.TabIndex = 4
		Me.cmd2.Tag = "2"
		Me.cmd2.Text = "Command1"
		Me.cmd2.UseVisualStyleBackColor = False
		'
		'cmd1
		'
		Me.cmd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmd1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd1.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd1.Location = New System.Drawing.Point(240, 288)
		Me.cmd1.Name = "cmd1"
		Me.cmd1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd1.Size = New System.Drawing.Size(200, 77)
		Me.cmd1.TabIndex = 3
		Me.cmd1.Tag = "1"
		Me.cmd1.Text = "Command1"
		Me.cmd1.UseVisualStyleBackColor = False
		'
		'cmd0
		'
		Me.cmd0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmd0.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd0.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd0.Location = New System.Drawing.Point(240, 184)
		Me.cmd0.Name = "cmd0"
		Me.cmd0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd0.Size = New System.Drawing.Size(200, 77)
		Me.cmd0.TabIndex = 2
		Me.cmd0.Tag = "0"
		Me.cmd0.Text = "Command1"
		Me.cmd0.UseVisualStyleBackColor = False
		'
		'cmdHome
		'
		Me.cmdHome.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdHome.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHome.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHome.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHome.Location = New System.Drawing.Point(24, 632)
		Me.cmdHome.Name = "cmdHome"
		Me.cmdHome.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHome.Size = New System.Drawing.Size(129, 49)
		Me.cmdHome.TabIndex = 1
		Me.cmdHome.Text = "Home"
		Me.cmdHome.UseVisualStyleBackColor = False
		'
		'lblChoose
		'
		Me.lblChoose.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblChoose.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblChoose.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblChoose.ForeColor = System.Drawing.Color.Navy
		Me.lblChoose.Location = New System.Drawing.Point(152, 120)
		Me.lblChoose.Name = "lblChoose"
		Me.lblChoose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblChoose.Size = New System.Drawing.Size(121, 33)
		Me.lblChoose.TabIndex = 9
		Me.lblChoose.Text = "Choose"
		'
		'lblActivity2
		'
		Me.lblActivity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblActivity2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblActivity2.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblActivity2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblActivity2.Location = New System.Drawing.Point(480, 408)
		Me.lblActivity2.Name = "lblActivity2"
		Me.lblActivity2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblActivity2.Size = New System.Drawing.Size(465, 33)
		Me.lblActivity2.TabIndex = 7
		Me.lblActivity2.Text = "Label1"
		'
		'lblActivity1
		'
		Me.lblActivity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblActivity1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblActivity1.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblActivity1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblActivity1.Location = New System.Drawing.Point(480, 312)
		Me.lblActivity1.Name = "lblActivity1"
		Me.lblActivity1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblActivity1.Size = New System.Drawing.Size(457, 33)
		Me.lblActivity1.TabIndex = 6
		Me.lblActivity1.Text = "Label1"
		'
		'lblActivity0
		'
		Me.lblActivity0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblActivity0.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblActivity0.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblActivity0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblActivity0.Location = New System.Drawing.Point(480, 208)
		Me.lblActivity0.Name = "lblActivity0"
		Me.lblActivity0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblActivity0.Size = New System.Drawing.Size(489, 33)
		Me.lblActivity0.TabIndex = 5
		Me.lblActivity0.Text = "Label1"
		'
		'lblTitle
		'
		Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblTitle.Location = New System.Drawing.Point(201, 13)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTitle.Size = New System.Drawing.Size(601, 65)
		Me.lblTitle.TabIndex = 0
		Me.lblTitle.Text = "Beginner"
		Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'formChoosePracticeOrQuiz
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(994, 699)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdQuit)
		Me.Controls.Add(Me.cmd2)
		Me.Controls.Add(Me.cmd1)
		Me.Controls.Add(Me.cmd0)
		Me.Controls.Add(Me.cmdHome)
		Me.Controls.Add(Me.lblChoose)
		Me.Controls.Add(Me.lblActivity2)
		Me.Controls.Add(Me.lblActivity1)
		Me.Controls.Add(Me.lblActivity0)
		Me.Controls.Add(Me.lblTitle)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "formChoosePracticeOrQuiz"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Fingerspelling Tutor by Example Studio "
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
