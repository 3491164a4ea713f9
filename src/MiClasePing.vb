''' <summary>
''' Pings one address and returns it tagged with the outcome text.
''' </summary>
Public Class MiClasePing
    Public Shared Function ChkPing(ByVal Ip As String) As String
        If My.Computer.Network.Ping(Ip) Then
            Return Ip & " Estable"
        Else
            Return Ip & " Desconectado"
        End If
    End Function
End Class
