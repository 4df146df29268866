Imports FSTutor.My.MyProject

''' <summary>
''' Drives Alphabet Practice through the shared helpers. Each test opens the screen from home, plays
''' a letter with PlayNext, reads from the device log what was played, and then checks the screen's
''' feedback and counts after typed answers.
''' </summary>
Public Class AlphabetTests
    Private Shared Sub OpenPractice()
        Choose(Function() Forms.formHome.cmdAlphabet, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal("Alphabet Practice", OnUi(Function() Forms.formAdvanced.lblTitle.Text))
    End Sub

    <Fact>
    Public Sub PlayShowsALetterAndTypingItGivesTheFeedback()
        OpenPractice()
        Dim letter = PlayNext()
        ' A single letter plays as two pairs, from the rest position into the letter and back out,
        ' so "q" logs as "_q q_".
        Assert.Matches("^_[a-z] [a-z]_$", PlayedPairs())
        Keys(letter.ToUpper() & "{ENTER}")
        Assert.Equal("Correct   :-)", OnUi(Function() Forms.formAdvanced.lblFeedback.Text))
        Assert.Equal("1", OnUi(Function() Forms.formAdvanced.lblNumCorrect.Text))

        letter = PlayNext()
        Dim wrong = If(letter = "a", "b", "a")
        Keys(wrong & "{ENTER}")
        Assert.Equal("Sorry -- it's " & letter, OnUi(Function() Forms.formAdvanced.lblFeedback.Text))
        Assert.Equal("1", OnUi(Function() Forms.formAdvanced.lblNumIncorrect.Text))
    End Sub

    <Fact>
    Public Sub OnlyOneLetterIsTakenAndRepeatPlaysItAgain()
        OpenPractice()
        Click(Function() Forms.formAdvanced.cmdLeft)
        Dim pairs = PlayedPairs()
        ' The box keeps only one character, so the "b" typed after "a" is refused.
        Keys("ab")
        Assert.Equal("a", OnUi(Function() Forms.formAdvanced.txtEnter.Text))
        ' Clearing the log first means the comparison sees only what Repeat played.
        IO.File.WriteAllText(MciLog, "")
        Click(Function() Forms.formAdvanced.cmdRight)
        Assert.Equal("Repeat", OnUi(Function() Forms.formAdvanced.cmdRight.Text))
        Assert.Equal(pairs, PlayedPairs())
    End Sub
End Class
