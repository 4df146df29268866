<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class formHome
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
	Public WithEvents cmdAdvanced As System.Windows.Forms.Button
	Public WithEvents cmdIntermediate As System.Windows.Forms.Button
	Public WithEvents cmdMyFirstFingerspeller As System.Windows.Forms.Button
	Public WithEvents cmdAlphabet As System.Windows.Forms.Button
	Public cdgOpenWordListOpen As System.Windows.Forms.OpenFileDialog
	Public cdgOpenWordListSave As System.Windows.Forms.SaveFileDialog
	Public cdgOpenWordListFont As System.Windows.Forms.FontDialog
	Public cdgOpenWordListColor As System.Windows.Forms.ColorDialog
	Public cdgOpenWordListPrint As System.Windows.Forms.PrintDialog
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents lblChoose As System.Windows.Forms.Label
	Public WithEvents lblTitle As System.Windows.Forms.Label
	Public WithEvents lblAdvanced As System.Windows.Forms.Label
	Public WithEvents lblIntermediate As System.Windows.Forms.Label
	Public WithEvents lblMyFirstFingerspeller As System.Windows.Forms.Label
	Public WithEvents lblAlphabet As System.Windows.Forms.Label
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formHome))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdQuit = New System.Windows.Forms.Button
		Me.cmdAdvanced = New System.Windows.Forms.Button
		Me.cmdIntermediate = New System.Windows.Forms.Button
		Me.cmdMyFirstFingerspeller = New System.Windows.Forms.Button
		Me.cmdAlphabet = New System.Windows.Forms.Button
		Me.cdgOpenWordListOpen = New System.Windows.Forms.OpenFileDialog
		Me.cdgOpenWordListSave = New System.Windows.Forms.SaveFileDialog
		Me.cdgOpenWordListFont = New System.Windows.Forms.FontDialog
		Me.cdgOpenWordListColor = New System.Windows.Forms.ColorDialog
		Me.cdgOpenWordListPrint = New System.Windows.Forms.PrintDialog
		Me.lblChoose = New System.Windows.Forms.Label
		Me.lblTitle = New System.Windows.Forms.Label
		Me.lblAdvanced = New System.Windows.Forms.Label
		Me.lblIntermediate = New System.Windows.Forms.Label
		Me.lblMyFirstFingerspeller = New System.Windows.Forms.Label
		Me.lblAlphabet = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line2, Me.Line1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(994, 699)
		Me.ShapeContainer1.TabIndex = 13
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
		Me.Line1.X1 = 1
		Me.Line1.X2 = 993
		Me.Line1.Y1 = 87
		Me.Line1.Y2 = 87
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(24, 632)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(129, 49)
		Me.cmdHelp.TabIndex = 12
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
		Me.cmdQuit.TabIndex = 10
		Me.cmdQuit.Text = "Exit program"
		Me.cmdQuit.UseVisualStyleBackColor = False
		'
		'cmdAdvanced
		'
		Me.cmdAdvanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdAdvanced.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAdvanced.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAdvanced.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdvanced.Location = New System.Drawing.Point(240, 464)
		Me.cmdAdvanced.Name = "cmdAdvanced"
		Me.cmdAdvanced.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAdvanced.Size = New System.Drawing.Size(200, 77)
		Me.cmdAdvanced.TabIndex = 3
		Me.cmdAdvanced.Text = "Advanced"
		Me.cmdAdvanced.UseVisualStyleBackColor = False
		'
		'cmdIntermediate
		'
		Me.cmdIntermediate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdIntermediate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdIntermediate.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdIntermediate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdIntermediate.Location = New System.Drawing.Point(240, 368)
		Me.cmdIntermediate.Name = "cmdIntermediate"
		Me.cmdIntermediate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdIntermediate.Size = New System.Drawing.Size(200, 77)
		Me.cmdIntermediate.TabIndex = 2
		Me.cmdIntermediate.Text = "Intermediate"
		Me.cmdIntermediate.UseVisualStyleBackColor = False
		'
		'cmdMyFirstFingerspeller
		'
		Me.cmdMyFirstFingerspeller.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdMyFirstFingerspeller.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMyFirstFingerspeller.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdMyFirstFingerspeller.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMyFirstFingerspeller.Location = New System.Drawing.Point(240, 272)
		Me.cmdMyFirstFingerspeller.Name = "cmdMyFirstFingerspeller"
		Me.cmdMyFirstFingerspeller.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMyFirstFingerspeller.Size = New System.Drawing.Size(200, 77)
		Me.cmdMyFirstFingerspeller.TabIndex = 1
		Me.cmdMyFirstFingerspeller.Text = "My First Fingerspeller"
		Me.cmdMyFirstFingerspeller.UseVisualStyleBackColor = False
		'
		'cmdAlphabet
		'
		Me.cmdAlphabet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdAlphabet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAlphabet.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAlphabet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAlphabet.Location = New System.Drawing.Point(240, 176)
		Me.cmdAlphabet.Name = "cmdAlphabet"
		Me.cmdAlphabet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAlphabet.Size = New System.Drawing.Size(200, 77)
		Me.cmdAlphabet.TabIndex = 0
		Me.cmdAlphabet.Text = "Alphabet"
		Me.cmdAlphabet.UseVisualStyleBackColor = False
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
		Me.lblChoose.Size = New System.Drawing.Size(216, 33)
		Me.lblChoose.TabIndex = 9
		Me.lblChoose.Text = "Choose"
		'
		'lblTitle
		'
		Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitle.ForeColor = System.Drawing.Color.Navy
		Me.lblTitle.Location = New System.Drawing.Point(24, 15)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTitle.Size = New System.Drawing.Size(945, 60)
		Me.lblTitle.TabIndex = 8
		Me.lblTitle.Text = "Welcome to Fingerspelling Tutor"
		Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblAdvanced
		'
		Me.lblAdvanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblAdvanced.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdvanced.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAdvanced.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAdvanced.Location = New System.Drawing.Point(480, 496)
		Me.lblAdvanced.Name = "lblAdvanced"
		Me.lblAdvanced.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdvanced.Size = New System.Drawing.Size(333, 49)
		Me.lblAdvanced.TabIndex = 7
		Me.lblAdvanced.Text = "Become a fingerspelling master!"
		'
		'lblIntermediate
		'
		Me.lblIntermediate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblIntermediate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblIntermediate.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblIntermediate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIntermediate.Location = New System.Drawing.Point(480, 400)
		Me.lblIntermediate.Name = "lblIntermediate"
		Me.lblIntermediate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIntermediate.Size = New System.Drawing.Size(333, 49)
		Me.lblIntermediate.TabIndex = 6
		Me.lblIntermediate.Text = "Increase your fingerspelling skills..."
		'
		'lblMyFirstFingerspeller
		'
		Me.lblMyFirstFingerspeller.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblMyFirstFingerspeller.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMyFirstFingerspeller.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMyFirstFingerspeller.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMyFirstFingerspeller.Location = New System.Drawing.Point(480, 304)
		Me.lblMyFirstFingerspeller.Name = "lblMyFirstFingerspeller"
		Me.lblMyFirstFingerspeller.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMyFirstFingerspeller.Size = New System.Drawing.Size(402, 49)
		Me.lblMyFirstFingerspeller.TabIndex = 5
		Me.lblMyFirstFingerspeller.Text = "Try your alphabet skills with short words..."
		'
		'lblAlphabet
		'
		Me.lblAlphabet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblAlphabet.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAlphabet.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAlphabet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAlphabet.Location = New System.Drawing.Point(480, 208)
		Me.lblAlphabet.Name = "lblAlphabet"
		Me.lblAlphabet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAlphabet.Size = New System.Drawing.Size(333, 49)
		Me.lblAlphabet.TabIndex = 4
		Me.lblAlphabet.Text = "Learn the manual alphabet..."
		'
		'formHome
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(994, 699)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdQuit)
		Me.Controls.Add(Me.cmdAdvanced)
		Me.Controls.Add(Me.cmdIntermediate)
		Me.Controls.Add(Me.cmdMyFirstFingerspeller)
		Me.Controls.Add(Me.cmdAlphabet)
		Me.Controls.Add(Me.lblChoose)
		Me.Controls.Add(Me.lblTitle)
		Me.Controls.Add(Me.lblAdvanced)
		Me.Controls.Add(Me.lblIntermediate)
		Me.Controls.Add(Me.lblMyFirstFingerspeller)
		Me.Controls.Add(Me.lblAlphabet)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(100, 100)
		Me.Name = "formHome"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Fingerspelling Tutor by Example Studio"
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
#End Region 
End Class
