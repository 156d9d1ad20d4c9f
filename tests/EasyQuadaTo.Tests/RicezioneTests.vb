Imports EasyQuadaTo

''' <summary>Reading the configuration from the unit (receiveModbus) against the simulator.</summary>
Public Class RicezioneTests

    ''' <summary>
    ''' A configuration with a value on every control that sendModbus reads, as name and value
    ''' pairs in the order they are set (the operator before the credit fields, the weighting
    ''' before its decimals and weights). Variant 1 takes the other branches: data SIM, free call
    ''' off, other timer types and increment periods.
    ''' </summary>
    Private Shared Function Configurazione(ByVal variante As Integer) As List(Of Object())
        Dim c As New List(Of Object())
        ' Each value below depends on v, so the two variants set each enable flag, type and period
        ' to a different choice.
        Dim v As Integer = variante
        Dim i As Integer
        ' Collects name and value pairs in call order, and both the writing and the checking loops
        ' follow that order.
        Dim add = Sub(nome As String, valore As Object) c.Add(New Object() {nome, valore})
        add("ComboBoxOperatore", 1 + v)
        add("TextBoxNUMIN1", "+3934000000" & v)
        add("TextBoxNUMOUT1", "+3935000000" & v)
        For i = 2 To 5
            ' Exactly one extra incoming number is disabled and left empty: slot 3 when v is 0,
            ' slot 4 when v is 1.
            add("ComboBoxAbilitaNUMIN" & i, If(i = 3 + v, 0, 1))
            add("TextBoxNUMIN" & i, If(i = 3 + v, "", "+4134000000" & i))
            ' The disabled outgoing slot runs the other way, 4 - v, so the two variants never
            ' disable the same pair of slots.
            add("ComboBoxAbilitaNUMOUT" & i, If(i = 4 - v, 0, 1))
            add("TextBoxNUMOUT" & i, If(i = 4 - v, "", "+4435000000" & i))
        Next
        add("TextBoxNRCredito", "+4321")
        add("TextBoxNRCentroServizi", "+393200000000")
        add("TextBoxSMSCreditText", "saldo " & v)
        add("TextBoxPinCode", "1234")
        ' These arrays are indexed by i - 1 for inputs 1 to 4, so each input gets its own
        ' decimals, weight, threshold, count and total.
        Dim decimali() As Integer = {1, 2, 0, 3}
        Dim pesi() As Decimal = {2.5D, 0.25D, 1D, 1.125D}
        Dim soglie() As Decimal = {50D, 1.5D, 70000D, 9D}
        Dim contatori() As Decimal = {12.5D, 3.75D, 70000D, 1.5D}
        Dim totali() As Decimal = {100000.5D, 7D, 123456D, 2.25D}
        For i = 1 To 4
            ' Input 3 has weighting off, and every other input has it on.
            add("comboPesatura" & i, If(i = 3, 0, 1))
            add("numUpDownDecimal" & i, decimali(i - 1))
            add("NumericUpDownPesoImpulsoCount" & i, pesi(i - 1))
            add("NumericUpDownSoglia" & i, soglie(i - 1))
            add("NumericUpDownAlarmvalueCount" & i, contatori(i - 1))
            add("NumericUpDownAlarmValueTot" & i, totali(i - 1))
            add("NumericUpDownDelayIN" & i, 5 * i)
            ' In VB, \ binds before Mod, so this is ((i + v) \ 2) Mod 2, giving 0, 1, 1, 0 for
            ' inputs 1 to 4 when v is 0, and 1, 1, 0, 0 when v is 1.
            add("ComboBoxAlarmIN" & i & "Type", (i + v) \ 2 Mod 2)
            add("ComboBoxAbilitaIncrementoIN" & i, If(i = 2 + v, 0, 1))
            ' When v is 0, the periods for inputs 1 to 4 are 1, 2, 0, 1, so every period index up
            ' to 2 is used.
            add("ComboBoxTempoIncrementoIN" & i, (i + v) Mod 3)
            add("TextBoxAlarmIncr" & i, "Incremento " & i)
        Next
        ' The alarms: enable, SMS and action with different bit patterns, command and texts.
        Dim allarmi() As String = {"IN1", "IN2", "IN3", "IN4", "TempMIN", "TempMAX", "Vrete", "Count1", "Count2", "Count3", "Count4", "Tot1", "Tot2", "Tot3", "Tot4"}
        Dim sms() As String = {"InviaSMSIN1", "InviaSMSIN2", "InviaSMSIN3", "InviaSMSIN4", "InviaSMSTmin", "InviaSMSTmax", "InviaSMSVrete", "SMSCount1", "SMSCount2", "SMSCount3", "SMSCount4", "InviaSMSTOT1", "InviaSMSTOT2", "InviaSMSTOT3", "InviaSMSTOT4"}
        Dim azioni() As String = {"EseguiAzioneIN1", "EseguiAzioneIN2", "EseguiAzioneIN3", "EseguiAzioneIN4", "AzioneTmin", "AzioneTmax", "EsegueAzioneVRete", "AzioneCount1", "AzioneCount2", "AzioneCount3", "AzioneCount4", "EseguiAzioneTOT1", "EseguiAzioneTOT2", "EseguiAzioneTOT3", "EseguiAzioneTOT4"}
        Dim comandi() As String = {"IN1", "IN2", "IN3", "IN4", "Tmin", "Tmax", "Blackout", "Count1", "Count2", "Count3", "Count4", "Tot1", "Tot2", "Tot3", "Tot4"}
        Dim testi() As String = {"TextIN1", "TextIN2", "TextIN3", "TextIN4", "TextTmin", "TextTmax", "VreteText", "TextCount1", "TextCount2", "TextCount3", "TextCount4", "TextTot1", "TextTot2", "TextTot3", "TextTot4"}
        For i = 0 To 14
            add("ComboBoxAlarmEnable" & allarmi(i), (i + v) Mod 3 \ 2 Xor 1)
            add("CheckBox" & sms(i), (i + v) Mod 2 = 0)
            add("CheckBox" & azioni(i), (i + v) Mod 3 = 0)
            ' Mod 56 keeps each command index below 56. For example, i = 8 with v = 0 gives 59 Mod
            ' 56 = 3.
            add("ComboBoxComando" & comandi(i), (i * 7 + 3 + v) Mod 56)
            add("TextBoxAlarm" & testi(i), "Allarme " & allarmi(i) & " " & v)
        Next
        For i = 0 To 15
            ' This uses a different step from the alarm commands. When v is 0, i = 15 gives 76 Mod
            ' 56 = 20.
            add("ComboBoxFast" & i, (i * 5 + 1 + v) Mod 56)
        Next
        add("NumericUpDownAlarmValueTempMin", -5.5D)
        add("NumericUpDownAlarmValueTempMax", 42.3D)
        add("NumericUpDownTempHyst", 1.5D)
        add("NumericUpDownDelayVreteAlarm", 99)
        add("numUpDownTemporizzazioneOut1", 30)
        add("numUpDownTemporizzazioneOut2", 45)
        ' Variant 1 turns the free call off, and its command combo is set only when the free call
        ' is enabled.
        add("ComboBoxComandoCostoZeroEnable", 1 - v)
        If v = 0 Then add("ComboBoxComandoCostoZero", 7)
        add("NumericUpDownDurataSquillo", 20)
        add("ComboBoxOutType1", 1 - v)
        add("ComboBoxOutType2", v)
        ' Only the acknowledgement combos for the SIM type chosen here are set and compared, voice
        ' ones when v is 0 and data ones when v is 1.
        add("ComboBoxTipoSIM", 1 - v)
        If v = 0 Then
            add("comboBoxRingAckVoce", 2)
            add("ComboBoxSmsAckVoce", 1)
        Else
            add("ComboBoxRingAckDati", 1)
            add("ComboBoxSmsAckDati", 0)
        End If
        add("ComboBoxPin", 1 - v)
        add("ComboBoxRedirezioneSMS", v)
        add("ComboBoxCreditMode", 1 - v)
        add("comboAbilRubrica", 1 - v)
        ' The timers: every type, one disabled, each with its own days.
        Dim giorni() As String = {"Lun", "Mar", "Mer", "Gio", "Ven", "Sab", "Dom"}
        For i = 1 To 4
            ' The timer type is (i + v) Mod 3. That gives 1, 2, 0, 1 when v is 0 and 2, 0, 1, 2
            ' when v is 1, so each variant uses all three types.
            Dim tipo As Integer = (i + v) Mod 3
            ' Timer 3 is disabled when v is 0, and timer 2 when v is 1.
            add("ComboBoxAbilitaTimer" & i, If(i = 3 - v, 0, 1))
            add("ComboBoxTipoTimer" & i, tipo)
            add("ComboBoxComandoTimer" & i, 10 + i + v)
            ' Only the fields of the chosen type are written, because those are the only ones this
            ' configuration lists for checking.
            If tipo = 0 Then add("NumericUpDownTimerMinuti" & i, 1000 * i + v)
            If tipo = 1 Then
                add("NumericUpDownOreTimerSettimanale" & i, 6 + i)
                add("NumericUpDownMinutiTimerSettimanale" & i, 10 * i + v)
            End If
            If tipo = 2 Then
                ' In variant 1, timer 4 is of type 2 and takes day 31, the largest day this
                ' configuration sets.
                add("NumericUpDownGiornoTimerMensile" & i, If(i = 4, 31, 2 + i))
                add("NumericUpDownOreTimerMensile" & i, 19 + i)
                add("NumericUpDownMinutiTimerMensile" & i, 50 + i + v)
            End If
            For g As Integer = 0 To 6
                ' Days are checked where (g + i + v) Mod 3 is not 0, so each timer gets a
                ' different set of days.
                add("CheckBox" & giorni(g) & "Timer" & i, (g + i + v) Mod 3 <> 0)
            Next
        Next
        Dim etichette() As String = {"Open", "Close", "Enable", "Disable", "IN1", "IN2", "IN3", "IN4", "Count1", "Count2", "Count3", "Count4", "Tot1", "Tot2", "Tot3", "Tot4", "OUT1", "OUT2", "Vrete", "Soglia"}
        For i = 0 To etichette.Length - 1
            add("TextBoxLabel" & etichette(i), "Et " & etichette(i) & v)
        Next
        ' The clock fields also depend on v, so reading back a stale value shows up in variant 1.
        add("NumUpDownYear", 24 + v)
        add("NumUpDownMonth", 2)
        add("NumUpDownDay", 29 - v)
        add("NumUpDownHour", 13)
        add("NumUpDownMinute", 45)
        add("NumUpDownSecond", 56)
        Return c
    End Function

    Private Shared Function Controllo(ByVal f As Procedura_guidata, ByVal nome As String) As Control
        ' This reads a property, not a field, so the names here carry no leading underscore,
        ' unlike the names passed to Ui.Campo.
        Return CType(f.GetType().GetProperty(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f), Control)
    End Function

    ''' <summary>
    ''' The value is assigned late-bound, so an Integer or Decimal from the configuration is
    ''' converted to the control's type. Any control that is not a combo, check box or numeric box
    ''' is cast as TextBox.
    ''' </summary>
    Private Shared Sub Scrivi(ByVal f As Procedura_guidata, ByVal nome As String, ByVal valore As Object)
        Dim c As Control = Controllo(f, nome)
        If TypeOf c Is ComboBox Then
            CType(c, ComboBox).SelectedIndex = valore
        ElseIf TypeOf c Is CheckBox Then
            CType(c, CheckBox).Checked = valore
        ElseIf TypeOf c Is NumericUpDown Then
            CType(c, NumericUpDown).Value = valore
        Else
            CType(c, TextBox).Text = valore
        End If
    End Sub

    ''' <summary>
    ''' Returns a boxed Integer, Boolean, Decimal or String, and InviaELeggi converts the sent value
    ''' to that type before comparing.
    ''' </summary>
    Private Shared Function Leggi(ByVal f As Procedura_guidata, ByVal nome As String) As Object
        Dim c As Control = Controllo(f, nome)
        If TypeOf c Is ComboBox Then Return CType(c, ComboBox).SelectedIndex
        If TypeOf c Is CheckBox Then Return CType(c, CheckBox).Checked
        If TypeOf c Is NumericUpDown Then Return CType(c, NumericUpDown).Value
        Return CType(c, TextBox).Text
    End Function

    ''' <summary>A wizard on page 6 whose port combo holds the simulator's port.</summary>
    Private Shared Function Wizard() As Procedura_guidata
        Dim f As Procedura_guidata = Ui.Wizard()
        ' The simulator's port is the combo's only item, so index 0 selects it.
        f.cmbModbusCom.Items.Add(Banco.Porta)
        f.cmbModbusCom.SelectedIndex = 0
        ' The private page state is set before nuovaTab is called, so that call shows page 6.
        Ui.Imposta(f, "stato", 6)
        Ui.Chiama(f, "nuovaTab")
        Return f
    End Function

    ''' <summary>A wizard that read the unit through page 6's "read from the unit", with no error.</summary>
    Private Shared Function Letto() As Procedura_guidata
        Dim f As Procedura_guidata = Wizard()
        Using d As New Dialoghi()
            Ui.Clic(f.btnLoadStrum)
            ' Reading without any dialog counts as a read with no error.
            Assert.Empty(d.Testi)
        End Using
        ' A successful read leaves the wizard on page 7.
        Assert.Equal(7, Ui.Pagina(f))
        Return f
    End Function

    ''' <summary>
    ''' Sends the configuration from one wizard, reads it into a second one through page 6's
    ''' "read from the unit" and compares every control.
    ''' </summary>
    Private Shared Sub InviaELeggi(ByVal variante As Integer)
        Dim conf As List(Of Object()) = Configurazione(variante)
        Ui.Run(Sub()
                   Dim f1 As Procedura_guidata = Wizard()
                   For Each p As Object() In conf
                       ' Values are written in list order, because a control's bounds can depend
                       ' on one set earlier.
                       Scrivi(f1, p(0), p(1))
                   Next
                   ' Sending must report success before anything is read back.
                   Assert.True(f1.sendModbus(f1.pBar1, False))
                   ' Reading into a new wizard proves that the values come from the unit and not
                   ' from controls already filled in.
                   f1.Dispose()
                   Dim f2 As Procedura_guidata = Letto()
                   For Each p As Object() In conf
                       ' Converting the sent value to the read value's type makes, for example, a
                       ' sent Integer 30 equal a read 30D.
                       Assert.True(Object.Equals(Convert.ChangeType(p(1), Leggi(f2, p(0)).GetType()), Leggi(f2, p(0))),
                                   String.Format("{0}: sent {1}, read {2}", p(0), p(1), Leggi(f2, p(0))))
                   Next
                   f2.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfigurationSentIsReadBackIntoEveryPage()
        Using b As New Banco(True)
            ' A fresh unit holds its factory configuration, inside the bounds of every control
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Letto()
                       ' Before anything is sent, the ring duration reads 11, the unit's factory
                       ' value.
                       Assert.Equal(11D, f.NumericUpDownDurataSquillo.Value)
                       f.Dispose()
                   End Sub)
            ' The round trip runs on the same simulator, after the factory read.
            InviaELeggi(0)
        End Using
    End Sub

    <Fact>
    Public Sub ReadBackTakesTheOtherBranches()
        Using b As New Banco(True)
            InviaELeggi(1)
        End Using
    End Sub

    <Fact>
    Public Sub ReadWithTheSimulatorStoppedReportsReadErrAndGoesBackToPageOne()
        ' Here the simulator is started stopped, so the read has nothing to answer it.
        Using b As New Banco(False)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Wizard()
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnLoadStrum)
                           ' Exactly one dialog is expected, and it must be the read error.
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.ReadErr}, d.Testi)
                       End Using
                       ' After the failed read, the wizard is back on page 1 with a not-connected
                       ' status and a hidden progress bar.
                       Assert.Equal(1, Ui.Pagina(f))
                       Assert.Equal(Global.EasyQuadaTo.My.Resources.StNonConnesso, f.txtStato.Text)
                       Assert.False(f.pBar2.Visible)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

End Class
