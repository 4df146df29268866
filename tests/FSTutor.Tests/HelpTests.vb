Imports FSTutor.My.MyProject

''' <summary>
''' Checks that each screen's Help button opens its own topic. The shared constructor makes every
''' help request run a shell wrapper that sends the viewer's output to one temporary file. Help
''' empties that file, clicks the button, and waits for the first line, which holds the page title.
''' </summary>
Public Class HelpTests
    Private Shared ReadOnly shown As String = IO.Path.Combine(IO.Path.GetTempPath(), "fstutor-tests-help.txt")

    ''' <summary>Points Mono's help viewer at the stand-in in stubs/, its output going to a file.</summary>
    Shared Sub New()
        Dim folder = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test build folder to the first ancestor that holds stubs/helpviewer,
        ' so that folder must exist somewhere above the build output.
        Do Until IO.File.Exists(IO.Path.Combine(folder.FullName, "stubs", "helpviewer"))
            folder = folder.Parent
        Loop
        Dim wrapper = IO.Path.Combine(IO.Path.GetTempPath(), "fstutor-tests-helpviewer")
        ' The wrapper passes on only the first argument and writes both standard output and errors
        ' to the shown file, replacing it on each run.
        IO.File.WriteAllText(wrapper, "#!/bin/sh" & vbLf & "exec """ & IO.Path.Combine(folder.FullName, "stubs", "helpviewer") & """ ""$1"" > """ & shown & """ 2>&1" & vbLf)
        Process.Start("chmod", "+x " & wrapper).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", wrapper)
    End Sub

    ''' <summary>Presses a screen's Help button and gives back the title of the page shown.</summary>
    Private Shared Function Help(ByVal button As Func(Of Button)) As String
        IO.File.WriteAllText(shown, "")
        Click(button)
        Dim deadline = DateTime.Now.AddSeconds(20)
        ' Waits up to 20 seconds for the viewer to write. If nothing arrives, the file stays
        ' empty, the result is Nothing and the title comparison fails.
        Do While New IO.FileInfo(shown).Length = 0 AndAlso DateTime.Now < deadline
            Threading.Thread.Sleep(100)
        Loop
        ' A short pause lets the viewer finish writing before the file is read.
        Threading.Thread.Sleep(200)
        Return IO.File.ReadAllLines(shown).FirstOrDefault()
    End Function

    <Fact>
    Public Sub EachScreenShowsItsTopic()
        GoHome()
        Assert.Equal("Welcome to Fingerspelling Tutor", Help(Function() Forms.formHome.cmdHelp))

        Choose(Function() Forms.formHome.cmdMyFirstFingerspeller, Function() Forms.formChoosePracticeOrQuiz.cmd2)
        WaitActive(Function() Forms.formCategory)
        Assert.Equal("My First Fingerspeller Quiz", Help(Function() Forms.formCategory.cmdHelp))
        Click(Function() Forms.formCategory.cmdBack)
        WaitActive(Function() Forms.formChoosePracticeOrQuiz)
        Assert.Equal("My First Fingerspeller", Help(Function() Forms.formChoosePracticeOrQuiz.cmdHelp))
        ' On this level the first activity button opens the chart.
        Click(Function() Forms.formChoosePracticeOrQuiz.cmd0)
        WaitActive(Function() Forms.formQuickRefChart)
        Assert.Equal("The Manual Alphabet", Help(Function() Forms.formQuickRefChart.cmdHelp))

        Choose(Function() Forms.formHome.cmdAdvanced, Function() Forms.formChoosePracticeOrQuiz.cmd1)
        WaitActive(Function() Forms.formCategory)
        Click(Function() Forms.formCategory.cat0)
        WaitActive(Function() Forms.formAdvanced)
        Assert.Equal("Advanced Practice", Help(Function() Forms.formAdvanced.cmdHelp))
        Keys(PlayNext() & "{ENTER}")
        Click(Function() Forms.formAdvanced.cmdHow)
        WaitActive(Function() Forms.formResults)
        Assert.Equal("How am I doing?", Help(Function() Forms.formResults.cmdHelp))
    End Sub
End Class
