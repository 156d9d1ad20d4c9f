Imports System.Drawing
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports EasyQuadaTo
Imports Risorse = EasyQuadaTo.My.Resources.Resources

''' <summary>
''' The test page (page 8: btnTestCfg, then Timer4 every second) and its buttons, against the
''' unit's simulator: live values, outputs, counters and totals, calibration, the unit's clock.
''' </summary>
Public Class PaginaTestTests

    <Fact>
    Public Sub TestPageShowsTheUnitAndFollowsItsChanges()
        Using b As New Banco(True)
            ' Counts the seconds from 1 January 2000 to the test time; below, its high 16 bits go
            ' to 173 and its low 16 bits to 174.
            Dim inizio As Long = CLng((New DateTime(2024, 2, 29, 13, 5, 7) - New DateTime(2000, 1, 1)).TotalSeconds)
            ' Counter 1 and total 2 on channels 1-2 (267: 2 and 1 decimals, weight 2.50 and 0.5),
            ' counter 4 on channel 4 (weight 3); status bits SMS, credit and SMS/ring error.
            Banco.Comandi("in 1 1", "in 3 1", "count 1 1234", "count 4 70000", "tot 2 99999", "temp -4.3",
                    "set 267 33281", "set 269 250", "set 270 5", "set 272 3", "set 238 32778",
                    "set 261 6", "set 260 4321", "set 173 " & (inizio >> 16), "set 174 " & (inizio And &HFFFF), "set 259 65296")
            ' The lamp images stay tagged by name until Togli, in Finally, restores the real
            ' manager, even when the test fails.
            Dim vero As Resources.ResourceManager = Lampade.Metti()
            Try
                Ui.Run(Sub()
                           Dim f As Procedura_guidata = Apri()
                           ' The password from register 260 appears only after a poll has filled
                           ' the page, so the checks below see polled values.
                           Assert.True(Ui.Attendi(Function() f.TextBoxPassword.Text = "4321"))
                           Dim r = Risorse.IN_Chiuso
                           ' Inputs 1 and 3 were set to 1 and read closed; inputs 2 and 4 stay
                           ' open.
                           Assert.Equal({r, Risorse.IN_Aperto, r, Risorse.IN_Aperto}, {f.TextBoxIN1.Text, f.TextBoxIN2.Text, f.TextBoxIN3.Text, f.TextBoxIN4.Text})
                           Assert.Equal({Risorse.OUT_Aperto, Risorse.OUT_Aperto}, {f.TextBoxOUT1.Text, f.TextBoxOUT2.Text})
                           ' Counts are scaled by their weights: 1234 × 2.5 = 3085 and 70000 × 3 =
                           ' 210000.
                           Assert.Equal({"3085", "0", "0", "210000"}, {f.TextBoxCount1.Text, f.TextBoxCount2.Text, f.TextBoxCount3.Text, f.TextBoxCount4.Text})
                           ' 99999 × 0.5 = 49999.5, formatted in the current culture.
                           Assert.Equal({"0", 49999.5.ToString(), "0", "0"}, {f.TextBoxTot1.Text, f.TextBoxTot2.Text, f.TextBoxTot3.Text, f.TextBoxTot4.Text})
                           ' The temperature -4.3 is shown as a whole number, -4.
                           Assert.Equal("-4", f.TextBoxTemp.Text)
                           Assert.Equal(6, f.ProgressBarSignal.Value)
                           ' Lamps are compared by the Tag that Lampade gives each image, since
                           ' the real images cannot be told apart.
                           Assert.Equal({"led_spento", "led_acceso", "led_spento", "led_acceso", "led_spento", "led_spento", "led_acceso"},
                                        {f.PictureBoxLedRing, f.PictureBoxLedSMS, f.PictureBoxLedRegistrazione, f.PictureBoxLedCredit, f.PictureBoxSim, f.PictureBoxNoGSM, f.PictureBoxLedSMSRINGErr}.Select(Function(p) CStr(p.Image.Tag)).ToArray())
                           ' Day and month have no leading zeros. The seconds are not checked
                           ' because the unit's clock keeps running.
                           Assert.Equal("29/2/2024", f.txtDataTest.Text)
                           Assert.StartsWith("13:5:", f.txtOraTest.Text)
                           ' These change while the page keeps polling: input 2 closes, and
                           ' counter 3, the temperature and status register 238 change.
                           Banco.Comandi("in 2 1", "count 3 7", "temp 30", "set 238 516")
                           ' Seeing input 2 closed is taken as the sign that the changes were
                           ' polled, so the other values are checked without waiting again.
                           Assert.True(Ui.Attendi(Function() f.TextBoxIN2.Text = r, 5))
                           ' No weight was set for counter 3, and it shows the raw 7. The new
                           ' status turns the registration and SIM lamps on and the SMS lamp off.
                           Assert.Equal({"7", "30", "led_acceso", "led_acceso", "led_spento"}, {f.TextBoxCount3.Text, f.TextBoxTemp.Text, CStr(f.PictureBoxLedRegistrazione.Image.Tag), CStr(f.PictureBoxSim.Image.Tag), CStr(f.PictureBoxLedSMS.Image.Tag)})
                           f.Dispose()
                       End Sub)
            Finally
                Lampade.Togli(vero)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub OutputsOpenAndClose()
        Using b As New Banco(True)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Apri()
                       Dim chiuso As String = Risorse.OUT_Chiuso
                       Assert.True(Ui.Attendi(Function() f.TextBoxOUT1.Text = Risorse.OUT_Aperto))
                       ' Each step holds the button, the box it drives, the value register 242
                       ' must hold after the click, and the text the box must show next.
                       For Each passo In {Tuple.Create(f.ButtonOpenCloseOUT1, f.TextBoxOUT1, 1, chiuso),
                                          Tuple.Create(f.ButtonOpenCloseOUT2, f.TextBoxOUT2, 3, chiuso),
                                          Tuple.Create(f.ButtonOpenCloseOUT1, f.TextBoxOUT1, 2, Risorse.OUT_Aperto)}
                           Using d As New Dialoghi()
                               Ui.Clic(passo.Item1)
                               ' Exactly one confirmation message must appear, and nothing else.
                               Assert.Equal({Risorse.OperazioneEseguita}, d.Testi)
                           End Using
                           Assert.Equal(passo.Item3, b.Registri()(242))
                           Assert.True(Ui.Attendi(Function() passo.Item2.Text = passo.Item4))
                       Next
                       ' A unit that no longer answers: the failure is told, and no done message
                       Banco.Comandi("quit")
                       ' After quit, a one-second pause comes before the click, which must then
                       ' report SendErr alone.
                       Thread.Sleep(1000)
                       Using d As New Dialoghi()
                           Ui.Clic(f.ButtonOpenCloseOUT1)
                           Assert.Equal({Risorse.SendErr}, d.Testi)
                       End Using
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Each Set... opens frmSetContatore on the value shown; the value typed there is what the
    ''' page shows next, through the decimals (267-268) and pulse weights (269-272).
    ''' </summary>
    <Fact>
    Public Sub CountersAndTotalsTakeTheValueTyped()
        Using b As New Banco(True)
            Banco.Comandi("set 267 513", "set 268 3", "set 269 250", "set 270 5", "set 272 2000",
                    "count 1 1", "count 2 2", "count 3 3", "count 4 4", "tot 1 5", "tot 2 6", "tot 3 7", "tot 4 8")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Apri()
                       ' Each trial holds the Set button, the box it changes, and the value typed
                       ' into frmSetContatore.
                       Dim prove = {Tuple.Create(f.ButtonResetCount1, f.TextBoxCount1, 12.5D), Tuple.Create(f.ButtonResetCount2, f.TextBoxCount2, 7.5D),
                                    Tuple.Create(f.ButtonResetCount3, f.TextBoxCount3, 123456D), Tuple.Create(f.ButtonResetCount4, f.TextBoxCount4, 70000D),
                                    Tuple.Create(f.Button16, f.TextBoxTot1, 250D), Tuple.Create(f.Button15, f.TextBoxTot2, 3.5D),
                                    Tuple.Create(f.Button14, f.TextBoxTot3, 65536D), Tuple.Create(f.Button13, f.TextBoxTot4, 2D)}
                       ' Waits for the first poll, in which total 4 reads 16 from the raw 8 set
                       ' above.
                       Assert.True(Ui.Attendi(Function() f.TextBoxTot4.Text = "16"))
                       For Each p In prove
                           Dim prima As String = p.Item2.Text
                           ' NuovoValore answers the dialog the click opens and records the text
                           ' it showed.
                           Using v As New NuovoValore(p.Item3)
                               Ui.Clic(p.Item1)
                               Assert.Equal("Current value: " & prima, v.Attuale)
                           End Using
                           ' The box must then show the typed value as a Double in the current
                           ' culture, for example 12.5 or 65536.
                           Assert.True(Ui.Attendi(Function() p.Item2.Text = CDbl(p.Item3).ToString()), p.Item2.Name & ": " & p.Item2.Text)
                       Next
                       ' A unit that no longer answers the decimals' read: each button tells it and opens no dialog
                       Banco.Comandi("quit")
                       ' No NuovoValore runs here. Each button must show ReadErr alone and leave
                       ' Timer4 running.
                       For Each p In prove
                           Using d As New Dialoghi()
                               Ui.Clic(p.Item1)
                               Assert.Equal({Risorse.ReadErr}, d.Testi)
                           End Using
                           Assert.True(f.Timer4.Enabled)
                       Next
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ''' <summary>Each Apply adds its offset to the one the unit holds (register 237).</summary>
    <Fact>
    Public Sub CalibrationMovesTheShownTemperatureByTheOffset()
        Using b As New Banco(True)
            Banco.Comandi("temp 21")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Apri()
                       Assert.True(Ui.Attendi(Function() f.TextBoxTemp.Text = "21"))
                       ' Starting from 21, +2 gives 23, and then -5 gives 18.
                       For Each passo In {Tuple.Create(2D, "23"), Tuple.Create(-5D, "18")}
                           f.NumericTaratura.Value = passo.Item1
                           Using d As New Dialoghi()
                               Ui.Clic(f.ButtonTaraturaTemp)
                               Assert.Equal({Risorse.OperazioneEseguita}, d.Testi)
                           End Using
                           Assert.True(Ui.Attendi(Function() f.TextBoxTemp.Text = passo.Item2), f.TextBoxTemp.Text)
                       Next
                       ' The offsets add up to 2 - 5 = -3. The register holds -300 as a 16-bit
                       ' two's-complement word, 65536 - 300 = 65236.
                       Assert.Equal(65536 - 300, b.Registri()(237))
                       ' A unit that no longer answers the read of 237: the failure is told, and polling goes on
                       Banco.Comandi("quit")
                       Using d As New Dialoghi()
                           Ui.Clic(f.ButtonTaraturaTemp)
                           Assert.Equal({Risorse.ReadErr}, d.Testi)
                       End Using
                       Assert.True(f.Timer4.Enabled)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' "Set the time of this PC" sets the unit's clock (seconds since 2000 in 173-174, then
    ''' 0xFF10), which the page then shows; the date page's button copies the PC time into its
    ''' fields.
    ''' </summary>
    <Fact>
    Public Sub PcTimeGoesToTheUnitClockAndToTheDatePage()
        Using b As New Banco(True)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Apri()
                       ' The simulator's clock starts at zero seconds, which the page shows as
                       ' 1/1/2000.
                       Assert.True(Ui.Attendi(Function() f.txtDataTest.Text = "1/1/2000"))
                       Ui.Clic(f.btnSetPcTime)
                       Dim r As Dictionary(Of Integer, Integer) = b.Registri()
                       ' Registers 175 and 176 hold the seconds since 2000, high word first.
                       Dim unita As DateTime = New DateTime(2000, 1, 1).AddSeconds(r(175) * 65536L + r(176))
                       ' Allows from one second before to three seconds after the click, to cover
                       ' the time the exchange takes.
                       Assert.InRange((Now - unita).TotalSeconds, -1, 3)
                       Assert.True(Ui.Attendi(Function() f.txtDataTest.Text = Now.Day & "/" & Now.Month & "/" & Now.Year))
                       Dim tabs() As TabPage = CType(Ui.Campo(f, "tabs"), TabPage())
                       ' The date page is found as the entry of tabs that holds
                       ' ButtonAggiornaDataOra, so no page number is fixed in the test.
                       Ui.Imposta(f, "stato", Array.FindIndex(tabs, Function(p) p.Contains(f.ButtonAggiornaDataOra)))
                       Ui.Chiama(f, "nuovaTab")
                       Application.DoEvents()
                       Ui.Clic(f.ButtonAggiornaDataOra)
                       ' The year field counts years after 2000.
                       Dim campi As New DateTime(2000 + CInt(f.NumUpDownYear.Value), CInt(f.NumUpDownMonth.Value), CInt(f.NumUpDownDay.Value),
                                                 CInt(f.NumUpDownHour.Value), CInt(f.NumUpDownMinute.Value), CInt(f.NumUpDownSecond.Value))
                       ' The fields hold whole seconds, so they trail the clock by 0 to 2 seconds.
                       Assert.InRange((Now - campi).TotalSeconds, 0, 2)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ' ---- helpers ----

    ''' <summary>
    ''' From the start: Next, the automatic search, the unit's port (other units may answer on
    ''' other ports of a shared machine), Gates, Test the unit.
    ''' </summary>
    Private Shared Function Apri() As Procedura_guidata
        Dim f As Procedura_guidata = Ui.Wizard()
        Ui.Clic(f.btnAvanti)
        ' The automatic search must report the unit with TrovatoZ and show no other message.
        Using d As New Dialoghi()
            Ui.Clic(f.btnRicercaAut)
            Assert.Equal({Risorse.TrovatoZ}, d.Testi)
        End Using
        f.cmbModbusCom.SelectedItem = Banco.Porta
        Ui.Clic(f.ButtonCancelli)
        Ui.Clic(f.btnTestCfg)
        Assert.Equal(8, Ui.Pagina(f))
        Return f
    End Function

    ''' <summary>Types a value into frmSetContatore and confirms it; Attuale keeps the value it showed.</summary>
    Private Class NuovoValore
        Implements IDisposable

        Public Attuale As String
        Private ReadOnly valore As Decimal
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread through the message loop, so it keeps
        ''' firing while a modal dialog runs its own loop.
        ''' </summary>
        Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}

        Public Sub New(ByVal v As Decimal)
            valore = v
            timer.Start()
        End Sub

        Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
            ' ToList takes a snapshot, since clicking OK can close the form and change OpenForms
            ' during the loop.
            For Each f As frmSetContatore In Application.OpenForms.OfType(Of frmSetContatore).ToList()
                ' A form whose DialogResult is already set has been answered, so it is not filled
                ' in a second time.
                If f.Visible AndAlso f.DialogResult = DialogResult.None Then
                    Attuale = f.lblAttuale.Text
                    f.numNewVal.Value = valore
                    f.btnOK.PerformClick()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Once the timer is disposed it stops ticking, so later dialogs are left alone.
            timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' The lamps' images are the same blank placeholder: while in place, this resource manager
    ''' hands out led_acceso and led_spento tagged with their names, and the rest as before.
    ''' </summary>
    Private Class Lampade
        Inherits Resources.ResourceManager

        ''' <summary>
        ''' The generated Resources module keeps its manager in the private shared field
        ''' resourceMan; swapping that field redirects lookups made through it.
        ''' </summary>
        Private Shared ReadOnly campo As FieldInfo = GetType(Risorse).GetField("resourceMan", BindingFlags.Static Or BindingFlags.NonPublic)
        Private ReadOnly vero As Resources.ResourceManager

        Private Sub New(ByVal r As Resources.ResourceManager)
            vero = r
        End Sub

        ''' <summary>
        ''' Returns the manager that was in place, so Togli can restore it.
        ''' </summary>
        Public Shared Function Metti() As Resources.ResourceManager
            Dim r As Resources.ResourceManager = Risorse.ResourceManager
            campo.SetValue(Nothing, New Lampade(r))
            Return r
        End Function

        Public Shared Sub Togli(ByVal r As Resources.ResourceManager)
            campo.SetValue(Nothing, r)
        End Sub

        Public Overrides Function GetObject(ByVal name As String, ByVal culture As CultureInfo) As Object
            ' Returns a new 1×1 bitmap on each call, with Tag set to the resource name, which the
            ' tests read back from each PictureBox.
            If name = "led_acceso" OrElse name = "led_spento" Then Return New Bitmap(1, 1) With {.Tag = name}
            Return vero.GetObject(name, culture)
        End Function

        ''' <summary>
        ''' Strings pass through unchanged, so captions and messages compared with Risorse still
        ''' match.
        ''' </summary>
        Public Overrides Function GetString(ByVal name As String, ByVal culture As CultureInfo) As String
            Return vero.GetString(name, culture)
        End Function
    End Class

End Class
