Imports FSTutor.My.MyProject

''' <summary>
''' Covers the practice screen at each level: the words played, the answer choices offered, the keys
''' the entry box takes, and the demonstration. Choices reads the visible radio buttons in the
''' answer panel, and ChooseAnswer clicks one of them by its text. OpenCategory clicks More... on
''' the category screen until the wanted category sits in the first button.
''' </summary>
Public Class PracticeTests
    Private Shared Function Choices() As String()
        ' Hidden radio buttons are left out, so only the offered choices count.
        Return OnUi(Function() Forms.formAdvanced.panelAnswerChoices.Controls.OfType(Of RadioButton).Where(Function(o) o.Visible).Select(Function(o) o.Text).ToArray())
    End Function

    Private Shared Sub ChooseAnswer(ByVal word As String)
        Click(Function() Forms.formAdvanced.panelAnswerChoices.Controls.OfType(Of RadioButton).First(Function(o) o.Text = word))
    End Sub

    Private Shared Sub OpenCategory(ByVal level As Func(Of Button), ByVal category As String)
        Choose(level, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formCategory)
        ' The loop ends only when the first button shows the category, so the name must be one of
        ' those the buttons cycle through.
        Do Until OnUi(Function() Forms.formCategory.cat0.Text) = category
            Click(Function() Forms.formCategory.cmdMore)
        Loop
        Click(Function() Forms.formCategory.cat0)
        WaitActive(Function() Forms.formAdvanced)
    End Sub

    <Fact>
    Public Sub MyFirstFingerspellerPlaysAWordPairByPairThenFourChoices()
        Choose(Function() Forms.formHome.cmdMyFirstFingerspeller, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal("My First Fingerspeller Practice", OnUi(Function() Forms.formAdvanced.lblTitle.Text))
        Dim word = PlayNext()
        Assert.Contains(word, FSTutor.glbMyFirstFingerSpellerList)
        ' A three-letter word logs four pairs, with each letter once as an end and once as a
        ' start: "dog" would give "_d do og g_".
        Assert.Equal(String.Format("_{0} {0}{1} {1}{2} {2}_", word(0), word(1), word(2)), PlayedPairs())
        Dim options = Choices()
        ' A distinct count of four means four different words, and the next line checks that one
        ' of them is the played word.
        Assert.Equal(4, options.Distinct().Count())
        Assert.Contains(word, options)
        ChooseAnswer(word)
        Assert.Equal("Correct   :-)", OnUi(Function() Forms.formAdvanced.lblFeedback.Text))
        word = PlayNext()
        ' Any choice other than the played word gives the wrong-answer feedback, which names the
        ' word.
        ChooseAnswer(Choices().First(Function(o) o <> word))
        Assert.Equal("Sorry -- it's " & word, OnUi(Function() Forms.formAdvanced.lblFeedback.Text))
        Assert.Equal({"1", "1"}, OnUi(Function() {Forms.formAdvanced.lblNumCorrect.Text, Forms.formAdvanced.lblNumIncorrect.Text}))
        ' Another choice after the answer scores nothing.
        ChooseAnswer(word)
        Assert.Equal({"Sorry -- it's " & word, "1", "1"}, OnUi(Function() {Forms.formAdvanced.lblFeedback.Text, Forms.formAdvanced.lblNumCorrect.Text, Forms.formAdvanced.lblNumIncorrect.Text}))
    End Sub

    <Fact>
    Public Sub OtherChoicesShareTheFirstOrLastLetterWhereTheListAllows()
        Choose(Function() Forms.formHome.cmdMyFirstFingerspeller, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        ' Every 3-letter word shares its first letter with four others, as many as the choices draw.
        For n = 1 To 5
            Dim word = PlayNext()
            For Each other In Choices().Where(Function(o) o <> word)
                ' Each other choice must match the played word at index 0 or at index 2.
                Assert.True(other(0) = word(0) OrElse other(2) = word(2), other & " beside " & word)
            Next
            ChooseAnswer(word)
        Next
    End Sub

    <Fact>
    Public Sub IntermediatePlaysAWordOfTheChosenCategory()
        Choose(Function() Forms.formHome.cmdIntermediate, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formCategory)
        ' The buttons go on from where the last visit left them; More... shows the next three.
        Dim cycle = {"animals", "food", "colors", "family", "mega list"}
        Dim first = Array.IndexOf(cycle, OnUi(Function() Forms.formCategory.cat0.Text))
        For Each shown In {0, 3, 6}
            ' Each More... moves the three buttons on by three in a cycle of five. Starting from
            ' animals, offsets 0, 3 and 6 give animals-food-colors, then family-mega list-animals,
            ' then food-colors-family.
            Dim expected = {cycle((first + shown) Mod 5), cycle((first + shown + 1) Mod 5), cycle((first + shown + 2) Mod 5)}
            Assert.Equal(expected, OnUi(Function() {Forms.formCategory.cat0.Text, Forms.formCategory.cat1.Text, Forms.formCategory.cat2.Text}))
            Click(Function() Forms.formCategory.cmdMore)
        Next

        ' OpenCategory goes home and back in, then clicks More... from wherever the buttons now
        ' stand.
        OpenCategory(Function() Forms.formHome.cmdIntermediate, "family")
        Assert.Equal("Intermediate Practice", OnUi(Function() Forms.formAdvanced.lblTitle.Text))
        ' Most family words share no letter with enough others, so their choices are filled up anyhow.
        For n = 1 To 4
            Dim word = PlayNext()
            ' The word must come from the category's text file in the Vocab Categories folder
            ' beside the test build.
            Assert.Contains(word, IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Vocab Categories", "family.txt")))
            Assert.Contains(word, Choices())
            Assert.Equal(4, Choices().Distinct().Count())
            ChooseAnswer(word)
        Next

        OpenCategory(Function() Forms.formHome.cmdIntermediate, "mega list")
        ' The mega list draws from the whole list of words.
        Assert.Contains(PlayNext(), FSTutor.glbAllWordsList)
    End Sub

    <Fact>
    Public Sub AdvancedTakesTheTypedWordInEitherCaseAndRefusesOtherKeys()
        OpenCategory(Function() Forms.formHome.cmdAdvanced, "food")
        Assert.Equal("Advanced Practice", OnUi(Function() Forms.formAdvanced.lblTitle.Text))
        Dim word = PlayNext()
        Assert.Contains(word, IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Vocab Categories", "food.txt")))
        ' Of these keys the digit and the dash are refused, while the first two letters go in as
        ' upper case.
        Keys("1" & word.Substring(0, 2).ToUpper() & "-" & word.Substring(2))
        ' The box keeps the case as typed, yet the answer still counts as correct after Enter.
        Assert.Equal(word.Substring(0, 2).ToUpper() & word.Substring(2), OnUi(Function() Forms.formAdvanced.txtEnter.Text))
        Keys("{ENTER}")
        Assert.Equal("Correct   :-)", OnUi(Function() Forms.formAdvanced.lblFeedback.Text))
    End Sub

    <Fact>
    Public Sub DemoSpellsTheTypedWord()
        Choose(Function() Forms.formHome.cmdIntermediate, Function() Forms.formChoosePracticeOrQuiz.cmd0)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal("Demonstration", OnUi(Function() Forms.formAdvanced.lblTitle.Text))
        ' Play with an empty box sends no letters to the device.
        Click(Function() Forms.formAdvanced.cmdLeft)
        Assert.Equal("", PlayedPairs())
        OnUi(Sub() Forms.formAdvanced.txtEnter.Focus())
        ' From "j2a z" only the letters stay, so the box holds "jaz".
        Keys("j2a z")
        Assert.Equal("jaz", OnUi(Function() Forms.formAdvanced.txtEnter.Text))
        Click(Function() Forms.formAdvanced.cmdLeft)
        ' The demonstration spells the typed word as pairs, starting and ending at the rest
        ' position.
        Assert.Equal("_j ja az z_", PlayedPairs())
        IO.File.WriteAllText(MciLog, "")
        ' Enter plays the word again, with the same pairs as Play.
        Keys("{ENTER}")
        Assert.Equal("_j ja az z_", PlayedPairs())
    End Sub
End Class
