Public Class StartTests
    <Fact>
    Public Sub ProgramStartsAndStaysUpWithItsForm()
        ' Started as the README starts it; the program ends when its main form closes.
        Dim Programa = Process.Start(New ProcessStartInfo("mono", """" & GetType(FPingAsync).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            Threading.Thread.Sleep(5000)
            Assert.False(Programa.HasExited)
        Finally
            Programa.Kill()
        End Try
    End Sub
End Class
