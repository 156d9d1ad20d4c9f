' Test page of the setup wizard. On each Timer4 tick it opens the selected serial port, checks the
' connection and reads Modbus holding registers to show inputs, outputs, counters, totals, alarms,
' status LEDs and the device clock. btnSendStrum sends the configuration through sendModbus, or
' starts the automatic search when offline and ricercaOffline fails. The page state lives in
' stato, and each change of it is followed by a call to nuovaTab. On closing, the form asks for
' confirmation and, when serialCommProc exists, sends an MCU reset.
Imports Controlli
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Closes the port first if it is still open, then shows the read error together with the
    ''' exception.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)

        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
        End If


        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click

        ' If offline and ricercaOffline returns False, the wizard switches to automatic search. It
        ' resets the parity and baud combos to their first entry, runs Timer2_action once at once,
        ' then starts Timer2, and it skips the send.
        If offline = True Then

            If ricercaOffline() = False Then
                stato = Schermata.RICERCA_AUTOMATICA
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                btnIndietro.Enabled = False
                btnAvanti.Enabled = True
                cmbModbusParity.SelectedIndex = 0
                cmbModbusBaud.SelectedIndex = 0
                Timer2_action()
                Timer2.Start()
                Exit Sub
            Else

            End If
        Else

        End If

        ' Both buttons stay disabled and pBar3 stays visible while sendModbus runs. pBar3 is
        ' zeroed and hidden again once the call returns.
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0


        pBar3.Visible = True
        sendModbus(pBar3, True)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False

        nuovaTab()

    End Sub

    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        ' Goes back to the SIM configuration step with both navigation buttons enabled.
        stato = Schermata.CONFIGURAZIONE_SIM
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        Try
            Dim bdrate As String
            bdrate = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            bdrate = bdrate.Substring(0, bdrate.IndexOf(" "))
            Dim sParity As IO.Ports.Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                sParity = IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                sParity = IO.Ports.Parity.Even
            Else
                sParity = IO.Ports.Parity.Odd
            End If
            ' The port opens at 38400, no parity, 8 data bits and one stop bit, and the Modbus
            ' client targets address 1 with 8 retries and a 1000 ms timeout.
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 8
            mRtu.Address = 1
            mRtu.Timeout = 1000
            ' A failed connection test stops the polling timer, warns about the Modbus parameters
            ' and returns the wizard to the connection step.
            If TestCfgcheckConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)) = False Then

                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = Schermata.CONNESSIONE

                txtStato.Text = My.Resources.StNonConnesso
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                nuovaTab()
            End If

            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

            Dim valore(8) As Integer
            Dim valori(2) As Integer

            pBarReading.Value = 10

            ' Register 241 holds inputs 1-4 in bits 0-3 and register 242 holds outputs 1-2 in bits
            ' 0-1. A set bit shows the closed text. For example, valore(0) = 5 marks IN1 and IN3
            ' closed and IN2 and IN4 open.
            valore = mRtu.Read_Holding_Registers(241, 2) ' ingressi

            If valore(0) And 1 Then
                TextBoxIN1.Text = My.Resources.IN_Chiuso
            Else
                TextBoxIN1.Text = My.Resources.IN_Aperto
            End If

            If (valore(0) And 2) Then
                TextBoxIN2.Text = My.Resources.IN_Chiuso
            Else
                TextBoxIN2.Text = My.Resources.IN_Aperto
            End If

            If valore(0) And 4 Then
                TextBoxIN3.Text = My.Resources.IN_Chiuso
            Else
                TextBoxIN3.Text = My.Resources.IN_Aperto
            End If
            If (valore(0) And 8) Then
                TextBoxIN4.Text = My.Resources.IN_Chiuso
            Else
                TextBoxIN4.Text = My.Resources.IN_Aperto
            End If

            If valore(1) And 1 Then
                TextBoxOUT1.Text = My.Resources.OUT_Chiuso
            Else
                TextBoxOUT1.Text = My.Resources.OUT_Aperto
            End If
            If (valore(1) And 2) Then
                TextBoxOUT2.Text = My.Resources.OUT_Chiuso
            Else
                TextBoxOUT2.Text = My.Resources.OUT_Aperto
            End If

            'letture delle configurazioni
            valore = mRtu.Read_Holding_Registers(267, 2)
            ' Bits 8-9 give a value of 0-3 and bits 0-1 another value of 0-3. Example: 513
            ' (0x0201) gives decimali1 = 2 and decimali2 = 1. The division is exact because the
            ' mask leaves only multiples of 256.
            Dim decimali1 As Integer = (valore(0) And 768) / 256
            Dim decimali2 As Integer = (valore(0) And 3)
            ' Register 268 is split the same way to give the decimal counts for channels 3 and 4.
            Dim decimali3 As Integer = (valore(1) And 768) / 256
            Dim decimali4 As Integer = (valore(1) And 3)

            pBarReading.Value = 50

            Dim valori_E(3) As Integer

            ' Registers 269-272 hold one multiplier per channel. Each multiplier scales both that
            ' channel's count and its total.
            valore = mRtu.Read_Holding_Registers(269, 4)
            valori_E(0) = valore(0)
            valori_E(1) = valore(1)
            valori_E(2) = valore(2)
            valori_E(3) = valore(3)
            ' Registers 243-258 form eight 32-bit values: the first four are the channel counts
            ' and the last four are the channel totals.
            valore = mRtu.Read_Holding_Registers(243, 16)
            Dim v_32(15) As UInt32
            Dim k As Double

            For i = 0 To 15
                v_32(i) = valore(i)
            Next

            ' Each count spans two 16-bit registers, high word first, then is scaled by its
            ' multiplier and a power of ten. Example: registers 1 and 34464 give 1*65536+34464 =
            ' 100000; with multiplier 3 and decimali1 = 2 this shows 3000.
            k = v_32(0) * 65536 + v_32(1)
            TextBoxCount1.Text = ((k * valori_E(0)) / (10 ^ decimali1)).ToString
            k = v_32(2) * 65536 + v_32(3)
            TextBoxCount2.Text = ((k * valori_E(1)) / (10 ^ decimali2)).ToString
            k = v_32(4) * 65536 + v_32(5)
            TextBoxCount3.Text = ((k * valori_E(2)) / (10 ^ decimali3)).ToString
            k = v_32(6) * 65536 + v_32(7)
            TextBoxCount4.Text = ((k * valori_E(3)) / (10 ^ decimali4)).ToString

            pBarReading.Value = 80

            ' Totals use the same high-word-first pairing and the same per-channel multiplier and
            ' decimals as the counts, taken from v_32(8) to v_32(15).
            k = v_32(8) * 65536 + v_32(9)
            TextBoxTot1.Text = ((k * valori_E(0)) / (10 ^ decimali1)).ToString
            k = v_32(10) * 65536 + v_32(11)
            TextBoxTot2.Text = ((k * valori_E(1)) / (10 ^ decimali2)).ToString
            k = v_32(12) * 65536 + v_32(13)
            TextBoxTot3.Text = ((k * valori_E(2)) / (10 ^ decimali3)).ToString
            k = v_32(14) * 65536 + v_32(15)
            TextBoxTot4.Text = ((k * valori_E(3)) / (10 ^ decimali4)).ToString

            pBarReading.Value = 80
            ' Register 260 is shown as a plain decimal number.
            valore = mRtu.Read_Holding_Registers(260, 1)
            TextBoxPassword.Text = valore(0).ToString

            pBarReading.Value = 100
            Dim temp As Single
            'allarmi
            valore = mRtu.Read_Holding_Registers(261, 2)
            ' The second alarm register passes through getint and is divided by 100 for the
            ' temperature. The first alarm register sets the signal bar.
            temp = getint(valore(1)) / 100 ' temperatura
            TextBoxTemp.Text = temp.ToString(0)
            ' ProgressBar.Value throws if the register is outside the bar's Minimum..Maximum
            ' range, and the Catch below absorbs that.
            ProgressBarSignal.Value = (valore(0).ToString)
            '-------------------------- lettura dello stato -----------------------------

            valore = mRtu.Read_Holding_Registers(238, 1)

            ' Register 238 is a bit field: bits 0-3 drive the ring, SMS, registration and credit
            ' LEDs, bits 9 and 10 drive the SIM and no-GSM LEDs, and bit 15 drives the SMS/ring
            ' error LED. For example, 513 lights only the ring and SIM LEDs.
            If valore(0) And 1 Then
                PictureBoxLedRing.Image = My.Resources.led_acceso
            Else
                PictureBoxLedRing.Image = My.Resources.led_spento
            End If

            If valore(0) And 2 Then
                PictureBoxLedSMS.Image = My.Resources.led_acceso
            Else
                PictureBoxLedSMS.Image = My.Resources.led_spento
            End If

            If valore(0) And 4 Then
                PictureBoxLedRegistrazione.Image = My.Resources.led_acceso
            Else
                PictureBoxLedRegistrazione.Image = My.Resources.led_spento
            End If

            If valore(0) And 8 Then
                PictureBoxLedCredit.Image = My.Resources.led_acceso
            Else
                PictureBoxLedCredit.Image = My.Resources.led_spento
            End If

            If valore(0) And 512 Then
                PictureBoxSim.Image = My.Resources.led_acceso
            Else
                PictureBoxSim.Image = My.Resources.led_spento
            End If


            If valore(0) And 1024 Then
                PictureBoxNoGSM.Image = My.Resources.led_acceso
            Else
                PictureBoxNoGSM.Image = My.Resources.led_spento
            End If

            If valore(0) And 32768 Then
                PictureBoxLedSMSRINGErr.Image = My.Resources.led_acceso
            Else
                PictureBoxLedSMSRINGErr.Image = My.Resources.led_spento
            End If

            Dim Date_time As DateTime
            valore = mRtu.Read_Holding_Registers(175, 2)

            ' Registers 175-176 give seconds since 1 Jan 2000 00:00:00, high word first. For
            ' example, 1 and 20864 give 86400 seconds, which shows as 2/1/2000 and 0:0:0, with no
            ' zero padding.
            Dim l As Integer = valore(0) * 65536.0 + valore(1)

            Dim minDateTd As New DateTime(2000, 1, 1, 0, 0, 0)
            Date_time = DateAdd(DateInterval.Second, l, minDateTd)

            txtDataTest.Text = Date_time.Day & "/" & Date_time.Month & "/" & Date_time.Year
            txtOraTest.Text = Date_time.Hour & ":" & Date_time.Minute & ":" & Date_time.Second

            mCom.Serial_Close()

        Catch ex As Exception

            ' Any failure ends the tick silently: the port is closed, no message is shown and
            ' pBarReading keeps its last value.
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

        End Try

    End Sub

    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' When the confirmation returns False, closing is cancelled through e.Cancel. If a serial
        ' process exists, the device is also reset and the wizard returns to the intro page with
        ' its timers stopped.
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then
            If serialCommProc IsNot Nothing Then


                serialCommProc.PortOpen()
                Timer5.Start()
                serialCommProc.SendResetMCU()

                ' The one-second Sleep blocks the UI thread after SendResetMCU before Timer5 is
                ' stopped and the port is closed.
                System.Threading.Thread.Sleep(1000)
                Timer5.Stop()
                serialCommProc.portClose()

                Timer4.Stop()

                Timer2.Stop()
                Timer5.Stop()
                stato = Schermata.INTRO
                Timer4.Stop()
                txtStato.Text = My.Resources.StNonConnesso
                btnAvanti.Enabled = True
                btnIndietro.Enabled = False
                nuovaTab()
            End If
            e.Cancel = True
        Else
            ' After a confirmed close, the reset is still sent when serialCommProc exists, and the
            ' form then closes normally.
            If serialCommProc IsNot Nothing Then


                serialCommProc.PortOpen()
                Timer5.Start()
                serialCommProc.SendResetMCU()

                System.Threading.Thread.Sleep(1000)
                Timer5.Stop()
                serialCommProc.portClose()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears every menu item and leaves only FileToolStripMenuItem1.
    ''' </summary>
    Public Sub EasySetupInit()
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1})


    End Sub

End Class
