Imports VB = Microsoft.VisualBasic
Module VideoDisplay
    'VideoDisplay.vb

    Public Declare Function mciSendString Lib "Winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, _
    ByVal uReturnLength As Long, ByRef hwndCallback As Long) As Integer

    Public Declare Function mciGetErrorString Lib "winmm.dll" Alias "mciGetErrorStringA" (ByVal dwError As Integer, ByVal lpstrBuffer As String, _
    ByVal uLength As Integer) As Integer

    ''' <summary>
    ''' GetTickCount returns the milliseconds since the system started.
    ''' </summary>
    Public Declare Function GetCurrentTime Lib "kernel32" Alias "GetTickCount" () As Integer

    Public Declare Function Sleep Lib "kernel32" (ByVal milliseconds As Short) As Integer

    ''' <summary>
    ''' Playback rate in thousandths of normal speed. It reaches the device only when a "set
    ''' animation speed" command is sent.
    ''' </summary>
    Public VideoSpeed As Short

    ''' <summary>
    ''' constSlow and constFast are the bounds that ChangeSpeed produces, and constMedium is normal
    ''' speed.
    ''' </summary>
    Private Const constSlow As Short = 70
    Private Const constMedium As Short = 1000
    Private Const constFast As Short = 3000

    'This sets the speed at which the multimedia window plays. VideoSpeed is given in thousandths
    'of the normal speed, so when videospeed is 1000 it will attempt to play a one second video in one second.
    'Sets the value of Videospeed
    Public Sub SetVideoSpeed()

        VideoSpeed = constMedium

    End Sub

    'This function loads the video file into the given form.
    'obj refers to the form given to display the given multimedia file.
    'Filename refers to the path of the multimedia file which is actually the video file. 

    Public Sub LoadAVideo(ByRef obj As System.Windows.Forms.Form, ByRef filename As String, ByVal xTop As Short, ByVal yTop As Short)

        Dim retVal As Short
        Dim mciString As String
        Dim strName As String
        Dim Start As Integer
        Dim i As Short

        On Error GoTo LoadAVideoErrorHandler

        i = 0

        ' An MCI alias must be unique, so the earlier "animation" device is closed before the
        ' alias is opened again.
        If glbVideoLoaded Then
            retVal = mciSendString("close animation", 0, 0, 0)
            If retVal Then
                ShowError("0", "close animation", retVal)
                GoTo LoadAVideoErrorHandler
            End If
        End If
' i counts attempts. The handler jumps back here once, and a second failure ends the program.
startagain:
        i = i + 1
        ' Reading Handle creates obj's window if it does not exist yet. The video window is placed
        ' inside it.
        strName = obj.Handle.ToInt32 & " Style " & &H40000000

        'Attempts to open the given multimedia file.
        mciString = "open """ & filename & """ Type mpegVideo Alias animation parent " & strName
        retVal = mciSendString(mciString, 0, 0, 0)

        If retVal Then
            ShowError("1", mciString, retVal)
            GoTo LoadAVideoErrorHandler
        Else
            glbVideoLoaded = True
        End If

        'This mciString puts it in the right place with the right height and width
        mciString = "put animation window at " + CStr(xTop) + " " + CStr(yTop) + " 480 480"
        ' The video window is fixed at 480 by 480 pixels, placed at xTop and yTop.
        retVal = mciSendString(mciString, 0, 0, 0)
        If retVal Then
            ShowError("1", mciString, retVal)
            GoTo LoadAVideoErrorHandler
        End If

        ' All later seek and play positions, including those from glbStartTimes, are frame
        ' numbers, so this command must come before the first seek.
        retVal = mciSendString("set animation time format frames", 0, 0, 0)
        If retVal Then
            ShowError("2", "set animation time format frames", retVal)
            GoTo LoadAVideoErrorHandler
        End If

        'The Speed can be set earlier by calling SetVideoSpeed routine.
        mciString = "set animation speed " & VideoSpeed
        retVal = mciSendString(mciString, 0, 0, 0)
        If retVal Then
            ShowError("4", mciString, retVal)
            GoTo LoadAVideoErrorHandler
        End If

        ' The idle frame is the start of the pair from the last letter to the first.
        Start = glbStartTimes(glbNumberOfLetters - 1, 0)
        retVal = mciSendString("seek animation to " & Start, 0, 0, 0)
        If retVal Then
            ShowError("5", "seek animation to " & Start, retVal)
            GoTo LoadAVideoErrorHandler
        End If

        ' Leaves before the handler so a successful load is not retried.
        Exit Sub

LoadAVideoErrorHandler:

        ' A device left open by a failed command is closed, so that its alias can be opened again.
        If glbVideoLoaded Then retVal = mciSendString("close animation", 0, 0, 0)
        If i < 2 Then GoTo startagain

        VB.MsgBox("Problems with video drivers.  Contact User Support")
        End

    End Sub

    'Changes the speed of the multimedia gadget

    Public Sub ChangeSpeed(ByVal sldrMin As Short, ByVal sldrMax As Short, ByVal sldrCurrent As Short)
        'store the values

        glbSpeedMin = sldrMin
        glbSpeedMax = sldrMax
        ' sldrMax must not be zero. With sldrCurrent 10 and sldrMax 20, VideoSpeed is 2930 × 0.5 +
        ' 70 = 1535. A value of 0 gives 70, and sldrCurrent equal to sldrMax gives 3000.
        glbSpeedCurrent = sldrCurrent
        'this sets videoSpeed between constSlow and constFast
        VideoSpeed = CShort((constFast - constSlow) * (sldrCurrent / sldrMax) + constSlow)
        ' With 15 frames per letter, 1.535 × 30 / 15 = 3.07 letters per second. The new speed
        ' reaches the device on the next GetFrames call.
        glbLettersPerSecond = (VideoSpeed / constMedium) * (30 / glbFramesPerLetter)

        Dim rndLettersPerSecond As Double

        ' Rounds to two decimals through a Short, so values of 327.68 or more overflow.
        rndLettersPerSecond = CShort(glbLettersPerSecond * 100) / 100

        formAdvanced1.lblLettersPerSecond.Text = CStr(rndLettersPerSecond) & speedMetric

    End Sub

    'Sets the position of the tape according to the letters we send
    'letters refers to the letters we send

    Public Sub PositionTape(ByRef letters As String)
        Dim lRet As Integer
        Dim letterIndex As Short
        Dim start As Short

        ' letters must be non-empty and start with a legal character; otherwise Substring or the
        ' array index throws.
        letterIndex = glbLegalCharacters.IndexOf(letters.Substring(0, 1))
        start = glbStartTimes(letterIndex, 0)

        lRet = mciSendString("seek animation to " & start, 0, 0, 0)
        ' Plays a single frame with wait so that the frame just sought is actually drawn.
        lRet = mciSendString("play animation from " & start & " to " & start + 1 & " wait", 0, 0, 0)
        Dim rndLettersPerSecond As Double

        rndLettersPerSecond = CShort(glbLettersPerSecond * 100) / 100

        formAdvanced1.lblLettersPerSecond.Text = CStr(rndLettersPerSecond) & speedMetric

    End Sub

    'Padding fives after each letter to indicate the process of sliding the right hand to the left in
    'contrast to the left hand moving to left through the sign

    Public Sub GetFrames(ByRef theWord As String)

        Dim lRet, PadFiveSubscript, startPos, stopPos As Integer
        Dim i, wordLength, leftIndex, rightIndex, indexi As Short
        glbSpeedOfLastWord = glbLettersPerSecond

        wordLength = Len(theWord)

        ' A word under two letters has no transition and is not played.
        If wordLength < 2 Then Exit Sub

        'Find out the index of each video file to be displayed
        leftIndex = glbLegalCharacters.IndexOf(theWord.Substring(0, 1))
        rightIndex = glbLegalCharacters.IndexOf(theWord.Substring(1, 1))

        'The first time through the for loop, the frames to be attached are at subscript 0 of glbStartTimes
        PadFiveSubscript = 0

        startPos = glbStartTimes(leftIndex, rightIndex) + (glbNumFramesOfOneRep * PadFiveSubscript)

        ' Shows the first pair's starting frame, then pauses 250 ms before spelling begins.
        lRet = mciSendString("seek animation to " & startPos, 0, 0, 0)

        Sleep(250)

        'The words in the word list array contain letters playable on videoFingerspeller.
        For i = 1 To wordLength - 1
            'for each letter after the minimum number of letters, play it


            indexi = glbLegalCharacters.IndexOf(theWord.Substring(i, 1))

            'Here all transitions in the word are marked, if it is two letters words then for loop
            'runs only once

            'Get the startPos and stopPos of the transition from the array of indexes

            startPos = glbStartTimes(leftIndex, indexi) + (glbNumFramesOfOneRep * PadFiveSubscript)
            stopPos = startPos + glbTimeElapsed(leftIndex, indexi) - 1

            'Minus one indicates, we stop one frame before the end of the transition

            'Condition is put to check if a word has the same two letters. The same two letters can't be displayed
            'consecutively

            'If end of animation then add the frames of the last letter

            If (leftIndex <> indexi) And (i = wordLength - 1) Then
                stopPos = stopPos + 1


            End If
            If i = wordLength - 1 Then
                ' The last letter is held for its own length beyond the end of the pair.
                stopPos = stopPos + glbSingleLetterLength(indexi)
            End If

            lRet = mciSendString("seek animation to " & startPos, 0, 0, 0)
            ' The speed is sent again for every segment, so a slider change takes effect mid-word.
            lRet = mciSendString("set animation speed " & VideoSpeed, 0, 0, 0)

            ' wait blocks until the segment finishes, so the calling thread stays busy for the
            ' whole word.
            lRet = mciSendString("play animation from " & startPos & " to " & stopPos & " wait", 0, 0, 0)

            'Each time the same letter is repeated the subscript is incremented, so you know
            'exactly which repeat you are on when you dynamically show letterPairs

            If leftIndex = indexi Then
                ' A repeated letter advances the repeat index, which is capped at
                ' glbNumberOfRepeats.
                PadFiveSubscript = PadFiveSubscript + 1
                If (PadFiveSubscript > glbNumberOfRepeats) Then PadFiveSubscript = glbNumberOfRepeats
            End If

            ' The current letter becomes the start of the next pair, so "cat" plays c to a, then a
            ' to t.
            leftIndex = indexi

        Next i


    End Sub

    'Data: all parameters are strings
    'Action: include all parameters and the relevant text to display an error to the user
    Public Sub ShowError(ByRef myCode As String, ByRef offendingCommand As String, ByVal lRet As Integer)
        Dim mciMessage As String
        Dim errormessage As String
        Dim i As Short

        'sets the message to a default (just in case)
        mciMessage = "No Message from mci"

        ' The API writes into a preallocated buffer, so the string is padded to at least the 512
        ' characters passed as its length.
        For i = 1 To 512
            mciMessage = mciMessage & " "
        Next i

        'fills mciMessage with the error message that the function returns
        errormessage = ""
        lRet = mciGetErrorString(lRet, mciMessage, 512)

        'takes away the extra characters (512) that were requested in the initialisation by vb.
        'moving from the left for one less than the length of the string taking the empty char off the end
        mciMessage = Trim(mciMessage)
        mciMessage = Mid(mciMessage, 1, Len(mciMessage) - 1)

        ' myCode names the failing step: 0 close, 1 open or position, 2 time format, 4 speed, 5
        ' seek.
        errormessage = mciMessage & vbCrLf & "Caused by: " & myCode & offendingCommand

        MsgBox(errormessage, vbOKOnly, "contact Technical support")

    End Sub

End Module
