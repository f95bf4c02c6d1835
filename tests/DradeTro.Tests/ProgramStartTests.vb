''' <summary>
''' Starts DradeTro.exe as a user would, under this display, and works its login window with
''' xdotool.
''' </summary>
Public Class ProgramStartTests
    ''' <summary>
    ''' Started afresh in SetUp for each test and killed in TearDown if it is still running.
    ''' </summary>
    Private program As Process

    <SetUp> Public Sub StartProgram()
        Dim info As New ProcessStartInfo("mono", "DradeTro.exe") With {.UseShellExecute = False, .WorkingDirectory = TestContext.CurrentContext.TestDirectory}
        ' MONO_IOMAP set to all lets Mono ignore differences of case and path separator in the
        ' program's file paths.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        program = Process.Start(info)
    End Sub

    <TearDown> Public Sub StopProgram()
        If Not program.HasExited Then program.Kill()
    End Sub

    ''' <summary>
    ''' Polls xdotool for a window titled "VelriNix :: Login" every 200 ms, up to 100 times (about
    ''' 20 seconds). It returns the first window ID printed, or "" if none appears.
    ''' </summary>
    Private Function WaitForLoginWindow() As String
        For i As Integer = 1 To 100
            Dim id = Ui.Xdotool("search --name ""VelriNix :: Login""")
            If id <> "" Then Return id.Split(ControlChars.Lf)(0)
            Threading.Thread.Sleep(200)
        Next
        Return ""
    End Function

    <Test> Public Sub TheStartOpensTheLoginWindow()
        Assert.AreNotEqual("", WaitForLoginWindow())
        Assert.IsFalse(program.HasExited)
    End Sub

    <Test> Public Sub CancelOnTheLoginWindowEndsTheProgram()
        Dim id = WaitForLoginWindow()
        ' Waits one more second after the window appears before its geometry is read.
        Threading.Thread.Sleep(1000)
        ' Geometry lines: "Position: X,Y (screen: 0)" and "Geometry: WxH"; the form's client is 516 wide.
        Dim lines = Ui.Xdotool("getwindowgeometry " & id).Split(ControlChars.Lf)
        ' Takes X and Y from the text after "Position:" and before the space.
        Dim pos = lines(1).Split(":"c)(1).Trim().Split(" "c)(0).Split(","c)
        Dim size = lines(2).Split(":"c)(1).Trim().Split("x"c)
        ' The real width over the form's 516 gives the scale. For example, width 1032 gives scale
        ' 2, so the click lands at X+932, Y+400.
        Dim scale = CDbl(size(0)) / 516
        Ui.Xdotool(String.Format("mousemove {0} {1} click 1", CInt(pos(0) + 466 * scale), CInt(pos(1) + 200 * scale)))
        ' The click at (466, 200) in form units must end the process within 15 seconds.
        Assert.IsTrue(program.WaitForExit(15000))
    End Sub
End Class
