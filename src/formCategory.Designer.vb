<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formCategory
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
	Public WithEvents cmdGo As System.Windows.Forms.Button
	Public WithEvents cmdQuit As System.Windows.Forms.Button
	Public WithEvents cmdMore As System.Windows.Forms.Button
	Public WithEvents cmdBack As System.Windows.Forms.Button
	Public WithEvents cmdHome As System.Windows.Forms.Button
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents lblChoose As System.Windows.Forms.Label
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Public WithEvents lblTitle As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formCategory))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdGo = New System.Windows.Forms.Button
		Me.cmdQuit = New System.Windows.Forms.Button
		Me.cmdMore = New System.Windows.Forms.Button
		Me.cmdBack = New System.Windows.Forms.Button
		Me.cmdHome = New System.Windows.Forms.Button
		Me.lblChoose = New System.Windows.Forms.Label
		Me.lblTitle = New System.Windows.Forms.Label
		Me.lblHowMany = New System.Windows.Forms.Label
		Me.txtHowMany = New System.Windows.Forms.TextBox
		Me.PanelLeft = New System.Windows.Forms.Panel
		Me.rb4 = New System.Windows.Forms.RadioButton
		Me.rb2 = New System.Windows.Forms.RadioButton
		Me.rb3 = New System.Windows.Forms.RadioButton
		Me.rb1 = New System.Windows.Forms.RadioButton
		Me.PanelRight = New System.Windows.Forms.Panel
		Me.cat2 = New System.Windows.Forms.Button
		Me.cat1 = New System.Windows.Forms.Button
		Me.cat0 = New System.Windows.Forms.Button
		Me.PanelLeft.SuspendLayout()
		Me.PanelRight.SuspendLayout()
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line2, Me.Line1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(994, 699)
		Me.ShapeContainer1.TabIndex = 20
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
		Me.cmdHelp.TabIndex = 16
		Me.cmdHelp.Text = "Help"
		Me.cmdHelp.UseVisualStyleBackColor = False
		'
		'cmdGo
		'
		Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGo.Font = New System.Drawing.Font("Trebuchet MS", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGo.Location = New System.Drawing.Point(110, 391)
		Me.cmdGo.Name = "cmdGo"
		Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGo.Size = New System.Drawing.Size(215, 77)
		Me.cmdGo.TabIndex = 13
		Me.cmdGo.Text = "Go!"
		Me.cmdGo.UseVisualStyleBackColor = False
		'
		'cmdQuit
		'
		Me.cmdQuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdQuit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdQuit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdQuit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdQuit.Location = New System.Drawing.Point(832, 632)
		Me.cmdQuit.Name = "cmdQuit"
		Me.cmdQuit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdQuit.Size = New System.Drawing.Size(129, 49)
		Me.cmdQuit.TabIndex = 12
		Me.cmdQuit.Text = "Exit Program"
		Me.cmdQuit.UseVisualStyleBackColor = False
		'
		'cmdMore
		'
		Me.cmdMore.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdMore.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMore.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdMore.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMore.Location = New System.Drawing.Point(648, 472)
		Me.cmdMore.Name = "cmdMore"
		Me.cmdMore.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMore.Size = New System.Drawing.Size(200, 77)
		Me.cmdMore.TabIndex = 7
		Me.cmdMore.Text = "More..."
		Me.cmdMore.UseVisualStyleBackColor = False
		'
		'cmdBack
		'
		Me.cmdBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBack.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBack.Location = New System.Drawing.Point(168, 632)
		Me.cmdBack.Name = "cmdBack"
		Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBack.Size = New System.Drawing.Size(129, 49)
		Me.cmdBack.TabIndex = 3
		Me.cmdBack.Text = "Back"
		Me.cmdBack.UseVisualStyleBackColor = False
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
		Me.cmdHome.TabIndex = 2
		Me.cmdHome.Text = "Home"
		Me.cmdHome.UseVisualStyleBackColor = False
		'
		'lblChoose
		'
		Me.lblChoose.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblChoose.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblChoose.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblChoose.ForeColor = System.Drawing.Color.Navy
		Me.lblChoose.Location = New System.Drawing.Point(544, 144)
		Me.lblChoose.Name = "lblChoose"
		Me.lblChoose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblChoose.Size = New System.Drawing.Size(266, 41)
		Me.lblChoose.TabIndex = 1
		Me.lblChoose.Text = "Choose one:"
		'
		'lblTitle
		'
		Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblTitle.Location = New System.Drawing.Point(-2, 18)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTitle.Size = New System.Drawing.Size(993, 57)
		Me.lblTitle.TabIndex = 0
		Me.lblTitle.Text = "My First Fingerspeller Quiz"
		Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblHowMany
		'
		Me.lblHowMany.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblHowMany.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHowMany.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHowMany.ForeColor = System.Drawing.Color.Navy
		Me.lblHowMany.Location = New System.Drawing.Point(105, 144)
		Me.lblHowMany.Name = "lblHowMany"
		Me.lblHowMany.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHowMany.Size = New System.Drawing.Size(249, 41)
		Me.lblHowMany.TabIndex = 11
		Me.lblHowMany.Text = "How many?"
		Me.lblHowMany.Visible = False
		'
		'txtHowMany
		'
		Me.txtHowMany.AcceptsReturn = True
		Me.txtHowMany.BackColor = System.Drawing.SystemColors.Window
		Me.txtHowMany.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHowMany.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtHowMany.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHowMany.Location = New System.Drawing.Point(248, 317)
		Me.txtHowMany.MaxLength = 0
		Me.txtHowMany.Name = "txtHowMany"
		Me.txtHowMany.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHowMany.Size = New System.Drawing.Size(49, 40)
		Me.txtHowMany.TabIndex = 15
		Me.txtHowMany.Text = "3"
		'
		'PanelLeft
		'
		Me.PanelLeft.Controls.Add(Me.rb4)
		Me.PanelLeft.Controls.Add(Me.rb2)
		Me.PanelLeft.Controls.Add(Me.rb3)
		Me.PanelLeft.Controls.Add(Me.rb1)
		Me.PanelLeft.Location = New System.Drawing.Point(212, 184)
		Me.PanelLeft.Name = "PanelLeft"
		Me.PanelLeft.Size = New System.Drawing.Size(113, 192)
		Me.PanelLeft.TabIndex = 18
		'
		'rb4
		'
		Me.rb4.AutoSize = True
		Me.rb4.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb4.ForeColor = System.Drawing.Color.Navy
		Me.rb4.Location = New System.Drawing.Point(16, 136)
		Me.rb4.Name = "rb4"
		Me.rb4.Size = New System.Drawing.Size(14, 13)
		Me.rb4.TabIndex = 4
		Me.rb4.TabStop = True
		Me.rb4.UseVisualStyleBackColor = True
		'
		'rb2
		'
		Me.rb2.AutoSize = True
		Me.rb2.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb2.ForeColor = System.Drawing.Color.Navy
		Me.rb2.Location = New System.Drawing.Point(16, 52)
		Me.rb2.Name = "rb2"
		Me.rb2.Size = New System.Drawing.Size(61, 37)
		Me.rb2.TabIndex = 3
		Me.rb2.TabStop = True
		Me.rb2.Text = "25" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.rb2.UseVisualStyleBackColor = True
		'
		'rb3
		'
		Me.rb3.AutoSize = True
		Me.rb3.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb3.ForeColor = System.Drawing.Color.Navy
		Me.rb3.Location = New System.Drawing.Point(16, 95)
		Me.rb3.Name = "rb3"
		Me.rb3.Size = New System.Drawing.Size(61, 37)
		Me.rb3.TabIndex = 2
		Me.rb3.TabStop = True
		Me.rb3.Text = "50"
		Me.rb3.UseVisualStyleBackColor = True
		'
		'rb1
		'
		Me.rb1.AutoSize = True
		Me.rb1.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb1.ForeColor = System.Drawing.Color.Navy
		Me.rb1.Location = New System.Drawing.Point(16, 13)
		Me.rb1.Name = "rb1"
		Me.rb1.Size = New System.Drawing.Size(61, 37)
		Me.rb1.TabIndex = 0
		Me.rb1.TabStop = True
		Me.rb1.Text = "10"
		Me.rb1.UseVisualStyleBackColor = True
		'
		'PanelRight
		'
		Me.PanelRight.Controls.Add(Me.cat2)
		Me.PanelRight.Controls.Add(Me.cat1)
		Me.PanelRight.Controls.Add(Me.cat0)
		Me.PanelRight.Location = New System.Drawing.Point(648, 177)
		Me.PanelRight.Name = "PanelRight"
		Me.PanelRight.Size = New System.Drawing.Size(200, 290)
		Me.PanelRight.TabIndex = 19
		'
		'cat2
		'
		Me.cat2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cat2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cat2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cat2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cat2.Location = New System.Drawing.Point(0, 200)
		Me.cat2.Name = "cat2"
		Me.cat2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cat2.Size = New System.Drawing.Size(200, 77)
		Me.cat2.TabIndex = 9
		Me.cat2.Tag = "2"
		Me.cat2.UseVisualStyleBackColor = False
		'
		'cat1
		'
		Me.cat1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cat1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cat1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cat1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cat1.Location = New System.Drawing.Point(0, 103)
		Me.cat1.Name = "cat1"
		Me.cat1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cat1.Size = New System.Drawing.Size(200, 77)
		Me.cat1.TabIndex = 8
		Me.cat1.Tag = "1"
		Me.cat1.UseVisualStyleBackColor = False
		'
		'cat0
		'
		Me.cat0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cat0.Cursor = System.Windows.Forms.Cursors.Default
		Me.cat0.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cat0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cat0.Location = New System.Drawing.Point(0, 7)
		Me.cat0.Name = "cat0"
		Me.cat0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cat0.Size = New System.Drawing.Size(200, 77)
		Me.cat0.TabIndex = 7
		Me.cat0.Tag = "0"
		Me.cat0.UseVisualStyleBackColor = False
		'
		'formCategory
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(994, 699)
		Me.Controls.Add(Me.PanelRight)
		Me.Controls.Add(Me.txtHowMany)
		Me.Controls.Add(Me.PanelLeft)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdGo)
		Me.Controls.Add(Me.cmdQuit)
		Me.Controls.Add(Me.cmdMore)
		Me.Controls.Add(Me.cmdBack)
		Me.Controls.Add(Me.cmdHome)
		Me.Controls.Add(Me.lblHowMany)
		Me.Controls.Add(Me.lblChoose)
		Me.Controls.Add(Me.lblTitle)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "formCategory"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Fingerspelling Tutor by Example Signing Studio"
		Me.PanelLeft.ResumeLayout(False)
		Me.PanelLeft.PerformLayout()
		Me.PanelRight.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents lblHowMany As System.Windows.Forms.Label
	Public WithEvents txtHowMany As System.Windows.Forms.TextBox
	Friend WithEvents PanelLeft As System.Windows.Forms.Panel
	Friend WithEvents rb4 As System.Windows.Forms.RadioButton
	Friend WithEvents rb2 As System.Windows.Forms.RadioButton
	Friend WithEvents rb3 As System.Windows.Forms.RadioButton
	Friend WithEvents rb1 As System.Windows.Forms.RadioButton
	Friend WithEvents PanelRight As System.Windows.Forms.Panel
	Public WithEvents cat2 As System.Windows.Forms.Button
	Public WithEvents cat1 As System.Windows.Forms.Button
	Public WithEvents cat0 As System.Windows.Forms.Button
#End Region
End Class
