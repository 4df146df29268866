Imports System.Drawing
Imports FSTutor.My.MyProject

''' <summary>
''' Plays three My First Fingerspeller words, answering the second wrongly. It then checks the
''' results grid, checks that every filled cell is drawn, and checks where Back and the level button
''' lead. Cell reads a grid cell as text on the program's thread.
''' </summary>
Public Class ResultsTests
    Private Shared Function Cell(ByVal row As Integer, ByVal column As Integer) As String
        Return OnUi(Function() CStr(Forms.formResults.dgv.Rows(row).Cells(column).Value))
    End Function

    ''' <summary>
    ''' The filled cells that the grid does not show on the screen in its own font: a cell whose
    ''' text is drawn holds more than one colour inside its borders.
    ''' </summary>
    Private Shared Function UnseenCells() As String()
        Return OnUi(Function()
                        Dim grid = Forms.formResults.dgv
                        Dim unseen As New List(Of String)
                        Using picture As New Bitmap(grid.Width, grid.Height)
                            grid.DrawToBitmap(picture, New Rectangle(Point.Empty, grid.Size))
                            For Each row As DataGridViewRow In grid.Rows
                                For Each filled In row.Cells.Cast(Of DataGridViewCell).Where(Function(c) CStr(c.Value) <> "")
                                    ' The display rectangle shrinks by two pixels on each side so
                                    ' that cell borders and grid lines do not count as colours.
                                    Dim inside = grid.GetCellDisplayRectangle(filled.ColumnIndex, row.Index, False)
                                    inside.Inflate(-2, -2)
                                    Dim colours As New HashSet(Of Integer)
                                    For x = inside.Left To inside.Right - 1
                                        For y = inside.Top To inside.Bottom - 1
                                            colours.Add(picture.GetPixel(x, y).ToArgb())
                                        Next
                                    Next
                                    ' A cell with only one colour inside shows no text. A cell
                                    ' whose font differs from the grid's also counts as unseen.
                                    If colours.Count < 2 OrElse Not filled.InheritedStyle.Font.Equals(grid.Font) Then unseen.Add(CStr(filled.Value))
                                Next
                            Next
                        End Using
                        Return unseen.ToArray()
                    End Function)
    End Function

    <Fact>
    Public Sub ResultsShowThePracticeScoreAndBackKeepsIt()
        Choose(Function() Forms.formHome.cmdMyFirstFingerspeller, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        Dim missed = "", given = ""
        For n = 1 To 3
            Dim word = PlayNext()
            ' On the second word the answer is the first choice that is not the played word; on
            ' the others it is the played word.
            Dim answer = If(n = 2, OnUi(Function() Forms.formAdvanced.panelAnswerChoices.Controls.OfType(Of RadioButton).First(Function(o) o.Text <> word).Text), word)
            If n = 2 Then missed = word : given = answer
            Click(Function() Forms.formAdvanced.panelAnswerChoices.Controls.OfType(Of RadioButton).First(Function(o) o.Text = answer))
        Next
        Click(Function() Forms.formAdvanced.cmdHow)
        WaitActive(Function() Forms.formResults)
        ' Rows 1 to 3 of the second column read three words, two correct and one incorrect.
        Assert.Equal({"3", "2", "1"}, {Cell(1, 1), Cell(2, 1), Cell(3, 1)})
        ' Row 4 holds the speed, which must be nonzero after three answers.
        Assert.Equal("Speed (letters/sec)", Cell(4, 0))
        Assert.NotEqual(0.0, CDbl(Cell(4, 1)))
        ' Row 6 holds the missed word and the answer given, in columns 1 and 2.
        Assert.Equal({missed, given}, {Cell(6, 1), Cell(6, 2)})
        Assert.Empty(UnseenCells())

        Assert.Equal("Back to Practice", OnUi(Function() Forms.formResults.cmdBack.Text))
        ' Back to Practice keeps the score of two correct and one incorrect.
        Click(Function() Forms.formResults.cmdBack)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal({"2", "1"}, OnUi(Function() {Forms.formAdvanced.lblNumCorrect.Text, Forms.formAdvanced.lblNumIncorrect.Text}))

        Click(Function() Forms.formAdvanced.cmdHow)
        WaitActive(Function() Forms.formResults)
        Assert.Equal("My First Fingerspeller", OnUi(Function() Forms.formResults.cmdLevelHome.Text))
        ' Going through the level's button and into Practice again resets both counts to zero.
        Click(Function() Forms.formResults.cmdLevelHome)
        WaitActive(Function() Forms.formChoosePracticeOrQuiz)
        Click(Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal({0, 0}, {FSTutor.glbCorrect, FSTutor.glbIncorrect})
    End Sub
End Class
