Friend Class formAdvanced
    Inherits System.Windows.Forms.Form

    ' ===========================================
    ' Global Variables
    ' ===========================================

    Dim theWord As String                   ' The current word that the user is trying to guess
    Dim wordEntered As String               ' Word entered by user - either through multiple choice or through the text box
    Dim wordLength As Short                 ' Length of theWord current word user is trying to spell

    ' -------------------------------------------------
    ' These variables control the behavior of this form for different levels and states
    ' For example, if the user is in Level 1, State 0, the text box is not visible so
    ' visTxtEnter(1,0) = false.
    ' ------------------------------------------------

    Dim visTxtEnter(4, 3) As Boolean                    ' The first index is for level (no level 0, so layer 0 not used)
    Dim visChoices(4, 3) As Boolean
    Dim visFeedback(4, 3) As Boolean
    Dim widthTxtEnter(4) As Short
    Dim posTopControls(4, 3) As Short

    Dim optAnswers(4) As RadioButton        ' Handy array for the 4 radio buttons because I am lazy
    ' ===========================================
    Dim isInitialized As Boolean = False

    ' ==========================================
    ' Events
    ' ==========================================

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Dim sHelpTopic As String
        ' The help topic is chosen per level and state.
        sHelpTopic = glbHelpTopics(glbLevel, glbState)
        ShowHelp(sHelpTopic)
    End Sub

    Private Sub formAdvanced_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        ' Only slots 0 to 3 are filled. optAnswers(4) stays Nothing, so every loop over the array
        ' stops at 3.
        optAnswers(0) = Me.opt0
        optAnswers(1) = Me.opt1
        optAnswers(2) = Me.opt2
        optAnswers(3) = Me.opt3

        ' post the data structures for the various levels and states of this form
        FillData()

        '-------------
        ' Animation control set up
        '-------------
        LoadAVideo(Me, glbAnimation, 480, 100)
        ChangeSpeed(sldSpeedControl.Minimum, sldSpeedControl.Maximum, sldSpeedControl.Value)
        PositionTape("_")
    End Sub
    Private Sub formAdvanced_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' ---------------------------
        ' In case the user chooses a menu item from another form, we
        ' return focus to this form.
        ' ---------------------------
        refFormBeforeResults = Me
        refFormBeforeQuickReference = Me

        ' ---------------
        ' Initialization code for this form
        ' ---------------
        If glbNoSetup = False Then
            ' SetupForm and SetupNewQuiz run once per visit while glbNoSetup is False, so a visit
            ' starts from zero. Setting it True keeps the current word and score when the form is
            ' reactivated after the results page or the alphabet chart, which set it True before
            ' leaving.
            SetupForm()
            SetupNewQuiz()
            txtEnter.Text = ""
            glbNoSetup = True
        End If
        Me.Refresh()

        ' -----------
        isInitialized = True
    End Sub

    ' ===========================================
    ' Functions and Methods
    ' ===========================================
    Private Sub FillData()
        ' This data structure controls visiblity of certain classes
        ' The first index is the level and the second index is the state
        ' Initialise visibility of txtEntry control

        visTxtEnter(1, 0) = False
        visTxtEnter(1, 1) = True
        visTxtEnter(1, 2) = True
        widthTxtEnter(1) = 270
        posTopControls(1, 0) = 162
        posTopControls(1, 1) = 200
        posTopControls(1, 2) = 200

        Dim i As Short
        For i = 1 To 3
            visChoices(1, i) = False
            visFeedback(1, i) = True
        Next i
        ' ----------------
        ' Level 2
        ' ----------------

        visTxtEnter(2, 0) = False
        visTxtEnter(2, 1) = False
        visTxtEnter(2, 2) = False
        widthTxtEnter(2) = 270
        posTopControls(2, 0) = 280
        posTopControls(2, 1) = 280
        posTopControls(2, 2) = 280

        For i = 1 To 3
            visChoices(2, i) = False
            visFeedback(2, i) = True

        Next

        ' ----------------
        ' Level 3: multiple choice multisyllabic words
        ' ----------------
        visTxtEnter(3, 0) = True
        visTxtEnter(3, 1) = False
        visTxtEnter(3, 2) = False
        widthTxtEnter(3) = 270
        posTopControls(3, 0) = 162
        posTopControls(3, 1) = 280
        posTopControls(3, 2) = 280

        For i = 1 To 3
            visChoices(3, i) = False
            visFeedback(3, i) = True
        Next i

        ' ----------------
        ' Level 4
        ' ----------------
        visTxtEnter(4, 0) = False
        visTxtEnter(4, 1) = True
        visTxtEnter(4, 2) = True
        widthTxtEnter(4) = 270
        posTopControls(4, 0) = 162
        posTopControls(4, 1) = 200
        posTopControls(4, 2) = 200

        For i = 1 To 3
            visChoices(4, i) = False
            visFeedback(4, i) = True
        Next i
        visChoices(4, 1) = False


    End Sub
    ''' <summary>
    ''' Reads tables indexed by glbLevel (1 to 4) and glbState (0 to 3), and values outside those
    ''' bounds throw. Later lines override the tables; for example, lblFeedback ends up visible
    ''' except in the demonstration.
    ''' </summary>
    Public Sub SetupForm()
        ' This subroutine sets up the VISIBLE and CHECKED property values of the controls

        txtEnter.Visible = visTxtEnter(glbLevel, glbState)      ' Initialise visibility of txtEntry control
        txtEnter.Width = widthTxtEnter(glbLevel)                ' Initialise width of txtEntry control
        lblFeedback.Visible = visFeedback(glbLevel, glbState)   ' lblFeedback
        lblFeedback.Text = ""
        panelAnswerChoices.Visible = visChoices(glbLevel, glbState)     ' optAnswer
        Dim i As Short
        For i = 0 To 3
            optAnswers(i).Text = ""
            optAnswers(i).Visible = visChoices(glbLevel, glbState)
            optAnswers(i).Checked = False
        Next i
        ' ------------------------------
        ' The lblTitle message will identify what level and state we are in for the user.
        ' -------------
        ' Let's at least concatenate Level and State
        ' -------------
        lblTitle.Text = glbLevelLabels(glbLevel) & " " & glbStateLabels(glbState)
        ' -------------
        ' Check to see that the Alphabet Refrence Chart button should be visible
        ' -------------
        cmdQuickRefChart.Visible = False
        If glbLevel = constAlphabet And glbState = constPractice Then
            cmdQuickRefChart.Visible = True
        End If


        lblFeedback.Visible = True
        cmdRight.Text = "Repeat"
        cmdLeft.Text = "Play"
        cmdLeft.Enabled = True

        ' ------------------------------
        ' Local level-specific and/or state-specific captioning
        ' ------------------------------
        If glbLevel = constIntermediate And glbState = constDemo Then
            lblTitle.Text = "Demonstration"
            cmdRight.Text = "Repeat"
            cmdRight.Enabled = False
            cmdLeft.Enabled = False
            txtEnter.Enabled = True
            txtEnter.Focus()
            cmdQuickRefChart.Visible = True

            ' ----------------
            ' Turn off controls
            ' ----------------
            cmdHow.Visible = False
            lblCorrect.Visible = False
            lblIncorrect.Visible = False
            lblNumCorrect.Visible = False
            lblNumIncorrect.Visible = False
            lblFeedback.Visible = False
        End If

        ' ---------
        ' default title 
        ' ---------
        lblType.Text = "Which word is it?"
        txtEnter.TextAlign = HorizontalAlignment.Left
        cmdRight.Visible = True

        Select Case glbLevel
            Case constAlphabet
                lblType.Text = "Which letter is it?"
                txtEnter.TextAlign = HorizontalAlignment.Center
            Case constIntermediate
                If glbState = constDemo Then
                    lblType.Text = "Type a word"
                Else
                    cmdRight.Visible = False
                    cmdRight.Text = "Show again"
                    cmdRight.Font = FontChangeSize(cmdRight.Font, 14)
                End If
            Case constAdvanced
                If glbState = constQuiz Then
                    lblType.Text = "Type the word"
                End If
        End Select

        ' Levels 1 and 4 keep the text box disabled until Play draws a word.
        If IsFillInTheBlank() Then
            txtEnter.Enabled = False
        End If

        ' Back button should be labeled -> I Quit
        ' during review and quiz levels
        '
        ' Default label should be "Back"

        Select Case glbState
            Case constDemo
                cmdBack.Text = "Back"
            Case constPractice
                cmdBack.Text = "I Quit"
            Case constQuiz
                cmdBack.Text = "I Quit"
        End Select

        ' -------
        ' set the lblFeedback control
        lblFeedback.Top = posTopControls(glbLevel, glbState)
        ' Example: posTopControls of 162 puts the buttons at 200, the slider at 260 and the slider
        ' labels at 298.
        cmdLeft.Top = lblFeedback.Top + 38
        cmdRight.Top = lblFeedback.Top + 38
        sldSpeedControl.Top = cmdLeft.Top + 60
        lblSpeedControl.Top = sldSpeedControl.Top + 38
        lblSlow.Top = sldSpeedControl.Top + 38

        Me.Refresh()

    End Sub

    Public Function IsFillInTheBlank() As Boolean
        ' --------------------------------
        ' Function to determine if the user is in Fill in the Blank mode
        ' of Practice or not - no user input if we are.
        ' -----------------------------------

        Dim result As Boolean = False

        ' Levels 1 and 4 take a typed answer. Levels 2 and 3 get the four choices through
        ' IsMultipleChoice.
        If glbLevel = constAlphabet Then
            result = True
        End If
        If glbLevel = constAdvanced Then
            result = True
        End If
        Return result
    End Function

    Public Function IsMultipleChoice() As Boolean
        ' Those guys go together like Lewis and Clark
        Return (Not IsFillInTheBlank())
    End Function

    Public Sub SetupNewQuiz()

        glbCounter = 0
        glbnumWordsCounter = 0
        glbNumLettersSeen = 0
        glbTotalTimeElapsed = 0.0
        RemoveItemsFromLists()

        ' --------------------------------
        ' This subroutine resets all of the variables that contain
        ' the metrics of the user performance.
        ' --------------------------------------
        lblFeedback.Text = ""
        lblNumCorrect.Text = ""
        lblNumIncorrect.Text = ""
        lblCorrect.Visible = False
        lblIncorrect.Visible = False
        cmdRight.Enabled = False
        cmdHow.Visible = False
        glbFeedbackShowing = False

    End Sub



    ''' <summary>
    ''' Callers must assign the wordEntered field before calling this, because FillWordsMissedList
    ''' reads the field, not this parameter.
    ''' </summary>
    Public Sub EvaluateNShowFeedback(ByRef wordEntered As String)
        ' -----------------------------
        ' Write a short line giving the feedback on whether
        ' the word the user entered matches the one they selected.
        ' ------------------------------

        wordLength = Len(theWord)               ' The wordLength includes the two '_'
        Dim word As String
        ' theWord is always "_word_". For "_cat_", Len is 5 and Mid(theWord, 2, 3) gives "cat".
        word = Mid(theWord, 2, wordLength - 2)  ' This is the word where '_' are stripped off

        cmdRight.Enabled = False
        cmdLeft.Enabled = True
        cmdLeft.Text = "Next"
        WasAnswerCorrect(word, wordEntered)
        glbFeedbackShowing = True

        cmdRight.Visible = True
        cmdRight.Text = "Show again"
        cmdRight.Font = FontChangeSize(cmdRight.Font, 14)   ' Temporary deep font hack to fit in the button
        cmdRight.Enabled = True

        ' ----------------------------------
        ' If we are in the quiz, this tells the system how many words
        ' to show to the user for this state of the quiz
        ' -----------------------------------

        If glbState = constPractice Then
            ' In practice each answer adds one to glbNumWords. The quiz below ends only when
            ' glbnumWordsCounter reaches exactly that count.
            glbNumWords = glbNumWords + 1  ' For flexible number of words

        ElseIf glbState = constQuiz Then

            glbnumWordsCounter = glbnumWordsCounter + 1

            ' On the last quiz word the counter resets and glbNoSetup is cleared, so the next
            ' activation rebuilds the form. The results page's Back button is hidden, and
            ' formCategory becomes the form to return to.
            If glbnumWordsCounter = glbNumWords Then
                glbnumWordsCounter = 0
                glbNoSetup = False

                refFormBeforeResults = formCategory
                formResults.cmdBack.Visible = False ' formResults is the default
                formResults.FillResultsPage()

                'Display message box indicating that the user has finished the quiz.
                'Ask the user if the user would like to see the Results Page.
                'If the user wants to see his/her results, go to the Results Page.
                'If the user does NOT want to see his/her results, the quiz is set up anew.

                Dim intQuizResultsAnswer As Short
                intQuizResultsAnswer = MsgBox("your've finished the quiz!  Do you want to see how you did?", MsgBoxStyle.YesNo, "Congratulations")
                ' Under Mono this form stays marked active while the box is up. It waits to be the
                ' active window again, so that leaving it deactivates it and its next visit
                ' raises Activated.
                Activate()
                Do Until Form.ActiveForm Is Me
                    Application.DoEvents()
                Loop

                If intQuizResultsAnswer = MsgBoxResult.Yes Then
                    ChangeForms(Me, formResults)
                Else
                    ' The new quiz starts with its counts and results button hidden.
                    SetupNewQuiz()
                    txtEnter.Enabled = False
                    Exit Sub
                End If

            End If
        End If

        ' These lines run after every answer but the one that ends a quiz anew.
        txtEnter.Enabled = False
        lblNumCorrect.Text = CStr(glbCorrect)
        lblNumIncorrect.Text = CStr(glbIncorrect)
        lblNumCorrect.Visible = True
        lblNumIncorrect.Visible = True
        lblCorrect.Visible = True
        lblIncorrect.Visible = True
        cmdHow.Visible = True
    End Sub


    ' ===========================================================
    ' Windows Events' Replacements
    ' ===========================================================
    '*Here is where the Feedback message is ramped up
    Private Sub CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt1.CheckedChanged, opt0.CheckedChanged, opt2.CheckedChanged, opt3.CheckedChanged
        ' CheckedChanged also fires when a button is unchecked, including the Checked = False
        ' resets in SetupForm and cmdLeft_Click. Only the newly checked button is evaluated, and
        ' only while the word awaits its answer (Play made this button Repeat; answering makes
        ' it Next), so another choice after the answer scores nothing.
        If eventSender.Checked And cmdLeft.Text = "Repeat" Then
            Dim chosenButton As RadioButton = eventSender
            ' The chosen word is read from the button's Text, which FillMultipleChoiceOptions
            ' filled.
            wordEntered = chosenButton.Text
            EvaluateNShowFeedback(wordEntered)
        End If
    End Sub

    ' --- CLICK --------------------------
    '(Play / Next / Repeat / Enter button)
    Private Sub cmdLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLeft.Click

        ' -------------
        ' A little bit of a hack given how the command buttons work in Display Mode.
        ' 99% of the time it works very well in my thinking, but for the demo mode this
        ' logic can break -- we always change the button from Repeat = Play -> Repeat
        ' -------------
        If glbLevel = constIntermediate And glbState = constDemo Then
            ' The demonstration returns before the caption logic, so cmdLeft's caption never
            ' changes there.
            PlayDemo()
            Return
        End If
        If glbFeedbackShowing Then
            txtEnter.Text = ""
            ' Restores size 16 after EvaluateNShowFeedback set cmdRight to 14.
            cmdRight.Font = FontChangeSize(cmdRight.Font, 16)
            glbFeedbackShowing = False
            cmdRight.Visible = False
        End If
        ' The caption is the state of this button. "Play" or "Next" draws a new word, "Repeat"
        ' replays it, and any other caption is treated as Enter. Renaming a caption here, in
        ' SetupForm or in EvaluateNShowFeedback therefore changes what a click does. SetupForm
        ' sets "Play" on activation, replacing the designer's "&Play", which would not match this
        ' test.
        If (cmdLeft.Text = "Play") Or (cmdLeft.Text = "Next") Then
            txtEnter.Text = ""
            lblFeedback.Text = ""
            ' glbCounter counts replays of the current word and starts at 0 for each new word.
            glbCounter = 0
            cmdLeft.Enabled = False
            cmdRight.Enabled = False
            cmdHow.Visible = False
            txtEnter.Enabled = False

            ' --- Hide the answer options from view, while the new word is being pronounced
            Dim i As Short
            For i = 0 To 3
                optAnswers(i).Visible = False
                optAnswers(i).Text = ""
                optAnswers(i).Checked = False
            Next i

            Me.Refresh()
            theWord = GetRandomWord()
            GetFrames(theWord)

            ' after we play the video

            If (IsMultipleChoice) Then
                FillMultipleChoiceOptions()
                For i = 0 To 3          ' make them all visible 
                    optAnswers(i).Visible = True
                Next i
                panelAnswerChoices.Visible = True   ' show the answer options to the user
                cmdRight.Visible = False            ' "Show again" button does not make any sense

            Else
                ' Get the words visible    
                txtEnter.Enabled = True
                txtEnter.Focus()

                cmdRight.Enabled = True
                cmdRight.Text = "Repeat"
                cmdRight.Visible = True
            End If


            ' Multiple-choice levels turn this button into Repeat, and typed-answer levels turn it
            ' into Enter.
            If glbLevel = constIntermediate Or glbLevel = constMyFirstFingerspeller Then
                cmdLeft.Text = "Repeat"
                cmdLeft.Enabled = True
            Else
                cmdLeft.Text = "Enter"
                cmdLeft.Enabled = True

            End If

        ElseIf cmdLeft.Text = "Repeat" Then
            glbCounter = glbCounter + 1 'Show the word again

            ' In the quiz one replay is allowed. glbCounter is shared with cmdRight's replay, so
            ' either button uses it up.
            If glbState = constQuiz Then
                If glbCounter >= 1 Then
                    cmdLeft.Enabled = False
                End If
            End If

            GetFrames(theWord)

        Else 'Else the button caption = Enter
            '(A word has been entered by the user)

            wordEntered = LCase(txtEnter.Text)
            EvaluateNShowFeedback(wordEntered)
            ' ---------------------------

            If Me.Visible Then
                If cmdLeft.Enabled Then
                    cmdLeft.Focus()
                End If
            End If

        End If

    End Sub

    '(Used only for Demo Mode -- level 3 state 0 )
    '(Demo Mode has the special power of creating a video on the fly)

    Private Sub PlayDemo()
        If txtEnter.Text <> "" Then
            ' Wrapping in underscores keeps theWord in the "_word_" form that the rest of this
            ' form strips. An empty box plays nothing.
            theWord = "_" & LCase(txtEnter.Text) & "_"
            GetFrames(theWord)
        End If
    End Sub

    Private Sub cmdRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRight.Click
        ' ------------------------------
        ' Show the word again by calling GetFrames()
        '--------------------------------

        '(This is the Change Button for Demo Mode)

        If glbLevel = constIntermediate And glbState = constDemo Then
            PlayDemo()
            Return
        End If
        ' Once feedback is showing, replays do not count toward glbCounter.
        If glbFeedbackShowing Then
            ' The right button is caled "Show again"
            GetFrames(theWord)
        Else
            glbCounter = glbCounter + 1 'Show the word again

            If glbState = constQuiz Then
                If glbCounter >= 1 Then
                    cmdRight.Enabled = False
                End If
            End If

            txtEnter.Enabled = False
            GetFrames(theWord)
            txtEnter.Enabled = True
            txtEnter.Focus()
        End If

    End Sub

    Private Sub cmdHow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHow.Click
        ' ------------------------
        ' cmdHow:  A button for users to click in the advanced training mode
        ' It shows the results page which tells them how well they are doing.
        ' --------------------------
        ' 
        '(Will be returning back to this level)

        glbNoSetup = True
        ' glbNoSetup is set True above so the return from the results page keeps this session's
        ' state.
        refFormBeforeResults = Me
        formResults.cmdBack.Text = "Back to " + glbStateLabels(glbState)
        formResults.cmdBack.Visible = True
        formResults.FillResultsPage()

        ChangeForms(Me, formResults)
    End Sub
    Private Sub cmdHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHome.Click
        ' Leaving for Home clears glbNoSetup and glbNumWords so the next visit sets up a new
        ' session.
        glbNoSetup = False
        glbNumWords = 0
        ChangeForms(Me, formHome)
    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        ' Same reset as Home, so the next visit starts fresh.
        glbNoSetup = False
        glbNumWords = 0

        'This button takes the user to formChoosePracticeOrQuiz
        ChangeForms(Me, formChoosePracticeOrQuiz)
    End Sub

    Private Sub cmdQuickRefChart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuickRefChart.Click

        ' tell Globals (this is a hack) to show the previous form
        refFormBeforeQuickReference = Me

        ' Keeps the current state for the return from the chart.
        glbNoSetup = True
        ChangeForms(Me, formQuickRefChart)
    End Sub
    Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
        ShutDown()
    End Sub
    Private Function WasAnswerCorrect(ByRef word As String, ByRef wordSelected As String) As Boolean


        ' This function evaluates whether wordSelected is the same as theWord to
        ' calculate the score.
        ' This function also calculates the speed at which you read the letters.
        ' word would be the word that is randomly selected
        ' wordSelected is the word selected by the user

        If wordSelected = word Then
            lblFeedback.Text = "Correct   :-)"
            lblFeedback.TextAlign = ContentAlignment.TopRight

            glbCorrect = glbCorrect + 1

        Else

            'Code block that fills in the WordsMissed and YourAnswer lists
            FillWordsMissedList()
            lblFeedback.Text = "Sorry -- it's " & word

        End If

        ' On a wrong answer glbIncorrect was already incremented inside FillWordsMissedList, so
        ' that call must come before these labels are updated.
        lblNumCorrect.Text = CStr(glbCorrect)
        lblNumIncorrect.Text = CStr(glbIncorrect)

        ' ------------------------------------
        ' Increment the total amount of letters the user
        'has seen in his/her word = chosen (This is used to calculate the Average Speed.)
        glbNumLettersSeen = glbNumLettersSeen + Len(word)

        'These variables calculated the total time that the user has taken
        'to look at all of the words without counting the time for reading the 
        'message boxes, etc.
        glbTotalTimeElapsed = glbTotalTimeElapsed + Len(word) / glbSpeedOfLastWord
        ' Each word adds its letter count and its viewing time, Len(word) / glbSpeedOfLastWord.
        ' For example, "cat" at 6 letters per second adds 3 letters and 0.5 seconds. The average
        ' is total letters over total seconds.
        glbAverageSpeed = glbNumLettersSeen / glbTotalTimeElapsed
        ' ------------------------------------
        Return True

    End Function
    Private Sub FillWordsMissedList()

        Dim word As String
        ' Mid raises an error for a negative length, which an empty theWord would give (0 - 2).
        If theWord <> "" Then
            wordLength = Len(theWord)               ' The wordLength includes the two '_'
            word = Mid(theWord, 2, wordLength - 2)  ' This is the word where '_' are stripped off
            ' for ease of reading the report
        Else
            word = ""
        End If

        ' -----------------------
        glbIncorrect = glbIncorrect + 1
        ' glbIncorrect is incremented first, so the missed-word lists fill from index 1. Index 0
        ' is not written here.
        glbMissed(glbIncorrect) = word                  ' glbIncorrect = index into WordsMissed
        glbYourAnswer(glbIncorrect) = wordEntered       ' wordEntered = word given by the user

    End Sub
    Private Function GetRandomWord() As String

        ' This function takes the user to a randomly selected word from the dictionary (arrays stored in Globals.vb)
        Dim randIndex As Short      ' These temporary variables store the results of the RandomChoice function
        Dim maxIndex As Integer     ' Highest possible index that the RandomChoice function can return
        Dim word As String = ""
        ' "__" is what an empty word wraps to, so the loop repeats only when the entry drawn is
        ' empty. Every returned value is "_word_" with at least one character between the
        ' underscores.
        Dim trialWord As String = "__"
        ' Keep trying until a non-empty word comes back

        Do Until trialWord <> "__"
            ' --------------------------
            ' Set the range of indecies based on the level
            ' -------------------------
            Select Case glbLevel
                Case constAlphabet
                    maxIndex = Len(glbSubsetOfLetters) - 1
                Case constMyFirstFingerspeller
                    maxIndex = glbMyFirstFingerSpellerCount - 1
                Case constIntermediate, constAdvanced
                    maxIndex = glbCategoryWordListCount(glbselectedCategory) - 1
            End Select
            randIndex = RandomChoice(0, maxIndex)
            ' ------------
            ' Extract a word from the word list
            ' ------------
            Select Case glbLevel
                Case constAlphabet
                    ' Mid is 1-based, so index 0 picks the first letter of glbSubsetOfLetters. The tape
                    ' holds lower-case letters only.
                    word = LCase(Mid(glbSubsetOfLetters, randIndex + 1, 1))
                Case constMyFirstFingerspeller
                    word = glbMyFirstFingerSpellerList(randIndex)
                Case constIntermediate, constAdvanced
                    ' The last category index draws from glbAllWordsList instead of glbCategories.
                    If glbselectedCategory = glbnCategories - 1 Then
                        word = glbAllWordsList(randIndex)
                    Else
                        word = glbCategories(glbselectedCategory, randIndex)
                    End If
            End Select

            trialWord = "_" & word & "_"
        Loop

        Return trialWord
    End Function

    Public Function RandomChoice(ByVal Low As Integer, ByVal High As Integer) As Integer
        ' Rnd returns a value in [0, 1), so the result runs from Low to High inclusive. For 0 and
        ' 3, Rnd = 0.99 gives Int(3.96) + 0 = 3.
        Return Int((High - Low + 1) * Rnd()) + Low
    End Function

    Private Sub FillMultipleChoiceOptions()
        ' --------------------------------------
        ' wordDictionary is to assure that there are no duplicate answers
        ' --------------
        Dim wordDictionary As Scripting.Dictionary = New Scripting.Dictionary

        Dim i As Short
        Dim optIndex As Short

        For i = 0 To 3
            optAnswers(optIndex).Text = ""
        Next i

        optIndex = 0            ' here are the indeces of the array of radio buttons, which have the multiple choice words
        Dim oopsCount As Integer = 0    ' if something happens we want to make sure that we don't so far into a tight loop, that nothing gets done in 5 seconds
        Dim oopsCount2 As Short = 0     ' some form of this problem will keep occuring
        Dim word As String
        Dim lengthOfWord As Short
        Dim lengthToleranceFactor As Short = 1
        ' -----------------
        ' Find out last letter of theWord
        ' ---------------

        Dim theWordLength As Short
        Dim lastLetterKey As Short
        Dim firstLetterKey As Short
        Dim lastLetterWord As Short
        Dim firstLetterWord As Short

        Dim lengthWithinTolerance As Boolean
        Dim lastLetterMatches As Boolean
        Dim firstLetterMatches As Boolean

        Dim key As String           ' Potential words for the multiple choice options: this is for a little hacking around with a sub-string

        theWordLength = Len(theWord)
        ' theWord is "_word_", so the last letter sits at length - 1. For "_cat_" that is position
        ' 4.
        lastLetterKey = Asc(Mid(theWord, theWordLength - 1, 1))
        firstLetterKey = Asc(Mid(theWord, 2, 1))            ' Note we skip the '_' char

        ' Remember theWord is a word surrounded by the underscore character '_'
        ' The string value we really care about is the substring between the two underscores
        key = Mid(theWord, 2, theWordLength - 2)

        While optIndex < 4
            oopsCount = oopsCount + 1
            word = GetRandomWord()
            word = Mid(word, 2, Len(word) - 2)      ' strip of the '_' char on either side of words returned by GetRandomeWord()
            lengthOfWord = Len(word)
            ' GetRandomWord never returns an empty word, so Asc always has a character here.
            lastLetterWord = Asc(Mid(word, lengthOfWord, 1))                  ' ASCII value of the letter on the far right of the word
            firstLetterWord = Asc(Mid(word, 1, 1))

            ' Now a call to Dictionary().exists(word) to decide if it is a duplicate word
            ' If not a duplicate, then call to find out if it is within 1 of the length of the key

            If Not wordDictionary.Exists(word) And (word <> key) Then
                lengthWithinTolerance = WithinTolerance(lengthOfWord, lengthToleranceFactor)
                lastLetterMatches = CompareLastLetter(lastLetterKey, lastLetterWord)
                firstLetterMatches = CompareFirstLetter(firstLetterKey, firstLetterWord)

                If lengthWithinTolerance And (lastLetterMatches Or firstLetterMatches) Then
                    ' Assign the word to the radio button so that the user
                    ' can see it on the screen.  The CheckedChanged event procedure
                    ' uses the text of the button they click on to determine which word
                    ' was chosen.
                    optAnswers(optIndex).Text = word
                    wordDictionary.Add(word, lengthOfWord)  ' We really don't need to add the length, but it should be harmless
                    optIndex = optIndex + 1
                ElseIf (oopsCount > 500) Then
                    oopsCount = 0
                    lengthToleranceFactor = lengthToleranceFactor + 1
                    oopsCount2 = oopsCount2 + 1
                    If (oopsCount2 > 5) Then
                        optAnswers(optIndex).Text = word
                        wordDictionary.Add(word, lengthOfWord)
                        optIndex = optIndex + 1
                    End If
                End If
            End If
        End While

        ' The remainder of the code in this procedure checks to see if the true key is present
        ' if not, we insert it into a random location in the array of possible answers.

        Dim randIndex As Short

        ' Candidates equal to key are rejected in the loop above, so no slot holds key when this
        ' loop starts. The loop therefore always reaches slot 3 and writes key over one of the
        ' four slots, chosen at random. Every slot is made visible.
        For optIndex = 0 To 3
            If optAnswers(optIndex).Text <> key Then
                ' Interesting note -- IF this statement were not here the radio buttons would still function
                ' as intended, but then the user, sometimes, might be confused when the right word
                ' is not among the choices.  This is why the code at runtime
                ' must check if a multiple choice option with the key is present or not
                If optIndex = 3 Then
                    ' now we insert the key in a random location
                    randIndex = RandomChoice(0, 3)
                    optAnswers(randIndex).Text = key
                End If
            Else
                ' There already is a multiple choice option with the key so no need to trounce up
                ' another one
                Exit For
            End If
            optAnswers(optIndex).Visible = True
        Next optIndex
    End Sub

    ''' <summary>
    ''' Compares against theWord's length less its two underscores. For "_cat_" and the candidate
    ''' "dogs" with pickiness 1, Abs(3 - 4) = 1, so the result is True.
    ''' </summary>
    Private Function WithinTolerance(ByRef length As Short, ByRef pickiness As Short) As Boolean
        ' ----------------------------------------
        ' This function investigates whether the length of the two words are within +/- a number of characters
        '----------------------------------------------

        Dim theWordLength As Short
        theWordLength = Len(theWord) - 2        ' theWord includes the two '_'

        ' The following line is the heart of this code.  
        ' If the multiple choice option is within the 
        ' tolerance factor of the length of the key then
        ' we return a true value.
        If Math.Abs(theWordLength - length) <= pickiness Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Equality is symmetric, so the order of the arguments does not matter.
    ''' </summary>
    Private Function CompareLastLetter(ByRef lastLetterWord As Short, ByRef lastLetterKey As Short) As Boolean
        If lastLetterWord = lastLetterKey Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub txtEnter_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEnter.KeyPress
        ' --------------------------------------
        ' Handler for txtEnter Key Press Events : calls ProcessAlphabetKeyPress or checks the key itself
        ' --------------------------------------
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim keyChar As String
        If glbLevel = constAlphabet Then
            KeyAscii = ProcessAlphabetKeyPress(KeyAscii)
        Else
            ' -----------------------------------------------
            ' Check to see if the letter pressed was either backspace, a return key or
            ' in the alphabet.  Also, treat carriage return as a click of the enter button
            ' ----------------------------------------------
            keyChar = LCase(Chr(KeyAscii))
            ' KeyChar codes are compared with Keys values. Keys.Enter (13) and Keys.Back (8) equal
            ' the carriage return and backspace character codes. InStr with CompareMethod.Text
            ' accepts upper-case letters as well.
            If KeyAscii <> System.Windows.Forms.Keys.Enter Then
                If InStr(1, glbSubsetOfLetters, keyChar, CompareMethod.Text) > 0 Or KeyAscii = System.Windows.Forms.Keys.Back Then
                    cmdLeft.Enabled = True
                    If glbState = constDemo Then
                        cmdRight.Enabled = True
                    End If
                Else
                    KeyAscii = 0            ' We can't view this as a valid key
                    FlashNBeep(txtEnter)
                End If
            Else
                ' User does click the enter key function
                cmdLeft_Click(cmdLeft, New System.EventArgs())
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        ' A rejected key leaves KeyAscii at 0, and Handled stops that character from reaching the
        ' text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns KeyAscii unchanged when the key is accepted, or 0 when it is rejected after the
    ''' flash and beep.
    ''' </summary>
    Public Function ProcessAlphabetKeyPress(ByRef KeyAscii As Short) As Short
        ' -----------------------------
        ' Validates which keys the user presses.
        ' Beeps when an invalid key is pressed.
        '------------------------------------
        Dim keyChar As String, retValue As Short
        ' -----------------------------------------------
        ' Check to see if the letter pressed was either backspace, a return key or
        ' in the alphabet.  Also, treat carriage return as a click of the enter button
        ' ----------------------------------------------
        keyChar = LCase(Chr(KeyAscii))
        retValue = KeyAscii
        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            If Len(txtEnter.Text) > 0 Then
                cmdLeft_Click(cmdLeft, New System.EventArgs())
                Return retValue
            End If
        End If
        ' Once the box holds a character, only Backspace (or Enter, above) is accepted, so the
        ' answer stays a single letter. Enter with an empty box falls through and is rejected.
        If Len(txtEnter.Text) > 0 Then
            If KeyAscii = System.Windows.Forms.Keys.Back Then
                ' while they are deleting something from
                ' the box
                Return retValue
            End If
        Else
            ' InStr returns a position, and any nonzero position counts as true in this Or.
            If (InStr(1, glbSubsetOfLetters, keyChar, CompareMethod.Text) Or KeyAscii = System.Windows.Forms.Keys.Back) Then
                cmdLeft.Enabled = True
                Return retValue
            End If
        End If
        retValue = 0 ' We can't view this as a valid key
        FlashNBeep(txtEnter)
        Return retValue

    End Function
    Public Sub FlashNBeep(ByRef txtEnter As System.Windows.Forms.TextBox)
        ' -----------------------------------
        ' This drives the rapid flash and the beeping tone
        ' ------------------------------
        Dim i As Short          ' little memory overhead per iteration as a local variable
        Dim intTemp As Integer  ' Can get away with Int or Long - Int always
        '                         corresponds to 4 bytes on the frame

        intTemp = System.Drawing.ColorTranslator.ToOle(txtEnter.BackColor)


        ' FLASH
        With txtEnter
            ' Refresh paints the swapped colors before the beep loop holds the UI thread for 300
            ' Beep calls. Swapping a second time restores the original colors.
            .BackColor = txtEnter.ForeColor
            .ForeColor = System.Drawing.ColorTranslator.FromOle(intTemp)
            .Refresh()
        End With
        For i = 1 To 300
            Beep()
        Next i

        ' Swap the colors back to the initial color scheme
        intTemp = System.Drawing.ColorTranslator.ToOle(txtEnter.BackColor)
        With txtEnter

            .BackColor = txtEnter.ForeColor
            .ForeColor = System.Drawing.ColorTranslator.FromOle(intTemp)
            .Refresh()
        End With

    End Sub

    ' ===========================================================================
    ' Form Events
    ' ===========================================================================
    Private Sub formAdvanced_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShutDown()
    End Sub
    Private Sub sldSpeedControl_ValueChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles sldSpeedControl.ValueChanged
        ' Until the first Activated, value changes are ignored. Load applies the starting speed
        ' with ChangeSpeed itself. The slider runs from 2 to 14.
        If Not isInitialized Then
            Return
        End If
        ChangeSpeed(sldSpeedControl.Minimum, sldSpeedControl.Maximum, sldSpeedControl.Value)

    End Sub

End Class
