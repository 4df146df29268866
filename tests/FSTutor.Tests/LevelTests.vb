Imports FSTutor.My.MyProject

''' <summary>
''' Checks the title and the three activity buttons that each level's home button sets on the shared
''' choice screen. A hidden first button reads as an empty string, as it does for Advanced.
''' </summary>
Public Class LevelTests
    <Fact>
    Public Sub EachLevelShowsItsActivities()
        ' The first entry's lambda is cast so that the tuple's second element is Func(Of Button)
        ' for all four levels.
        Dim levels = {
            ({"Alphabet", "Learn Alphabet", "Practice", "Quiz"}, CType(Function() Forms.formHome.cmdAlphabet, Func(Of Button))),
            ({"My First Fingerspeller", "Alphabet", "Practice", "Quiz"}, Function() Forms.formHome.cmdMyFirstFingerspeller),
            ({"Intermediate", "Demo", "Practice", "Quiz"}, Function() Forms.formHome.cmdIntermediate),
            ({"Advanced", "", "Practice", "Quiz"}, Function() Forms.formHome.cmdAdvanced)}
        For Each level In levels
            GoHome()
            Click(level.Item2)
            WaitActive(Function() Forms.formChoosePracticeOrQuiz)
            Dim shown = OnUi(Function()
                                 Dim screen = Forms.formChoosePracticeOrQuiz
                                 Return {screen.lblTitle.Text, If(screen.cmd0.Visible, screen.cmd0.Text, ""), screen.cmd1.Text, screen.cmd2.Text}
                             End Function)
            Assert.Equal(level.Item1, shown)
        Next
    End Sub
End Class
