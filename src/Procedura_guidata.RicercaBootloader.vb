' Finds a device on the serial ports and updates its firmware, as steps of a wizard. The automatic
' search tries each port first as a Modbus RTU device at 38400 baud. If a port does not answer
' that way, the search looks for a bootloader through SerialCommandProcessor. A device that is
' found leads to the applications menu, or to the update screen when its firmware is below a
' threshold or absent. The update runs in stages: a BackgroundWorker parses the chosen hex file
' into hexImage, Timer6 polls the flash erase, and Timer3 polls the write, with a shared counter
' that aborts a stalled stage. Timer5 runs around each serial exchange so the processor can check
' for response timeouts, and each screen change sets stato before calling nuovaTab.
Imports System.IO      ' Permette l'accesso al file system
Imports System.IO.Ports ' Permette l'accesso alle risorse della COM (porta seriale)
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Imports Controlli                           ' Importo libreria nuova
Imports System.ComponentModel
Imports System.Resources
Imports System.Security
Imports System.Environment

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ' ******************************************************************************
    ' *************************** GESTIONI SU TAB **********************************
    ' ******************************************************************************
    Private Sub showStatoConnesso()
        ' Puts the connected text in the status box, followed by firmwareVers, which the last
        ' successful checkConnected stored.
        txtStato.Text = My.Resources.StConnesso
        txtStato.Text = txtStato.Text + String.Format("{0}", Me.firmwareVers)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    ''' <summary>
    ''' Keeps a single page in the tab control by swapping page 0 for the page stored for the
    ''' current stato, so stato must be set before every call. The caption is blanked so the page
    ''' shows no title.
    ''' </summary>
    Private Sub nuovaTab()
        Tab.TabPages.RemoveAt(0)
        Tab.TabPages.Add(Me.tabs(stato))
        Tab.TabPages(0).Text = ""
    End Sub

    Private Sub check_numin()

    End Sub

    ''' <summary>
    ''' Fills the port combo and, if a port answers the Modbus probe, selects it and shows the
    ''' connected state. With no answering port the first entry stays selected and the status reads
    ''' not connected.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Dim coms As String() = New String() {}
        coms = mCom.Get_Serial
        ' Sorting and then reversing tries ports in descending string order. For example, COM1,
        ' COM3, COM9 and COM10 are tried as COM9, COM3, COM10, COM1.
        System.Array.Sort(coms)
        System.Array.Reverse(coms)
        Dim i As Integer

        If (coms.Length > 0) Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            cmbModbusCom.SelectedIndex = 0
            For i = 0 To coms.Length - 1
                If checkConnected(coms(i)) Then
                    cmbModbusCom.SelectedIndex = i
                    showStatoConnesso()
                    Return True
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        Dim i As Integer

        ' Shows the search page and disables navigation while ports are probed one by one. The
        ' first device found ends the handler with Exit Sub, and only a loop that runs out of
        ' ports reaches the not-found screen at the end.
        Me.stato = Schermata.RICERCA_AUTOMATICA
        nuovaTab()
        Me.offline = False
        setOffline(Me.offline)
        Me.btnIndietro.Enabled = False
        Me.btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0

        ricautComs = mCom.Get_Serial
        System.Array.Sort(ricautComs)
        System.Array.Reverse(ricautComs)

        If (ricautComs.Length > 0) Then
            For i = 0 To ricautComs.Length - 1
                ' Progress is the share of ports tried so far. With 3 ports the bar shows 33, 67
                ' and 100, because the Double quotient is rounded when assigned.
                pBarRicercaAut.Value = (((i + 1) * 100) / ricautComs.Length)
                ' A port that answers the Modbus probe holds running application firmware. The
                ' probe also sets firmwareVers, which the threshold below tests.
                If checkConnected(ricautComs(i)) Then

                    ' Inserita ricerca alla 38400, di questo prodotto
                    check_fw_rel(ricautComs(i), 38400, 0, 1)
                    ' The combo is refilled with every port and the found one is selected, so
                    ' later Modbus screens use that port.
                    cmbModbusCom.Items.Clear()
                    cmbModbusCom.Items.AddRange(System.Array.ConvertAll(ricautComs, Function(o) CType(o, Object)))
                    cmbModbusCom.SelectedIndex = i

                    mCom.Serial_Close()
                    'fine inserimento

                    If (firmwareVers < 2411) And (firmwareVers <> 65535) Then
                        visualizzaMsg(My.Resources.OldFirmware)
                        If Not gobootloader(i) Then
                            visualizzaMsg(My.Resources.NonTrovatoZ)
                            bootloader_fail()
                        End If
                        Exit Sub
                    End If
                    txtStato.Text = My.Resources.StConnesso + firmwareVers.ToString
                    visualizzaMsg(My.Resources.TrovatoZ)
                    stato = Schermata.MENU_APPLICAZIONI
                    nuovaTab()
                    Me.btnIndietro.Enabled = True
                    Me.btnAvanti.Enabled = False
                    Exit Sub
                End If
                ' This port gave no Modbus answer, so the next step looks for a bootloader on it.
                ' Timer5 must run so that waits for a reply can time out.
                Timer5.Start()
                serialCommProc = New SerialCommandProcessor(hexImage)
                serialCommProc.PortName = ricautComs(i)
                serialCommProc.PortOpen()
                If serialCommProc.CheckBL Then
                    ' retrieveInfo reads the bootloader information. 1 means an application is
                    ' present, so the device is reset to leave the bootloader and probed again
                    ' over Modbus. 0 sends the user straight to the update screen. 2 means no
                    ' reply.
                    Select Case retrieveInfo()
                        Case 1
                            ' retrieveInfo closed the port
                            serialCommProc.PortOpen()
                            serialCommProc.SendResetMCU()
                            Threading.Thread.Sleep(1000)
                            serialCommProc.portClose()
                            Timer5.Stop()
                            ' After the reset the application should answer Modbus. This branch
                            ' uses a lower firmware threshold, 2139, than the direct Modbus path.
                            ' If the probe fails here, the code falls through to close the port
                            ' and try the next one.
                            If checkConnected(ricautComs(i)) Then
                                ' Inserita ricerca alla 38400, di questo prodotto
                                check_fw_rel(ricautComs(i), 38400, 0, 1)
                                cmbModbusCom.Items.Clear()
                                cmbModbusCom.Items.AddRange(System.Array.ConvertAll(ricautComs, Function(o) CType(o, Object)))
                                cmbModbusCom.SelectedIndex = i
                                mCom.Serial_Close()
                                'fine inserimento

                                If (firmwareVers < 2139) And (firmwareVers <> 65535) Then
                                    visualizzaMsg(My.Resources.OldFirmware)
                                    If Not gobootloader(i) Then
                                        visualizzaMsg(My.Resources.NonTrovatoZ)
                                        bootloader_fail()
                                    End If
                                    Exit Sub
                                End If
                                txtStato.Text = My.Resources.StConnesso + firmwareVers.ToString
                                visualizzaMsg(My.Resources.TrovatoZ)
                                stato = Schermata.MENU_APPLICAZIONI
                                nuovaTab()
                                Me.btnIndietro.Enabled = True
                                Me.btnAvanti.Enabled = False
                                Exit Sub
                            End If
                        Case 0
                            txtFWVersion.Text = My.Resources.FWAssente
                            ' Passing 1 makes gobootloader skip its own bootloader check, since
                            ' this branch has already found the bootloader.
                            If Not gobootloader(i, 1) Then
                                visualizzaMsg(My.Resources.NonTrovatoZ)
                                bootloader_fail()
                            End If
                            Exit Sub
                        ' There is no Exit Sub after bootloader_fail here, so the loop goes on
                        ' with the next port.
                        Case 2
                            visualizzaMsg(My.Resources.Nosim)
                            Timer5.Stop()
                            serialCommProc.portClose()
                            bootloader_fail()
                    End Select
                End If
                ' Closes the port and stops the timeout timer before the next port is tried,
                ' whether or not a bootloader answered.
                serialCommProc.portClose()
                Timer5.Stop()
            Next
        End If
        visualizzaMsg(My.Resources.NonTrovatoZ)
        txtStato.Text = My.Resources.StNonConnesso
        Me.stato = Schermata.CONNESSIONE
        nuovaTab()
        Me.btnIndietro.Enabled = True
        Me.btnAvanti.Enabled = False
    End Sub

    ''' <summary>
    ''' Forces the bootloader on the first port where it can be reached. A Modbus device is switched
    ''' into bootloader mode, and any other port is tried directly. A port that fails the direct
    ''' attempt is reset before the loop moves on.
    ''' </summary>
    Private Sub btnBootLoader_Click(sender As System.Object, e As System.EventArgs) Handles btnBootLoader.Click
        Dim i As Integer
        Try

            Timer5.Start()

            Me.stato = Schermata.RICERCA_AUTOMATICA
            nuovaTab()
            Me.btnIndietro.Enabled = False
            Me.btnAvanti.Enabled = False
            pBarRicercaAut.Value = 0

            ricautComs = mCom.Get_Serial
            System.Array.Sort(ricautComs)
            System.Array.Reverse(ricautComs)

            If (ricautComs.Length > 0) Then
                For i = 0 To ricautComs.Length - 1
                    pBarRicercaAut.Value = (((i + 1) * 100) / ricautComs.Length)
                    If checkConnected(ricautComs(i)) Then
                        If Not gobootloader(i) Then
                            visualizzaMsg(My.Resources.NonTrovatoZ)
                            bootloader_fail()
                        End If
                        Exit Sub
                    End If
                    ' For a port with no Modbus answer, a successful bootloader entry ends the
                    ' search. Otherwise bl_reset resets the device through the processor that
                    ' gobootloader created for this port.
                    If gobootloader(i) Then Exit Sub
                    bl_reset()
                Next
            End If
            visualizzaMsg(My.Resources.NonTrovatoZ)
            txtStato.Text = My.Resources.StNonConnesso
            Me.stato = Schermata.CONNESSIONE
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = False
            Timer5.Stop()

        Catch ex As Exception
            visualizzaMsg(My.Resources.NonTrovatoZ)
            txtStato.Text = My.Resources.StNonConnesso
            Me.stato = Schermata.CONNESSIONE
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = False
            Timer5.Stop()
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new SerialCommandProcessor on port ricautComs(i), which means btnRicercaAut or
    ''' btnBootLoader must have filled ricautComs first. It sends the Modbus enable command and
    ''' waits 5 s before checking for the bootloader. The port is closed before retrieveInfo because
    ''' that function opens the port itself.
    ''' </summary>
    Private Function gobootloader(ByVal i As Integer, Optional j As Integer = 0) As Boolean
        Timer5.Start()

        serialCommProc = New SerialCommandProcessor(hexImage)
        serialCommProc.PortName = ricautComs(i)
        serialCommProc.PortOpen()
        serialCommProc.SendModbusEnable()
        Threading.Thread.Sleep(5000)
        ' With j = 1 the bootloader check is skipped and only the retrieveInfo reply decides. Any
        ' code other than 2 opens the update screen and returns True.
        If serialCommProc.CheckBL Or j = 1 Then
            serialCommProc.portClose()
            Timer5.Stop()
            If retrieveInfo() <> 2 Then
                txtStato.Text = My.Resources.StConnesso + firmwareVers.ToString
                stato = Schermata.AGGIORNAMENTO_SW
                nuovaTab()
                Me.btnIndietro.Enabled = True
                Me.btnAvanti.Enabled = False
                ' Home and send stay disabled on the update screen until a hex file has been
                ' loaded.
                Me.ButtonHome.Enabled = False
                Me.btnSendUpdateFw.Enabled = False
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' Resets the microcontroller through the current serialCommProc and waits 1 s for the restart.
    ''' The call needs a processor that gobootloader or the search loop has already created.
    ''' </summary>
    Private Sub bl_reset()
        serialCommProc.PortOpen()
        Timer5.Start()
        serialCommProc.SendResetMCU()         ' reset
        Threading.Thread.Sleep(1000)          ' attendo reset micro
        Timer5.Stop()
        serialCommProc.portClose()
    End Sub

    ''' <summary>
    ''' After the reset, returns to the connection screen and re-enables Home, which gobootloader
    ''' disables.
    ''' </summary>
    Private Sub bootloader_fail()
        bl_reset()
        stato = Schermata.CONNESSIONE
        nuovaTab()
        Me.btnIndietro.Enabled = True
        Me.btnAvanti.Enabled = False
        Me.ButtonHome.Enabled = True
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    ' Funzione per richiedere al datalogger le informazioni per il bootloader
    ' 0 : No codice app
    ' 1 : Tutto ok
    ' 2 : Nessuna risposta
    Private Function retrieveInfo() As Integer
        ' Opens the port itself, so callers close it first. The reply is read after a fixed 1 s
        ' wait, with no polling.
        serialCommProc.PortOpen()
        Timer5.Start()
        serialCommProc.GetInfo()
        Threading.Thread.Sleep(1000)
        Dim risp As String = serialCommProc.getOutput
        ' On code 2 the port stays open and Timer5 keeps running. The caller handling 2 stops
        ' and closes them itself.
        If risp = "" Then
            Return 2
        ElseIf risp = 65535 Then
            Timer5.Stop()
            serialCommProc.portClose()
            Return 0
        End If
        txtFWVersion.Text = risp
        Timer5.Stop()

        serialCommProc.portClose()

        Return 1
    End Function

    ''' <summary>
    ''' While Timer5 runs, each tick lets the processor check whether a pending reply has timed out.
    ''' The guard covers ticks that arrive before any processor exists.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If Not serialCommProc Is Nothing Then
            serialCommProc.ResponseTimeoutCheck()
        End If
    End Sub

    ''' <summary>
    ''' Starts the erase stage after the user confirms. appLength feeds the progress maths in
    ''' Timer3, and counter is the stall count shared by Timer6 and Timer3. DeleteAll starts the
    ''' erase, and Timer6 then polls it.
    ''' </summary>
    Private Sub btnSendUpdateFw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendUpdateFw.Click
        If visualizzaConfermaMsg(My.Resources.UpdateWarn) Then
            stato = Schermata.AGGIORNAMENTO_SW2
            nuovaTab()
            Me.ButtonHome.Enabled = False
            Me.btnAvanti.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.btnSelectFWUpdate.Enabled = False
            Me.btnSendUpdateFw.Enabled = False
            barUpdate.Value = 0
            Label332.Visible = True
            Label328.Visible = True
            Label329.Visible = False
            Label321.Visible = False
            appLength = hexImage.AppFWendAddr - hexImage.AppFWstartAddr
            counter = 0
            serialCommProc.PortOpen()
            Timer6.Start()
            Timer5.Start()
            serialCommProc.DeleteAll()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Ends the write stage, whether it succeeded, stalled or was stopped by the user. The port is
    ''' closed and reopened before the reset, with a 500 ms pause before and a 1 s wait after. The
    ''' connection page is shown in every case.
    ''' </summary>
    Private Sub doneUpdate(success As Boolean)
        Timer3.Stop()
        Timer5.Stop()
        serialCommProc.portClose()
        serialCommProc.PortOpen()
        Timer5.Start()
        Threading.Thread.Sleep(500)
        serialCommProc.SendResetMCU()         ' reset
        Threading.Thread.Sleep(1000)         ' attendo reset micro
        Timer5.Stop()
        serialCommProc.portClose()
        stato = Schermata.CONNESSIONE
        Me.btnIndietro.Enabled = False
        Me.btnAvanti.Enabled = True
        Me.ButtonHome.Enabled = True


        Me.btnSelectFWUpdate.Enabled = True
        Me.btnSendUpdateFw.Enabled = False
        nuovaTab()
        Select Case success
            Case True
                visualizzaMsg(My.Resources.UpdateOk)
                ' After a success the loaded image code becomes the displayed firmware version,
                ' and the pending code is cleared.
                txtFWVersion.Text = txtFwCode.Text
                txtFwCode.Text = ""
            Case False
                ' After a failure, if the bootloader no longer answers, the buttons and status are
                ' set to disconnected. In either case the firmware is reported as absent.
                Timer5.Start()
                serialCommProc.PortOpen()
                Threading.Thread.Sleep(1000)
                If Not serialCommProc.CheckBL Then
                    stato = Schermata.CONNESSIONE
                    Me.btnIndietro.Enabled = True
                    Me.btnAvanti.Enabled = False
                    txtStato.Text = My.Resources.StNonConnesso
                    nuovaTab()
                End If
                Timer5.Stop()
                serialCommProc.portClose()
                visualizzaMsg(My.Resources.UpdateFail)
                txtFWVersion.Text = My.Resources.FWAssente
        End Select
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Dim prev As UInteger
        ' Polls the erase. When all pages are reported erased, doneDelete(True) starts the write
        ' stage.
        If serialCommProc.getDeletedAllPages = True Then
            doneDelete(True)
        Else
            prev = deletingPage
            deletingPage = serialCommProc.getdeletingPage
            ' Erase fills 0 to 30 of the bar. For example, page 64 gives 64*30/128 = 15.
            barUpdate.Value = CDbl(deletingPage) * 30 / 128
            ' Stall detection as in Timer3: six ticks without a new page erased end the erase as
            ' failed.
            If deletingPage = prev Then
                counter += 1
                If counter = 6 Then
                    doneDelete(False)
                End If
            Else
                counter = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops the erase timers and closes the port. On success it reopens the port, zeroes counter
    ''' and starts Timer3 polling before UpdateFirmware begins writing.
    ''' </summary>
    Private Sub doneDelete(success As Boolean)
        Timer6.Stop()
        Timer5.Stop()
        serialCommProc.portClose()
        Select Case success
            Case True
                Label332.Visible = False
                Label329.Visible = True
                counter = 0
                Timer3.Start()
                serialCommProc.PortOpen()
                Timer5.Start()
                serialCommProc.UpdateFirmware()
            Case False
                ' On a failed erase the bootloader check and the messages match the failure branch
                ' of doneUpdate, and file selection is enabled again.
                Timer5.Start()
                serialCommProc.PortOpen()
                Threading.Thread.Sleep(1000)
                If Not serialCommProc.CheckBL Then
                    stato = Schermata.CONNESSIONE
                    Me.btnIndietro.Enabled = True
                    Me.btnAvanti.Enabled = False
                    txtStato.Text = My.Resources.StNonConnesso
                    nuovaTab()
                End If
                Timer5.Stop()
                serialCommProc.portClose()
                Me.btnSelectFWUpdate.Enabled = True
                visualizzaMsg(My.Resources.UpdateFail)
                txtFWVersion.Text = My.Resources.FWAssente
        End Select
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim prev As Integer
        ' UpdateAppFW is polled each tick, and a True result ends the write stage as a success.
        If serialCommProc.UpdateAppFW = True Then
            doneUpdate(True)
        Else
            prev = barUpdate.Value
            writingAddr = serialCommProc.getwritingAddr
            If (writingAddr > hexImage.AppFWstartAddr) And (writingAddr < hexImage.AppFWendAddr) Then
                ' Write phase fills 30 to 100. Only addresses strictly inside the image move the
                ' bar. Example: start &H1000, end &H9000 gives appLength &H8000; writingAddr &H5000
                ' gives &H4000*70/&H8000 + 30 = 65.
                barUpdate.Value = ((CDbl(writingAddr - hexImage.AppFWstartAddr) * 70) / CDbl(appLength)) + 30
            End If
            ' Stall detection: six consecutive Timer3 ticks with the bar unchanged abort the
            ' update as failed. Any movement resets the count, and the count is zeroed again when
            ' writing starts.
            If barUpdate.Value = prev Then
                counter += 1
                If counter = 6 Then
                    doneUpdate(False)
                End If
            Else
                counter = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' A user abort takes the same path as a stalled write: reset, then report failure.
    ''' </summary>
    Private Sub stopUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopUpdate.Click
        doneUpdate(False)
    End Sub

    ''' <summary>
    ''' Defaults the dialog to the hex filter (FilterIndex is 1-based) and to the program folder.
    ''' While the file is parsed in the background, the progress bar and stop button are hidden, so
    ''' no update can start yet.
    ''' </summary>
    Private Sub btnSelectFWUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFWUpdate.Click
        openFileDialog1.InitialDirectory = Path.GetDirectoryName(Application.ExecutablePath)
        openFileDialog1.Filter = "All files (*.*)|*.*|Hex files (*.hex)|*.hex"
        openFileDialog1.ShowReadOnly = True
        openFileDialog1.ReadOnlyChecked = True
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True
        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            stato = Schermata.AGGIORNAMENTO_SW
            nuovaTab()
            Me.ButtonHome.Enabled = False
            Me.btnAvanti.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.Label329.Visible = False
            Me.Label321.Visible = True
            Me.Label328.Visible = True
            Me.Label332.Visible = False
            Me.stopUpdate.Visible = False
            Me.stopUpdate.Enabled = False
            Me.barUpdate.Visible = False
            BackgroundWorker1.RunWorkerAsync(openFileDialog1)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the parse finishes. It restores the update page and enables
    ''' sending only when DoWork set fileOk.
    ''' </summary>
    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.stato = Schermata.AGGIORNAMENTO_SW
        nuovaTab()
        Me.ButtonHome.Enabled = True
        Me.btnAvanti.Enabled = False
        Me.btnIndietro.Enabled = True
        ' Bottom component visibility
        Me.Label329.Visible = True
        Me.Label321.Visible = False
        Me.Label328.Visible = False
        Me.barUpdate.Visible = True
        Me.stopUpdate.Visible = True
        Me.stopUpdate.Enabled = True
        If fileOk Then
            visualizzaMsg(My.Resources.HexSuccess)
            Me.btnSendUpdateFw.Enabled = True
            Me.txtFwCode.Text = hexImage.AppFWcode.ToString
        Else
            visualizzaMsg(My.Resources.HexFail)
            Me.btnSendUpdateFw.Enabled = False
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim BackgroundWorker1 As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim result As HexImage.FileOpenResult
        ' Runs on a worker thread and reads the field openFileDialog1 rather than the argument it
        ' was passed. A result other than ReadSuccess or ReadError leaves fileOk unchanged.
        result = hexImage.OpenHexFile(openFileDialog1)
        barvalue = hexImage.getProgress
        If result = HexImage.FileOpenResult.ReadSuccess Then
            serialCommProc.FinishPriorPendingRequest()
            fileOk = True
        ElseIf result = HexImage.FileOpenResult.ReadError Then
            serialCommProc.FinishPriorPendingRequest()
            fileOk = False
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Closes any port left open, then reads two holding registers from address 0 of Modbus slave 1
    ''' at 38400 8N1, allowing 4 retries with an 800 timeout. Every path closes the port before
    ''' returning, and any exception returns False.
    ''' </summary>
    Private Function checkConnected(ByVal com As String) As Boolean

        Dim dati As Integer()

        Try
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            mCom.Serial_Open(com, 38400, Parity.None, 8, StopBits.One, 100, Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 4
            mRtu.Timeout = 800
            mRtu.Address = 1
            ReDim dati(-1)
            dati = mRtu.Read_Holding_Registers(0, 2)

            If dati.Length = 2 Then
                ' The device is accepted when the high byte of the first register is &H40, so
                ' &H4012 passes and &H3F12 does not. The second register becomes firmwareVers.
                If (dati(0) \ 256) = &H40 Then
                    firmwareVers = dati(1)
                    mCom.Serial_Close()
                    Return True
                End If
            End If

            mCom.Serial_Close()
            Return False

        Catch ex As Exception
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same probe as checkConnected, but with 8 retries and a 1000 timeout, so it tolerates a
    ''' slower answer.
    ''' </summary>
    Private Function TestCfgcheckConnected(ByVal com As String) As Boolean

        Dim dati As Integer()

        Try
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            mCom.Serial_Open(com, 38400, Parity.None, 8, StopBits.One, 100, Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 8
            mRtu.Timeout = 1000
            mRtu.Address = 1
            ReDim dati(-1)

            dati = mRtu.Read_Holding_Registers(0, 2)

            If dati.Length = 2 Then
                If (dati(0) \ 256) = &H40 Then
                    firmwareVers = dati(1)
                    mCom.Serial_Close()
                    Return True
                End If
            End If

            mCom.Serial_Close()
            Return False

        Catch ex As Exception
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            Return False
        End Try

    End Function


    'ritorna true se la connessione avviene, è necessario ricavare dopo la versione
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Dim par As IO.Ports.Parity
        Dim dati As Integer()

        Try
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

            ' Maps p to the parity setting: 0 is none, 2 is even, and any other value, such as 1,
            ' is odd.
            If p = 0 Then
                par = Parity.None
            ElseIf p = 2 Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, par, 8, StopBits.One, 100, Handshake.None)
            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Timeout = 800
            mRtu.Address = addr
            ReDim dati(-1)

            ' Reads one holding register from the given slave address. The port is closed here
            ' only when an exception occurs, so callers close it with mCom.Serial_Close, as the
            ' search does.
            dati = mRtu.Read_Holding_Registers(0, 1)

            If dati.Length = 1 Then
                Return True
            End If

            Return False

        Catch ex As Exception
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If
            Return False
        End Try
    End Function
End Class
