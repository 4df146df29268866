Option Strict Off
Option Explicit On
Friend Class formResults
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        ChangeForms(Me, refFormBeforeResults)
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		ShowHelp("howAmIDoing.htm")
	End Sub
	
    Private Sub cmdHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHome.Click
        ' Home and More reset the word counters, but Back to Quiz leaves them unchanged.
        glbnumWordsCounter = 0
        glbNumWords = 0
        ChangeForms(Me, formHome)
    End Sub
    Private Sub cmdLevelHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLevelHome.Click
        glbnumWordsCounter = 0
        glbNumWords = 0
        ChangeForms(Me, formChoosePracticeOrQuiz)
    End Sub
	
	Public Sub FillResultsPageLevelLabels()
		lblTitle.Text = glbLevelLabels(glbLevel) & " " & glbStateLabels(glbState)
		lblYourResults.Text = "Your " & glbStateLabels(glbState) & " Results: "
	End Sub
	
    Public Sub FillDataGrid()
        Dim i As Integer
        i = 0
        ' The grid is rebuilt on each fill, so each row is added just before i indexes it. Its
        ' font and padding come first, as the first visit fills it before the form loads. Each
        ' row holds a line of that font, the padding and 6 pixels more, the least in which Mono
        ' draws a cell's text; rows are not sized automatically, as Mono leaves the padding out.
        dgv.Rows.Clear()
        dgv.Font = New Font("Trebuchet MS", 14, FontStyle.Regular)
        dgv.DefaultCellStyle.Font = dgv.Font
        dgv.DefaultCellStyle.Padding = New Padding(3, 5, 3, 5)
        dgv.RowTemplate.Height = dgv.Font.Height + dgv.DefaultCellStyle.Padding.Vertical + 6

        dgv.Rows.Add()
        dgv.Rows(i).Cells(1).Value = "Your score"
        i = i + 1

        dgv.Rows.Add()
        dgv.Rows(i).Cells(0).Value = "Total words in quiz"
        dgv.Rows(i).Cells(1).Value = CStr(glbNumWords)
        i = i + 1

        dgv.Rows.Add()
        dgv.Rows(i).Cells(0).Value = "Correct"
        dgv.Rows(i).Cells(1).Value = CStr(glbCorrect)
        i = i + 1

        dgv.Rows.Add()
        dgv.Rows(i).Cells(0).Value = "Incorrect"
        dgv.Rows(i).Cells(1).Value = CStr(glbIncorrect)
        i = i + 1

        dgv.Rows.Add()
        dgv.Rows(i).Cells(0).Value = "Speed (letters/sec)"
        ' Rounds the speed to two decimals, e.g. 2.346 becomes 234.6, then 235, then 2.35; CShort
        ' fails above 32767, so speeds over 327.67 throw.
        dgv.Rows(i).Cells(1).Value = CStr(CShort(glbAverageSpeed * 100) / 100)

        If (glbIncorrect > 0) Then
            Dim j As Integer
            Dim rowheight As Single
            ' resize panel and grid to fit contents
            Panel1.Height = 280
            ' add words that were incorrect to grid
            ' title
            i = i + 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells(1).Value = "Correct answers"
            dgv.Rows(i).Cells(2).Value = "Your answers"

            i = i + 1
            dgv.Rows.Add()
            ' The missed-word arrays start at index 1, and entries 1 to glbIncorrect must be
            ' filled.
            dgv.Rows(i).Cells(1).Value = glbMissed(1)
            dgv.Rows(i).Cells(2).Value = glbYourAnswer(1)
            rowheight = dgv.Font.Height
            ' Sizes the single missed-words row to fit one line per word plus half a line of
            ' slack, and the padding; e.g. 3 wrong with a 22-pixel font gives 3.5 × 22 + 0.5 =
            ' 77.5, stored as a whole number, and 10 more.
            dgv.Rows(i).Height = ((glbIncorrect + 0.5) * rowheight + 0.5) + dgv.DefaultCellStyle.Padding.Vertical
            For j = 2 To glbIncorrect
                ' All misses go into one cell joined by line breaks, and the column's wrap style
                ' shows them as separate lines.
                dgv.Rows(i).Cells(1).Value += Environment.NewLine & glbMissed(j)
                dgv.Rows(i).Cells(2).Value += Environment.NewLine & glbYourAnswer(j)
            Next
        Else
            Panel1.Height = 190
        End If
        ' Mono sizes the first column to its cells as rows are added, not as they are filled.
        dgv.AutoResizeColumn(0)

    End Sub

    Public Sub FillResultsPage()
        cmdLevelHome.Text = glbLevelLabels(glbLevel)
        FillResultsPageLevelLabels()
        FillDataGrid()
    End Sub

    Private Sub formResults_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        cmdLevelHome.Text = glbLevelLabels(glbLevel)
        If glbNoSetup Then
            cmdBack.Visible = True
        Else
            cmdBack.Visible = False
        End If
    End Sub
	
    Private Sub formResults_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window shuts down the program, the same as Exit.
        ShutDown()
    End Sub
	
	Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
		ShutDown()
	End Sub
End Class
