' These run the built exe as a user does, in a child process under mono, because KillApp ends the
' whole process; xdotool answers its windows on the same X display.
Public Class ProgramTests

    Shared ReadOnly Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProductPlanner.exe")

    Shared Function StartProgram(folder As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Exe & """") With {.WorkingDirectory = folder, .UseShellExecute = False}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ' Runs one xdotool command chain, bounded in time, and gives its exit code.
    Shared Function Xdotool(commands As String) As Integer
        Using p = Process.Start(New ProcessStartInfo("timeout", "30 xdotool " & commands) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    <Fact>
    Sub MissingResxShowsTheMessageThenEnds()
        Using program = StartProgram(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName)
            Try
                Assert.Equal(0, Xdotool("search --sync --name ""^Error$"" windowfocus --sync sleep 1 key Return"))
                Assert.True(program.WaitForExit(20000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Sub FileExitSavesTheAnswersThatTheNextStartRestores()
        Dim settingsFile = Path.Combine(Form1Tests.DataFolder, "Settings.resx")
        If File.Exists(settingsFile) Then File.Delete(settingsFile)
        Using program = StartProgram(Path.GetDirectoryName(Exe))
            Try
                ' The first box has the focus at start; File is at the menu's left end, Exit just below it.
                Assert.Equal(0, Xdotool("search --sync --name ""^Product Planner$"" windowfocus --sync sleep 1 type ""line one"""))
                Assert.Equal(0, Xdotool("key Return type ""line two"""))
                Assert.Equal(0, Xdotool("search --name ""^Product Planner$"" mousemove --window %1 30 12 click 1 sleep 1 mousemove --window %1 40 36 click 1"))
                Assert.True(program.WaitForExit(20000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
        Using f = Form1Tests.ShowForm1(False, False, False)
            Assert.Equal({"line one", "line two"}, f.txtWhatProblems.Lines)
        End Using
    End Sub

End Class
