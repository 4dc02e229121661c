' The tests share one X display, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The built program, started as a user starts it: mono on the tests' X display.</summary>
Public Class ProgramTests

    Private Shared Function StartProgram() As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StartMenuIconMaker.exe") & """") With {.UseShellExecute = False})
    End Function

    Private Shared Function Xdotool(ByVal arguments As String) As String
        Using tool As Process = Process.Start(New ProcessStartInfo("timeout", "30 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output.Split(ControlChars.Lf)(0)
        End Using
    End Function

    Private Shared Function FindMainWindow() As String
        Return Xdotool("search --sync --maxdepth 1 --onlyvisible --name ""^Start Menu Icon Maker$""")
    End Function

    <Fact>
    Public Sub StartShowsTheMainWindow()
        Using program As Process = StartProgram()
            Dim window As String = FindMainWindow()
            program.Kill()
            Assert.NotEqual("", window)
        End Using
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProgram()
        Using program As Process = StartProgram()
            Dim window As String = FindMainWindow()
            Xdotool("sleep 1 mousemove --window " & window & " 20 12 click 1 sleep 1 mousemove --window " & window & " 30 36 click 1")
            Dim ended As Boolean = program.WaitForExit(20000)
            If Not ended Then program.Kill()
            Assert.True(ended)
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

End Class
