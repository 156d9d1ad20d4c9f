' Pushes the whole configuration entered in the wizard form to a device over Modbus RTU on a
' serial port, then closes the port. sendModbus opens the selected COM port and binds it to mRtu.
' It then issues a long fixed sequence of Write_Multiple_Register calls, building each payload in
' one shared Integer array, VarModbus, from text boxes, numeric spinners, combo boxes and check
' boxes. Texts go through ConvertiStringaInRegistri, scaled numbers are split into high and low
' 16-bit words, and groups of options are packed into bit masks. An empty reply from any checked
' write, or any exception, stops the sequence at once through sendModbusError and returns False. A
' full pass ends with three command writes to register 259, sets the progress bar to 100 and can
' show a success message.
Imports System.Threading

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after every checked write got a non-empty reply, and False at the first
    ''' empty reply or exception. pBar1 receives fixed milestone values from 5 to 100 as the
    ''' sequence advances. sh decides whether the success message is shown and is passed to
    ''' sendModbusError on every failure path. The method reads the form's controls directly, so it
    ''' sends whatever the wizard holds at the moment of the call, and it talks to a single device.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional sh As Boolean = True) As Boolean


        Try
            Dim isOpen As Boolean

            ' The port may still be open from an earlier run, for instance one that returned early
            ' on a failed write. Closing it first lets Serial_Open start from a closed port.
            isOpen = mCom.Serial_isOpen
            If isOpen = True Then
                mCom.Serial_Close()
            End If
            ' Reopens on the COM name chosen in cmbModbusCom with fixed line settings: 38400 baud,
            ' no parity, 8 data bits, one stop bit and no handshake. If the open fails it throws,
            ' and the Catch turns that into sendModbusError and False.
            mCom.Serial_Open(CStr(cmbModbusCom.SelectedItem),
                    38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)



            ' Binds the port just opened to the Modbus layer. Every write below goes through mRtu,
            ' so this step must follow Serial_Open.
            mRtu.Modbus_setSerial(mCom)

            ' One retry, slave address 1 and a timeout of 1000 apply to every request in this
            ' method, so all registers below are on that single device.
            mRtu.nRetry = 1
            mRtu.Address = 1
            mRtu.Timeout = 1000


            ' VarModbus is the one payload buffer shared by all writes. Each call sends only the
            ' first count elements, so leftovers beyond that count do not matter, but leftovers
            ' inside it do. That is why some blocks below zero their elements by hand.
            Dim VarModbus() As Integer
            Dim ArrayReadBack() As Byte
            Dim value As Integer


            ' ReDim(10) gives 11 elements, enough for the largest block written before the next
            ' ReDim, which is 9 registers. ReDim without Preserve also clears the array to zero.
            ReDim VarModbus(10)
            ' The five NUMIN texts go to consecutive 9-register blocks at 2, 11, 20, 29 and 38,
            ' each starting 9 after the previous one. The count given to ConvertiStringaInRegistri
            ' matches the count written.
            ConvertiStringaInRegistri(TextBoxNUMIN1.Text, 9, VarModbus, 0)

            ArrayReadBack = mRtu.Write_Multiple_Register(2, 9, VarModbus)
            ' An empty reply array is the failure signal for every checked write. The error is
            ' reported with Nothing as the exception, and the method stops, so later registers are
            ' left unwritten.
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxNUMIN2.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(11, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ConvertiStringaInRegistri(TextBoxNUMIN3.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(20, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ConvertiStringaInRegistri(TextBoxNUMIN4.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(29, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ConvertiStringaInRegistri(TextBoxNUMIN5.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(38, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Progress milestones are fixed numbers. If one falls outside the bar's
            ' Minimum..Maximum, the assignment throws, and the Catch reports it as a send error.
            pBar1.Value = 5

            ' The five NUMOUT texts continue the same 9-register spacing at 47, 56, 65, 74 and 83,
            ' ending just before register 92.
            ConvertiStringaInRegistri(TextBoxNUMOUT1.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(47, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxNUMOUT2.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(56, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxNUMOUT3.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(65, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxNUMOUT4.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(74, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxNUMOUT5.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(83, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            pBar1.Value = 8

            ' This text takes only 5 registers, 92 to 96, so the next block starts at 97. The two
            ' blocks after it are again 9 registers each, at 97 and 106.
            ConvertiStringaInRegistri(TextBoxNRCredito.Text, 5, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(92, 5, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxNRCentroServizi.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(97, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxSMSCreditText.Text, 9, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(106, 9, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Elements 0 to 7 still hold data from the previous text conversion. They are cleared
            ' by hand so that 8 zero registers go to 115 to 122.
            VarModbus(0) = 0
            VarModbus(1) = 0
            VarModbus(2) = 0
            VarModbus(3) = 0
            VarModbus(4) = 0
            VarModbus(5) = 0
            VarModbus(6) = 0
            VarModbus(7) = 0
            ArrayReadBack = mRtu.Write_Multiple_Register(115, 8, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Each alarm threshold is sent as a fixed-point integer: the spinner value times 10 to
            ' the power of the decimals spinner for the same channel, rounded by CInt. For 12.34
            ' with 2 decimals, value = 1234. If the product is beyond Integer range, CInt throws
            ' and control lands in the Catch.
            value = CInt(NumericUpDownAlarmvalueCount1.Value * 10 ^ numUpDownDecimal1.Value)
            ' The 32-bit value is split into two registers, high word first. For 100000, 100000 \
            ' 65536 = 1 and 100000 And 65535 = 34464. The four Count thresholds fill the pairs 131
            ' to 138.
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(131, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            value = CInt(NumericUpDownAlarmvalueCount2.Value * 10 ^ numUpDownDecimal2.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(133, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            value = CInt(NumericUpDownAlarmvalueCount3.Value * 10 ^ numUpDownDecimal3.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(135, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            value = CInt(NumericUpDownAlarmvalueCount4.Value * 10 ^ numUpDownDecimal4.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(137, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 10

            ' The four Tot thresholds use the decimals spinners of the matching Count channels and
            ' the same high-then-low split, in the pairs 139 to 146.
            value = CInt(NumericUpDownAlarmValueTot1.Value * 10 ^ numUpDownDecimal1.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(139, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            value = CInt(NumericUpDownAlarmValueTot2.Value * 10 ^ numUpDownDecimal2.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(141, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            value = CInt(NumericUpDownAlarmValueTot3.Value * 10 ^ numUpDownDecimal3.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(143, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            value = CInt(NumericUpDownAlarmValueTot4.Value * 10 ^ numUpDownDecimal4.Value)
            VarModbus(0) = value \ 65536
            VarModbus(1) = value And 65535
            ArrayReadBack = mRtu.Write_Multiple_Register(145, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 15

            ' Both temperature limits are sent in hundredths through Int32_To_UnsignedShort, so
            ' 21.5 becomes 2150. They go to registers 147 and 148.
            VarModbus(0) = Int32_To_UnsignedShort(NumericUpDownAlarmValueTempMin.Value * 100)
            VarModbus(1) = Int32_To_UnsignedShort(NumericUpDownAlarmValueTempMax.Value * 100)
            ArrayReadBack = mRtu.Write_Multiple_Register(147, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Builds an enable bit mask from combo indices, each of which must be 0 or 1 for its
            ' term to set a single bit. IN1 to IN4 take bits 0 to 3, TempMIN bit 4, TempMAX bit 5
            ' and Vrete bit 6. Count1 to Count4 take bits 7 to 10 and Tot1 to Tot4 bits 11 to 14.
            ' With IN1 and Count1 enabled, the register is 1 + 128 = 129.
            VarModbus(0) = ComboBoxAlarmEnableIN1.SelectedIndex + ComboBoxAlarmEnableIN2.SelectedIndex * 2 + ComboBoxAlarmEnableIN3.SelectedIndex * 4 + ComboBoxAlarmEnableIN4.SelectedIndex * 8
            VarModbus(0) = VarModbus(0) + ComboBoxAlarmEnableTempMIN.SelectedIndex * 16 + ComboBoxAlarmEnableTempMAX.SelectedIndex * 32
            VarModbus(0) = VarModbus(0) + ComboBoxAlarmEnableVrete.SelectedIndex * 64

            ' The 2 ^ n terms are Double, so the sum is computed as Double and converted back to
            ' Integer on assignment.
            VarModbus(0) = VarModbus(0) + ComboBoxAlarmEnableCount1.SelectedIndex * 2 ^ 7 + ComboBoxAlarmEnableCount2.SelectedIndex * 2 ^ 8 + ComboBoxAlarmEnableCount3.SelectedIndex * 2 ^ 9 + ComboBoxAlarmEnableCount4.SelectedIndex * 2 ^ 10

            VarModbus(0) = VarModbus(0) + ComboBoxAlarmEnableTot1.SelectedIndex * 2 ^ 11 + ComboBoxAlarmEnableTot2.SelectedIndex * 2 ^ 12 + ComboBoxAlarmEnableTot3.SelectedIndex * 2 ^ 13 + ComboBoxAlarmEnableTot4.SelectedIndex * 2 ^ 14

            ' The second register of the pair at 149 is always sent as zero.
            VarModbus(1) = 0

            ArrayReadBack = mRtu.Write_Multiple_Register(149, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Index 0 of the enable combo sends 0. Any other index sends the id that
            ' comandiVelociId gives for the chosen command.
            If ComboBoxComandoCostoZeroEnable.SelectedIndex = 0 Then
                VarModbus(0) = 0
            Else
                VarModbus(0) = comandiVelociId(ComboBoxComandoCostoZero.SelectedIndex)
            End If
            ArrayReadBack = mRtu.Write_Multiple_Register(151, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' The two output timing spinners go as whole numbers to 152 and 153. The hysteresis
            ' that follows goes in hundredths to 154, so 0.5 becomes 50, and the ring duration
            ' goes unchanged to 155.
            VarModbus(0) = CInt(numUpDownTemporizzazioneOut1.Value)
            VarModbus(1) = CInt(numUpDownTemporizzazioneOut2.Value)
            ArrayReadBack = mRtu.Write_Multiple_Register(152, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            VarModbus(0) = CInt(NumericUpDownTempHyst.Value * 100)
            ArrayReadBack = mRtu.Write_Multiple_Register(154, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            VarModbus(0) = CInt(NumericUpDownDurataSquillo.Value)
            ArrayReadBack = mRtu.Write_Multiple_Register(155, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 20

            ' Output types sit in bits 4 and 5, and input types in bits 0 to 3. With OutType1 = 1,
            ' OutType2 = 1 and only IN1Type = 1, the register is (1 + 2) * 16 + 1 = 49.
            VarModbus(0) = CInt((ComboBoxOutType1.SelectedIndex + ComboBoxOutType2.SelectedIndex * 2) * 2 ^ 4)
            VarModbus(0) = VarModbus(0) + ComboBoxAlarmIN1Type.SelectedIndex * 1 + ComboBoxAlarmIN2Type.SelectedIndex * 2 + ComboBoxAlarmIN3Type.SelectedIndex * 4 + ComboBoxAlarmIN4Type.SelectedIndex * 8
            ArrayReadBack = mRtu.Write_Multiple_Register(156, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Register 157 has two layouts, chosen by the SIM type combo. With index 1 or more,
            ' bit 0 is set, and each acknowledge combo works like this: index 0 adds nothing,
            ' index 1 sets two bits (ring: 4 and 8, SMS: 5 and 9), and index 2 sets only the lower
            ' one. With ring index 1, SMS index 2 and PIN index 1, the value is 1 + 16 + 256 + 32
            ' + 2 = 307.
            If ComboBoxTipoSIM.SelectedIndex >= 1 Then
                VarModbus(0) = 1
                If comboBoxRingAckVoce.SelectedIndex = 0 Then
                ElseIf comboBoxRingAckVoce.SelectedIndex = 1 Then
                    VarModbus(0) = VarModbus(0) + 16 + 256
                ElseIf comboBoxRingAckVoce.SelectedIndex = 2 Then
                    VarModbus(0) = VarModbus(0) + 16
                End If

                If ComboBoxSmsAckVoce.SelectedIndex = 0 Then
                ElseIf ComboBoxSmsAckVoce.SelectedIndex = 1 Then
                    VarModbus(0) = VarModbus(0) + 32 + 512
                ElseIf ComboBoxSmsAckVoce.SelectedIndex = 2 Then
                    VarModbus(0) = VarModbus(0) + 32
                End If

                ' Both branches share these bits: PIN bit 1, SMS redirection bit 2, credit mode
                ' bit 3 and address book bit 6.
                VarModbus(0) = VarModbus(0) + ComboBoxPin.SelectedIndex * 2 + ComboBoxRedirezioneSMS.SelectedIndex * 4 + ComboBoxCreditMode.SelectedIndex * 8 + comboAbilRubrica.SelectedIndex * 2 ^ 6
            Else
                ' With SIM index 0 or no selection, bit 0 stays clear. Each data acknowledge index
                ' is added to both of its bits at once, so index 1 of the ring combo gives 16 +
                ' 256.
                VarModbus(0) = 0
                VarModbus(0) = VarModbus(0) + ComboBoxRingAckDati.SelectedIndex * 16 + ComboBoxSmsAckDati.SelectedIndex * 32
                VarModbus(0) = VarModbus(0) + ComboBoxRingAckDati.SelectedIndex * 2 ^ 8 + ComboBoxSmsAckDati.SelectedIndex * 2 ^ 9
                VarModbus(0) = VarModbus(0) + ComboBoxPin.SelectedIndex * 2 + ComboBoxRedirezioneSMS.SelectedIndex * 4 + ComboBoxCreditMode.SelectedIndex * 8 + comboAbilRubrica.SelectedIndex * 2 ^ 6
            End If

            ArrayReadBack = mRtu.Write_Multiple_Register(157, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' The SMS mask at 163 uses the same bit positions as the enable mask at 149: inputs 0
            ' to 3, Tmin 4, Tmax 5, Vrete 6, counts 7 to 10 and totals 11 to 14. The Tmax and Tmin
            ' checks are added last but still land in bits 5 and 4.
            VarModbus(0) = 0
            If CheckBoxInviaSMSIN1.Checked = True Then
                VarModbus(0) = 1
            End If
            If CheckBoxInviaSMSIN2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2
            End If
            If CheckBoxInviaSMSIN3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 4
            End If
            If CheckBoxInviaSMSIN4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 8
            End If

            If CheckBoxInviaSMSVrete.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 6
            End If

            If CheckBoxSMSCount1.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 7
            End If

            If CheckBoxSMSCount2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 8
            End If
            If CheckBoxSMSCount3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 9
            End If
            If CheckBoxSMSCount4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 10
            End If

            If CheckBoxInviaSMSTOT1.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 11
            End If
            If CheckBoxInviaSMSTOT2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 12
            End If
            If CheckBoxInviaSMSTOT3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 13
            End If
            If CheckBoxInviaSMSTOT4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 14
            End If

            If CheckBoxInviaSMSTmax.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 5
            End If
            If CheckBoxInviaSMSTmin.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 4
            End If
            ArrayReadBack = mRtu.Write_Multiple_Register(163, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' The action check boxes fill register 164 with the same bit layout again.
            VarModbus(0) = 0
            If CheckBoxEseguiAzioneIN1.Checked = True Then
                VarModbus(0) = 1
            End If
            If CheckBoxEseguiAzioneIN2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2
            End If
            If CheckBoxEseguiAzioneIN3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 4
            End If
            If CheckBoxEseguiAzioneIN4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 8
            End If

            If CheckBoxEsegueAzioneVRete.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 6
            End If

            If CheckBoxAzioneCount1.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 7
            End If
            If CheckBoxAzioneCount2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 8
            End If
            If CheckBoxAzioneCount3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 9
            End If
            If CheckBoxAzioneCount4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 10
            End If

            If CheckBoxEseguiAzioneTOT1.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 11
            End If
            If CheckBoxEseguiAzioneTOT2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 12
            End If
            If CheckBoxEseguiAzioneTOT3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 13
            End If
            If CheckBoxEseguiAzioneTOT4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 14
            End If

            If CheckBoxAzioneTmax.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 5
            End If
            If CheckBoxAzioneTmin.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 4
            End If
            ArrayReadBack = mRtu.Write_Multiple_Register(164, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Timers are packed two per register: timer 1 in the high byte of 165 and timer 2 in
            ' its low byte, with timer 3 and timer 4 placed the same way in 166. An enabled timer
            ' sets its byte's lowest bit, plus the next bit up when its type index is 0. Timer 1
            ' enabled with type 0 and timer 2 enabled with type 1 give 256 + 512 + 1 = 769. A
            ' disabled timer adds nothing, whatever its type.
            VarModbus(0) = 0
            VarModbus(1) = 0
            If ComboBoxAbilitaTimer1.SelectedIndex = 0 Then
            Else
                If ComboBoxTipoTimer1.SelectedIndex > 0 Then
                    VarModbus(0) = VarModbus(0) + 2 ^ 8
                Else
                    VarModbus(0) = VarModbus(0) + 2 ^ 8 + 2 ^ 9
                End If
            End If

            If ComboBoxAbilitaTimer2.SelectedIndex = 0 Then
            Else
                If ComboBoxTipoTimer2.SelectedIndex > 0 Then
                    VarModbus(0) = VarModbus(0) + 2 ^ 0
                Else
                    VarModbus(0) = VarModbus(0) + 2 ^ 0 + 2 ^ 1
                End If
            End If

            If ComboBoxAbilitaTimer3.SelectedIndex = 0 Then
            Else
                If ComboBoxTipoTimer3.SelectedIndex > 0 Then
                    VarModbus(1) = VarModbus(1) + 2 ^ 8
                Else
                    VarModbus(1) = VarModbus(1) + 2 ^ 8 + 2 ^ 9
                End If
            End If

            If ComboBoxAbilitaTimer4.SelectedIndex = 0 Then
            Else
                If ComboBoxTipoTimer4.SelectedIndex > 0 Then
                    VarModbus(1) = VarModbus(1) + 2 ^ 0
                Else
                    VarModbus(1) = VarModbus(1) + 2 ^ 0 + 2 ^ 1
                End If
            End If

            ArrayReadBack = mRtu.Write_Multiple_Register(165, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Elements 0 to 6 are zeroed together because elements 1 to 6 later serve directly as
            ' day registers for the block at 218. Element 0 is used first for register 217, so it
            ' is reset again before the day block is built.
            VarModbus(0) = 0
            VarModbus(1) = 0
            VarModbus(2) = 0
            VarModbus(3) = 0
            VarModbus(4) = 0
            VarModbus(5) = 0
            VarModbus(6) = 0

            ' Each input whose TempoIncremento index is 0 sets its bit in register 217, from IN1
            ' at bit 0 to IN4 at bit 3. Index 1 is handled by the day block at 218 and index 2 by
            ' register 225, so each input is marked in only one of the three places.
            If ComboBoxTempoIncrementoIN1.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 1
            End If
            If ComboBoxTempoIncrementoIN2.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 2
            End If
            If ComboBoxTempoIncrementoIN3.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 4
            End If
            If ComboBoxTempoIncrementoIN4.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 8
            End If


            ArrayReadBack = mRtu.Write_Multiple_Register(217, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Builds seven registers, one per day check box from Lun to Dom in that order. In each
            ' one, timers 1 to 4 use bits 4 to 7 when that day is checked. Bits 0 to 3 are set in
            ' all seven when the matching TempoIncremento index is 1. Timer 1 checked on Lun only,
            ' with IN1 at index 1, gives 17 in the first register and 1 in the other six.
            VarModbus(0) = 0
            If CheckBoxLunTimer1.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 4
            End If
            If CheckBoxMarTimer1.Checked = True Then
                VarModbus(1) = VarModbus(1) + 2 ^ 4
            End If
            If CheckBoxMerTimer1.Checked = True Then
                VarModbus(2) = VarModbus(2) + 2 ^ 4
            End If
            If CheckBoxGioTimer1.Checked = True Then
                VarModbus(3) = VarModbus(3) + 2 ^ 4
            End If
            If CheckBoxVenTimer1.Checked = True Then
                VarModbus(4) = VarModbus(4) + 2 ^ 4
            End If
            If CheckBoxSabTimer1.Checked = True Then
                VarModbus(5) = VarModbus(5) + 2 ^ 4
            End If
            If CheckBoxDomTimer1.Checked = True Then
                VarModbus(6) = VarModbus(6) + 2 ^ 4
            End If

            ' Index 1 marks IN1 at bit 0 in every day register, whichever days are checked.
            If ComboBoxTempoIncrementoIN1.SelectedIndex = 1 Then
                VarModbus(0) = VarModbus(0) + 1
                VarModbus(1) = VarModbus(1) + 1
                VarModbus(2) = VarModbus(2) + 1
                VarModbus(3) = VarModbus(3) + 1
                VarModbus(4) = VarModbus(4) + 1
                VarModbus(5) = VarModbus(5) + 1
                VarModbus(6) = VarModbus(6) + 1
            End If


            If CheckBoxLunTimer2.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 5
            End If
            If CheckBoxMarTimer2.Checked = True Then
                VarModbus(1) = VarModbus(1) + 2 ^ 5
            End If
            If CheckBoxMerTimer2.Checked = True Then
                VarModbus(2) = VarModbus(2) + 2 ^ 5
            End If
            If CheckBoxGioTimer2.Checked = True Then
                VarModbus(3) = VarModbus(3) + 2 ^ 5
            End If
            If CheckBoxVenTimer2.Checked = True Then
                VarModbus(4) = VarModbus(4) + 2 ^ 5
            End If
            If CheckBoxSabTimer2.Checked = True Then
                VarModbus(5) = VarModbus(5) + 2 ^ 5
            End If
            If CheckBoxDomTimer2.Checked = True Then
                VarModbus(6) = VarModbus(6) + 2 ^ 5
            End If

            If ComboBoxTempoIncrementoIN2.SelectedIndex = 1 Then
                VarModbus(0) = VarModbus(0) + 2
                VarModbus(1) = VarModbus(1) + 2
                VarModbus(2) = VarModbus(2) + 2
                VarModbus(3) = VarModbus(3) + 2
                VarModbus(4) = VarModbus(4) + 2
                VarModbus(5) = VarModbus(5) + 2
                VarModbus(6) = VarModbus(6) + 2
            End If

            If CheckBoxLunTimer3.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 6
            End If
            If CheckBoxMarTimer3.Checked = True Then
                VarModbus(1) = VarModbus(1) + 2 ^ 6
            End If
            If CheckBoxMerTimer3.Checked = True Then
                VarModbus(2) = VarModbus(2) + 2 ^ 6
            End If
            If CheckBoxGioTimer3.Checked = True Then
                VarModbus(3) = VarModbus(3) + 2 ^ 6
            End If
            If CheckBoxVenTimer3.Checked = True Then
                VarModbus(4) = VarModbus(4) + 2 ^ 6
            End If
            If CheckBoxSabTimer3.Checked = True Then
                VarModbus(5) = VarModbus(5) + 2 ^ 6
            End If
            If CheckBoxDomTimer3.Checked = True Then
                VarModbus(6) = VarModbus(6) + 2 ^ 6
            End If

            If ComboBoxTempoIncrementoIN3.SelectedIndex = 1 Then
                VarModbus(0) = VarModbus(0) + 4
                VarModbus(1) = VarModbus(1) + 4
                VarModbus(2) = VarModbus(2) + 4
                VarModbus(3) = VarModbus(3) + 4
                VarModbus(4) = VarModbus(4) + 4
                VarModbus(5) = VarModbus(5) + 4
                VarModbus(6) = VarModbus(6) + 4
            End If

            If CheckBoxLunTimer4.Checked = True Then
                VarModbus(0) = VarModbus(0) + 2 ^ 7
            End If
            If CheckBoxMarTimer4.Checked = True Then
                VarModbus(1) = VarModbus(1) + 2 ^ 7
            End If
            If CheckBoxMerTimer4.Checked = True Then
                VarModbus(2) = VarModbus(2) + 2 ^ 7
            End If
            If CheckBoxGioTimer4.Checked = True Then
                VarModbus(3) = VarModbus(3) + 2 ^ 7
            End If
            If CheckBoxVenTimer4.Checked = True Then
                VarModbus(4) = VarModbus(4) + 2 ^ 7
            End If
            If CheckBoxSabTimer4.Checked = True Then
                VarModbus(5) = VarModbus(5) + 2 ^ 7
            End If
            If CheckBoxDomTimer4.Checked = True Then
                VarModbus(6) = VarModbus(6) + 2 ^ 7
            End If

            If ComboBoxTempoIncrementoIN4.SelectedIndex = 1 Then
                VarModbus(0) = VarModbus(0) + 8
                VarModbus(1) = VarModbus(1) + 8
                VarModbus(2) = VarModbus(2) + 8
                VarModbus(3) = VarModbus(3) + 8
                VarModbus(4) = VarModbus(4) + 8
                VarModbus(5) = VarModbus(5) + 8
                VarModbus(6) = VarModbus(6) + 8
            End If

            ArrayReadBack = mRtu.Write_Multiple_Register(218, 7, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Register 225 takes bits 4 to 7 for timers whose type index is 2, and bits 0 to 3 for
            ' inputs whose TempoIncremento index is 2.
            VarModbus(0) = 0

            If ComboBoxTipoTimer1.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 4
            End If
            If ComboBoxTipoTimer2.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 5
            End If
            If ComboBoxTipoTimer3.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 6
            End If
            If ComboBoxTipoTimer4.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 7
            End If

            If ComboBoxTempoIncrementoIN1.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 1
            End If
            If ComboBoxTempoIncrementoIN2.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 2
            End If
            If ComboBoxTempoIncrementoIN3.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 4
            End If
            If ComboBoxTempoIncrementoIN4.SelectedIndex = 2 Then
                VarModbus(0) = VarModbus(0) + 8
            End If

            'TYME1 E TYME2_IN4_MONTH
            ArrayReadBack = mRtu.Write_Multiple_Register(225, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Each timer's setting is sent as a count of minutes in elements 0 to 3, for registers
            ' 213 to 216. Type 0 uses the minutes spinner directly, type 1 uses hours * 60 +
            ' minutes, and type 2 uses (day - 1) * 1440 + hours * 60 + minutes. Day 3 at 10:30
            ' gives 2 * 1440 + 600 + 30 = 3510. With no type selected, the element keeps whatever
            ' the previous block left there.
            If ComboBoxTipoTimer1.SelectedIndex = 0 Then
                VarModbus(0) = NumericUpDownTimerMinuti1.Value
            ElseIf ComboBoxTipoTimer1.SelectedIndex = 1 Then
                VarModbus(0) = NumericUpDownOreTimerSettimanale1.Value * 60 + NumericUpDownMinutiTimerSettimanale1.Value
            ElseIf ComboBoxTipoTimer1.SelectedIndex = 2 Then
                VarModbus(0) = (NumericUpDownGiornoTimerMensile1.Value - 1) * 60 * 24 + NumericUpDownOreTimerMensile1.Value * 60 + NumericUpDownMinutiTimerMensile1.Value
            End If

            If ComboBoxTipoTimer2.SelectedIndex = 0 Then
                VarModbus(1) = NumericUpDownTimerMinuti2.Value
            ElseIf ComboBoxTipoTimer2.SelectedIndex = 1 Then
                VarModbus(1) = NumericUpDownOreTimerSettimanale2.Value * 60 + NumericUpDownMinutiTimerSettimanale2.Value
            ElseIf ComboBoxTipoTimer2.SelectedIndex = 2 Then
                VarModbus(1) = (NumericUpDownGiornoTimerMensile2.Value - 1) * 60 * 24 + NumericUpDownOreTimerMensile2.Value * 60 + NumericUpDownMinutiTimerMensile2.Value
            End If

            If ComboBoxTipoTimer3.SelectedIndex = 0 Then
                VarModbus(2) = NumericUpDownTimerMinuti3.Value
            ElseIf ComboBoxTipoTimer3.SelectedIndex = 1 Then
                VarModbus(2) = NumericUpDownOreTimerSettimanale3.Value * 60 + NumericUpDownMinutiTimerSettimanale3.Value
            ElseIf ComboBoxTipoTimer3.SelectedIndex = 2 Then
                VarModbus(2) = (NumericUpDownGiornoTimerMensile3.Value - 1) * 60 * 24 + NumericUpDownOreTimerMensile3.Value * 60 + NumericUpDownMinutiTimerMensile3.Value
            End If

            If ComboBoxTipoTimer4.SelectedIndex = 0 Then
                VarModbus(3) = NumericUpDownTimerMinuti4.Value
            ElseIf ComboBoxTipoTimer4.SelectedIndex = 1 Then
                VarModbus(3) = NumericUpDownOreTimerSettimanale4.Value * 60 + NumericUpDownMinutiTimerSettimanale4.Value
            ElseIf ComboBoxTipoTimer4.SelectedIndex = 2 Then
                VarModbus(3) = (NumericUpDownGiornoTimerMensile4.Value - 1) * 60 * 24 + NumericUpDownOreTimerMensile4.Value * 60 + NumericUpDownMinutiTimerMensile4.Value
            End If
            ' The calls are not in address order, so a block's position in this method says
            ' nothing about its register address.
            ArrayReadBack = mRtu.Write_Multiple_Register(213, 4, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Register 226 uses bits 4 to 7 to flag the timers whose type index is 0.
            VarModbus(0) = 0
            If ComboBoxTipoTimer1.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 4
            End If
            If ComboBoxTipoTimer2.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 5
            End If
            If ComboBoxTipoTimer3.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 6
            End If
            If ComboBoxTipoTimer4.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0) + 2 ^ 7
            End If


            ArrayReadBack = mRtu.Write_Multiple_Register(226, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' ReDim(16) clears the array and gives 17 elements for the 15 command ids that follow.
            ReDim VarModbus(16)

            ' comandiVelociId maps each combo's selected index to a command id. The 15 event
            ' commands go to 193 to 207 in this order: inputs, blackout, Tmin, Tmax, counts,
            ' totals.
            VarModbus(0) = comandiVelociId(ComboBoxComandoIN1.SelectedIndex)
            VarModbus(1) = comandiVelociId(ComboBoxComandoIN2.SelectedIndex)
            VarModbus(2) = comandiVelociId(ComboBoxComandoIN3.SelectedIndex)
            VarModbus(3) = comandiVelociId(ComboBoxComandoIN4.SelectedIndex)

            VarModbus(4) = comandiVelociId(ComboBoxComandoBlackout.SelectedIndex)
            VarModbus(5) = comandiVelociId(ComboBoxComandoTmin.SelectedIndex)
            VarModbus(6) = comandiVelociId(ComboBoxComandoTmax.SelectedIndex)

            VarModbus(7) = comandiVelociId(ComboBoxComandoCount1.SelectedIndex)
            VarModbus(8) = comandiVelociId(ComboBoxComandoCount2.SelectedIndex)
            VarModbus(9) = comandiVelociId(ComboBoxComandoCount3.SelectedIndex)
            VarModbus(10) = comandiVelociId(ComboBoxComandoCount4.SelectedIndex)

            VarModbus(11) = comandiVelociId(ComboBoxComandoTot1.SelectedIndex)
            VarModbus(12) = comandiVelociId(ComboBoxComandoTot2.SelectedIndex)
            VarModbus(13) = comandiVelociId(ComboBoxComandoTot3.SelectedIndex)
            VarModbus(14) = comandiVelociId(ComboBoxComandoTot4.SelectedIndex)

            ArrayReadBack = mRtu.Write_Multiple_Register(193, 15, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' The four timer commands go to 209 to 212. Elements 4 onward still hold earlier ids
            ' but are not sent.
            VarModbus(0) = comandiVelociId(ComboBoxComandoTimer1.SelectedIndex)
            VarModbus(1) = comandiVelociId(ComboBoxComandoTimer2.SelectedIndex)
            VarModbus(2) = comandiVelociId(ComboBoxComandoTimer3.SelectedIndex)
            VarModbus(3) = comandiVelociId(ComboBoxComandoTimer4.SelectedIndex)

            ArrayReadBack = mRtu.Write_Multiple_Register(209, 4, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'pin
            ConvertiStringaInRegistri(TextBoxPinCode.Text, 5, VarModbus, 0)
            ' The PIN text fills 5 registers, 168 to 172.
            ArrayReadBack = mRtu.Write_Multiple_Register(168, 5, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'operatore
            VarModbus(0) = ComboBoxOperatore.SelectedIndex
            ' The operator combo's index is sent as the value of 266 directly, with no id mapping.
            ArrayReadBack = mRtu.Write_Multiple_Register(266, 1, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' ReDim(5) clears the array to 6 elements. The five delay spinners fill registers 158
            ' to 162, just below the SMS mask at 163.
            ReDim VarModbus(5)
            VarModbus(0) = NumericUpDownDelayIN1.Value
            VarModbus(1) = NumericUpDownDelayIN2.Value
            VarModbus(2) = NumericUpDownDelayIN3.Value
            VarModbus(3) = NumericUpDownDelayIN4.Value
            VarModbus(4) = NumericUpDownDelayVreteAlarm.Value
            ArrayReadBack = mRtu.Write_Multiple_Register(158, 5, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 35
            ' ReDim(15) gives exactly 16 elements, the count that cercaComandiVeloci fills and the
            ' write at 177 sends. This size also holds every 16-register text block up to the next
            ' ReDim.
            ReDim VarModbus(15)
            cercaComandiVeloci(VarModbus)
            ArrayReadBack = mRtu.Write_Multiple_Register(177, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 50

            'pesi degli impulsi
            imposta_pesi_impulsi(VarModbus)
            ' Sends six registers at 267 from what imposta_pesi_impulsi left in the array.
            ArrayReadBack = mRtu.Write_Multiple_Register(267, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'scrittura label I/O
            ConvertiStringaInRegistri(TextBoxLabelOpen.Text & " ", 6, VarModbus, TextBoxLabelOpen.Text.Length)
            ' Each label is sent with a trailing space appended and its original length as the
            ' last argument, in 6 registers. The four state labels go to 518, 524, 506 and 512.
            ArrayReadBack = mRtu.Write_Multiple_Register(518, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelClose.Text & " ", 6, VarModbus, TextBoxLabelClose.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(524, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelEnable.Text & " ", 6, VarModbus, TextBoxLabelEnable.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(506, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelDisable.Text & " ", 6, VarModbus, TextBoxLabelDisable.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(512, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Input, count and total labels fill consecutive 6-register slots from 286 to 357.
            ConvertiStringaInRegistri(TextBoxLabelIN1.Text & " ", 6, VarModbus, TextBoxLabelIN1.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(286, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelIN2.Text & " ", 6, VarModbus, TextBoxLabelIN2.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(292, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelIN3.Text & " ", 6, VarModbus, TextBoxLabelIN3.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(298, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelIN4.Text & " ", 6, VarModbus, TextBoxLabelIN4.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(304, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 60

            ConvertiStringaInRegistri(TextBoxLabelCount1.Text & " ", 6, VarModbus, TextBoxLabelCount1.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(310, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelCount2.Text & " ", 6, VarModbus, TextBoxLabelCount2.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(316, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelCount3.Text & " ", 6, VarModbus, TextBoxLabelCount3.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(322, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelCount4.Text & " ", 6, VarModbus, TextBoxLabelCount4.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(328, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelTot1.Text & " ", 6, VarModbus, TextBoxLabelTot1.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(334, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelTot2.Text & " ", 6, VarModbus, TextBoxLabelTot2.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(340, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelTot3.Text & " ", 6, VarModbus, TextBoxLabelTot3.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(346, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelTot4.Text & " ", 6, VarModbus, TextBoxLabelTot4.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(352, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 70

            ' Output labels go to 438 and 444 in the same 6-register format.
            ConvertiStringaInRegistri(TextBoxLabelOUT1.Text & " ", 6, VarModbus, TextBoxLabelOUT1.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(438, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxLabelOUT2.Text & " ", 6, VarModbus, TextBoxLabelOUT2.Text.Length)
            ArrayReadBack = mRtu.Write_Multiple_Register(444, 6, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 80

            Dim val_temp As String
            val_temp = TextBoxLabelVrete.Text & " "
            ' val_temp.Length - 1 equals the length before the space was added, so this call
            ' passes the same arguments as the other label calls. The only difference is its size:
            ' 8 registers at 530.
            ConvertiStringaInRegistri(val_temp, 8, VarModbus, val_temp.Length - 1)
            ArrayReadBack = mRtu.Write_Multiple_Register(530, 8, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Alarm texts take 16 registers each, packed back to back from 538 to 777 in this
            ' order: inputs, counts, totals, Vrete, Tmin, Tmax. They are sent without a trailing
            ' space and with 0 as the last argument.
            ConvertiStringaInRegistri(TextBoxAlarmTextIN1.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(538, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextIN2.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(554, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextIN3.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(570, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextIN4.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(586, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextCount1.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(602, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextCount2.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(618, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextCount3.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(634, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextCount4.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(650, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextTot1.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(666, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextTot2.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(682, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextTot3.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(698, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextTot4.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(714, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmVreteText.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(730, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextTmin.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(746, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmTextTmax.Text, 16, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(762, 16, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 90

            ' ReDim(10) clears the array back to 11 elements, enough for the 8- and 10-register
            ' blocks that follow.
            ReDim VarModbus(10)
            ConvertiStringaInRegistri(TextBoxLabelSoglia.Text, 8, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(470, 8, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Register pair 235: IN1 goes in the high byte and IN2 in the low byte of the first
            ' register, with IN3 and IN4 placed the same way in the second. An enabled input adds
            ' 256 or 1.
            VarModbus(0) = 0
            VarModbus(1) = 0
            If ComboBoxAbilitaIncrementoIN1.SelectedIndex = 0 Then
                VarModbus(0) = 0
            Else
                VarModbus(0) = 256
            End If
            If ComboBoxAbilitaIncrementoIN2.SelectedIndex = 0 Then
                VarModbus(0) = VarModbus(0)
            Else
                VarModbus(0) = VarModbus(0) + 1
            End If
            If ComboBoxAbilitaIncrementoIN3.SelectedIndex = 0 Then
                VarModbus(1) = VarModbus(1)
            Else
                VarModbus(1) = VarModbus(1) + 256
            End If
            If ComboBoxAbilitaIncrementoIN4.SelectedIndex = 0 Then
                VarModbus(1) = VarModbus(1)
            Else
                VarModbus(1) = VarModbus(1) + 1
            End If
            ArrayReadBack = mRtu.Write_Multiple_Register(235, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' The same pair at 235 is written again from the raw indices, and the device keeps
            ' this second value. Both writes send the same numbers whenever every index is 0 or 1.
            VarModbus(0) = ComboBoxAbilitaIncrementoIN1.SelectedIndex * 2 ^ 8 + ComboBoxAbilitaIncrementoIN2.SelectedIndex
            VarModbus(1) = ComboBoxAbilitaIncrementoIN3.SelectedIndex * 2 ^ 8 + ComboBoxAbilitaIncrementoIN4.SelectedIndex
            ArrayReadBack = mRtu.Write_Multiple_Register(235, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Four 10-register texts, at 398, 408, 418 and 428.
            ConvertiStringaInRegistri(TextBoxAlarmIncr1.Text, 10, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(398, 10, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmIncr2.Text, 10, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(408, 10, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmIncr3.Text, 10, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(418, 10, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ConvertiStringaInRegistri(TextBoxAlarmIncr4.Text, 10, VarModbus, 0)
            ArrayReadBack = mRtu.Write_Multiple_Register(428, 10, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            Dim val_peso As Double
            ' Each threshold becomes a pulse count when divided by the pulse weight of the same
            ' channel. A zero weight makes the Decimal division throw, and the Catch reports it.
            ' CLng rounds the quotient, which is then split high word first: 100 / 0.001 = 100000
            ' gives 1 and 34464. The four pairs go to 227 to 234.
            val_peso = NumericUpDownSoglia1.Value / NumericUpDownPesoImpulsoCount1.Value
            ' &HFFFF0000 is the Integer -65536, widened to Long for the And, so every bit above
            ' the low 16 is kept. Dividing by &H10000 then moves those bits down into the high
            ' word.
            VarModbus(0) = (CLng(val_peso) And &HFFFF0000) / &H10000
            VarModbus(1) = CLng(val_peso) And &HFFFF

            val_peso = NumericUpDownSoglia2.Value / NumericUpDownPesoImpulsoCount2.Value
            VarModbus(2) = (CLng(val_peso) And &HFFFF0000) / &H10000
            VarModbus(3) = CLng(val_peso) And &HFFFF

            val_peso = NumericUpDownSoglia3.Value / NumericUpDownPesoImpulsoCount3.Value
            VarModbus(4) = (CLng(val_peso) And &HFFFF0000) / &H10000
            VarModbus(5) = CLng(val_peso) And &HFFFF

            val_peso = NumericUpDownSoglia4.Value / NumericUpDownPesoImpulsoCount4.Value
            VarModbus(6) = (CLng(val_peso) And &HFFFF0000) / &H10000
            VarModbus(7) = CLng(val_peso) And &HFFFF

            ArrayReadBack = mRtu.Write_Multiple_Register(227, 8, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'data ed ora
            Dim selectedDate As Date
            ' The year spinner holds an offset added to 2000. An impossible combination, such as
            ' day 31 in a 30-day month, makes the Date constructor throw, and the Catch below
            ' handles it.
            selectedDate = New Date(NumUpDownYear.Value + 2000, NumUpDownMonth.Value,
                                        NumUpDownDay.Value, NumUpDownHour.Value,
                                        NumUpDownMinute.Value, NumUpDownSecond.Value)
            Dim ms_time As Date
            ms_time = New Date(2000, 1, 1, 0, 0, 0)

            Dim secondi As Long
            ' The clock is sent as whole seconds since the base moment built above, split high
            ' word first into 173 and 174. One day after that moment gives 86400, sent as 1 and
            ' 20864.
            secondi = DateAndTime.DateDiff(DateInterval.Second, ms_time, selectedDate)
            VarModbus(0) = (secondi And &HFFFF0000) / &H10000
            VarModbus(1) = secondi And &HFFFF
            ArrayReadBack = mRtu.Write_Multiple_Register(173, 2, VarModbus)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Three command values go in turn to the single register 259, with a 500 ms pause
            ' after the first and 5000 ms after the second. Thread.Sleep blocks the calling thread
            ' for that long.
            ArrayReadBack = mRtu.Write_Single_Register(259, &HFF10)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            Thread.Sleep(500)

            ArrayReadBack = mRtu.Write_Single_Register(259, &HFF04)
            If ArrayReadBack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            Thread.Sleep(5000)

            ' Unlike every earlier write, this reply is not checked. The method goes on to close
            ' the port and report success whatever this write returns.
            ArrayReadBack = mRtu.Write_Single_Register(259, &HF1CA)
            pBar1.Value = 100

            ' Success path: close the port, then show SendOk only when sh is True.
            mCom.Serial_Close()

            If sh = True Then
                visualizzaMsg(My.Resources.SendOk)
            End If

            Return True

        Catch ex As Exception
            ' Any exception from the port, a conversion, the date or a division ends here. It is
            ' passed on to sendModbusError, unlike the Nothing used for empty replies.
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function



End Class
