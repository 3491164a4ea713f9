Public Class MiClasePingTests
    ' The README's test command leaves only 127.0.0.0 to 127.0.0.7 answering.
    <Theory>
    <InlineData("127.0.0.1", "127.0.0.1 Estable")>
    <InlineData("127.0.0.9", "127.0.0.9 Desconectado")>
    Public Sub ChkPingAnswersInWords(Ip As String, Esperado As String)
        Assert.Equal(Esperado, MiClasePing.ChkPing(Ip))
    End Sub
End Class
