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

    <Fact>
    Public Sub PuebasWhenAPingThrowsKeepsTheProgramUp()
        ' With no route to 127.0.0.9, its Ping throws "No route to host".
        Process.Start("ip", "route add unreachable 127.0.0.9").WaitForExit()
        Dim Programa = Process.Start(New ProcessStartInfo("mono", """" & GetType(FPingAsync).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            ' Clicks Puebas as a user would.
            Process.Start("sh", "-c ""xdotool mousemove --window $(xdotool search --sync --name Form1 | head -1) 220 22 click 1""").WaitForExit()
            Threading.Thread.Sleep(1000)
            Assert.False(Programa.HasExited)
            Programa.Kill()
        Finally
            Process.Start("ip", "route del unreachable 127.0.0.9").WaitForExit()
        End Try
    End Sub
End Class
