Module visualDisplay
    Private mediaPlayerRef As AxWMPLib.AxWindowsMediaPlayer
    Public videoSpeed As Double
    Public sliderToSpeedConversionFactor As Double = 12
    Private interval As Integer

    Public Sub LoadAVideo(ByRef mp As AxWMPLib.AxWindowsMediaPlayer, ByRef filename As String)
        mediaPlayerRef = mp
        mediaPlayerRef.settings.autoStart = False
        mediaPlayerRef.URL = filename
        mediaPlayerRef.uiMode = "none"
        mediaPlayerRef.settings.rate = 0.666
    End Sub


    Public Sub ChangeSpeed(ByVal sldrMin As Short, ByVal sldrMax As Short, ByVal sldrCurrent As Short)

        ' Slider value divided by 12 gives the playback rate, e.g. slider 6 gives 0.5 and slider
        ' 12 gives normal speed.
        videoSpeed = sldrCurrent / sliderToSpeedConversionFactor

        ' At 30 frames per second, speed 1.0 and 15 frames per letter give 2.00 letters per
        ' second.
        glbLettersPerSecond = videoSpeed * (30 / glbFramesPerLetter)
        Dim twoSigs As Double = CShort(glbLettersPerSecond * 100) / 100
        formAdvanced.lblLettersPerSecond.Text = twoSigs.ToString("F2") & " letters per second"
        mediaPlayerRef.settings.rate = videoSpeed
        ' Milliseconds per video frame at this speed, less one, e.g. speed 1.0 gives 33 - 1 = 32.
        interval = CInt(1000 * (1 / 30 / videoSpeed)) - 1

    End Sub
    Public Sub PositionTape(ByRef letters As String)



        Dim startTmSecs As Double, endTmSecs As Double
        Dim startAt As Integer
        ' Lowercase a-z map to 0-25; anything below 'a', including capitals and space, uses row
        ' 26.
        startAt = Asc(Mid(letters, 1, 1)) - 97

        If startAt < 0 Then startAt = 26         'if not a-y, treat Lefty's as a-y or R as a-y, and treat everything else as if it were a space
        startTmSecs = glbStartTimes(startAt, 0) / 30                  'convert frame numbers to seconds by dividing by 30 frames/sec
        endTmSecs = startTmSecs + (1 / 60)
        PlaySegment(startTmSecs, endTmSecs)
    End Sub
    ''' <summary>
    ''' ChangeSpeed must run first, since videoSpeed is zero until then and the duration divides by
    ''' it.
    ''' </summary>
    Public Sub PlaySegment(ByVal startAt As Double, ByVal endAt As Double)
        mediaPlayerRef.Ctlcontrols.currentPosition = startAt
        mediaPlayerRef.Ctlcontrols.play()
        ' Segment length in video seconds is stretched by the rate, e.g. 0.5 s at speed 0.5 sleeps
        ' 1000 ms; the caller is blocked until pause.
        Dim duration As Integer = 1000 * ((endAt - startAt) / videoSpeed) + 0.5
        System.Threading.Thread.Sleep(duration)
        mediaPlayerRef.Ctlcontrols.pause()
    End Sub
    Public Sub GetFrames(ByRef theWord As String)
        glbSpeedOfLastWord = glbLettersPerSecond

        Dim lastFrame_AcrossReps As Integer     'last frame of the current letter's block, summed across all reps

        Dim currLet As Short
        Dim prevLet As Short
        Dim thisRep As Integer
        Dim startFrame_AcrossReps As Integer
        Dim lastLetter As Short


        lastLetter = Len(theWord)
        ' A word needs two characters to have any transition to play.
        If lastLetter < 2 Then Exit Sub
        prevLet = Asc(Mid(theWord, 1, 1)) - 97

        If prevLet < 0 Then prevLet = 26        'first letter is a-y, not a-y, or unrecognized

        currLet = Asc(Mid(theWord, 2, 1)) - 97
        If currLet < 0 Then currLet = 26         'second letter is a-y, not a-y, or unrecognized

        thisRep = 0             'start with first rep, instances 0 through glbNumRepsPerInstance-1
        startFrame_AcrossReps = glbStartTimes(prevLet, currLet) + (glbNumFramesOfOneRep * thisRep) 'offset into the table

        For c As Short = 2 To lastLetter
            currLet = (Asc(Mid(theWord, c, 1)) - 97)
            If currLet < 0 Then currLet = 26

            startFrame_AcrossReps = glbStartTimes(prevLet, currLet) + (glbNumFramesOfOneRep * thisRep) 'offset into the table
            lastFrame_AcrossReps = startFrame_AcrossReps + glbTimeElapsed(prevLet, currLet) - 1

            'time to compensate for one-frame compression at the ends of tapes
            'unfortunately, not only at the vary end of the file, but
            'all the repetitions of a pair belong to the beginning of the second letter's block.
            'so compress out the last frame of the last repetition. If it happens to be the final letter's block,
            'then do the hack to the development file -- ditch the first frame of the last image.
            If ((prevLet <> currLet) And c = lastLetter) Then
                lastFrame_AcrossReps = lastFrame_AcrossReps + 1
            End If
            'hack end (vary end of file, last letter of word)

            If c = lastLetter Then
                ' Indices 9 and 25 are 'j' and 'z'; as the final letter their own length is added.
                If currLet = 25 Or currLet = 9 Then
                    lastFrame_AcrossReps = lastFrame_AcrossReps + glbSingleLetterLength(currLet)
                End If
            End If
            startFrame_AcrossReps = startFrame_AcrossReps + 4
            Dim startTime = startFrame_AcrossReps / 30
            Dim endTime = lastFrame_AcrossReps / 30
            PlaySegment(startTime, endTime)
            ' A doubled letter moves to the next recorded repetition, capped at rep 3.
            If prevLet = currLet Then
                thisRep = thisRep + 1
                If thisRep > 3 Then thisRep = 3
            End If
            prevLet = currLet
        Next

    End Sub
End Module
