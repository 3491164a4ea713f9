<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FPingAsyncTests
    ' Presses a button of the form; a message box that it shows is closed as a user pressing OK
    ' would. Returns whether one was shown.
    Private Shared Function Press(Forma As Form, Boton As String) As Boolean
        Dim Mostrado As Boolean
        Using Reloj As New Timer With {.Interval = 50}
            AddHandler Reloj.Tick, Sub()
                                       If Application.OpenForms.Count > 1 Then
                                           Mostrado = True
                                           Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                       End If
                                   End Sub
            Reloj.Start()
            CType(Forma.Controls(Boton), Button).PerformClick()
        End Using
        Return Mostrado
    End Function

    Private Shared Function Lista(Forma As Form) As ListBox.ObjectCollection
        Return CType(Forma.Controls("LBResultas"), ListBox).Items
    End Function

    <Fact>
    Public Sub PuebasThenResultasListsEachAddressOnce()
        Using Forma As New FPingAsync()
            Forma.Show()
            Assert.True(Press(Forma, "BPuebas"))
            Threading.Thread.Sleep(3000)
            Assert.False(Press(Forma, "BResultas"))
            ' The README's test command leaves only 127.0.0.0 to 127.0.0.7 answering.
            Dim Esperado = Enumerable.Range(0, 10).Select(Function(N) "127.0.0." & N & If(N < 8, " Estable", " Desconectado"))
            Assert.Equal(Esperado, Lista(Forma).Cast(Of String).OrderBy(Function(Linea) Linea))
        End Using
    End Sub

    <Fact>
    Public Sub ResultasWhileAnAnswerIsMissingWarnsThenListsThemLater()
        Using Forma As New FPingAsync()
            Forma.Show()
            Press(Forma, "BPuebas")
            Assert.True(Press(Forma, "BResultas"))
            Assert.Empty(Lista(Forma))
            Threading.Thread.Sleep(3000)
            Assert.False(Press(Forma, "BResultas"))
            Assert.Equal(10, Lista(Forma).Count)
            ' A new Puebas drops the first results: one of its answers is still missing.
            Press(Forma, "BPuebas")
            Assert.True(Press(Forma, "BResultas"))
        End Using
    End Sub
End Class
