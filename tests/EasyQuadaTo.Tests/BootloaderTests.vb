Imports System.Threading
Imports EasyQuadaTo

''' <summary>
''' The firmware update from pages 4-5 against the unit simulator's bootloader (stubs/Unit).
''' </summary>
Public Class BootloaderTests

    ''' <summary>
    ''' The file also gives a byte at &amp;HFC00, past the end of the application: that page is not
    ''' written, and the update still ends. A port with nothing on it, which the search tries first
    ''' (names go in descending order), is passed over.
    ''' </summary>
    <Fact>
    Public Sub UpdateWritesTheHexFileIntoTheUnitsFlash()
        Dim righe() As String = System.IO.File.ReadAllLines(Firmware())
        Dim file As String = Scrivi(righe.Take(righe.Length - 1).Concat({Riga(0, &HC00, &H55), righe.Last()}).ToArray())
        Dim image As New HexImage()
        HexFile.Apri(image, file)
        Using b As New Banco(True, Banco.Porta & "9")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       Ui.Clic(f.btnAvanti)
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnBootLoader)
                           Assert.Empty(d.Testi)
                       End Using
                       Assert.Equal(4, Ui.Pagina(f))
                       Assert.Equal("2411", f.txtFWVersion.Text)
                       Aggiorna(f, file)
                       Assert.Equal(1, Ui.Pagina(f))
                       Assert.Equal("4660", f.txtFWVersion.Text)
                       f.Dispose()
                   End Sub)
            ' Back in the application, which reports the new code word as its version
            Assert.Equal(4660, b.Registri()(1))
            Dim memoria() As Byte = Flash()
            Assert.Equal(HexFile.Bytes(image, &H400, &HFBFE - &H400), memoria.Skip(&H400).Take(&HFBFE - &H400).ToArray())
            Assert.Equal(New Byte() {&H3D, &HC2}, memoria.Skip(&HFBFE).Take(2).ToArray())
            Assert.Equal(&HFF, memoria(&HFC00))
        End Using
    End Sub

    ''' <summary>
    ''' A unit left in its bootloader with an application in flash: the search finds it there,
    ''' restarts it and connects. With no application there, the search opens the update page,
    ''' and the update goes through.
    ''' </summary>
    <Fact>
    Public Sub SearchRestartsAUnitFoundInItsBootloader()
        Using b As New Banco(True)
            Banco.Comandi("set 259 " & &HA55A)
            ControlliTests.RicercaTrovaLUnita()
            ' The application erased, as an update cut short leaves it
            Banco.Comandi("set 259 " & &HA55A)
            Dim file As String = Firmware()
            Dim image As New HexImage()
            HexFile.Apri(image, file)
            Dim p As New SerialCommandProcessor(image)
            p.PortName = Banco.Porta
            p.PortOpen()
            p.DeleteAll()
            Assert.True(Ui.Attendi(Function() p.getDeletedAllPages, 30))
            p.portClose()
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       Ui.Clic(f.btnAvanti)
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnRicercaAut)
                           Assert.Empty(d.Testi)
                       End Using
                       Assert.Equal(4, Ui.Pagina(f))
                       Assert.Equal(Global.EasyQuadaTo.My.Resources.FWAssente, f.txtFWVersion.Text)
                       Aggiorna(f, file)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ''' <summary>No unit on the line: nothing answers once the update started.</summary>
    <Fact>
    Public Sub UpdateWithoutAnswerReportsTheFailure()
        Using b As New Banco(False)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       ' As gobootloader leaves it once the unit's bootloader answered
                       Dim p As New SerialCommandProcessor(CType(Ui.Campo(f, "hexImage"), HexImage))
                       p.PortName = Banco.Porta
                       Ui.Imposta(f, "serialCommProc", p)
                       Ui.Imposta(f, "stato", 4)
                       Ui.Chiama(f, "nuovaTab")
                       Scegli(f, Firmware())
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnSendUpdateFw)
                           Ui.Attendi(Function() d.Testi.Count >= 2, 30)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.UpdateWarn, Global.EasyQuadaTo.My.Resources.UpdateFail}, d.Testi)
                       End Using
                       Assert.Equal(1, Ui.Pagina(f))
                       Assert.Equal(Global.EasyQuadaTo.My.Resources.StNonConnesso, f.txtStato.Text)
                       ' A file may be picked again for another try
                       Assert.True(f.btnSelectFWUpdate.Enabled)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ' ---- helpers ----

    ''' <summary>Picks the firmware file on page 4 and waits until it was read.</summary>
    Private Shared Sub Scegli(ByVal f As Procedura_guidata, ByVal file As String)
        Ui.Imposta(f, "openFileDialog1", New OpenFileDialog With {.FileName = file})
        Using d As New Dialoghi()
            SynchronizationContext.SetSynchronizationContext(New HexImageTests.Contesto(f))
            Ui.Clic(f.btnSelectFWUpdate)
            Ui.Attendi(Function() d.Testi.Contains(Global.EasyQuadaTo.My.Resources.HexSuccess))
        End Using
    End Sub

    ''' <summary>Picks the firmware file on page 4 and runs the update, which must end well.</summary>
    Private Shared Sub Aggiorna(ByVal f As Procedura_guidata, ByVal file As String)
        Scegli(f, file)
        Using d As New Dialoghi()
            Ui.Clic(f.btnSendUpdateFw)
            Ui.Attendi(Function() d.Testi.Count >= 2, 60)
            Assert.Equal({Global.EasyQuadaTo.My.Resources.UpdateWarn, Global.EasyQuadaTo.My.Resources.UpdateOk}, d.Testi)
        End Using
    End Sub

    ''' <summary>The simulator's flash, written by its "flash" command.</summary>
    Private Shared Function Flash() As Byte()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bin")
        Banco.Comandi("flash " & file)
        Dim fine As Date = Date.Now.AddSeconds(10)
        While Not System.IO.File.Exists(file) AndAlso Date.Now < fine
            Thread.Sleep(50)
        End While
        Return System.IO.File.ReadAllBytes(file)
    End Function

End Class
