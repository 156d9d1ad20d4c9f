' Event handlers and helpers for a wizard form's command and test settings.
' ButtonViewTascabile_Click turns the sixteen ComboBoxFast selections into a one-row dataset and
' opens it in a report dialog. The calibration, clock and counter-preset handlers exchange
' registers with a device through mRtu. Each of them stops Timer4 before the exchange and restarts
' it afterwards, and each follows its data write with a write to register 259. cercaComandiVeloci,
' decode_comandiVeloci and decode_comandi convert in both directions between a combo's
' SelectedIndex and the id held at that position in comandiVelociId. The remaining handlers filter
' keystrokes, fill the date fields and keep decimal places in step.
Imports Controlli
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the pocket-card report from the current form state. One row is filled from all
    ''' sixteen command combos, the zero-cost command and, optionally, the password. The row is
    ''' shown modally in frmReportSMSfast.
    ''' </summary>
    Private Sub ButtonViewTascabile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewTascabile.Click
        Dim dataSource As New dsSMSfast
        Dim report As frmReportSMSfast

        ' The variable names are not in combo order: ComboBoxFast2 and ComboBoxFast3 fill val8 and
        ' val9. The AddDataTable1Row call lists them so that the row's columns still follow combo
        ' order 0 to 15.
        Dim val1, val2, val3, val4, val5, val6, val7, val0, val10, val11, val12, val13, val14, val15, val8, val9, stringagratuiti, psw As String
        Dim emp = " "
        ' Entries at index 3 and 7 take their time from numUpDownTemporizzazioneOut1, and every
        ' other entry uses Out2. Each text gets a leading space.
        If ComboBoxFast0.SelectedIndex = 3 Or ComboBoxFast0.SelectedIndex = 7 Then
            val0 = emp & getSMSFastStr(ComboBoxFast0, numUpDownTemporizzazioneOut1)
        Else
            val0 = emp & getSMSFastStr(ComboBoxFast0, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast1.SelectedIndex = 3 Or ComboBoxFast1.SelectedIndex = 7 Then
            val1 = emp & getSMSFastStr(ComboBoxFast1, numUpDownTemporizzazioneOut1)
        Else
            val1 = emp & getSMSFastStr(ComboBoxFast1, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast2.SelectedIndex = 3 Or ComboBoxFast2.SelectedIndex = 7 Then
            val8 = emp & getSMSFastStr(ComboBoxFast2, numUpDownTemporizzazioneOut1)
        Else
            val8 = emp & getSMSFastStr(ComboBoxFast2, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast3.SelectedIndex = 3 Or ComboBoxFast3.SelectedIndex = 7 Then
            val9 = emp & getSMSFastStr(ComboBoxFast3, numUpDownTemporizzazioneOut1)
        Else
            val9 = emp & getSMSFastStr(ComboBoxFast3, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast4.SelectedIndex = 3 Or ComboBoxFast4.SelectedIndex = 7 Then
            val2 = emp & getSMSFastStr(ComboBoxFast4, numUpDownTemporizzazioneOut1)
        Else
            val2 = emp & getSMSFastStr(ComboBoxFast4, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast5.SelectedIndex = 3 Or ComboBoxFast5.SelectedIndex = 7 Then
            val3 = emp & getSMSFastStr(ComboBoxFast5, numUpDownTemporizzazioneOut1)
        Else
            val3 = emp & getSMSFastStr(ComboBoxFast5, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast6.SelectedIndex = 3 Or ComboBoxFast6.SelectedIndex = 7 Then
            val4 = emp & getSMSFastStr(ComboBoxFast6, numUpDownTemporizzazioneOut1)
        Else
            val4 = emp & getSMSFastStr(ComboBoxFast6, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast7.SelectedIndex = 3 Or ComboBoxFast7.SelectedIndex = 7 Then
            val5 = emp & getSMSFastStr(ComboBoxFast7, numUpDownTemporizzazioneOut1)
        Else
            val5 = emp & getSMSFastStr(ComboBoxFast7, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast8.SelectedIndex = 3 Or ComboBoxFast8.SelectedIndex = 7 Then
            val6 = emp & getSMSFastStr(ComboBoxFast8, numUpDownTemporizzazioneOut1)
        Else
            val6 = emp & getSMSFastStr(ComboBoxFast8, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast9.SelectedIndex = 3 Or ComboBoxFast9.SelectedIndex = 7 Then
            val7 = emp & getSMSFastStr(ComboBoxFast9, numUpDownTemporizzazioneOut1)
        Else
            val7 = emp & getSMSFastStr(ComboBoxFast9, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast10.SelectedIndex = 3 Or ComboBoxFast10.SelectedIndex = 7 Then
            val10 = emp & getSMSFastStr(ComboBoxFast10, numUpDownTemporizzazioneOut1)
        Else
            val10 = emp & getSMSFastStr(ComboBoxFast10, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast11.SelectedIndex = 3 Or ComboBoxFast11.SelectedIndex = 7 Then
            val11 = emp & getSMSFastStr(ComboBoxFast11, numUpDownTemporizzazioneOut1)
        Else
            val11 = emp & getSMSFastStr(ComboBoxFast11, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast12.SelectedIndex = 3 Or ComboBoxFast12.SelectedIndex = 7 Then
            val12 = emp & getSMSFastStr(ComboBoxFast12, numUpDownTemporizzazioneOut1)
        Else
            val12 = emp & getSMSFastStr(ComboBoxFast12, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast13.SelectedIndex = 3 Or ComboBoxFast13.SelectedIndex = 7 Then
            val13 = emp & getSMSFastStr(ComboBoxFast13, numUpDownTemporizzazioneOut1)
        Else
            val13 = emp & getSMSFastStr(ComboBoxFast13, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast14.SelectedIndex = 3 Or ComboBoxFast14.SelectedIndex = 7 Then
            val14 = emp & getSMSFastStr(ComboBoxFast14, numUpDownTemporizzazioneOut1)
        Else
            val14 = emp & getSMSFastStr(ComboBoxFast14, numUpDownTemporizzazioneOut2)
        End If
        If ComboBoxFast15.SelectedIndex = 3 Or ComboBoxFast15.SelectedIndex = 7 Then
            val15 = emp & getSMSFastStr(ComboBoxFast15, numUpDownTemporizzazioneOut1)
        Else
            val15 = emp & getSMSFastStr(ComboBoxFast15, numUpDownTemporizzazioneOut2)
        End If
        ' Combines the zero-cost label and the selected zero-cost command, followed by a line
        ' break, with the report title into one field.
        stringagratuiti = String.Format("{0} : {1} {2}", My.Resources.Resources.rpCostoZero, ComboBoxComandoCostoZero.SelectedItem + vbCrLf, My.Resources.Resources.rpTitleSMSfast)
        psw = String.Format("{0} : {1}", My.Resources.Resources.rpPsw, TextBoxPasswordTascabile.Text)
        ' The password line is kept only when the first entry of ComboBoxPrintPassword is
        ' selected. Otherwise an empty string is passed, which matches the group box that
        ' ComboBoxPrintPassword_SelectedIndexChanged disables.
        If ComboBoxPrintPassword.SelectedIndex <> 0 Then psw = ""
        ' The argument order sets the row's column order, so it must stay aligned with the columns
        ' of DataTable1.
        dataSource.DataTable1.AddDataTable1Row(val0, val1, val8, val9, val2, val3, val4, val5, val6, val7, val10, val11, val12, val13, val14, val15, stringagratuiti, psw)
        ' The dataset is handed to the report form, and ShowDialog blocks until that form is
        ' closed.
        report = New frmReportSMSfast(dataSource)
        report.ShowDialog()
    End Sub

    Private Sub ComboBoxPrintPassword_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPrintPassword.SelectedIndexChanged
        ' The password group box is editable only while index 0 is selected, the same index that
        ' makes ButtonViewTascabile_Click print the password.
        If ComboBoxPrintPassword.SelectedIndex = 0 Then DratefenGroupBoxPasswordTascabile.Enabled = True Else DratefenGroupBoxPasswordTascabile.Enabled = False
    End Sub

    ''' <summary>
    ''' Adds a user offset to the value held in register 237 and writes the sum back, then writes 0
    ''' to register 259.
    ''' </summary>
    Private Sub ButtonTaraturaTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTaraturaTemp.Click
        Dim request(2) As Byte
        Dim newTaratura(2) As Integer
        Dim aduTaratura(2) As Integer
        ' Timer4 is stopped for the whole exchange. The Finally block restarts it even on the
        ' early Return after a failed read.
        Timer4.Stop()
        Try
            ' An empty array from the read is treated as a failed receive. The handler reports it
            ' and stops before anything is written.
            aduTaratura = mRtu.Read_Holding_Registers(237, 1)
            If aduTaratura.Length = 0 Then rcvModbusError(Nothing) : Return
            ' The offset is scaled by 100 and added to the current register value. For example, a
            ' stored 2500 with NumericTaratura at 1.5 gives 2500 + 150 = 2650.
            newTaratura(0) = CInt(aduTaratura(0) + (NumericTaratura.Value * 100))
            request = mRtu.Write_Single_Register(237, newTaratura(0))
            If request.Length = 0 Then sendModbusError(Nothing, True)
            ' request is overwritten here, so the check that follows, and the success message,
            ' depend only on the result of this second write.
            request = mRtu.Write_Single_Register(259, 0)
            If request.Length = 0 Then sendModbusError(Nothing, True)
            If request.Length > 0 Then visualizzaMsg(My.Resources.OperazioneEseguita)
        Finally
            Timer4.Start()
        End Try
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click, btnHelp.Click
        showHelp()
    End Sub

    ''' <summary>
    ''' Filters keystrokes for the numeric fields. Numeric characters pass, as do code 8
    ''' (backspace), 22 (Ctrl+V), 3 (Ctrl+C) and 43 ('+'). Any other key is swallowed by setting
    ''' Handled.
    ''' </summary>
    Private Sub text_KeyPress_num(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxNUMIN1.KeyPress, TextBoxNUMIN2.KeyPress, TextBoxNUMIN3.KeyPress, TextBoxNUMIN4.KeyPress, TextBoxNUMIN5.KeyPress, TextBoxNUMOUT1.KeyPress, TextBoxNUMOUT2.KeyPress, TextBoxNUMOUT3.KeyPress, TextBoxNUMOUT4.KeyPress, TextBoxNUMOUT5.KeyPress, TextBoxNRCredito.KeyPress, TextBoxCodiceInternazionale.KeyPress
        If Char.IsNumber(e.KeyChar) Or Convert.ToInt32(e.KeyChar) = 8 Or Convert.ToInt32(e.KeyChar) = 22 Or Convert.ToInt32(e.KeyChar) = 3 Or Convert.ToInt32(e.KeyChar) = 43 Then
            Return
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same filtering as text_KeyPress_num, but letters and space (code 32) are also allowed, and
    ''' '+' is not.
    ''' </summary>
    Private Sub text_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxLabelVrete.KeyPress, TextBoxLabelOpen.KeyPress, TextBoxLabelEnable.KeyPress, TextBoxLabelDisable.KeyPress, TextBoxLabelIN1.KeyPress, TextBoxLabelIN2.KeyPress, TextBoxLabelIN3.KeyPress, TextBoxLabelIN4.KeyPress, TextBoxLabelClose.KeyPress, TextBoxLabelCount1.KeyPress, TextBoxLabelCount2.KeyPress, TextBoxLabelCount3.KeyPress, TextBoxLabelCount4.KeyPress, TextBoxLabelOUT1.KeyPress, TextBoxLabelOUT2.KeyPress, TextBoxLabelTot1.KeyPress, TextBoxLabelTot2.KeyPress, TextBoxLabelTot3.KeyPress, TextBoxLabelTot4.KeyPress, TextBoxPinCode.KeyPress, TextBoxSMSCreditText.KeyPress, TextBoxNRCentroServizi.KeyPress, TextBoxAlarmVreteText.KeyPress, TextBoxPasswordTascabile.KeyPress
        If Char.IsNumber(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Convert.ToInt32(e.KeyChar) = 8 Or Convert.ToInt32(e.KeyChar) = 22 Or Convert.ToInt32(e.KeyChar) = 3 Or Convert.ToInt32(e.KeyChar) = 32 Then
            Return
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Copies the PC's current date and time into the date fields. The year is stored as an offset
    ''' from 2000, so a year in the 2000s becomes its last two digits.
    ''' </summary>
    Private Sub ButtonAggiornaDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAggiornaDataOra.Click
        Dim newDate As Date
        newDate = Now
        ' Each assignment throws if the value lies outside that NumericUpDown's Minimum and
        ' Maximum, so the ranges must cover every possible day, month, hour, minute, second and
        ' year offset.
        NumUpDownDay.Value = newDate.Day
        NumUpDownYear.Value = newDate.Year - 2000
        NumUpDownMonth.Value = newDate.Month
        NumUpDownHour.Value = newDate.Hour
        NumUpDownMinute.Value = newDate.Minute
        NumUpDownSecond.Value = newDate.Second
    End Sub

    ''' <summary>
    ''' Switches the wizard to the configuration menu screen: back is enabled, forward is disabled
    ''' and the form is set offline. Button12_Click does exactly the same.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato = Schermata.MENU_CFG
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato = Schermata.MENU_CFG
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub

    ''' <summary>
    ''' Sends the PC clock to the device as the number of seconds since midnight on 1 January 2000,
    ''' split over two 16-bit registers starting at 173.
    ''' </summary>
    Private Sub btnSetPcTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPcTime.Click
        Timer4.Stop()
        Dim myDate As Date = Now
        Dim init As New Date(2000, 1, 1, 0, 0, 0)
        Dim newTime(1) As Integer
        Dim distance As Long
        Dim esito() As Byte
        ' DateDiff counts whole seconds between the fixed base date and now, and the result is
        ' held in a Long.
        distance = DateDiff(DateInterval.Second, init, myDate)
        ' The high 16 bits go first and the low 16 bits second. For example, 100000 seconds gives
        ' high = 1 and low = 100000 - 65536 = 34464.
        newTime(0) = CInt((distance And &HFFFF0000) / 65536)
        newTime(1) = CLng(distance And &HFFFF)
        esito = mRtu.Write_Multiple_Register(173, 2, newTime)
        ' The command register is written only after both time registers. Timer4 stays stopped
        ' through both writes and the half-second pause, so no tick can run in between.
        esito = mRtu.Write_Single_Register(259, &HFF10)
        System.Threading.Thread.Sleep(500)
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Presets counter 1. Its decimal count is read from bits 8 and 9 of register 267. The user is
    ''' asked for the new value, which is scaled to an integer and written to registers 123 and 124,
    ''' followed by a write to register 259.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim newData(1) As Integer
        Dim response() As Integer
        Dim myRequest(2) As Byte
        Dim decimals As Integer
        Dim frmSetC As frmSetContatore
        Timer4.Stop()
        Try
            ' This handler opens the serial port itself, and its Finally block closes the port and
            ' restarts Timer4 on every exit path, including the early Return.
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            response = mRtu.Read_Holding_Registers(267, 1)
            If response.Length = 0 Then rcvModbusError(Nothing) : Return
            ' Masking with &H300 and dividing by 256 extracts bits 8 and 9. For example, a
            ' register value of &H0201 gives decimals = 2.
            decimals = CInt((response(0) And &H300) / 256)
            frmSetC = New frmSetContatore(TextBoxTot1.Text, decimals)
            If frmSetC.ShowDialog() = Windows.Forms.DialogResult.OK Then
                newData = New Int32(1) {}
                ' The entered value is scaled by 10^decimals and split into a high and a low word.
                ' For example, 1000.00 with 2 decimals becomes 100000, which gives words 1 and
                ' 34464.
                newData(0) = CInt(((frmSetC.numNewVal.Value * (10 ^ decimals)) And &HFFFF0000) / 65536)
                newData(1) = CInt(CLng((frmSetC.numNewVal.Value * (10 ^ decimals))) And &HFFFF)
                myRequest = mRtu.Write_Multiple_Register(123, 2, newData)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
                ' Each counter's preset uses its own value in register 259: 65368, 65369, 65370
                ' and 65371 for counters 1 to 4.
                myRequest = mRtu.Write_Single_Register(259, 65368)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Presets counter 2 in the same way as Button16_Click. Here the decimal count comes from the
    ''' low two bits of register 267, and the value goes to registers 125 and 126.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim newData(1) As Integer
        Dim response() As Integer
        Dim myRequest(2) As Byte
        Dim decimals As Integer
        Dim frmSetC As frmSetContatore
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            response = mRtu.Read_Holding_Registers(267, 1)
            If response.Length = 0 Then rcvModbusError(Nothing) : Return
            ' Masking with &H3 keeps bits 0 and 1. For example, &H0201 gives decimals = 1, while
            ' counter 1 reads 2 from the same register.
            decimals = response(0) And &H3
            frmSetC = New frmSetContatore(TextBoxTot2.Text, decimals)
            If frmSetC.ShowDialog() = Windows.Forms.DialogResult.OK Then
                newData = New Int32(1) {}
                newData(0) = CInt(((frmSetC.numNewVal.Value * (10 ^ decimals)) And &HFFFF0000) / 65536)
                newData(1) = CInt(CLng((frmSetC.numNewVal.Value * (10 ^ decimals))) And &HFFFF)
                myRequest = mRtu.Write_Multiple_Register(125, 2, newData)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
                myRequest = mRtu.Write_Single_Register(259, 65369)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Presets counter 3. The decimal count comes from bits 8 and 9 of register 268, the value is
    ''' written to registers 127 and 128, and the command value is 65370.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim newData(1) As Integer
        Dim response() As Integer
        Dim myRequest(2) As Byte
        Dim decimals As Integer
        Dim frmSetC As frmSetContatore
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            response = mRtu.Read_Holding_Registers(268, 1)
            If response.Length = 0 Then rcvModbusError(Nothing) : Return
            decimals = CInt((response(0) And &H300) / 256)
            frmSetC = New frmSetContatore(TextBoxTot3.Text, decimals)
            If frmSetC.ShowDialog() = Windows.Forms.DialogResult.OK Then
                newData = New Int32(1) {}
                newData(0) = CInt(((frmSetC.numNewVal.Value * (10 ^ decimals)) And &HFFFF0000) / 65536)
                newData(1) = CInt(CLng((frmSetC.numNewVal.Value * (10 ^ decimals))) And &HFFFF)
                myRequest = mRtu.Write_Multiple_Register(127, 2, newData)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
                myRequest = mRtu.Write_Single_Register(259, 65370)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Presets counter 4. The decimal count comes from the low two bits of register 268, the value
    ''' is written to registers 129 and 130, and the command value is 65371.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim newData(1) As Integer
        Dim response() As Integer
        Dim myRequest(2) As Byte
        Dim decimals As Integer
        Dim frmSetC As frmSetContatore
        Timer4.Stop()
        Try
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            response = mRtu.Read_Holding_Registers(268, 1)
            If response.Length = 0 Then rcvModbusError(Nothing) : Return
            decimals = response(0) And &H3
            frmSetC = New frmSetContatore(TextBoxTot4.Text, decimals)
            If frmSetC.ShowDialog() = Windows.Forms.DialogResult.OK Then
                newData = New Int32(1) {}
                newData(0) = CInt(((frmSetC.numNewVal.Value * (10 ^ decimals)) And &HFFFF0000) / 65536)
                newData(1) = CInt(CLng((frmSetC.numNewVal.Value * (10 ^ decimals))) And &HFFFF)
                myRequest = mRtu.Write_Multiple_Register(129, 2, newData)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
                myRequest = mRtu.Write_Single_Register(259, 65371)
                If myRequest.Length = 0 Then sendModbusError(Nothing, True)
            End If
        Finally
            mCom.Serial_Close()
            Timer4.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps counter 1's pulse weight, alarm, total-alarm and threshold fields showing the chosen
    ''' number of decimal places. The three handlers below do the same for counters 2 to 4.
    ''' </summary>
    Private Sub numUpDownDecimal1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUpDownDecimal1.ValueChanged
        NumericUpDownPesoImpulsoCount1.DecimalPlaces = numUpDownDecimal1.Value
        NumericUpDownAlarmvalueCount1.DecimalPlaces = numUpDownDecimal1.Value
        NumericUpDownAlarmValueTot1.DecimalPlaces = numUpDownDecimal1.Value
        NumericUpDownSoglia1.DecimalPlaces = numUpDownDecimal1.Value
    End Sub

    Private Sub numUpDownDecimal2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUpDownDecimal2.ValueChanged
        NumericUpDownPesoImpulsoCount2.DecimalPlaces = numUpDownDecimal2.Value
        NumericUpDownAlarmvalueCount2.DecimalPlaces = numUpDownDecimal2.Value
        NumericUpDownAlarmValueTot2.DecimalPlaces = numUpDownDecimal2.Value
        NumericUpDownSoglia2.DecimalPlaces = numUpDownDecimal2.Value
    End Sub

    Private Sub numUpDownDecimal3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUpDownDecimal3.ValueChanged
        NumericUpDownPesoImpulsoCount3.DecimalPlaces = numUpDownDecimal3.Value
        NumericUpDownAlarmvalueCount3.DecimalPlaces = numUpDownDecimal3.Value
        NumericUpDownAlarmValueTot3.DecimalPlaces = numUpDownDecimal3.Value
        NumericUpDownSoglia3.DecimalPlaces = numUpDownDecimal3.Value
    End Sub

    Private Sub numUpDownDecimal4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUpDownDecimal4.ValueChanged
        NumericUpDownPesoImpulsoCount4.DecimalPlaces = numUpDownDecimal4.Value
        NumericUpDownAlarmvalueCount4.DecimalPlaces = numUpDownDecimal4.Value
        NumericUpDownAlarmValueTot4.DecimalPlaces = numUpDownDecimal4.Value
        NumericUpDownSoglia4.DecimalPlaces = numUpDownDecimal4.Value
    End Sub

    ''' <summary>
    ''' Fills values(0) to values(15) with the ids at each combo's selected position in
    ''' comandiVelociId. The array must hold at least sixteen elements, and every combo needs a
    ''' selection, because SelectedIndex is -1 when nothing is selected.
    ''' </summary>
    Public Sub cercaComandiVeloci(ByRef values() As Int32)
        values(0) = comandiVelociId.Item(ComboBoxFast0.SelectedIndex)
        values(1) = comandiVelociId.Item(ComboBoxFast1.SelectedIndex)
        values(2) = comandiVelociId.Item(ComboBoxFast2.SelectedIndex)
        values(3) = comandiVelociId.Item(ComboBoxFast3.SelectedIndex)
        values(4) = comandiVelociId.Item(ComboBoxFast4.SelectedIndex)
        values(5) = comandiVelociId.Item(ComboBoxFast5.SelectedIndex)
        values(6) = comandiVelociId.Item(ComboBoxFast6.SelectedIndex)
        values(7) = comandiVelociId.Item(ComboBoxFast7.SelectedIndex)
        values(8) = comandiVelociId.Item(ComboBoxFast8.SelectedIndex)
        values(9) = comandiVelociId.Item(ComboBoxFast9.SelectedIndex)
        values(10) = comandiVelociId.Item(ComboBoxFast10.SelectedIndex)
        values(11) = comandiVelociId.Item(ComboBoxFast11.SelectedIndex)
        values(12) = comandiVelociId.Item(ComboBoxFast12.SelectedIndex)
        values(13) = comandiVelociId.Item(ComboBoxFast13.SelectedIndex)
        values(14) = comandiVelociId.Item(ComboBoxFast14.SelectedIndex)
        values(15) = comandiVelociId.Item(ComboBoxFast15.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Reverses cercaComandiVeloci. For each id it searches comandiVelociId linearly for the first
    ''' equal entry, then selects that position in the matching combo.
    ''' </summary>
    Public Sub decode_comandiVeloci(ByRef values() As Int32)

        ' The positions start at 0, so an id missing from comandiVelociId leaves its combo on the
        ' first entry. If an id appears more than once, the first match is used.
        Dim comandoVeloce(values.Length - 1) As Integer

        For i As Integer = 0 To values.Length - 1
            For ind As Integer = 0 To comandiVelociId.Count - 1
                If values(i) = comandiVelociId(ind) Then
                    comandoVeloce(i) = ind
                    Exit For
                End If
            Next
        Next
        ' values must hold at least sixteen ids, because positions 0 to 15 are read here. The
        ' array passed ByRef is not modified.
        ComboBoxFast0.SelectedIndex = comandoVeloce(0)
        ComboBoxFast1.SelectedIndex = comandoVeloce(1)
        ComboBoxFast2.SelectedIndex = comandoVeloce(2)
        ComboBoxFast3.SelectedIndex = comandoVeloce(3)
        ComboBoxFast4.SelectedIndex = comandoVeloce(4)
        ComboBoxFast5.SelectedIndex = comandoVeloce(5)
        ComboBoxFast6.SelectedIndex = comandoVeloce(6)
        ComboBoxFast7.SelectedIndex = comandoVeloce(7)
        ComboBoxFast8.SelectedIndex = comandoVeloce(8)
        ComboBoxFast9.SelectedIndex = comandoVeloce(9)
        ComboBoxFast10.SelectedIndex = comandoVeloce(10)
        ComboBoxFast11.SelectedIndex = comandoVeloce(11)
        ComboBoxFast12.SelectedIndex = comandoVeloce(12)
        ComboBoxFast13.SelectedIndex = comandoVeloce(13)
        ComboBoxFast14.SelectedIndex = comandoVeloce(14)
        ComboBoxFast15.SelectedIndex = comandoVeloce(15)
    End Sub

    ''' <summary>
    ''' Returns the position of value in comandiVelociId using the same first-match search. Nothing
    ''' converts to 0 for an Integer, so an id that is not found returns 0, the same result as a
    ''' match at the first position.
    ''' </summary>
    Public Function decode_comandi(ByRef value As Int32) As Integer
        decode_comandi = Nothing
        For ind As Integer = 0 To comandiVelociId.Count - 1
            If value = comandiVelociId(ind) Then
                decode_comandi = ind
                Exit For
            End If
        Next
    End Function

End Class
