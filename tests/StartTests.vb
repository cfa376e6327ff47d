''' <summary>
''' Starts the built program under mono from the test directory; the test passes only if it is still
''' running after five seconds, and it is then killed.
''' </summary>
Public Class StartTests

    <Test>
    Public Sub ProgramStaysUpPastItsFirstTimerTicks()
        Dim start As New ProcessStartInfo("mono", "WindowsApplication1.exe") With {
            .UseShellExecute = False, .WorkingDirectory = TestContext.CurrentContext.TestDirectory}
        Using program As Process = Process.Start(start)
            Dim exited As Boolean = program.WaitForExit(5000)
            If Not exited Then program.Kill()
            Assert.That(exited, Iz.False)
        End Using
    End Sub
End Class
