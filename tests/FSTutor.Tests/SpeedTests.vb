Imports FSTutor.My.MyProject

''' <summary>
''' Sets the speed slider, then checks the rate label and the speed command sent before each play.
''' </summary>
Public Class SpeedTests
    <Fact>
    Public Sub TheSliderSetsTheLabelAndTheSpeedOfEachSegment()
        Choose(Function() Forms.formHome.cmdAlphabet, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        ' 10 of 14 gives 2930 * 10 / 14 + 70 = 2163 thousandths, and 2.163 * 30 / 15 frames.
        OnUi(Sub() Forms.formAdvanced.sldSpeedControl.Value = 10)
        Assert.Equal("4.33 letters per second", OnUi(Function() Forms.formAdvanced.lblLettersPerSecond.Text))
        ' Positioning at the rest position leaves the label as the slider set it.
        OnUi(Sub() FSTutor.PositionTape("_"))
        Assert.Equal("4.33 letters per second", OnUi(Function() Forms.formAdvanced.lblLettersPerSecond.Text))
        IO.File.WriteAllText(MciLog, "")
        Click(Function() Forms.formAdvanced.cmdLeft)
        Dim lines = MciLines()
        Dim plays = Enumerable.Range(0, lines.Length).Where(Function(i) lines(i).StartsWith("play ")).ToArray()
        ' A single letter from Play makes two plays, and the log shows each one preceded by its
        ' speed command.
        Assert.Equal(2, plays.Length)
        Assert.All(plays, Sub(i) Assert.Equal("set animation speed 2163", lines(i - 1)))
    End Sub
End Class
