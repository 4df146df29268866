Option Strict Off
Option Explicit On
Friend Class formHome
	Inherits System.Windows.Forms.Form
	Public regStatus As Short
	'expiration date
	Private Sub CheckDate()
		Dim intYear As Short
		Dim strDate As String
		Dim strMonth As String
		intYear = 2021
		strMonth = "December"
		strDate = "30 " & strMonth & " " & Str(intYear)
		If Now > CDate(strDate) Then
			End 'expired
		End If
	End Sub
	
	' First-run initializations.
	' This form is the loading form for the program. The first time it is shown, initialize and
	' center on screen.
	Private Sub formHome_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' center myself on the screen
		With Screen.FromPoint(Me.Location)
			' Centres inside the screen's working area, which excludes the taskbar. For example, a
			' working area 1920 wide starting at 0 and a form 1010 wide gives x = (1920 - 1010) /
			' 2 + 0 = 455.
			Dim x = CInt(((.WorkingArea.Width - Me.Width) / 2) + .WorkingArea.Left)
			Dim y = CInt(((.WorkingArea.Height - Me.Height) / 2) + .WorkingArea.Top)
			Me.StartPosition = Windows.Forms.FormStartPosition.Manual
			Me.Location = New Point(x, y)
		End With
		
		' Initialize global instances of forms
		formAdvanced1 = formAdvanced
		
		' Deal with language that form was designed with vs language of config
		System.Console.WriteLine("The current culture is {0}", Application.CurrentCulture.Name)
		System.Console.WriteLine("Current input language is: " & Application.CurrentInputLanguage.Culture.Name)
		' From here on, culture-dependent formatting and parsing follow the active input language
		' rather than the system culture.
		Application.CurrentCulture = Application.CurrentInputLanguage.Culture
		System.Console.WriteLine("The current culture is now {0}", Application.CurrentCulture.Name)
		
		' Initialize global classic speed
		' The label text minus its first character is the unit shown after each speed.
		speedMetric = formAdvanced.lblLettersPerSecond.Text.Substring(1)
		
		InitializeVideoVariables()
		
		'set path variable for animation - pulls demo video from software folder as well
		glbAnimation = Application.ExecutablePath
		glbAnimation = System.IO.Path.GetDirectoryName(glbAnimation) & "\data\2013-11-05TapeDX50.avi"
		' formAdvanced1 must already be assigned above, or this line has no form to reach.
		formAdvanced1.sldSpeedControl.BackColor = Me.BackColor
		
		Call InitializeVariables
		
		'show this form
		Me.Show()
		
		' Load and initialize: Advanced form
		formAdvanced.Hide()
		
		' Do these things before program is displayed and ready
		Call GetVocabulary
		' Seeds Rnd from the system timer so word picks differ between runs.
		Randomize()
	End Sub
	
	' Event handler for Help button
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		ShowHelp("overview.htm")
	End Sub
	
	' Event handler for Exit Program button - internal close
	Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
		ShutDown()
	End Sub
	
	' Event handler for Alphabet mode button
	Private Sub cmdAlphabet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAlphabet.Click
		' glbLevel 1 to 4 selects entries in glbLevelLabels and the first index of glbHelpTopics.
		glbLevel = constAlphabet
		ChangeForms(Me, formChoosePracticeOrQuiz)
	End Sub
	
	' Event handler for My First Fingerspeller mode button
	Private Sub cmdMyFirstFingerspeller_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMyFirstFingerspeller.Click
		glbLevel = constMyFirstFingerspeller
		ChangeForms(Me, formChoosePracticeOrQuiz)
	End Sub
	
	' Event handler for Intermediate mode button
	Private Sub cmdIntermediate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIntermediate.Click
		glbLevel = constIntermediate
		ChangeForms(Me, formChoosePracticeOrQuiz)
	End Sub
	
	' Event handler for Advanced mode button
	Private Sub cmdAdvanced_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdvanced.Click
		glbLevel = constAdvanced
		ChangeForms(Me, formChoosePracticeOrQuiz)
	End Sub
	
	Private Sub InitializeVariables()
		'initialize things that don't change
		
		' Video not loaded yet
		glbVideoLoaded = False
		
		'In the beginning...
		glbLevel = constMyFirstFingerspeller
		' State 0 is Demo, 1 is Practice and 2 is Quiz. It is the second index of glbHelpTopics.
		glbState = constPractice
		glbLevelLabels(1) = "Alphabet"
		glbLevelLabels(2) = "My First Fingerspeller"
		glbLevelLabels(3) = "Intermediate"
		glbLevelLabels(4) = "Advanced"
		glbStateLabels(1) = "Practice"
		glbStateLabels(2) = "Quiz"
		glbStateLabels(0) = "Demo"
		
		glbFeedbackShowing = False
		glbHtmlHelpWnd = 0
		
		' List of help topics
		' Alphabet
		glbHelpTopics(1, 1) = "AlphabetPractice.htm"
		glbHelpTopics(1, 2) = "AlphabetQuiz.htm"
		glbHelpTopics(1, 0) = "SeeAlphabet.htm"
		' My First Fingerspeller
		glbHelpTopics(2, 1) = "GentleIntro.htm"
		glbHelpTopics(2, 2) = "GentleIntroTestSection.htm"
		glbHelpTopics(2, 0) = "SeeAlphabet.htm"
		' Intermediate
		glbHelpTopics(3, 1) = "IntermediatePractice.htm"
		glbHelpTopics(3, 2) = "IntermediateQuiz.htm"
		glbHelpTopics(3, 0) = "Demo.htm"
		' Advanced
		glbHelpTopics(4, 1) = "AdvancedPractice.htm"
		glbHelpTopics(4, 2) = "AdvancedQuiz.htm"
		glbHelpTopics(4, 0) = "Overview.htm"
	End Sub

	Private Sub GetVocabulary()
		' Any error, such as a missing vocabulary file, jumps to L0, which skips every later loading
		' step, closes the files left open and tells the user.
		On Error GoTo L0
		'initialize global category lists
		
		GetCategories()
		
		'initialize global wordlists
		'----------------------------
		'for AllWordsList
		ReDim glbAllWordsList(glbAllWordsCount)
		
		'get all the words
		GetAllWords()
		' GetAllWords must run after GetCategories, because it needs the counts, the category
		' table and the list sized from glbAllWordsCount.
		GetMyFirstFingerspellerWords()
L0:
		FileClose()
		If Err.Number <> 0 Then MsgBox(Err.Description)
	End Sub
	
	Private Sub GetCategories()
		'get category lists
		'   read text files into category lists
		
		'Read Category info from text files into arrays
		Dim shtItemCount, shtCategory As Short
		Dim strFile, strFileName, strFileN, strFileW, strW As String
		
		shtItemCount = 0
		
		'open VocabularyLists.txt to find out which categories there are and how many there are
		glbnCategories = 0
		
		strFileName = "VocabularyLists.txt"
		strFileW = My.Application.Info.DirectoryPath & "\" & strFileName
		' Each file number is closed before the next pass opens another.
		FileOpen(1, strFileW, OpenMode.Input)
		
		'loop until EOF to get category names and count of categories
		Do Until EOF(1) = True
			strW = LineInput(1)
			
			'open category file and count how many words are in each list
			shtItemCount = 0
			strFile = My.Application.Info.DirectoryPath & "\" & "Vocab Categories" & "\" & strW & ".txt"
			FileOpen(2, strFile, OpenMode.Input)
			Do Until EOF(2) = True
				strFileN = LineInput(2)
				shtItemCount = shtItemCount + 1
			Loop
			' The count is stored before the increment, so categories are numbered from 0 in the
			' order of VocabularyLists.txt.
			glbCategoryWordListCount(glbnCategories) = shtItemCount
			glbnCategories = glbnCategories + 1
			FileClose(2)
		Loop
		FileClose(1)
		
		'add 1 to number of categories to include "all words" category
		glbnCategories = glbnCategories + 1
		
		'find longest
		glbLongCount = 0
		For shtCategory = 0 To glbnCategories - 1
			If glbCategoryWordListCount(shtCategory) > glbLongCount Then
				glbLongCount = glbCategoryWordListCount(shtCategory)
			End If
		Next 
		
		' ReDim bounds are inclusive. For example, 3 lists with the longest holding 40 words gives
		' glbnCategories = 4 and a table of 5 x 41 slots.
		ReDim glbCategories(glbnCategories, glbLongCount)
		'add CategoryWordListCount[cat] to AllWordsCount
		For shtCategory = 0 To glbnCategories - 1
			' This adds to whatever glbAllWordsCount already holds and does not reset it first.
			glbAllWordsCount = glbAllWordsCount + glbCategoryWordListCount(shtCategory)
		Next 
		
		shtItemCount = 0
		strFileName = "VocabularyLists.txt"
		strFileW = My.Application.Info.DirectoryPath & "\" & strFileName
		FileOpen(3, strFileW, OpenMode.Input)
		
		'loop until EOF to find each category files and put contents into glbCategories
		Do Until EOF(3) = True
			strW = LineInput(3)
			' Labels use the same indices as the counts. The index after the last file line is the
			' all-words slot.
			glbCategoryLabels(shtItemCount) = strW
			shtItemCount = shtItemCount + 1
		Loop 
		FileClose(3)
		
		'make up fake name for all words category
		glbCategoryLabels(shtItemCount) = "mega list"
		
		'loop until EOF adding items to category [cat][wordnum]
		shtItemCount = 0
		shtCategory = 0
		' strFileW still holds the path to VocabularyLists.txt from the label pass.
		FileOpen(4, strFileW, OpenMode.Input)
		Do Until EOF(4) = True
			strW = LineInput(4)
			strFile = My.Application.Info.DirectoryPath & "\" & "Vocab Categories" & "\" & strW & ".txt"
			FileOpen(5, strFile, OpenMode.Input)
			
			'loop to read contents of file until EOF
			Do Until EOF(5) = True
				strFileN = LineInput(5)
				glbCategories(shtCategory, shtItemCount) = strFileN
				shtItemCount = shtItemCount + 1
			Loop
			FileClose(5)
			shtItemCount = 0
			shtCategory = shtCategory + 1
		Loop 
		FileClose(4)
	End Sub
	
	Private Sub GetAllWords()
		'set AllWordsList to all the words
		Dim shtCategory, shtItemCount, shtOutListItemCount As Short
		
		shtOutListItemCount = 0
		' Stops at glbnCategories - 2 so the all-words slot is never read as a source.
		For shtCategory = 0 To glbnCategories - 2
			' The inclusive bound reaches one slot past each list's count. The empty-string test
			' skips slots that were never filled.
			For shtItemCount = 0 To glbCategoryWordListCount(shtCategory)
				If glbCategories(shtCategory, shtItemCount) <> "" Then
					glbAllWordsList(shtOutListItemCount) = glbCategories(shtCategory, shtItemCount)
					shtOutListItemCount = shtOutListItemCount + 1
				End If
			Next 
		Next 
		' The all-words category's count becomes the number of non-empty words actually copied.
		glbCategoryWordListCount(glbnCategories - 1) = shtOutListItemCount
	End Sub
	
	Private Sub GetMyFirstFingerspellerWords()
		
		' Read Vocab\3letterwords into global array glbMyFirstFingerSpellerList
		
		Dim strFileW As String
		Dim intHelper As Short
		Dim strW As String
		
		strFileW = My.Application.Info.DirectoryPath & "\" & "Vocab" & "\" & "3letterwords.txt"
		FileOpen(7, strFileW, OpenMode.Input)
		' The first pass only counts lines. The count is not reset here, so it adds to any earlier
		' value.
		Do Until EOF(7) = True
			strW = LineInput(7)
			glbMyFirstFingerSpellerCount = glbMyFirstFingerSpellerCount + 1
		Loop 
		FileClose(7)
		
		' The inclusive bound leaves one spare slot after the last word.
		ReDim glbMyFirstFingerSpellerList(glbMyFirstFingerSpellerCount)
		
		intHelper = 0
		
		strFileW = My.Application.Info.DirectoryPath & "\" & "Vocab" & "\" & "3letterwords.txt"
		FileOpen(8, strFileW, OpenMode.Input)
		Do Until EOF(8) = True
			strW = LineInput(8)
			glbMyFirstFingerSpellerList(intHelper) = strW
			intHelper = intHelper + 1
		Loop 
		FileClose(8)
	End Sub
	
	Private Sub formHome_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' if user clicks X, do the same things as Exit Program button
		ShutDown()
	End Sub
End Class
