Imports System.Diagnostics
Imports System.IO

' The program as the README starts it: mono 7250VB.exe, its keys pressed with xdotool.
Public Class ProgramTests

    ' Starts the program, presses key in its window once it shows (the test host's own forms have
    ' the same title, hence --pid), and gives the exit code.
    Private Shared Function ExitCodeAfterKey(key As String) As Integer
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "7250VB.exe")
        ' The test host opens its own display connection first: Xvfb resets when its last client
        ' leaves, and a form test that connects during that reset cannot open the display.
        Assert.NotEqual(0, Screen.PrimaryScreen.Bounds.Width)
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                ' The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
                ' which the press may already have closed, and xdotool then dies with the key held down.
                Using xdotool = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --pid " & program.Id & " --name ""FENVEVIA U7250"" windowfocus --sync") With {.UseShellExecute = False})
                    Assert.True(xdotool.WaitForExit(60000), "no window")
                End Using
                Process.Start(New ProcessStartInfo("xdotool", "key " & key) With {.UseShellExecute = False}).WaitForExit()
                Assert.True(program.WaitForExit(60000), "the program did not end")
                Return program.ExitCode
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Function

    <Fact>
    Public Sub ExitEndsTheProgram()
        Assert.Equal(0, ExitCodeAfterKey("Escape"))
    End Sub

End Class
