Imports FSTutor.My.MyProject

''' <summary>
''' Runs quizzes through StartQuiz, which chooses a level's Quiz, types a number of words into the
''' how-many box, and starts with Go or a category button. Answers go through AnswerLetter. The last
''' answer of a quiz opens a modal Congratulations box, so that keystroke is sent with Later, which
''' does not wait, and Answer then clicks the box's button. The tests cover the word count, the
''' single repeat, and the category screen's state.
''' </summary>
Public Class QuizTests
    ''' <summary>A level's Quiz, the typed number of words, then Go or a category.</summary>
    Private Shared Sub StartQuiz(ByVal level As Func(Of Button), ByVal levelLabel As String, ByVal typed As String, ByVal start As Func(Of Button))
        Choose(level, Function() Forms.formChoosePracticeOrQuiz.cmd2)
        WaitActive(Function() Forms.formCategory)
        Assert.Equal(levelLabel & " Quiz", OnUi(Function() Forms.formCategory.lblTitle.Text))
        OnUi(Sub()
                 ' Checks rb4 and empties the box, so the typed keys alone make the number.
                 Forms.formCategory.rb4.Checked = True
                 Forms.formCategory.txtHowMany.Text = ""
                 Forms.formCategory.txtHowMany.Focus()
             End Sub)
        Keys(typed)
        ' Only digits stay in the box, so "x2y" leaves "2".
        Assert.Equal(New String(typed.Where(AddressOf Char.IsDigit).ToArray()), OnUi(Function() Forms.formCategory.txtHowMany.Text))
        Click(start)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal(levelLabel & " Quiz", OnUi(Function() Forms.formAdvanced.lblTitle.Text))
    End Sub

    Private Shared Function BoxShows() As Boolean
        ' Looks for any open form captioned Congratulations, the box that closes a quiz.
        Return OnUi(Function() System.Windows.Forms.Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = "Congratulations"))
    End Function

    ''' <summary>Plays a letter and answers it; the last answer of a quiz opens a message box.</summary>
    Private Shared Sub AnswerLetter(Optional ByVal last As Boolean = False)
        Dim letter = PlayNext()
        If last Then
            ' OnUi would block on the modal box until its 60-second timeout, so the keys are
            ' queued without waiting.
            Later(Sub() SendKeys.SendWait(letter & "{ENTER}"))
        Else
            Keys(letter & "{ENTER}")
            ' Before the last word no box opens.
            Assert.False(BoxShows())
        End If
    End Sub

    <Fact>
    Public Sub AQuizEndsAfterTheChosenNumberOfWordsEvenAfterOneWasQuit()
        StartQuiz(Function() Forms.formHome.cmdAlphabet, "Alphabet", "x2y", Function() Forms.formCategory.cmdGo)
        Assert.Equal(2, FSTutor.glbNumWords)
        AnswerLetter()
        ' The test leaves after one word; the next visit must still start a full quiz of two.
        Click(Function() Forms.formAdvanced.cmdBack)

        StartQuiz(Function() Forms.formHome.cmdAlphabet, "Alphabet", "2", Function() Forms.formCategory.cmdGo)
        AnswerLetter()
        AnswerLetter(last:=True)
        Answer("Congratulations", "No")
        ' Answering No in the box starts the quiz anew, with empty counts and the How button
        ' hidden.
        WaitFor(Function() Forms.formAdvanced.lblNumCorrect.Text & Forms.formAdvanced.lblNumIncorrect.Text = "" And Not Forms.formAdvanced.cmdHow.Visible, "the quiz anew")
        AnswerLetter()
        AnswerLetter(last:=True)
        Answer("Congratulations", "Yes")
        WaitActive(Function() Forms.formResults)
        ' As in the practice results, row 1 counts the words and row 2 the correct ones, giving 2
        ' and 2 here.
        Assert.Equal({"Alphabet Quiz", "2", "2"}, OnUi(Function() {Forms.formResults.lblTitle.Text, Forms.formResults.dgv.Rows(1).Cells(1).Value, Forms.formResults.dgv.Rows(2).Cells(1).Value}))
        ' Results reached from a quiz hide Back.
        Assert.False(OnUi(Function() Forms.formResults.cmdBack.Visible))
        ' The quiz screen's next visit is set up anew.
        StartQuiz(Function() Forms.formHome.cmdAlphabet, "Alphabet", "2", Function() Forms.formCategory.cmdGo)
    End Sub

    <Fact>
    Public Sub AQuizWordIsRepeatedOnceOnly()
        StartQuiz(Function() Forms.formHome.cmdAlphabet, "Alphabet", "5", Function() Forms.formCategory.cmdGo)
        Click(Function() Forms.formAdvanced.cmdLeft)
        Dim pairs = PlayedPairs()
        IO.File.WriteAllText(MciLog, "")
        ' Repeat replays the same pairs and then is disabled.
        Click(Function() Forms.formAdvanced.cmdRight)
        Assert.Equal(pairs, PlayedPairs())
        Assert.False(OnUi(Function() Forms.formAdvanced.cmdRight.Enabled))
    End Sub

    <Fact>
    Public Sub ACategoryClickTakesTheChosenNumberAndAsksForAMissingOne()
        ' A category button also starts the quiz, taking the typed count of 1.
        StartQuiz(Function() Forms.formHome.cmdIntermediate, "Intermediate", "1", Function() Forms.formCategory.cat0)
        Assert.Equal(1, FSTutor.glbNumWords)
        Click(Function() Forms.formAdvanced.cmdLeft)
        ' The first choice ends the one-word quiz, so its click goes through Later.
        Later(Sub() Forms.formAdvanced.panelAnswerChoices.Controls.OfType(Of RadioButton).First().PerformClick())
        Answer("Congratulations", "No")
        ' The quiz screen waits to be the active window again before it sets up the quiz anew; a
        ' user sees it in front before leaving it.
        WaitFor(Function() Form.ActiveForm Is Forms.formAdvanced, "the quiz screen active again")

        Choose(Function() Forms.formHome.cmdAdvanced, Function() Forms.formChoosePracticeOrQuiz.cmd2)
        WaitActive(Function() Forms.formCategory)
        OnUi(Sub()
                 Forms.formCategory.rb4.Checked = True
                 Forms.formCategory.txtHowMany.Text = ""
             End Sub)
        Dim shown = OnUi(Function() {Forms.formCategory.cat0.Text, Forms.formCategory.cat1.Text, Forms.formCategory.cat2.Text})
        ' With the how-many box empty, a category click opens a box with no caption, answered with
        ' OK, instead of starting the quiz.
        Later(Sub() Forms.formCategory.cat0.PerformClick())
        Answer("", "OK")
        WaitFor(Function() Form.ActiveForm Is Forms.formCategory, "the screen active again")

        ' Another window comes and goes: the screen, active again, keeps the categories and the choice.
        Dim activations = 0
        Dim count As EventHandler = Sub() activations += 1
        Dim other As Form = Nothing
        OnUi(Sub()
                 AddHandler Forms.formCategory.Activated, count
                 other = New Form() With {.Text = "Another window"}
                 other.Show()
             End Sub)
        ' A user brings it forward from the task bar once it is on the screen.
        OnScreen("Another window")
        ' wmctrl -a activates the window by its title, taking the focus away from the category
        ' screen.
        Run("wmctrl", "-a ""Another window""")
        WaitFor(Function() Form.ActiveForm Is other, "another window")
        OnUi(Sub() other.Close())
        WaitFor(Function() activations > 0, "the screen activated again")
        OnUi(Sub() RemoveHandler Forms.formCategory.Activated, count)
        ' The categories shown and the empty count both survive the screen's reactivation.
        Assert.Equal(shown, OnUi(Function() {Forms.formCategory.cat0.Text, Forms.formCategory.cat1.Text, Forms.formCategory.cat2.Text}))
        Assert.True(OnUi(Function() Forms.formCategory.rb4.Checked AndAlso Forms.formCategory.txtHowMany.Text = ""))
    End Sub
End Class
