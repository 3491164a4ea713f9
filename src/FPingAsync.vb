''' <summary>
''' Pings ten addresses asynchronously and lists their replies on demand. MisPrueba starts each
''' check on a pool thread through the Prueba delegate, Mostrar stores each reply in a shared array
''' under a lock, and the results button copies that array into the list box.
''' </summary>
Public Class FPingAsync
    Dim Prueba As CheckPing = AddressOf MiClasePing.ChkPing
    Dim TablasResultas() As String
    Dim NumeroPruebas As Integer
    Dim ContadorResultas As Integer
    
    Private Sub BPuebas_Click(sender As System.Object, e As System.EventArgs) Handles BPuebas.Click
        MisPrueba()
    End Sub
    Private Sub BResultas_Click(sender As System.Object, e As System.EventArgs) Handles BResultas.Click
        Try
            LBResultas.Items.Clear()
            ' If fewer than NumeroPruebas replies have arrived, indexing past the array's end
            ' throws and the catch shows the message instead.
            For Contador As Integer = 0 To NumeroPruebas - 1
                LBResultas.Items.Add(TablasResultas(Contador))
            Next
        Catch
            LBResultas.Items.Clear()
            MessageBox.Show("Los resultados no disponibles")
        End Try
    End Sub
    Private Sub MisPrueba()
        ' Llamada con delegado
        Dim Ip As String = My.Settings.Ip
        ' hacer varios Llamadas 
        NumeroPruebas = 10
        ContadorResultas = 0
        For Contador As Integer = 0 To NumeroPruebas - 1
            ' Each address is the setting text with the counter digit appended, so ten addresses
            ' differ only in their last character.
            Prueba.BeginInvoke(Ip & Contador, AddressOf Mostrar, Nothing)
        Next
        MessageBox.Show("Pruebas enviadas, resultados disponibles más tarde")
    End Sub
    Private Sub Mostrar(ByVal Resulta As IAsyncResult)
        SyncLock Me
            If ContadorResultas = 0 Then
                TablasResultas = New String(ContadorResultas) {}
            Else
                ' The array grows by one slot per completed call, so results sit in completion
                ' order rather than address order.
                ReDim Preserve TablasResultas(ContadorResultas)
            End If
            ContadorResultas = TablasResultas.Length
            ' Obtener el valor devuelto del delegado
            Try
                TablasResultas(ContadorResultas - 1) = Prueba.EndInvoke(Resulta)
            Catch
                ' The Ping threw (no network, say): the slot stays empty, so Resultas says the
                ' results are not available.
            End Try
        End SyncLock
    End Sub
    ' Definir el delegado
    Public Delegate Function CheckPing(ByVal Ip As String) As String
End Class
