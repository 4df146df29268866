''' <summary>
''' Exit ends the process, so these run the program as a child process, driven through the X
''' server with xdotool and wmctrl as a user's mouse and window manager would.
''' </summary>
Public Class ExitTests
    Private Shared Sub ClickButton(ByVal text As String)
        Run("xdotool", "mousemove --window " & OnScreen(text) & " 10 10 click 1")
    End Sub

    <Theory>
    <InlineData("button")>
    <InlineData("window")>
    Public Sub ExitClosesTheDeviceAndEndsTheProgram(ByVal how As String)
        Dim log = IO.Path.Combine(IO.Path.GetTempPath(), "fstutor-tests-exit.log")
        IO.File.WriteAllText(log, "")
        Dim info As New ProcessStartInfo("mono", "FSTutor.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        info.EnvironmentVariables("MCI_LOG") = log
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        ' The tests' own program hides, so that only the child's windows are found and closed.
        GoHome()
        OnUi(Sub() FSTutor.My.MyProject.Forms.formHome.Hide())
        Try
            RunAndExit(info, how)
        Finally
            OnUi(Sub()
                     FSTutor.My.MyProject.Forms.formHome.Show()
                     FSTutor.My.MyProject.Forms.formHome.Activate()
                 End Sub)
        End Try
        Dim lines = IO.File.ReadAllLines(log)
        Assert.StartsWith("open ", lines(0))
        Assert.Equal("close animation", lines.Last())
    End Sub

    Private Shared Sub RunAndExit(ByVal info As ProcessStartInfo, ByVal how As String)
        Using program = Process.Start(info)
            ClickButton("Alphabet")
            ClickButton("Practice")
            If how = "button" Then
                ClickButton("Exit Program")
            Else
                ' The practice screen is closed once it is on the screen, as a user sees it: the
                ' window manager takes a close only for a window that it has put there.
                OnScreen("Fingerspelling Tutor by Brightwave Studio")
                Run("wmctrl", "-c ""Fingerspelling Tutor by Brightwave Studio""")
            End If
            Dim ended = program.WaitForExit(20000)
            If Not ended Then program.Kill()
            Assert.True(ended)
        End Using
    End Sub
End Class
