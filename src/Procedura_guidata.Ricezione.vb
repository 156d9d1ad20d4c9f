Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the configuration from the unit into the pages; the inverse of sendModbus. Every
    ''' block is read at the address and with the count that sendModbus writes it. The first failed
    ''' read or exception is reported through rcvModbusError and gives False; controls set before it
    ''' keep what was read. The cleared counters (115 to 122) and the command words to 259 are no
    ''' configuration and are not read.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            ' The port is opened as sendModbus opens it.
            If mCom.Serial_isOpen = True Then
                mCom.Serial_Close()
            End If
            mCom.Serial_Open(CStr(cmbModbusCom.SelectedItem),
                    38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim r() As Integer = Nothing
            Dim i, g As Integer

            ' The operator comes first, because its handler overwrites the credit fields read
            ' below.
            If Not leggiRegistri(266, 1, r) Then Return False
            ComboBoxOperatore.SelectedIndex = r(0)

            ' The phone numbers take 9 registers each, inputs from 2 and outputs from 47. A
            ' disabled number is sent empty, so numbers 2 to 5 get their enable combo back from
            ' that; it is set first because its handler clears or fills the text.
            Dim numeri() As TextBox = {TextBoxNUMIN1, TextBoxNUMIN2, TextBoxNUMIN3, TextBoxNUMIN4, TextBoxNUMIN5,
                                       TextBoxNUMOUT1, TextBoxNUMOUT2, TextBoxNUMOUT3, TextBoxNUMOUT4, TextBoxNUMOUT5}
            Dim abilitaNumeri() As ComboBox = {Nothing, ComboBoxAbilitaNUMIN2, ComboBoxAbilitaNUMIN3, ComboBoxAbilitaNUMIN4, ComboBoxAbilitaNUMIN5,
                                               Nothing, ComboBoxAbilitaNUMOUT2, ComboBoxAbilitaNUMOUT3, ComboBoxAbilitaNUMOUT4, ComboBoxAbilitaNUMOUT5}
            For i = 0 To 9
                If Not leggiRegistri(2 + i * 9, 9, r) Then Return False
                Dim numero As String = ConvertiRegistriInStringa(9, r)
                If abilitaNumeri(i) IsNot Nothing Then abilitaNumeri(i).SelectedIndex = If(numero = "", 0, 1)
                numeri(i).Text = numero
            Next
            pBar2.Value = 8

            If Not leggiRegistri(92, 5, r) Then Return False
            TextBoxNRCredito.Text = ConvertiRegistriInStringa(5, r)
            If Not leggiRegistri(97, 9, r) Then Return False
            TextBoxNRCentroServizi.Text = ConvertiRegistriInStringa(9, r)
            If Not leggiRegistri(106, 9, r) Then Return False
            TextBoxSMSCreditText.Text = ConvertiRegistriInStringa(9, r)

            ' The pulse weights hold the decimal counts that scale the thresholds below.
            If Not leggiRegistri(267, 6, r) Then Return False
            read_pesi_impulsi(r)
            pBar2.Value = 15

            ' Counter thresholds at 131 to 137 and total thresholds at 139 to 145, high word
            ' first, scaled by the channel's decimal count.
            Dim decimali() As NumericUpDown = {numUpDownDecimal1, numUpDownDecimal2, numUpDownDecimal3, numUpDownDecimal4}
            Dim soglie() As NumericUpDown = {NumericUpDownAlarmvalueCount1, NumericUpDownAlarmvalueCount2, NumericUpDownAlarmvalueCount3, NumericUpDownAlarmvalueCount4,
                                             NumericUpDownAlarmValueTot1, NumericUpDownAlarmValueTot2, NumericUpDownAlarmValueTot3, NumericUpDownAlarmValueTot4}
            For i = 0 To 7
                If Not leggiRegistri(131 + i * 2, 2, r) Then Return False
                soglie(i).Value = getUnsignedLong(r, 0) / 10 ^ decimali(i Mod 4).Value
            Next

            ' Temperatures and hysteresis are in hundredths, the temperatures signed.
            If Not leggiRegistri(147, 2, r) Then Return False
            NumericUpDownAlarmValueTempMin.Value = getint(r(0)) / 100
            NumericUpDownAlarmValueTempMax.Value = getint(r(1)) / 100

            ' The enable mask: bits 0 to 3 IN1 to IN4, 4 and 5 minimum and maximum temperature,
            ' 6 Vrete, 7 to 10 Count1 to Count4, 11 to 14 Tot1 to Tot4. Registers 163 (SMS) and
            ' 164 (action) below use the same bits.
            If Not leggiRegistri(149, 2, r) Then Return False
            Dim abilitaAllarmi() As ComboBox = {ComboBoxAlarmEnableIN1, ComboBoxAlarmEnableIN2, ComboBoxAlarmEnableIN3, ComboBoxAlarmEnableIN4,
                                                ComboBoxAlarmEnableTempMIN, ComboBoxAlarmEnableTempMAX, ComboBoxAlarmEnableVrete,
                                                ComboBoxAlarmEnableCount1, ComboBoxAlarmEnableCount2, ComboBoxAlarmEnableCount3, ComboBoxAlarmEnableCount4,
                                                ComboBoxAlarmEnableTot1, ComboBoxAlarmEnableTot2, ComboBoxAlarmEnableTot3, ComboBoxAlarmEnableTot4}
            For i = 0 To 14
                abilitaAllarmi(i).SelectedIndex = (r(0) >> i) And 1
            Next

            ' The output timings come before the commands, whose handlers copy them.
            If Not leggiRegistri(152, 2, r) Then Return False
            numUpDownTemporizzazioneOut1.Value = r(0)
            numUpDownTemporizzazioneOut2.Value = r(1)

            ' Zero means the free call command is off; otherwise it is the command's id.
            If Not leggiRegistri(151, 1, r) Then Return False
            If r(0) = 0 Then
                ComboBoxComandoCostoZeroEnable.SelectedIndex = 0
            Else
                ComboBoxComandoCostoZeroEnable.SelectedIndex = 1
                ComboBoxComandoCostoZero.SelectedIndex = decode_comandi(r(0))
            End If

            If Not leggiRegistri(154, 1, r) Then Return False
            NumericUpDownTempHyst.Value = r(0) / 100
            If Not leggiRegistri(155, 1, r) Then Return False
            NumericUpDownDurataSquillo.Value = r(0)
            pBar2.Value = 20

            ' Register 156: input types in bits 0 to 3, output types in bits 4 and 5.
            If Not leggiRegistri(156, 1, r) Then Return False
            ComboBoxAlarmIN1Type.SelectedIndex = r(0) And 1
            ComboBoxAlarmIN2Type.SelectedIndex = (r(0) >> 1) And 1
            ComboBoxAlarmIN3Type.SelectedIndex = (r(0) >> 2) And 1
            ComboBoxAlarmIN4Type.SelectedIndex = (r(0) >> 3) And 1
            ComboBoxOutType1.SelectedIndex = (r(0) >> 4) And 1
            ComboBoxOutType2.SelectedIndex = (r(0) >> 5) And 1

            ' Register 157: bit 0 is the SIM type. A voice SIM has ring acknowledgement in bits 4
            ' and 8 and SMS acknowledgement in bits 5 and 9: both bits give index 1, the lower
            ' alone index 2. A data SIM has them in bits 4 and 5. Bit 1 is PIN, 2 SMS
            ' redirection, 3 credit mode, 6 phone book.
            If Not leggiRegistri(157, 1, r) Then Return False
            ComboBoxTipoSIM.SelectedIndex = r(0) And 1
            If ComboBoxTipoSIM.SelectedIndex = 1 Then
                comboBoxRingAckVoce.SelectedIndex = If((r(0) And 16) = 0, 0, If((r(0) And 256) = 0, 2, 1))
                ComboBoxSmsAckVoce.SelectedIndex = If((r(0) And 32) = 0, 0, If((r(0) And 512) = 0, 2, 1))
            Else
                ComboBoxRingAckDati.SelectedIndex = (r(0) >> 4) And 1
                ComboBoxSmsAckDati.SelectedIndex = (r(0) >> 5) And 1
            End If
            ComboBoxPin.SelectedIndex = (r(0) >> 1) And 1
            ComboBoxRedirezioneSMS.SelectedIndex = (r(0) >> 2) And 1
            ComboBoxCreditMode.SelectedIndex = (r(0) >> 3) And 1
            comboAbilRubrica.SelectedIndex = (r(0) >> 6) And 1

            If Not leggiRegistri(163, 1, r) Then Return False
            Dim sms() As CheckBox = {CheckBoxInviaSMSIN1, CheckBoxInviaSMSIN2, CheckBoxInviaSMSIN3, CheckBoxInviaSMSIN4,
                                     CheckBoxInviaSMSTmin, CheckBoxInviaSMSTmax, CheckBoxInviaSMSVrete,
                                     CheckBoxSMSCount1, CheckBoxSMSCount2, CheckBoxSMSCount3, CheckBoxSMSCount4,
                                     CheckBoxInviaSMSTOT1, CheckBoxInviaSMSTOT2, CheckBoxInviaSMSTOT3, CheckBoxInviaSMSTOT4}
            For i = 0 To 14
                sms(i).Checked = ((r(0) >> i) And 1) = 1
            Next
            If Not leggiRegistri(164, 1, r) Then Return False
            Dim azioni() As CheckBox = {CheckBoxEseguiAzioneIN1, CheckBoxEseguiAzioneIN2, CheckBoxEseguiAzioneIN3, CheckBoxEseguiAzioneIN4,
                                        CheckBoxAzioneTmin, CheckBoxAzioneTmax, CheckBoxEsegueAzioneVRete,
                                        CheckBoxAzioneCount1, CheckBoxAzioneCount2, CheckBoxAzioneCount3, CheckBoxAzioneCount4,
                                        CheckBoxEseguiAzioneTOT1, CheckBoxEseguiAzioneTOT2, CheckBoxEseguiAzioneTOT3, CheckBoxEseguiAzioneTOT4}
            For i = 0 To 14
                azioni(i).Checked = ((r(0) >> i) And 1) = 1
            Next
            pBar2.Value = 30

            ' Timer types: register 226 marks type 0 (plain minutes) and 225 type 2 (monthly) in
            ' bits 4 to 7; the others are weekly. Bits 0 to 3 of 225 are the inputs whose
            ' TempoIncremento index is 2.
            Dim tipiTimer() As ComboBox = {ComboBoxTipoTimer1, ComboBoxTipoTimer2, ComboBoxTipoTimer3, ComboBoxTipoTimer4}
            If Not leggiRegistri(225, 1, r) Then Return False
            Dim mensili As Integer = r(0)
            If Not leggiRegistri(226, 1, r) Then Return False
            For i = 0 To 3
                If ((r(0) >> (4 + i)) And 1) = 1 Then
                    tipiTimer(i).SelectedIndex = 0
                ElseIf ((mensili >> (4 + i)) And 1) = 1 Then
                    tipiTimer(i).SelectedIndex = 2
                Else
                    tipiTimer(i).SelectedIndex = 1
                End If
            Next

            ' Timers 1 and 2 sit in the high and low byte of 165, timers 3 and 4 in those of
            ' 166; the lower bit of each pair marks an enabled timer.
            If Not leggiRegistri(165, 2, r) Then Return False
            ComboBoxAbilitaTimer1.SelectedIndex = (r(0) >> 8) And 1
            ComboBoxAbilitaTimer2.SelectedIndex = r(0) And 1
            ComboBoxAbilitaTimer3.SelectedIndex = (r(1) >> 8) And 1
            ComboBoxAbilitaTimer4.SelectedIndex = r(1) And 1

            ' The timers' times in minutes, split by type: minutes as they are, hours and minutes
            ' of the week, or day, hours and minutes of the month.
            If Not leggiRegistri(213, 4, r) Then Return False
            Dim minuti() As NumericUpDown = {NumericUpDownTimerMinuti1, NumericUpDownTimerMinuti2, NumericUpDownTimerMinuti3, NumericUpDownTimerMinuti4}
            Dim oreSett() As NumericUpDown = {NumericUpDownOreTimerSettimanale1, NumericUpDownOreTimerSettimanale2, NumericUpDownOreTimerSettimanale3, NumericUpDownOreTimerSettimanale4}
            Dim minutiSett() As NumericUpDown = {NumericUpDownMinutiTimerSettimanale1, NumericUpDownMinutiTimerSettimanale2, NumericUpDownMinutiTimerSettimanale3, NumericUpDownMinutiTimerSettimanale4}
            Dim giorniMese() As NumericUpDown = {NumericUpDownGiornoTimerMensile1, NumericUpDownGiornoTimerMensile2, NumericUpDownGiornoTimerMensile3, NumericUpDownGiornoTimerMensile4}
            Dim oreMese() As NumericUpDown = {NumericUpDownOreTimerMensile1, NumericUpDownOreTimerMensile2, NumericUpDownOreTimerMensile3, NumericUpDownOreTimerMensile4}
            Dim minutiMese() As NumericUpDown = {NumericUpDownMinutiTimerMensile1, NumericUpDownMinutiTimerMensile2, NumericUpDownMinutiTimerMensile3, NumericUpDownMinutiTimerMensile4}
            For i = 0 To 3
                If tipiTimer(i).SelectedIndex = 0 Then
                    minuti(i).Value = CalcolaMinuti(r(i))
                ElseIf tipiTimer(i).SelectedIndex = 1 Then
                    oreSett(i).Value = CalcolaOre(r(i))
                    minutiSett(i).Value = r(i) Mod 60
                Else
                    giorniMese(i).Value = CalcolaGiorno(r(i)) + 1
                    oreMese(i).Value = CalcolaOre(r(i) Mod 1440)
                    minutiMese(i).Value = r(i) Mod 60
                End If
            Next

            ' Register 217 marks the inputs whose TempoIncremento index is 0. Registers 218 to 224
            ' are Monday to Sunday: bits 4 to 7 are timers 1 to 4 on that day, bits 0 to 3 the
            ' inputs whose index is 1 (set on every day).
            If Not leggiRegistri(217, 1, r) Then Return False
            Dim incremento0 As Integer = r(0)
            If Not leggiRegistri(218, 7, r) Then Return False
            Dim giorni(,) As CheckBox = {
                {CheckBoxLunTimer1, CheckBoxMarTimer1, CheckBoxMerTimer1, CheckBoxGioTimer1, CheckBoxVenTimer1, CheckBoxSabTimer1, CheckBoxDomTimer1},
                {CheckBoxLunTimer2, CheckBoxMarTimer2, CheckBoxMerTimer2, CheckBoxGioTimer2, CheckBoxVenTimer2, CheckBoxSabTimer2, CheckBoxDomTimer2},
                {CheckBoxLunTimer3, CheckBoxMarTimer3, CheckBoxMerTimer3, CheckBoxGioTimer3, CheckBoxVenTimer3, CheckBoxSabTimer3, CheckBoxDomTimer3},
                {CheckBoxLunTimer4, CheckBoxMarTimer4, CheckBoxMerTimer4, CheckBoxGioTimer4, CheckBoxVenTimer4, CheckBoxSabTimer4, CheckBoxDomTimer4}}
            Dim tempoIncremento() As ComboBox = {ComboBoxTempoIncrementoIN1, ComboBoxTempoIncrementoIN2, ComboBoxTempoIncrementoIN3, ComboBoxTempoIncrementoIN4}
            For i = 0 To 3
                For g = 0 To 6
                    giorni(i, g).Checked = ((r(g) >> (4 + i)) And 1) = 1
                Next
                If ((incremento0 >> i) And 1) = 1 Then
                    tempoIncremento(i).SelectedIndex = 0
                ElseIf ((r(0) >> i) And 1) = 1 Then
                    tempoIncremento(i).SelectedIndex = 1
                ElseIf ((mensili >> i) And 1) = 1 Then
                    tempoIncremento(i).SelectedIndex = 2
                End If
            Next

            ' The alarm commands at 193 to 207 and the timer commands at 209 to 212, as ids.
            If Not leggiRegistri(193, 15, r) Then Return False
            Dim comandi() As ComboBox = {ComboBoxComandoIN1, ComboBoxComandoIN2, ComboBoxComandoIN3, ComboBoxComandoIN4,
                                         ComboBoxComandoBlackout, ComboBoxComandoTmin, ComboBoxComandoTmax,
                                         ComboBoxComandoCount1, ComboBoxComandoCount2, ComboBoxComandoCount3, ComboBoxComandoCount4,
                                         ComboBoxComandoTot1, ComboBoxComandoTot2, ComboBoxComandoTot3, ComboBoxComandoTot4}
            For i = 0 To 14
                comandi(i).SelectedIndex = decode_comandi(r(i))
            Next
            If Not leggiRegistri(209, 4, r) Then Return False
            ComboBoxComandoTimer1.SelectedIndex = decode_comandi(r(0))
            ComboBoxComandoTimer2.SelectedIndex = decode_comandi(r(1))
            ComboBoxComandoTimer3.SelectedIndex = decode_comandi(r(2))
            ComboBoxComandoTimer4.SelectedIndex = decode_comandi(r(3))

            If Not leggiRegistri(168, 5, r) Then Return False
            TextBoxPinCode.Text = ConvertiRegistriInStringa(5, r)

            If Not leggiRegistri(158, 5, r) Then Return False
            NumericUpDownDelayIN1.Value = r(0)
            NumericUpDownDelayIN2.Value = r(1)
            NumericUpDownDelayIN3.Value = r(2)
            NumericUpDownDelayIN4.Value = r(3)
            NumericUpDownDelayVreteAlarm.Value = r(4)
            pBar2.Value = 35

            If Not leggiRegistri(177, 16, r) Then Return False
            decode_comandiVeloci(r)
            pBar2.Value = 50

            ' The I/O labels take 6 registers each; the inputs, counters and totals lie back to
            ' back from 286.
            Dim etichette() As TextBox = {TextBoxLabelOpen, TextBoxLabelClose, TextBoxLabelEnable, TextBoxLabelDisable, TextBoxLabelOUT1, TextBoxLabelOUT2}
            Dim indirizzi() As Integer = {518, 524, 506, 512, 438, 444}
            For i = 0 To 5
                If Not leggiRegistri(indirizzi(i), 6, r) Then Return False
                etichette(i).Text = ConvertiRegistriInStringa(6, r)
            Next
            etichette = {TextBoxLabelIN1, TextBoxLabelIN2, TextBoxLabelIN3, TextBoxLabelIN4,
                         TextBoxLabelCount1, TextBoxLabelCount2, TextBoxLabelCount3, TextBoxLabelCount4,
                         TextBoxLabelTot1, TextBoxLabelTot2, TextBoxLabelTot3, TextBoxLabelTot4}
            For i = 0 To 11
                If Not leggiRegistri(286 + i * 6, 6, r) Then Return False
                etichette(i).Text = ConvertiRegistriInStringa(6, r)
            Next
            pBar2.Value = 70

            If Not leggiRegistri(530, 8, r) Then Return False
            TextBoxLabelVrete.Text = ConvertiRegistriInStringa(8, r)

            ' The alarm texts take 16 registers each, from 538 to 777.
            Dim testi() As TextBox = {TextBoxAlarmTextIN1, TextBoxAlarmTextIN2, TextBoxAlarmTextIN3, TextBoxAlarmTextIN4,
                                      TextBoxAlarmTextCount1, TextBoxAlarmTextCount2, TextBoxAlarmTextCount3, TextBoxAlarmTextCount4,
                                      TextBoxAlarmTextTot1, TextBoxAlarmTextTot2, TextBoxAlarmTextTot3, TextBoxAlarmTextTot4,
                                      TextBoxAlarmVreteText, TextBoxAlarmTextTmin, TextBoxAlarmTextTmax}
            For i = 0 To 14
                If Not leggiRegistri(538 + i * 16, 16, r) Then Return False
                testi(i).Text = ConvertiRegistriInStringa(16, r)
            Next
            pBar2.Value = 90

            If Not leggiRegistri(470, 8, r) Then Return False
            TextBoxLabelSoglia.Text = ConvertiRegistriInStringa(8, r)

            ' Registers 235 and 236 hold the increment enables of IN1 and IN3 in the high byte and
            ' of IN2 and IN4 in the low byte.
            If Not leggiRegistri(235, 2, r) Then Return False
            ComboBoxAbilitaIncrementoIN1.SelectedIndex = r(0) >> 8
            ComboBoxAbilitaIncrementoIN2.SelectedIndex = r(0) And 255
            ComboBoxAbilitaIncrementoIN3.SelectedIndex = r(1) >> 8
            ComboBoxAbilitaIncrementoIN4.SelectedIndex = r(1) And 255

            ' The increment alarm texts take 10 registers each, from 398.
            testi = {TextBoxAlarmIncr1, TextBoxAlarmIncr2, TextBoxAlarmIncr3, TextBoxAlarmIncr4}
            For i = 0 To 3
                If Not leggiRegistri(398 + i * 10, 10, r) Then Return False
                testi(i).Text = ConvertiRegistriInStringa(10, r)
            Next

            ' The unit keeps the pulses to each increment threshold (227 to 234, high word first);
            ' the threshold is that count times the pulse weight read above.
            If Not leggiRegistri(227, 8, r) Then Return False
            NumericUpDownSoglia1.Value = getUnsignedLong(r, 0) * NumericUpDownPesoImpulsoCount1.Value
            NumericUpDownSoglia2.Value = getUnsignedLong(r, 2) * NumericUpDownPesoImpulsoCount2.Value
            NumericUpDownSoglia3.Value = getUnsignedLong(r, 4) * NumericUpDownPesoImpulsoCount3.Value
            NumericUpDownSoglia4.Value = getUnsignedLong(r, 6) * NumericUpDownPesoImpulsoCount4.Value

            ' The clock, in seconds since the start of the year 2000.
            If Not leggiRegistri(173, 2, r) Then Return False
            Dim orologio As Date = New Date(2000, 1, 1, 0, 0, 0).AddSeconds(getUnsignedLong(r, 0))
            NumUpDownYear.Value = orologio.Year - 2000
            NumUpDownMonth.Value = orologio.Month
            NumUpDownDay.Value = orologio.Day
            NumUpDownHour.Value = orologio.Hour
            NumUpDownMinute.Value = orologio.Minute
            NumUpDownSecond.Value = orologio.Second
            pBar2.Value = 100

            mCom.Serial_Close()
            Return True

        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads count holding registers from start into regs. An empty reply is a failed read: it is
    ''' reported through rcvModbusError, which closes the port, and the result is False.
    ''' </summary>
    Private Function leggiRegistri(ByVal start As Integer, ByVal count As Integer, ByRef regs() As Integer) As Boolean
        regs = mRtu.Read_Holding_Registers(start, count)
        If regs.Length = 0 Then
            rcvModbusError(Nothing)
            Return False
        End If
        Return True
    End Function

End Class
