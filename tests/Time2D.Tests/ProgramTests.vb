''' <summary>
''' Starts the built Time2D.exe under mono as a separate process and drives it from outside with the
''' xdotool command. The test finds its window by title, checks that it wrote its settings, then
''' sends Ctrl+Q and expects a clean exit. Xdotool runs one command and returns its trimmed output.
''' </summary>
Public Class ProgramTests

    Private Shared Function Xdotool(ByVal args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(psi)
            ' Reading all output before WaitForExit keeps a full output pipe from blocking the
            ' child.
            Dim out As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    <Fact>
    Public Sub TheProgramStartsItsMainWindowTitledTime2DAndFileExitEndsIt()
        ' No window of the tests' own may share the title.
        Ui.Run(Sub()
                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                       f.Dispose()
                   Next
               End Sub)
        Dim home As String = Path.Combine(Ui.ConfigHome, "program")
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Time2D.exe") & """") With {.UseShellExecute = False}
        ' XDG_CONFIG_HOME points the program's settings at a folder of the test's own, which is
        ' where Settings.xml is then looked for.
        psi.EnvironmentVariables("XDG_CONFIG_HOME") = home
        Using program = Process.Start(psi)
            Try
                ' search --sync waits until a window titled exactly Time2D exists, and the first
                ' id found is used.
                Dim window As String = Xdotool("search --sync --name ^Time2D$").Split(ControlChars.Lf).First()
                Assert.True(File.Exists(Path.Combine(home, "BelteZo", "Time2D", "Settings.xml")))
                Xdotool("windowfocus --sync " & window)
                Xdotool("key ctrl+q")
                Assert.True(program.WaitForExit(20000))
                Assert.Equal(0, program.ExitCode)
            Finally
                ' The program is killed if it is still running after a failed check, so it does
                ' not outlive the test.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

End Class
