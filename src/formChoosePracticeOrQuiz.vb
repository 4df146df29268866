' Lets the user pick one of up to three activities for the level held in glbLevel, then moves on
' to the form that activity needs. Load fills five parallel tables indexed by level and button
' position with the caption, the description, the state to set, the next form and whether the
' button shows. Activated copies row glbLevel of those tables onto the three buttons and labels
' each time the form comes forward. A button click reads its position from its Tag, stores that
' row's state in glbState and hands control to ChangeForms. Load must fill the tables before
' Activated reads them.
Option Strict Off
Option Explicit On

Friend Class formChoosePracticeOrQuiz
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Rows are levels 1 to 4 and columns are button positions 0 to 2, and the five tables must
	''' stay aligned entry for entry.
	''' </summary>
	Dim strButtonCaptions(4, 3) As String
	Dim strDescriptions(4, 3) As String
	Dim intNewState(4, 3) As Short
	Dim refNextForm(4, 3) As System.Windows.Forms.Form
	Dim boolVisible(4, 3) As Boolean
	
	''' <summary>
	''' Lets the loop in Activated reach the designer buttons and labels by position. These arrays
	''' are filled at the end of Load.
	''' </summary>
	Dim cmdChooseActivity(3) As System.Windows.Forms.Button
	Dim lblActivityDescription(3) As System.Windows.Forms.Label
	
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		Dim strHelpTopic As String
		
		' The level label names the help page, except at the MyFirstFingerspeller level, which
		' uses a fixed topic.
		strHelpTopic = glbLevelLabels(glbLevel)
		If glbLevel = constMyFirstFingerspeller Then
			strHelpTopic = "MyFirstFingerspeller"
		End If
		' For example, label "Alphabet" gives "AlphabetMain.htm".
		strHelpTopic = strHelpTopic & "Main.htm"
		ShowHelp(strHelpTopic)
	End Sub
	
	Private Sub formChoosePracticeOrQuiz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Change buttons and labels according to level chosen...
		' Initialize...
		
		strButtonCaptions(1, 0) = "Learn Alphabet"
		strButtonCaptions(1, 1) = "Practice"
		strButtonCaptions(1, 2) = "Quiz"
		
		strDescriptions(1, 0) = "See visuals of the alphabet handshapes"
		strDescriptions(1, 1) = "Fill-in-the-blank questions with unlimited repeats..."
		strDescriptions(1, 2) = "Same as practice with only 1 repeat"
		
		intNewState(1, 0) = constDemo
		intNewState(1, 1) = constPractice
		intNewState(1, 2) = constQuiz
		
		refNextForm(1, 0) = formQuickRefChart
		refNextForm(1, 1) = formAdvanced
		refNextForm(1, 2) = formCategory
		
		boolVisible(1, 0) = True
		boolVisible(1, 1) = True
		boolVisible(1, 2) = True
		
		strButtonCaptions(2, 0) = "Alphabet"
		strButtonCaptions(2, 1) = "Practice"
		strButtonCaptions(2, 2) = "Quiz"
		
		strDescriptions(2, 0) = "See visuals of the alphabet handshapes"
		strDescriptions(2, 1) = "Multiple choice with unlimited repeats..."
		strDescriptions(2, 2) = "Multiple choice with only 1 repeat"
		
		intNewState(2, 0) = constDemo
		intNewState(2, 1) = constPractice
		intNewState(2, 2) = constQuiz
		
		refNextForm(2, 0) = formQuickRefChart
		refNextForm(2, 1) = formAdvanced
		refNextForm(2, 2) = formCategory
		
		boolVisible(2, 0) = True
		boolVisible(2, 1) = True
		boolVisible(2, 2) = True
		
		strButtonCaptions(3, 0) = "Demo"
		strButtonCaptions(3, 1) = "Practice"
		strButtonCaptions(3, 2) = "Quiz"
		
		strDescriptions(3, 0) = "Type a word, see it spelled"
		strDescriptions(3, 1) = "Multiple choice with unlimited repeats..."
		strDescriptions(3, 2) = "Multiple choice with 1 repeat"
		
		intNewState(3, 0) = constDemo
		intNewState(3, 1) = constPractice
		intNewState(3, 2) = constQuiz
		
		refNextForm(3, 0) = formAdvanced
		refNextForm(3, 1) = formCategory
		refNextForm(3, 2) = formCategory
		
		boolVisible(3, 0) = True
		boolVisible(3, 1) = True
		boolVisible(3, 2) = True
		
		' Prepare to auto start test on last choice:
		strButtonCaptions(4, 0) = ""
		strButtonCaptions(4, 1) = "Practice"
		strButtonCaptions(4, 2) = "Quiz"
		
		strDescriptions(4, 0) = "See visuals of the alphabet handshapes"
		strDescriptions(4, 1) = "Fill-in-the-blank with unlimited repeats..."
		strDescriptions(4, 2) = "Fill-in-the-blank with 1 repeat"
		
		intNewState(4, 0) = constDemo
		intNewState(4, 1) = constPractice
		intNewState(4, 2) = constQuiz
		
		refNextForm(4, 0) = formQuickRefChart
		refNextForm(4, 1) = formCategory
		refNextForm(4, 2) = formCategory
		
		' At level 4 the first button and its label are hidden, so only Practice and Quiz are
		' offered.
		boolVisible(4, 0) = False
		boolVisible(4, 1) = True
		boolVisible(4, 2) = True
		
		' Load control arrays:
		cmdChooseActivity(0) = cmd0
		cmdChooseActivity(1) = cmd1
		cmdChooseActivity(2) = cmd2
		lblActivityDescription(0) = lblActivity0
		lblActivityDescription(1) = lblActivity1
		lblActivityDescription(2) = lblActivity2
		
	End Sub
	
	Private Sub formChoosePracticeOrQuiz_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Dim i As Short
		
		' These globals are reset every time the form comes forward, so the next activity starts
		' with glbNoSetup cleared, a word count of zero and no feedback showing.
		glbNoSetup = False
		glbNumWords = 0
		' Marks this form as the one shown before the quick reference chart.
		refFormBeforeQuickReference = Me
		lblTitle.Text = glbLevelLabels(glbLevel)
		' glbLevel must be between 0 and 4 to index the tables, and only rows 1 to 4 hold captions
		' and visible buttons.
		For i = 0 To 2
			cmdChooseActivity(i).Text = strButtonCaptions(glbLevel, i)
			lblActivityDescription(i).Text = strDescriptions(glbLevel, i)
			lblActivityDescription(i).Visible = boolVisible(glbLevel, i)
			cmdChooseActivity(i).Visible = boolVisible(glbLevel, i)
			
		Next 
		glbFeedbackShowing = False
	End Sub
	
	
	Private Sub cmdHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHome.Click
		ChangeForms(Me, My.Forms.formHome)
	End Sub
	
	Private Sub ChooseActivity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click
		Dim cmd As System.Windows.Forms.Button = eventSender
		' Handle activity choice, or return command to choose level of difficulty
		Dim intBtn As Short
		
		' Each button's Tag must hold its position 0, 1 or 2. For example, at level 3 a click on
		' cmd1 with Tag 1 sets glbState to constPractice and opens formCategory.
		intBtn = CShort(cmd.Tag)
		glbState = intNewState(glbLevel, intBtn)
		' Change to next form.
		
		ChangeForms(Me, refNextForm(glbLevel, intBtn))
	End Sub
	Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
		ShutDown()
	End Sub
	
	''' <summary>
	''' Closing the window ends the program through ShutDown, just as the Quit button does.
	''' </summary>
	Private Sub formChoosePracticeOrQuiz_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		ShutDown()
	End Sub
End Class
