' Holds the program's shared state and helpers: the level and mode constants, quiz counters and
' answer lists, and the timing tables that map each letter pair to a span of frames on the
' fingerspelling video. InitializeVideoVariables resets the speed settings and calls
' FillStartTimes. FillStartTimes reads the embedded timing resource and fills glbAlphabet,
' glbLegalCharacters, glbStartTimes and glbTimeElapsed. The video routines index these tables by a
' letter's position in glbLegalCharacters, so they must be filled before any video is loaded or
' played. The remaining routines swap forms in place, open the help file, clear quiz results and
' end the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Globals


    'Constants
    Public Const constAlphabet As Short = 1
    Public Const constMyFirstFingerspeller As Short = 2
    Public Const constIntermediate As Short = 3
    Public Const constAdvanced As Short = 4

    Public Const constDemo As Short = 0
    Public Const constPractice As Short = 1
    Public Const constQuiz As Short = 2

    ''' <summary>
    ''' Frame offset of letter i's segment to letter j on the video tape, filled by FillStartTimes.
    ''' </summary>
    Public Const constTOLERANCE As Short = 2
    Public Const constMax As Short = 500 'max number of array elements


    'Public variables 
    Public glbAnimation As String
    Public glbVideoLoaded As Boolean
    Public glbNumFramesOfOneRep As Short
    Public glbLettersPerSecond As Double
    Public glbLevelLabels(4) As String
    Public glbStateLabels(3) As String
    Public glbMissed(constMax * 20) As String
    Public glbYourAnswer(constMax * 20) As String
    Public glbSubsetOfLetters As String = "abcdefghijklmnopqrstuvwxyzABCEDFGHIJKLMNOPQRSTUVWXYZ"
    Public glbCategoryWordListCount(1000) As Integer
    Public glbCategoryLabels(1000) As String
    Public glbHelpTopics(4, 3) As String
    Public glbNumberOfLetters As Integer
    Public glbNumberOfRepeats As Integer
    Public glbAlphabet() As String
    ''' <summary>
    ''' Frame offset of the segment that goes from letter i to letter j on the video tape, filled by
    ''' FillStartTimes.
    ''' </summary>
    Public glbStartTimes(,) As Short
    Public glbSingleLetterLength() As Short
    Public glbTimeElapsed(,) As Short
    Public glbLegalCharacters As String
    Public glbSpeedMin As Integer
    Public glbSpeedMax As Integer
    Public glbSpeedCurrent As Integer
    Public glbFramesPerLetter As Short
    Public glbTransitionLength As Integer
    Public glbHoldLength As Integer
    Public glbLevel As Short
    Public glbState As Short
    Public glbNumWords As Integer
    Public glbnumWordsCounter As Integer
    Public glbCorrect As Integer
    Public glbIncorrect As Integer
    Public glbSpeedOfLastWord As Double
    Public glbNumLettersSeen As Integer
    Public glbTotalTimeElapsed As Double
    Public glbAverageSpeed As Double
    Public glbCounter As Integer
    ''' <summary>
    ''' ChangeSpeed and PositionTape write to this form's speed label, so it must be assigned before
    ''' either runs.
    ''' </summary>
    Public formAdvanced1 As formAdvanced
    Public speedMetric As String
    Public glbselectedCategory As Short
    Public glbNoSetup As Boolean
    Public refFormBeforeQuickReference As System.Windows.Forms.Form
    Public refFormBeforeResults As System.Windows.Forms.Form

    Public glbMyFirstFingerSpellerList() As String
    Public glbMyFirstFingerSpellerCount As Integer

    Public glbnCategories As Short
    Public glbCategories(,) As String

    'variables for mine all words quiz
    Public glbLongCount As Integer
    Public glbAllWordsList() As String
    Public glbAllWordsCount As Integer
    Public glbFeedbackShowing As Boolean

    'help window
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByRef lParam As IntPtr) As IntPtr
    Public Declare Function IsWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Const WM_CLOSE As Integer = 16
    Public glbHtmlHelpWnd As Integer
    Public Const HH_DISPLAY_TOPIC As Integer = &H0
    Public Const HH_CLOSE_ALL As Integer = &H12


    'initialize all the variables that have to do with video speed and time
    Public Sub InitializeVideoVariables()

        glbVideoLoaded = False
        glbSpeedMin = 0
        glbSpeedMax = 20
        glbSpeedCurrent = 10
        ' Puts VideoSpeed back to normal speed (1000) before the tables are rebuilt.
        SetVideoSpeed()
        FillStartTimes() 'This procedure causes alphabet and numberOfLetters to be filled, which is important

    End Sub

    Public Sub FillStartTimes()
        Dim words() As String
        Dim line As String
        Dim position As Integer
        Dim longestWordLettersInTape As Integer
        Dim longestWordRepeats As Integer
        Dim i As Integer
        Dim j As Integer
        Dim timeElapsed As Integer
        Dim asmbly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim fileName As String = "FSTutor.timingsEdited.txt"

        ' The resource holds a title line, then the letter count, the repeat count, the transition
        ' length and the hold length, each on its own line. One line per letter follows, giving
        ' the letter and its frame length separated by spaces. A short file makes ReadLine return
        ' Nothing and a later Trim or Parse throw; a non-numeric count makes Integer.Parse throw.
        Using strm As System.IO.Stream = asmbly.GetManifestResourceStream(fileName)
            Using strmrd As New System.IO.StreamReader(strm)

                line = strmrd.ReadLine()
                formHome.Text = line.Trim + " Fingerspelling Demo by the Contoso Signing Lab"

                line = strmrd.ReadLine()
                glbNumberOfLetters = Integer.Parse(line)

                line = strmrd.ReadLine()
                glbNumberOfRepeats = Integer.Parse(line)

                line = strmrd.ReadLine()
                glbTransitionLength = Integer.Parse(line)

                line = strmrd.ReadLine()
                glbHoldLength = Integer.Parse(line)
                glbFramesPerLetter = glbTransitionLength + glbHoldLength

                ' The arrays get glbNumberOfLetters + 1 slots, but only indices 0 to
                ' glbNumberOfLetters - 1 are filled.
                ReDim glbSingleLetterLength(glbNumberOfLetters)
                ReDim glbAlphabet(glbNumberOfLetters)
                For i = 0 To glbNumberOfLetters - 1
                    line = strmrd.ReadLine
                    words = line.Split(" ".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                    glbAlphabet(i) = words(0)
                    glbSingleLetterLength(i) = Integer.Parse(words(1))
                Next

                ' The letters are joined in file order, so IndexOf on this string gives a letter's
                ' row in glbStartTimes. This holds only while every alphabet entry is a single
                ' character.
                Dim legalChars As New System.Text.StringBuilder("")
                For i = 0 To glbNumberOfLetters - 1
                    legalChars.Append(glbAlphabet(i))
                Next
                glbLegalCharacters = legalChars.ToString

                ReDim glbStartTimes(glbNumberOfLetters, glbNumberOfLetters)
                ReDim glbTimeElapsed(glbNumberOfLetters, glbNumberOfLetters)

                strmrd.Close()

            End Using
        End Using

        ' position runs along the tape in frames. Segments are placed in the order (i,i), then (i,j)
        ' followed by (j,i) for each j above i. With letters a and b of lengths 6 and 8 and a
        ' transition of 4: (a,a) is 0 to 9, (a,b) is 10 to 19, (b,a) starts at 20 and lasts 12,
        ' and (b,b) starts at 32.
        position = 0
        For i = 0 To glbNumberOfLetters - 1
            For j = i To glbNumberOfLetters - 1
                timeElapsed = glbSingleLetterLength(i) + glbTransitionLength
                glbStartTimes(i, j) = position
                glbTimeElapsed(i, j) = timeElapsed
                position = position + timeElapsed

                If i <> j Then
                    timeElapsed = glbSingleLetterLength(j) + glbTransitionLength
                    glbStartTimes(j, i) = position
                    glbTimeElapsed(j, i) = timeElapsed
                    position = position + timeElapsed
                End If

            Next


        Next
        glbNumFramesOfOneRep = longestWordLettersInTape + longestWordRepeats

        'compute the letters per second the video plays in at tempo 
        glbLettersPerSecond = 30 / glbFramesPerLetter

    End Sub
    'change font size
    Public Function FontChangeSize(ByVal mFont As Font, ByVal mSize As Integer) As Font

        ' No unit is passed, so the new font's size is taken in points. FontChangeName below keeps
        ' the old font's unit.
        FontChangeSize = New System.Drawing.Font(mFont.FontFamily, mSize, mFont.Style)

    End Function

    'change font name
    Public Function FontChangeName(ByVal mFont As Font, ByVal mName As String) As Font

        FontChangeName = New System.Drawing.Font(mName, mFont.Size, mFont.Style, mFont.Unit)

    End Function

    Public Sub RemoveItemsFromLists()
        Dim a As Short

        ' Clears only indices 1 through glbIncorrect and leaves index 0 alone. The counters are
        ' reset afterwards, because the loop bound reads glbIncorrect.
        For a = 1 To glbIncorrect

            glbMissed(a) = ""
            glbYourAnswer(a) = ""

        Next

        glbCorrect = 0
        glbIncorrect = 0

    End Sub

    ''' <summary>
    ''' Both arguments are passed ByRef but are only read, never changed.
    ''' </summary>
    Public Function CompareFirstLetter(ByRef firstLetterWord As Short, ByRef firstLetterKey As Short) As Boolean

        If firstLetterWord = firstLetterKey Then
            CompareFirstLetter = True
        Else
            CompareFirstLetter = False
        End If

    End Function

    Public Sub ChangeForms(ByRef fromForm As System.Windows.Forms.Form, ByRef toForm As System.Windows.Forms.Form)

        Dim x As Integer
        Dim y As Integer

        ' The new form takes the old form's screen position, so the switch looks like one window
        ' changing content.
        x = fromForm.Left
        y = fromForm.Top

        toForm.Top = y
        toForm.Left = x

        ' The old form is hidden rather than closed, so it keeps its state and can be shown again
        ' later.
        fromForm.Hide()
        toForm.Show()

        toForm.BringToFront()

    End Sub

    Public Sub ShowHelp(ByVal helpTopic As String)
        Dim dataPath As String
        ' The help file is looked up in a data folder beside the executable, and formHome is used
        ' as the help window's parent.
        dataPath = My.Application.Info.DirectoryPath + "\data\fingerspelling tutor.chm"
        System.Windows.Forms.Help.ShowHelp(formHome, dataPath, helpTopic)

    End Sub

    Public Sub ShutDown()
        Dim lRet As Integer
        ' Closes the MCI device under the alias that LoadAVideo opens. Its return value is
        ' ignored, so a failed close does not stop the shutdown. The program then stops at once
        ' with End, without the usual form closing steps.
        lRet = mciSendString("close animation", 0, 0, 0)
        Sleep(10)
        End
    End Sub

End Module
