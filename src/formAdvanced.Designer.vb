<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class formAdvanced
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
	Public WithEvents cmdQuickRefChart As System.Windows.Forms.Button
	Public WithEvents cmdQuit As System.Windows.Forms.Button
	Public WithEvents cmdHow As System.Windows.Forms.Button
	Public WithEvents cmdRight As System.Windows.Forms.Button
	Public WithEvents txtEnter As System.Windows.Forms.TextBox
	Public WithEvents cmdLeft As System.Windows.Forms.Button
	Public WithEvents cmdBack As System.Windows.Forms.Button
	Public WithEvents cmdHome As System.Windows.Forms.Button
	Public WithEvents lblSlow As System.Windows.Forms.Label
	Public WithEvents lblLettersPerSecond As System.Windows.Forms.Label
	Public WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents lblFeedback As System.Windows.Forms.Label
	Public WithEvents lblSpeedControl As System.Windows.Forms.Label
	Public WithEvents lblType As System.Windows.Forms.Label
	Public WithEvents lblNumIncorrect As System.Windows.Forms.Label
	Public WithEvents lblNumCorrect As System.Windows.Forms.Label
	Public WithEvents lblIncorrect As System.Windows.Forms.Label
	Public WithEvents lblCorrect As System.Windows.Forms.Label
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Public WithEvents lblTitle As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formAdvanced))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdQuickRefChart = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.cmdHow = New System.Windows.Forms.Button
        Me.cmdRight = New System.Windows.Forms.Button
        Me.txtEnter = New System.Windows.Forms.TextBox
        Me.cmdLeft = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdHome = New System.Windows.Forms.Button
        Me.lblSlow = New System.Windows.Forms.Label
        Me.lblLettersPerSecond = New System.Windows.Forms.Label
        Me.lblFeedback = New System.Windows.Forms.Label
        Me.lblSpeedControl = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblNumIncorrect = New System.Windows.Forms.Label
        Me.lblNumCorrect = New System.Windows.Forms.Label
        Me.lblIncorrect = New System.Windows.Forms.Label
        Me.lblCorrect = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.sldSpeedControl = New System.Windows.Forms.TrackBar
        Me.panelAnswerChoices = New System.Windows.Forms.Panel
        Me.opt3 = New System.Windows.Forms.RadioButton
        Me.opt2 = New System.Windows.Forms.RadioButton
        Me.opt1 = New System.Windows.Forms.RadioButton
        Me.opt0 = New System.Windows.Forms.RadioButton
        CType(Me.sldSpeedControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelAnswerChoices.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line3, Me.Line2, Me.Line1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(994, 699)
        Me.ShapeContainer1.TabIndex = 26
        Me.ShapeContainer1.TabStop = False
        '
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0
        Me.Line3.X2 = 992
        Me.Line3.Y1 = 616
        Me.Line3.Y2 = 616
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0
        Me.Line2.X2 = 1150
        Me.Line2.Y1 = 760
        Me.Line2.Y2 = 760
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0
        Me.Line1.X2 = 1150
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
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "Help"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdQuickRefChart
        '
        Me.cmdQuickRefChart.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdQuickRefChart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdQuickRefChart.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuickRefChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQuickRefChart.Location = New System.Drawing.Point(312, 632)
        Me.cmdQuickRefChart.Name = "cmdQuickRefChart"
        Me.cmdQuickRefChart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdQuickRefChart.Size = New System.Drawing.Size(129, 49)
        Me.cmdQuickRefChart.TabIndex = 19
        Me.cmdQuickRefChart.Text = "Alphabet"
        Me.cmdQuickRefChart.UseVisualStyleBackColor = False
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
        Me.cmdQuit.TabIndex = 13
        Me.cmdQuit.Text = "Exit Program"
        Me.cmdQuit.UseVisualStyleBackColor = False
        '
        'cmdHow
        '
        Me.cmdHow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdHow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHow.Font = New System.Drawing.Font("Trebuchet MS", 11.0!, System.Drawing.FontStyle.Bold)
        Me.cmdHow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHow.Location = New System.Drawing.Point(520, 632)
        Me.cmdHow.Name = "cmdHow"
        Me.cmdHow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHow.Size = New System.Drawing.Size(129, 49)
        Me.cmdHow.TabIndex = 11
        Me.cmdHow.Text = "How am I doing?"
        Me.cmdHow.UseVisualStyleBackColor = False
        '
        'cmdRight
        '
        Me.cmdRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRight.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRight.Location = New System.Drawing.Point(168, 360)
        Me.cmdRight.Name = "cmdRight"
        Me.cmdRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRight.Size = New System.Drawing.Size(129, 49)
        Me.cmdRight.TabIndex = 9
        Me.cmdRight.Text = "Enter"
        Me.cmdRight.UseVisualStyleBackColor = False
        '
        'txtEnter
        '
        Me.txtEnter.AcceptsReturn = True
        Me.txtEnter.BackColor = System.Drawing.SystemColors.Window
        Me.txtEnter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEnter.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEnter.Location = New System.Drawing.Point(24, 152)
        Me.txtEnter.MaxLength = 0
        Me.txtEnter.Name = "txtEnter"
        Me.txtEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEnter.Size = New System.Drawing.Size(281, 52)
        Me.txtEnter.TabIndex = 8
        '
        'cmdLeft
        '
        Me.cmdLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cmdLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLeft.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLeft.Location = New System.Drawing.Point(24, 360)
        Me.cmdLeft.Name = "cmdLeft"
        Me.cmdLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLeft.Size = New System.Drawing.Size(129, 49)
        Me.cmdLeft.TabIndex = 10
        Me.cmdLeft.Text = "&Play"
        Me.cmdLeft.UseVisualStyleBackColor = False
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
        Me.cmdBack.TabIndex = 2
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
        Me.cmdHome.TabIndex = 1
        Me.cmdHome.Text = "Home"
        Me.cmdHome.UseVisualStyleBackColor = False
        '
        'lblSlow
        '
        Me.lblSlow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSlow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlow.Location = New System.Drawing.Point(24, 453)
        Me.lblSlow.Name = "lblSlow"
        Me.lblSlow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlow.Size = New System.Drawing.Size(54, 18)
        Me.lblSlow.TabIndex = 22
        Me.lblSlow.Text = "Slow"
        '
        'lblLettersPerSecond
        '
        Me.lblLettersPerSecond.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLettersPerSecond.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLettersPerSecond.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLettersPerSecond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLettersPerSecond.Location = New System.Drawing.Point(90, 473)
        Me.lblLettersPerSecond.Name = "lblLettersPerSecond"
        Me.lblLettersPerSecond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLettersPerSecond.Size = New System.Drawing.Size(208, 18)
        Me.lblLettersPerSecond.TabIndex = 20
        Me.lblLettersPerSecond.Text = "  letters per second"
        Me.lblLettersPerSecond.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFeedback
        '
        Me.lblFeedback.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFeedback.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFeedback.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeedback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFeedback.Location = New System.Drawing.Point(24, 280)
        Me.lblFeedback.Name = "lblFeedback"
        Me.lblFeedback.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFeedback.Size = New System.Drawing.Size(273, 57)
        Me.lblFeedback.TabIndex = 14
        Me.lblFeedback.Text = "sorry -- it's supercalifragilisticexbialdocious"
        '
        'lblSpeedControl
        '
        Me.lblSpeedControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSpeedControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeedControl.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeedControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeedControl.Location = New System.Drawing.Point(251, 453)
        Me.lblSpeedControl.Name = "lblSpeedControl"
        Me.lblSpeedControl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeedControl.Size = New System.Drawing.Size(47, 18)
        Me.lblSpeedControl.TabIndex = 12
        Me.lblSpeedControl.Text = "Fast"
        Me.lblSpeedControl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblType.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.Navy
        Me.lblType.Location = New System.Drawing.Point(24, 96)
        Me.lblType.Name = "lblType"
        Me.lblType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblType.Size = New System.Drawing.Size(273, 41)
        Me.lblType.TabIndex = 7
        Me.lblType.Text = "What is the word?"
        '
        'lblNumIncorrect
        '
        Me.lblNumIncorrect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNumIncorrect.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumIncorrect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumIncorrect.ForeColor = System.Drawing.Color.Black
        Me.lblNumIncorrect.Location = New System.Drawing.Point(728, 661)
        Me.lblNumIncorrect.Name = "lblNumIncorrect"
        Me.lblNumIncorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumIncorrect.Size = New System.Drawing.Size(25, 25)
        Me.lblNumIncorrect.TabIndex = 6
        Me.lblNumIncorrect.Text = "0"
        Me.lblNumIncorrect.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNumCorrect
        '
        Me.lblNumCorrect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNumCorrect.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumCorrect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumCorrect.ForeColor = System.Drawing.Color.Black
        Me.lblNumCorrect.Location = New System.Drawing.Point(728, 637)
        Me.lblNumCorrect.Name = "lblNumCorrect"
        Me.lblNumCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumCorrect.Size = New System.Drawing.Size(25, 25)
        Me.lblNumCorrect.TabIndex = 5
        Me.lblNumCorrect.Text = "0"
        Me.lblNumCorrect.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblIncorrect
        '
        Me.lblIncorrect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblIncorrect.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIncorrect.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncorrect.ForeColor = System.Drawing.Color.Black
        Me.lblIncorrect.Location = New System.Drawing.Point(664, 662)
        Me.lblIncorrect.Name = "lblIncorrect"
        Me.lblIncorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIncorrect.Size = New System.Drawing.Size(65, 25)
        Me.lblIncorrect.TabIndex = 4
        Me.lblIncorrect.Text = "Incorrect: "
        '
        'lblCorrect
        '
        Me.lblCorrect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCorrect.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCorrect.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrect.ForeColor = System.Drawing.Color.Black
        Me.lblCorrect.Location = New System.Drawing.Point(664, 638)
        Me.lblCorrect.Name = "lblCorrect"
        Me.lblCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCorrect.Size = New System.Drawing.Size(65, 25)
        Me.lblCorrect.TabIndex = 3
        Me.lblCorrect.Text = "Correct:"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(0, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTitle.Size = New System.Drawing.Size(993, 56)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Quiz"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sldSpeedControl
        '
        Me.sldSpeedControl.Location = New System.Drawing.Point(24, 425)
        Me.sldSpeedControl.Maximum = 14
        Me.sldSpeedControl.Minimum = 2
        Me.sldSpeedControl.Name = "sldSpeedControl"
        Me.sldSpeedControl.Size = New System.Drawing.Size(269, 90)
        Me.sldSpeedControl.TabIndex = 24
        Me.sldSpeedControl.Value = 8
        '
        'panelAnswerChoices
        '
        Me.panelAnswerChoices.Controls.Add(Me.opt3)
        Me.panelAnswerChoices.Controls.Add(Me.opt2)
        Me.panelAnswerChoices.Controls.Add(Me.opt1)
        Me.panelAnswerChoices.Controls.Add(Me.opt0)
        Me.panelAnswerChoices.Location = New System.Drawing.Point(32, 142)
        Me.panelAnswerChoices.Name = "panelAnswerChoices"
        Me.panelAnswerChoices.Size = New System.Drawing.Size(227, 129)
        Me.panelAnswerChoices.TabIndex = 25
        '
        'opt3
        '
        Me.opt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt3.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt3.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt3.Location = New System.Drawing.Point(1, 97)
        Me.opt3.Name = "opt3"
        Me.opt3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt3.Size = New System.Drawing.Size(225, 25)
        Me.opt3.TabIndex = 19
        Me.opt3.TabStop = True
        Me.opt3.Tag = "3"
        Me.opt3.UseVisualStyleBackColor = False
        '
        'opt2
        '
        Me.opt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2.Location = New System.Drawing.Point(1, 65)
        Me.opt2.Name = "opt2"
        Me.opt2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2.Size = New System.Drawing.Size(225, 25)
        Me.opt2.TabIndex = 18
        Me.opt2.TabStop = True
        Me.opt2.Tag = "2"
        Me.opt2.UseVisualStyleBackColor = False
        '
        'opt1
        '
        Me.opt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt1.Location = New System.Drawing.Point(1, 33)
        Me.opt1.Name = "opt1"
        Me.opt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1.Size = New System.Drawing.Size(225, 25)
        Me.opt1.TabIndex = 17
        Me.opt1.TabStop = True
        Me.opt1.Tag = "1"
        Me.opt1.UseVisualStyleBackColor = False
        '
        'opt0
        '
        Me.opt0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt0.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt0.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt0.Location = New System.Drawing.Point(1, 1)
        Me.opt0.Name = "opt0"
        Me.opt0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt0.Size = New System.Drawing.Size(225, 25)
        Me.opt0.TabIndex = 16
        Me.opt0.TabStop = True
        Me.opt0.Tag = "0"
        Me.opt0.UseVisualStyleBackColor = False
        '
        'formAdvanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(994, 699)
        Me.Controls.Add(Me.panelAnswerChoices)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdQuickRefChart)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdHow)
        Me.Controls.Add(Me.cmdRight)
        Me.Controls.Add(Me.txtEnter)
        Me.Controls.Add(Me.cmdLeft)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdHome)
        Me.Controls.Add(Me.lblSlow)
        Me.Controls.Add(Me.lblLettersPerSecond)
        Me.Controls.Add(Me.lblFeedback)
        Me.Controls.Add(Me.lblSpeedControl)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.lblNumIncorrect)
        Me.Controls.Add(Me.lblNumCorrect)
        Me.Controls.Add(Me.lblIncorrect)
        Me.Controls.Add(Me.lblCorrect)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.sldSpeedControl)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "formAdvanced"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fingerspelling Tutor by Brightwave Studio"
        CType(Me.sldSpeedControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelAnswerChoices.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panelAnswerChoices As System.Windows.Forms.Panel
#End Region 
    Public WithEvents opt3 As System.Windows.Forms.RadioButton
    Public WithEvents opt2 As System.Windows.Forms.RadioButton
    Public WithEvents opt1 As System.Windows.Forms.RadioButton
    Public WithEvents opt0 As System.Windows.Forms.RadioButton
    Public WithEvents sldSpeedControl As System.Windows.Forms.TrackBar
End Class
