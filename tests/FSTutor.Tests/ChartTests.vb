Imports FSTutor.My.MyProject

''' <summary>
''' Opens the chart in three ways: from the two levels whose first activity leads to it, and from
''' the practice screen's chart button. Each time it checks that Back lands on the screen that
''' opened the chart.
''' </summary>
Public Class ChartTests
    ''' <summary>
    ''' Back goes to whichever screen opened the chart, so the caller names the screen it expects.
    ''' </summary>
    Private Shared Sub GoBackFromChart(ByVal returnTo As Func(Of Form))
        WaitActive(Function() Forms.formQuickRefChart)
        Click(Function() Forms.formQuickRefChart.cmdBack)
        WaitActive(returnTo)
    End Sub

    <Fact>
    Public Sub TheChartOpensFromTheLevelsAndFromAlphabetPracticeAndBackReturns()
        Choose(Function() Forms.formHome.cmdAlphabet, Function() Forms.formChoosePracticeOrQuiz.cmd0)
        GoBackFromChart(Function() Forms.formChoosePracticeOrQuiz)
        Assert.Equal("Alphabet", OnUi(Function() Forms.formChoosePracticeOrQuiz.lblTitle.Text))

        Choose(Function() Forms.formHome.cmdMyFirstFingerspeller, Function() Forms.formChoosePracticeOrQuiz.cmd0)
        GoBackFromChart(Function() Forms.formChoosePracticeOrQuiz)
        Assert.Equal("My First Fingerspeller", OnUi(Function() Forms.formChoosePracticeOrQuiz.lblTitle.Text))

        Choose(Function() Forms.formHome.cmdAlphabet, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        Keys(PlayNext() & "{ENTER}")
        Click(Function() Forms.formAdvanced.cmdQuickRefChart)
        GoBackFromChart(Function() Forms.formAdvanced)
        ' Returning from the chart leaves the practice screen as it was: the answer's feedback,
        ' one correct, none incorrect, and the left button still reading Next.
        Assert.Equal({"Correct   :-)", "1", "0", "Next"}, OnUi(Function() {Forms.formAdvanced.lblFeedback.Text, Forms.formAdvanced.lblNumCorrect.Text, Forms.formAdvanced.lblNumIncorrect.Text, Forms.formAdvanced.cmdLeft.Text}))
    End Sub
End Class
