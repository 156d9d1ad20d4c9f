Imports EasyQuadaTo

''' <summary>The wizard's Next and Back chains of each application type, from page 10 on.</summary>
Public Class NavigazioneTests

    <Fact>
    Public Sub BackWalksEachTypesNextChainInReverseWithNextEnabled()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   Try
                       ' Every application type except NESSUNA is walked, so an added enum value
                       ' is covered too.
                       For Each t As Procedura_guidata.Applicazione In [Enum].GetValues(GetType(Procedura_guidata.Applicazione))
                           If t = Procedura_guidata.Applicazione.NESSUNA Then Continue For
                           Procedura_guidata.Tipo_applicazione = t
                           ' As btnNuovaCfg leaves the wizard: page 10 with both buttons enabled.
                           Ui.Imposta(f, "stato", 10)
                           f.btnAvanti.Enabled = True
                           Dim chain As New List(Of Integer) From {10}
                           ' Next is clicked until it turns disabled, with a cap of 60 clicks so
                           ' that a looping chain still ends.
                           While f.btnAvanti.Enabled AndAlso chain.Count < 60
                               Ui.Clic(f.btnAvanti)
                               chain.Add(Ui.Pagina(f))
                           End While
                           ' Ending on 35 shows that the walk finished there and did not stop at
                           ' the cap.
                           Assert.Equal(35, chain.Last())
                           ' The last entry is the page now shown, so Back starts from the entry
                           ' before it.
                           For i As Integer = chain.Count - 2 To 0 Step -1
                               Ui.Clic(f.btnIndietro)
                               ' Both sides include the type name, so a failing page also names
                               ' its type.
                               Assert.Equal(t.ToString() & " " & chain(i), t.ToString() & " " & Ui.Pagina(f))
                               Assert.True(f.btnAvanti.Enabled, t.ToString() & " Next on " & chain(i))
                           Next
                       Next
                       ' The Alarm type's opening, as ButtonAntifurto leaves it: 44, 45, 3 and back.
                       Procedura_guidata.Tipo_applicazione = Procedura_guidata.Applicazione.ANTIFURTO
                       Ui.Imposta(f, "stato", 44)
                       f.btnAvanti.Enabled = True
                       ' Two Next clicks from 44 must pass through 45 and reach 3.
                       Ui.Clic(f.btnAvanti)
                       Ui.Clic(f.btnAvanti)
                       Assert.Equal(3, Ui.Pagina(f))
                       For Each pagina As Integer In {45, 44}
                           Ui.Clic(f.btnIndietro)
                           Assert.Equal(pagina, Ui.Pagina(f))
                           Assert.True(f.btnAvanti.Enabled, "ANTIFURTO Next on " & pagina)
                       Next
                   Finally
                       ' Tipo_applicazione is Shared, so it is put back to NESSUNA for later tests
                       ' even when an assertion fails.
                       Procedura_guidata.Tipo_applicazione = Procedura_guidata.Applicazione.NESSUNA
                       f.Dispose()
                   End Try
               End Sub)
    End Sub

End Class
