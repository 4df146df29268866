Imports System.Threading
Imports System.Text.RegularExpressions
Imports FSTutor.My.MyProject

''' <summary>
''' Starts FSTutor once, as its start command does (My.Application with formHome), on a thread of
''' its own, and runs each step of a test on that thread, where the program's forms live. The MCI
''' device stand-in writes the commands it is sent to MciLog.
''' </summary>
Friend Module TheProgram
    Public ReadOnly MciLog As String = IO.Path.Combine(IO.Path.GetTempPath(), "fstutor-tests-mci.log")
    Private home As Form
    Private lastActivated As Form

    Private Sub Start()
        If home IsNot Nothing Then Return
        Environment.SetEnvironmentVariable("MCI_LOG", MciLog)
        Dim ui As New Thread(Sub() FSTutor.My.MyProject.Application.Run(New String() {}))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do While home Is Nothing
            If DateTime.Now > deadline Then Throw New TimeoutException("formHome did not open")
            Thread.Sleep(50)
            ' formHome_Load reads the vocabulary last.
            If FSTutor.glbMyFirstFingerSpellerCount = 0 Then Continue Do
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If f.Name = "formHome" AndAlso f.IsHandleCreated Then home = f
            Next
        Loop
        ' The test host is not FSTutor.exe, so the video path that formHome_Load builds from the
        ' executable's folder is set again for the folder that holds the program's data.
        FSTutor.glbAnimation = AppDomain.CurrentDomain.BaseDirectory & "\data\2013-11-05TapeDX50.avi"
        ' Notes each screen's activation after the screen's own Activated handler has run.
        OnUi(Sub()
                 For Each screen As Form In {Forms.formChoosePracticeOrQuiz, Forms.formCategory, Forms.formAdvanced, Forms.formResults, Forms.formQuickRefChart}
                     AddHandler screen.Activated, Sub(sender, e) lastActivated = CType(sender, Form)
                 Next
             End Sub)
    End Sub

    ''' <summary>Runs a step on the program's thread and gives back its result.</summary>
    Public Function OnUi(Of T)(ByVal fn As Func(Of T)) As T
        Start()
        Dim pending = home.BeginInvoke(fn)
        If Not pending.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then
            Throw New TimeoutException("the program did not answer (a modal box?)")
        End If
        Return CType(home.EndInvoke(pending), T)
    End Function

    Public Sub OnUi(ByVal action As Action)
        OnUi(Function()
                 action()
                 Return True
             End Function)
    End Sub

    ''' <summary>Waits, letting the program run, until the condition holds on its thread.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal what As String = "the screen")
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do Until OnUi(condition)
            If DateTime.Now > deadline Then Throw New TimeoutException("waited for " & what)
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Starts a step that opens a message box, without waiting for it to end.</summary>
    Public Sub Later(ByVal action As Action)
        home.BeginInvoke(action)
    End Sub

    Public Sub Click(ByVal button As Func(Of Object))
        OnUi(Sub()
                 lastActivated = Nothing
                 button().PerformClick()
             End Sub)
    End Sub

    ''' <summary>Types into the focused control, as the keyboard does.</summary>
    Public Sub Keys(ByVal text As String)
        OnUi(Sub() SendKeys.SendWait(text))
    End Sub

    ''' <summary>Starts a test on the home screen, whatever screen the last test left.</summary>
    Public Sub GoHome()
        Start()
        Do Until OnUi(Function() Form.ActiveForm Is Forms.formHome)
            OnUi(Sub()
                     For Each f As Form In System.Windows.Forms.Application.OpenForms
                         If f.Visible AndAlso f.Name <> "formHome" Then
                             Dim target = If(f.Controls.ContainsKey("cmdHome"), f.Controls("cmdHome"), f.Controls("cmdBack"))
                             CType(target, Button).PerformClick()
                             Exit For
                         End If
                     Next
                 End Sub)
            Thread.Sleep(100)
        Loop
        IO.File.WriteAllText(MciLog, "")
    End Sub

    ''' <summary>Waits until the screen was activated by the last click, and its Activated handler ran.</summary>
    Public Sub WaitActive(ByVal screen As Func(Of Form))
        WaitFor(Function() lastActivated Is screen(), "an active screen")
        ' What the device was sent while the screen opened (the video loading) is not a played word.
        IO.File.WriteAllText(MciLog, "")
    End Sub

    ''' <summary>From the home screen: a level's button, then one of its activities.</summary>
    Public Sub Choose(ByVal level As Func(Of Button), ByVal activity As Func(Of Button))
        GoHome()
        Click(level)
        WaitActive(Function() Forms.formChoosePracticeOrQuiz)
        Click(activity)
    End Sub

    ''' <summary>Runs a tool of the X desktop (xdotool, wmctrl) and gives back what it printed.</summary>
    Public Function Run(ByVal tool As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(tool, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>
    ''' Waits until the window that Mono names by its text (a form or a button) is on the screen,
    ''' and gives back its X window.
    ''' </summary>
    Public Function OnScreen(ByVal text As String) As String
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do
            ' xdotool ends a search with no answer, --sync or not, when a window goes away while
            ' the search reads it (X error BadWindow): the search is made again until the deadline.
            Dim window = Run("xdotool", "search --onlyvisible --name ""^" & text & "$""").Split(ChrW(10))(0)
            If window <> "" Then Return window
            If DateTime.Now > deadline Then Throw New TimeoutException("waited for " & text & " on the screen")
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>Answers a message box of the program by its caption and button.</summary>
    Public Sub Answer(ByVal caption As String, ByVal button As String)
        Dim box As Form = Nothing
        WaitFor(Function()
                    box = System.Windows.Forms.Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = caption AndAlso f.Visible)
                    Return box IsNot Nothing
                End Function, "the message box " & caption)
        OnUi(Sub()
                 lastActivated = Nothing
                 box.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
             End Sub)
    End Sub

    Public Function MciLines() As String()
        Return IO.File.ReadAllLines(MciLog)
    End Function

    ''' <summary>
    ''' The letter pairs played since the log was cleared, read off the frame table that
    ''' FillStartTimes built from the timing file: "cat" gives "_c ca at t_".
    ''' </summary>
    Public Function PlayedPairs() As String
        Dim pairs As New List(Of String)
        For Each line In MciLines()
            Dim m = Regex.Match(line, "^play animation from (\d+) to (\d+) wait$")
            If Not m.Success Then Continue For
            For i = 0 To FSTutor.glbNumberOfLetters - 1
                For j = 0 To FSTutor.glbNumberOfLetters - 1
                    If FSTutor.glbStartTimes(i, j) = CInt(m.Groups(1).Value) Then pairs.Add(FSTutor.glbAlphabet(i) & FSTutor.glbAlphabet(j))
                Next
            Next
        Next
        Return String.Join(" ", pairs)
    End Function

    ''' <summary>Presses Play (or Next) and gives back the word that was played.</summary>
    Public Function PlayNext() As String
        IO.File.WriteAllText(MciLog, "")
        Click(Function() Forms.formAdvanced.cmdLeft)
        Return PlayedWord()
    End Function

    ''' <summary>The word that the played pairs spell, without the rest position.</summary>
    Public Function PlayedWord() As String
        Return String.Concat(PlayedPairs().Split(" "c).Select(Function(p) p.Substring(1))).TrimEnd("_"c)
    End Function
End Module
