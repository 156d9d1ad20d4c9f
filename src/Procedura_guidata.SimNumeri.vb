' Handles events for a configuration wizard form for GSM device settings such as SIM type,
' operator, PIN, credit and phone numbers, talking Modbus over a serial port. Navigation buttons
' set stato and then call nuovaTab to switch screens. Combo boxes enable, hide or prefill related
' fields. Output and counter buttons write registers through mRtu, pausing Timer4 for the duration
' and restarting it afterwards. Timer2 keeps cmbModbusCom filled with serial port names, and the
' counter buttons open the port named there. Several handlers set another combo's SelectedIndex,
' which chains into that combo's own handler.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Xml.XPath
Imports System.Threading
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "strutture dati"

#End Region

#Region "timer"
    ''' <summary>
    ''' Rebuilds cmbModbusCom from mCom.Get_Serial on every Timer2 tick and whenever it is called
    ''' directly. The names are sorted and then reversed, so they appear in descending string order;
    ''' with culture string comparison "COM2" lands before "COM10". Any exception is caught and
    ''' discarded.
    ''' </summary>
    Private Sub Timer2_action()
        Try
            Dim COMports() As String
            Dim i As Integer
            ' The selection is read before Items.Clear, because clearing the list drops it.
            Dim sel As Object = cmbModbusCom.SelectedItem
            COMports = mCom.Get_Serial()
            Array.Sort(COMports)
            Array.Reverse(COMports)
            cmbModbusCom.Items.Clear()
            For i = 0 To COMports.Length - 1 Step 1
                cmbModbusCom.Items.Add(COMports(i))
            Next


            ' The previous port is restored by name, so a port added or removed does not move the
            ' selection. If that port is gone or nothing was selected, -1 leaves nothing selected.
            If COMports.Length > 0 Then cmbModbusCom.SelectedIndex = cmbModbusCom.Items.IndexOf(sel)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_action()
    End Sub

#End Region
    ''' <summary>
    ''' Each navigation handler assigns stato before calling nuovaTab, so nuovaTab runs with the new
    ''' screen value; the two navigation buttons are set to suit the target screen.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = Schermata.LEGGI_CFG_ESISTENTE
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click
        checkVersione()
    End Sub

    ''' <summary>
    ''' This runs only when serialCommProc exists. The port is opened and Timer5 runs while a reset
    ''' command is sent. The UI thread then sleeps one second, after which Timer5 stops and the port
    ''' closes. The form closes in either case.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        If Not serialCommProc Is Nothing Then
            serialCommProc.PortOpen()
            Me.Timer5.Start()
            Me.serialCommProc.SendResetMCU()
            Thread.Sleep(1000)
            Me.Timer5.Stop()
            serialCommProc.portClose()
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' No Handles clause is attached here. Parity index 0 and baud index 4 always overwrite the
    ''' current choices. Timer2_action is called at once so the port list is filled before Timer2's
    ''' first tick, then setOffline(False) is applied.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Apre finestra dove cercare manualmente le porte seriali
        stato = Schermata.RUBRICA_COMANDI
        Me.nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 4


        'Ricerca porte seriali connessione

        Timer2_action()
        Timer2.Start()

        'Connessione senza SIM
        setOffline(False)

    End Sub

    ''' <summary>
    ''' Switches to ALLARME_PRESENZA_RETE with only the back button enabled.
    ''' </summary>
    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato = Schermata.ALLARME_PRESENZA_RETE
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False

    End Sub
    ''' <summary>
    ''' In offline mode, a failed ricercaOffline sends the user back to MENU_CFG and restarts port
    ''' polling without sending anything. Parity and baud defaults apply there only to combos with
    ''' nothing selected, unlike btnRicercaMan_Click, which always overwrites them. Otherwise pBar1
    ''' is reset and shown, handed to sendModbus, then reset and hidden again.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        If offline = True Then
            If Not ricercaOffline() Then
                stato = Schermata.MENU_CFG
                Me.nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                If cmbModbusParity.SelectedIndex = -1 Then cmbModbusParity.SelectedIndex = 0
                If cmbModbusBaud.SelectedIndex = -1 Then cmbModbusBaud.SelectedIndex = 0
                Timer2_action()
                Timer2.Start()
                Exit Sub
            End If
        End If
        pBar1.Value = 0
        pBar1.Visible = True

        Me.sendModbus(pBar1, True)

        pBar1.Value = 0
        pBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Maps a signed 16-bit value to its unsigned form: -1 gives 65535 and -32768 gives 32768.
    ''' Values of zero or more pass through unchanged, whatever their size.
    ''' </summary>
    Private Function Int32_To_UnsignedShort(ByVal val As Integer) As Integer
        If val < 0 Then
            Return 65536 + val
        Else
            Return val
        End If
    End Function
    ''' <summary>
    ''' Reverses Int32_To_UnsignedShort by testing bit 15: 65535 gives -1, 32768 gives -32768, and
    ''' 32767 stays as it is. Bits above 15 are not cleared first.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        If (val And &H8000) <> 0 Then
            Return val - &H10000  'torna negativo
        Else
            Return val
        End If
    End Function
    ''' <summary>
    ''' Any index of 2 or more forces credit mode 0, which through
    ''' ComboBoxCreditMode_SelectedIndexChanged enables the SMS credit text group if the index
    ''' really changes. Index 0 shows the data acknowledgement combos and index 1 the voice ones;
    ''' the ring duration stays visible for both. Other indices leave visibility as it was.
    ''' </summary>
    Private Sub ComboBoxTipoSIM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoSIM.SelectedIndexChanged
        If (ComboBoxTipoSIM.SelectedIndex >= 2) Then
            ComboBoxCreditMode.SelectedIndex = 0
        End If
        If ComboBoxTipoSIM.SelectedIndex = 0 Then
            ComboBoxSmsAckDati.Visible = True
            ComboBoxRingAckDati.Visible = True
            ComboBoxSmsAckVoce.Visible = False
            comboBoxRingAckVoce.Visible = False
            Label174.Visible = False
            NumericUpDownDurataSquillo.Visible = True
        ElseIf ComboBoxTipoSIM.SelectedIndex = 1 Then
            ComboBoxSmsAckDati.Visible = False
            ComboBoxRingAckDati.Visible = False
            ComboBoxSmsAckVoce.Visible = True
            comboBoxRingAckVoce.Visible = True
            Label174.Visible = True
            NumericUpDownDurataSquillo.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Index 3 enables the custom operator group. Indices 0, 1 and 2 disable it and fill fixed
    ''' credit and service centre numbers plus a credit mode. Presets 1 and 2 also set the SMS
    ''' credit text, while preset 0 uses mode 1 and leaves that text untouched. Setting
    ''' ComboBoxCreditMode chains into its handler: mode 0 enables the text group and mode 1
    ''' disables it. Any other index, including -1, changes nothing.
    ''' </summary>
    Private Sub ComboBoxOperatore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOperatore.SelectedIndexChanged
        If ComboBoxOperatore.SelectedIndex = 3 Then
            'Altro non standard
            DratefenGroupBoxAltroOperatore.Enabled = True

        ElseIf ComboBoxOperatore.SelectedIndex = 0 Then
            'TIM
            DratefenGroupBoxAltroOperatore.Enabled = False

            TextBoxNRCredito.Text = "+404"
            ComboBoxCreditMode.SelectedIndex = 1			'Significa aver inserito il credito residuo USSD
            TextBoxNRCentroServizi.Text = "+393492000200"
        ElseIf ComboBoxOperatore.SelectedIndex = 1 Then
            'Vodafone
            DratefenGroupBoxAltroOperatore.Enabled = False

            TextBoxNRCredito.Text = "+40916"
            ComboBoxCreditMode.SelectedIndex = 0			'SMS invio con specifiche testo
            TextBoxSMSCreditText.Text = "pre cre sin"
            TextBoxNRCentroServizi.Text = "+393359609600"
        ElseIf ComboBoxOperatore.SelectedIndex = 2 Then
            'Wind
            DratefenGroupBoxAltroOperatore.Enabled = False

            TextBoxNRCredito.Text = "4155"
            ComboBoxCreditMode.SelectedIndex = 0			'SMS invio con specifiche testo
            TextBoxSMSCreditText.Text = "Saldo"
            TextBoxNRCentroServizi.Text = "+393205858500"
        End If
    End Sub
    ''' <summary>
    ''' Index 0 disables and clears the second input number. Any other index enables it and, if it
    ''' is empty, seeds it with the international prefix so only the local part needs typing. The
    ''' NUMIN3 to NUMIN5 and NUMOUT2 to NUMOUT5 handlers below apply the same rule to their own pair
    ''' of controls.
    ''' </summary>
    Private Sub ComboBoxAbilitaNUMIN2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMIN2.SelectedIndexChanged
        If ComboBoxAbilitaNUMIN2.SelectedIndex = 0 Then
            TextBoxNUMIN2.Enabled = False
            TextBoxNUMIN2.Text = ""
        Else
            TextBoxNUMIN2.Enabled = True
            If TextBoxNUMIN2.Text = "" Then TextBoxNUMIN2.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMIN3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMIN3.SelectedIndexChanged
        If ComboBoxAbilitaNUMIN3.SelectedIndex = 0 Then
            TextBoxNUMIN3.Enabled = False
            TextBoxNUMIN3.Text = ""
        Else
            TextBoxNUMIN3.Enabled = True
            If TextBoxNUMIN3.Text = "" Then TextBoxNUMIN3.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMIN4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMIN4.SelectedIndexChanged
        If ComboBoxAbilitaNUMIN4.SelectedIndex = 0 Then
            TextBoxNUMIN4.Enabled = False
            TextBoxNUMIN4.Text = ""
        Else
            TextBoxNUMIN4.Enabled = True
            If TextBoxNUMIN4.Text = "" Then TextBoxNUMIN4.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMIN5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMIN5.SelectedIndexChanged
        If ComboBoxAbilitaNUMIN5.SelectedIndex = 0 Then
            TextBoxNUMIN5.Enabled = False
            TextBoxNUMIN5.Text = ""
        Else
            TextBoxNUMIN5.Enabled = True
            If TextBoxNUMIN5.Text = "" Then TextBoxNUMIN5.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMOUT2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMOUT2.SelectedIndexChanged
        If ComboBoxAbilitaNUMOUT2.SelectedIndex = 0 Then
            TextBoxNUMOUT2.Enabled = False
            TextBoxNUMOUT2.Text = ""
        Else
            TextBoxNUMOUT2.Enabled = True
            If TextBoxNUMOUT2.Text = "" Then TextBoxNUMOUT2.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMOUT3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMOUT3.SelectedIndexChanged
        If ComboBoxAbilitaNUMOUT3.SelectedIndex = 0 Then
            TextBoxNUMOUT3.Enabled = False
            TextBoxNUMOUT3.Text = ""
        Else
            TextBoxNUMOUT3.Enabled = True
            If TextBoxNUMOUT3.Text = "" Then TextBoxNUMOUT3.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMOUT4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMOUT4.SelectedIndexChanged
        If ComboBoxAbilitaNUMOUT4.SelectedIndex = 0 Then
            TextBoxNUMOUT4.Enabled = False
            TextBoxNUMOUT4.Text = ""
        Else
            TextBoxNUMOUT4.Enabled = True
            If TextBoxNUMOUT4.Text = "" Then TextBoxNUMOUT4.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub
    Private Sub ComboBoxAbilitaNUMOUT5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaNUMOUT5.SelectedIndexChanged
        If ComboBoxAbilitaNUMOUT5.SelectedIndex = 0 Then
            TextBoxNUMOUT5.Enabled = False
            TextBoxNUMOUT5.Text = ""
        Else
            TextBoxNUMOUT5.Enabled = True
            If TextBoxNUMOUT5.Text = "" Then TextBoxNUMOUT5.Text = TextBoxCodiceInternazionale.Text
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause is attached. Index 0 disables the alarm 1 group; any other index,
    ''' including -1, enables it.
    ''' </summary>
    Private Sub ComboBoxAlarmEnableIN1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboBoxAlarmEnableIN1.SelectedIndex = 0 Then
            DratefenGroupBoxAllarme1.Enabled = False
        Else
            DratefenGroupBoxAllarme1.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' Same rule as above, for the alarm 2 group.
    ''' </summary>
    Private Sub ComboBoxAlarmEnableIN2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboBoxAlarmEnableIN2.SelectedIndex = 0 Then
            DratefenGroupBoxAllarme2.Enabled = False
        Else
            DratefenGroupBoxAllarme2.Enabled = True

        End If
    End Sub

    Private Sub ComboBoxAlarmEnableTempMAX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableTempMAX.SelectedIndexChanged
        Call AlarmTmax()
    End Sub
    Private Sub ComboBoxAlarmEnableTempMIN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableTempMIN.SelectedIndexChanged
        Call AlarmTmin()
    End Sub

    ''' <summary>
    ''' Indices 3 and 7 copy output 1's timing into txtSecondiSquillo, and 4 and 8 copy output 2's;
    ''' in those cases the field and its label are shown. Any other index hides both. The decimal
    ''' Value is converted to text implicitly, so 30 becomes "30".
    ''' </summary>
    Private Sub ComboBoxComandoCostoZero_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoCostoZero.SelectedIndexChanged
        If ComboBoxComandoCostoZero.SelectedIndex = 3 Or ComboBoxComandoCostoZero.SelectedIndex = 7 Then
            txtSecondiSquillo.Text = Me.numUpDownTemporizzazioneOut1.Value
            txtSecondiSquillo.Visible = True
            LabelSecondiComandoCostoZero.Visible = True
        ElseIf ComboBoxComandoCostoZero.SelectedIndex = 4 Or ComboBoxComandoCostoZero.SelectedIndex = 8 Then
            txtSecondiSquillo.Text = Me.numUpDownTemporizzazioneOut2.Value()
            txtSecondiSquillo.Visible = True
            LabelSecondiComandoCostoZero.Visible = True
        Else
            txtSecondiSquillo.Visible = False
            LabelSecondiComandoCostoZero.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Tests the same index set (3, 4, 7, 8) that ComboBoxComandoCostoZero_SelectedIndexChanged and
    ''' getSMSFastStr use for the seconds field; keep all three in step when indices change.
    ''' </summary>
    Private Function Attiva_SezioneSecondi(ByVal indice As Integer) As Boolean
        If indice = 3 Or indice = 4 Or indice = 7 Or indice = 8 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Only index 1 disables the PIN group; any other, including -1, enables it.
    ''' </summary>
    Private Sub ComboBoxPin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPin.SelectedIndexChanged
        If ComboBoxPin.SelectedIndex = 1 Then
            'Pin invalido
            DratefenGroupBoxPINCode.Enabled = False

        Else
            DratefenGroupBoxPINCode.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' The reverse pattern: only index 0 enables the SMS credit text group, and -1 disables it.
    ''' </summary>
    Private Sub ComboBoxCreditMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCreditMode.SelectedIndexChanged
        If ComboBoxCreditMode.SelectedIndex = 0 Then
            DratefenGroupBoxTestoSMSCredito.Enabled = True
        Else
            DratefenGroupBoxTestoSMSCredito.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Stops Timer4 and returns to CONNESSIONE with both navigation buttons enabled.
    ''' </summary>
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        Me.Timer4.Stop()
        stato = Schermata.CONNESSIONE
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' codiciInternazionali is keyed by list position. Passing Text ByRef copies the result back
    ''' into the box. For a missing key, including -1, TryGetValue yields Nothing and the box is
    ''' emptied. The first input and output numbers are overwritten with the prefix only when they
    ''' don't already start with "+", so numbers already in international form survive a country
    ''' change.
    ''' </summary>
    Private Sub ComboBoxNazioneSim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxNazioneSim.SelectedIndexChanged
        Try
            codiciInternazionali.TryGetValue(ComboBoxNazioneSim.SelectedIndex, TextBoxCodiceInternazionale.Text)

        Catch ex As Exception

        End Try

        ' In VB an empty string compares equal to Nothing, so an emptied box also becomes "+".
        If TextBoxCodiceInternazionale.Text = Nothing Then
            TextBoxCodiceInternazionale.Text = "+"
        End If
        If TextBoxNUMIN1.Text.StartsWith("+") = False Then TextBoxNUMIN1.Text = TextBoxCodiceInternazionale.Text
        If TextBoxNUMOUT1.Text.StartsWith("+") = False Then TextBoxNUMOUT1.Text = TextBoxCodiceInternazionale.Text

    End Sub
    ''' <summary>
    ''' The value written to register 259 depends on whether TextBoxOUT1 shows the OUT_Chiuso
    ''' resource text: 256 if it does, 272 otherwise. An empty reply goes to sendModbusError, and
    ''' only a non-empty reply shows the success message. No port is opened here, unlike the counter
    ''' buttons. Timer4 is paused before the write and started again afterwards.
    ''' </summary>
    Private Sub ButtonOpenCloseOUT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenCloseOUT1.Click
        Dim reg(2) As Byte
        Timer4.Stop()
        If TextBoxOUT1.Text = My.Resources.OUT_Chiuso Then
            reg = mRtu.Write_Single_Register(259, 256)
            If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
        Else
            reg = mRtu.Write_Single_Register(259, 272)
            If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
        End If
        If reg.Length > 0 Then visualizzaMsg(My.Resources.OperazioneEseguita)
        Timer4.Start()
    End Sub
    ''' <summary>
    ''' Same pattern as output 1, writing 257 or 273 to register 259.
    ''' </summary>
    Private Sub ButtonOpenCloseOUT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenCloseOUT2.Click
        Dim reg(2) As Byte
        Timer4.Stop()
        If TextBoxOUT2.Text = My.Resources.OUT_Chiuso Then
            reg = mRtu.Write_Single_Register(259, 257)
            If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
        Else
            reg = mRtu.Write_Single_Register(259, 273)
            If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
        End If
        If reg.Length > 0 Then visualizzaMsg(My.Resources.OperazioneEseguita)
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Opens the port named in cmbModbusCom at 38400 baud, no parity, 8 data bits, one stop bit and
    ''' no handshake, then reads holding register 267 to get the decimal count. The Finally block
    ''' closes the port and restarts Timer4 on every exit, including the early Return after a failed
    ''' read and a cancelled dialog.
    ''' </summary>
    Private Sub ButtonResetCount1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetCount1.Click
        Dim reg(2) As Byte
        Dim val(1) As Integer
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, Parity.None, 8, StopBits.One, 300, Handshake.None)
            val = mRtu.Read_Holding_Registers(267, 1)
            If val.Length = 0 Then Me.rcvModbusError(Nothing) : Return
            ' Bits 8 and 9 of register 267 (mask 768) hold counter 1's decimals, 0 to 3. A
            ' register value of 513 gives (513 And 768)/256 = 2, while counter 2 reads bits 0 and
            ' 1 of the same value and gets 1.
            Dim decimals As Integer = (val(0) And 768) / 256
            Dim frmSetC As New frmSetContatore(TextBoxCount1.Text, decimals)
            If frmSetC.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ReDim val(1)
                ' The new value is scaled to an integer by 10^decimals and split into a high word
                ' first and a low word second. For example, 700.00 with 2 decimals becomes 70000,
                ' giving a high word of 1 and a low word of 70000 And &HFFFF = 4464.
                val(0) = ((Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF0000) / 65536
                val(1) = (Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF
                ' The pair is written to registers 115 and 116. Counters 2 to 4 use 117, 119 and
                ' 121, and each counter then writes its own value, 65364 to 65367, to register
                ' 259.
                reg = mRtu.Write_Multiple_Register(115, 2, val)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
                reg = mRtu.Write_Single_Register(259, 65364)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Same sequence as counter 1, but the decimals come from bits 0 and 1 of register 267 and the
    ''' value pair goes to 117.
    ''' </summary>
    Private Sub ButtonResetCount2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetCount2.Click
        Dim reg(2) As Byte
        Dim val(1) As Integer
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, Parity.None, 8, StopBits.One, 300, Handshake.None)
            val = mRtu.Read_Holding_Registers(267, 1)
            If val.Length = 0 Then Me.rcvModbusError(Nothing) : Return
            Dim decimals As Integer = val(0) And 3
            Dim frmSetC As New frmSetContatore(TextBoxCount2.Text, decimals)
            If frmSetC.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ReDim val(1)
                val(0) = ((Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF0000) / 65536
                val(1) = (Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF
                reg = mRtu.Write_Multiple_Register(117, 2, val)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
                reg = mRtu.Write_Single_Register(259, 65365)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try

    End Sub
    ''' <summary>
    ''' Same sequence, reading register 268, with decimals in bits 8 and 9 and the value pair at
    ''' 119.
    ''' </summary>
    Private Sub ButtonResetCount3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetCount3.Click
        Dim reg(2) As Byte
        Dim val(1) As Integer
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, Parity.None, 8, StopBits.One, 300, Handshake.None)
            val = mRtu.Read_Holding_Registers(268, 1)
            If val.Length = 0 Then Me.rcvModbusError(Nothing) : Return
            Dim decimals As Integer = (val(0) And 768) / 256
            Dim frmSetC As New frmSetContatore(TextBoxCount3.Text, decimals)
            If frmSetC.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ReDim val(1)
                val(0) = ((Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF0000) / 65536
                val(1) = (Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF
                reg = mRtu.Write_Multiple_Register(119, 2, val)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
                reg = mRtu.Write_Single_Register(259, 65366)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Same sequence, reading register 268, with decimals in bits 0 and 1 and the value pair at
    ''' 121.
    ''' </summary>
    Private Sub ButtonResetCount4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetCount4.Click
        Dim reg(2) As Byte
        Dim val(1) As Integer
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, Parity.None, 8, StopBits.One, 300, Handshake.None)
            val = mRtu.Read_Holding_Registers(268, 1)
            If val.Length = 0 Then Me.rcvModbusError(Nothing) : Return
            Dim decimals As Integer = val(0) And 3
            Dim frmSetC As New frmSetContatore(TextBoxCount4.Text, decimals)
            If frmSetC.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ReDim val(1)
                val(0) = ((Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF0000) / 65536
                val(1) = (Convert.ToDouble(frmSetC.numNewVal.Value) * (10 ^ decimals)) And &HFFFF
                reg = mRtu.Write_Multiple_Register(121, 2, val)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
                reg = mRtu.Write_Single_Register(259, 65367)
                If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause is attached. Writes 51746 to register 259 with the same pause, error and
    ''' success handling as the output buttons.
    ''' </summary>
    Private Sub ButtonAggiornaSignal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim reg(2) As Byte
        Timer4.Stop()
        reg = mRtu.Write_Single_Register(259, 51746)
        If reg.Length = 0 Then Me.sendModbusError(Nothing, True)
        If reg.Length > 0 Then visualizzaMsg(My.Resources.OperazioneEseguita)
        Timer4.Start()
    End Sub
    ''' <summary>
    ''' Sets ComboBoxPrintPassword to index 1 before switching to CFG_TASCABILE_FAST.
    ''' </summary>
    Private Sub btnReportSMSfast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportSMSfast.Click
        stato = Schermata.CFG_TASCABILE_FAST
        ComboBoxPrintPassword.SelectedIndex = 1
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        Me.nuovaTab()
    End Sub
    ''' <summary>
    ''' Returns the selected item's text; with nothing selected the index is -1 and the result is
    ''' Nothing.
    ''' </summary>
    Private Function getSMSFastStr(ByRef cmb As System.Windows.Forms.ComboBox, ByRef num As System.Windows.Forms.NumericUpDown) As String
        Dim ret As String
        ret = cmb.SelectedItem
        ' The same indices 3, 4, 7 and 8 that show the seconds field get the seconds appended. For
        ' example, a selected item "A" with value 30 gives "A 30s".
        If cmb.SelectedIndex = 3 Or cmb.SelectedIndex = 4 Or cmb.SelectedIndex = 7 Or cmb.SelectedIndex = 8 Then
            ret = String.Format("{0} {1}s", ret, num.Value)
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Builds the SMS command report from four multi-line resources. Each is split on CR and LF
    ''' with empty entries dropped, so a CRLF pair or a blank line yields no element. The i-th line
    ''' of each resource then forms one row.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        '---------------------------------------SMSCOMANDI------------------
        Dim text As String = String.Format("{0}", My.Resources.rpTitleSMScomandi)
        Dim filters() As Char = {Chr(13), Chr(10)}

        Dim rpSMScmds() As String
        Dim rpSMS As String = My.Resources.rpSMScmds
        rpSMScmds = rpSMS.Split(filters, StringSplitOptions.RemoveEmptyEntries)

        Dim rpParams() As String
        Dim rpParamsStr As String = My.Resources.rpSMSparams
        rpParams = rpParamsStr.Split(filters, StringSplitOptions.RemoveEmptyEntries)

        Dim rpSMSdescr() As String
        Dim rpSMSdescrstr As String = My.Resources.rpSMSdescrs
        rpSMSdescr = rpSMSdescrstr.Split(filters, StringSplitOptions.RemoveEmptyEntries)

        Dim rpSMSexample() As String
        Dim rpSMSexample1 As String = My.Resources.rpSMSexamples
        rpSMSexample = rpSMSexample1.Split(filters, StringSplitOptions.RemoveEmptyEntries)

        Dim rp As New dsSMScomandi

        ' rp holds a single header row: the column captions plus the title.
        rp.DataTable1.AddDataTable1Row(My.Resources.rpSMScomandiC1, My.Resources.rpSMScomandiC2, My.Resources.rpSMScomandiC3, text, My.Resources.rpSMScomandiC4)


        Dim ds As New dsSMScomandi
        ' The loop runs over the command lines, so the other three resources need at least as many
        ' lines or indexing throws IndexOutOfRangeException. A line removed from only one resource
        ' shifts its later lines onto the wrong commands. The title repeats in the fourth column
        ' of every row.
        For i As Integer = 0 To rpSMScmds.Length - 1
            Dim row() As String = {rpSMScmds(i), rpParams(i), rpSMSdescr(i), text, rpSMSexample(i)}
            ds.Tables(0).Rows.Add(row)
        Next

        Dim rptDlg As New frmReportSMScomandi(rp, ds)
        rptDlg.ShowDialog()

        '-------------------------------------------------------------------
    End Sub

End Class
