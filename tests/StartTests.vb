Public Class StartTests

    <Fact>
    Public Sub ProgramStartsAndKeepsItsWindowOpen()
        ' The Exiftw.exe that the tests load, started with mono as the README starts it.
        Dim start As New ProcessStartInfo("mono", """" & GetType(frmMain).Assembly.Location & """") With {.UseShellExecute = False}
        Using program As Process = Process.Start(start)
            Dim ended As Boolean = program.WaitForExit(5000)
            If Not ended Then program.Kill()
            Assert.False(ended, "Exiftw ended at once")
        End Using
    End Sub

End Class
