''' <summary>
''' Job 1: the program starts and stays up with its main window, under the X display of DISPLAY.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim exe As String = GetType(TestEveryDB04.Form1).Assembly.Location
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using program As Process = Process.Start(info)
            Dim exited As Boolean = program.WaitForExit(8000)
            If Not exited Then program.Kill()
            Assert.False(exited, program.StandardError.ReadToEnd())
        End Using
    End Sub

End Class
