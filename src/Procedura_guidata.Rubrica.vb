' Packs and unpacks pulse-weight settings between form controls and Modbus register words, and
' manages a SIM phonebook held on a serial Modbus RTU device. The phonebook handlers share one
' pattern: close any open port, call setconnParams, write command words to registers 275, 277 and
' 259, poll register 275, then update the local cache in postiOccupati and simNumeri and redraw
' the list with aggiorna_elenco_numeri. Device failures go through erroreRubrica or a Catch that
' closes the port and re-enables DratefenGroupBoxRubricaEstesa. The remaining handlers route
' control changes to shared alarm, timer and application-selection logic.
Imports System.IO

Imports It.Sviluppo
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    Public Sub read_pesi_impulsi(ByRef values() As Integer)
        ' Each flag is one bit, isolated by a mask and shifted down by dividing by a power of two,
        ' giving 0 or 1 as the combo index. For example, values(0) = &H8102 gives comboPesatura1
        ' index 1 and comboPesatura2 index 0. values must hold at least six elements.
        Me.comboPesatura1.SelectedIndex = (values(0) And &H8000) / 2 ^ 15
        Me.comboPesatura2.SelectedIndex = (values(0) And &H80) / 2 ^ 7
        Me.comboPesatura3.SelectedIndex = (values(1) And &H8000) / 2 ^ 15
        Me.comboPesatura4.SelectedIndex = (values(1) And &H80) / 2 ^ 7
        ' The handlers are called directly because setting SelectedIndex to its current value
        ' raises no event. comboPesatura1_SelectedIndexChanged resets numUpDownDecimal1 to 0 when
        ' the index is 0, so the combos must be applied before the decimals below.
        comboPesatura1_SelectedIndexChanged(Nothing, Nothing)
        comboPesatura2_SelectedIndexChanged(Nothing, Nothing)
        comboPesatura3_SelectedIndexChanged(Nothing, Nothing)
        comboPesatura4_SelectedIndexChanged(Nothing, Nothing)
        ' Bits 8-9 and 0-1 hold the decimal-place counts. With &H8102, decimals 1 is (&H100)/256 =
        ' 1 and decimals 2 is 2.
        Me.numUpDownDecimal1.Value = (values(0) And &H300) / 2 ^ 8
        Me.numUpDownDecimal2.Value = (values(0) And &H3)
        Me.numUpDownDecimal3.Value = (values(1) And &H300) / 2 ^ 8
        Me.numUpDownDecimal4.Value = (values(1) And &H3)
        numUpDownDecimal1_ValueChanged(Nothing, Nothing)
        numUpDownDecimal2_ValueChanged(Nothing, Nothing)
        numUpDownDecimal3_ValueChanged(Nothing, Nothing)
        numUpDownDecimal4_ValueChanged(Nothing, Nothing)

        ' The raw count is scaled down by its decimal setting: values(2) = 1234 with 2 decimals
        ' shows 12.34. A result outside the control's Minimum/Maximum makes the Value setter
        ' throw.
        Me.NumericUpDownPesoImpulsoCount1.Value = CDbl(values(2)) / (10 ^ Me.numUpDownDecimal1.Value)
        Me.NumericUpDownPesoImpulsoCount2.Value = CDbl(values(3)) / (10 ^ Me.numUpDownDecimal2.Value)
        Me.NumericUpDownPesoImpulsoCount3.Value = CDbl(values(4)) / (10 ^ Me.numUpDownDecimal3.Value)
        Me.NumericUpDownPesoImpulsoCount4.Value = CDbl(values(5)) / (10 ^ Me.numUpDownDecimal4.Value)

    End Sub



    ''' <summary>
    ''' This is the inverse of read_pesi_impulsi and writes into the caller's array in place, so the
    ''' array must hold at least six elements.
    ''' </summary>
    Public Sub imposta_pesi_impulsi(ByRef values() As Integer)

        ' Example: combo1 = 1, decimals1 = 1, combo2 = 0, decimals2 = 2 gives 32768 + 256 + 0 + 2
        ' = 33026, which is &H8102, the same word read_pesi_impulsi decodes.
        values(0) = Me.comboPesatura1.SelectedIndex * 2 ^ 15 + Me.numUpDownDecimal1.Value * 2 ^ 8 + Me.comboPesatura2.SelectedIndex * 2 ^ 7 + Me.numUpDownDecimal2.Value  'merge insieme i 2 registri del peso impulso 1 e 2
        values(1) = Me.comboPesatura3.SelectedIndex * 2 ^ 15 + Me.numUpDownDecimal3.Value * 2 ^ 8 + Me.comboPesatura4.SelectedIndex * 2 ^ 7 + Me.numUpDownDecimal4.Value  'merge insieme i 2 registri del peso impulso 3 e 4
        ' The shown value is scaled up to an integer count: 12.34 with 2 decimals stores 1234. The
        ' conversion to Integer rounds any leftover fraction.
        values(2) = Me.NumericUpDownPesoImpulsoCount1.Value * (10 ^ Me.numUpDownDecimal1.Value)
        values(3) = Me.NumericUpDownPesoImpulsoCount2.Value * (10 ^ Me.numUpDownDecimal2.Value)
        values(4) = Me.NumericUpDownPesoImpulsoCount3.Value * (10 ^ Me.numUpDownDecimal3.Value)
        values(5) = Me.NumericUpDownPesoImpulsoCount4.Value * (10 ^ Me.numUpDownDecimal4.Value)

    End Sub

    ''' <summary>
    ''' Maps the country index to its dialing prefix. Any index outside 0-6, including -1 when
    ''' nothing is selected, falls back to "+39".
    ''' </summary>
    Private Sub ComboBoxPaeseRubrica_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPaeseRubrica.SelectedIndexChanged
        If (Me.ComboBoxPaeseRubrica.SelectedIndex = 0) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+39"
        ElseIf (Me.ComboBoxPaeseRubrica.SelectedIndex = 1) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+33"
        ElseIf (Me.ComboBoxPaeseRubrica.SelectedIndex = 2) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+49"
        ElseIf (Me.ComboBoxPaeseRubrica.SelectedIndex = 3) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+44"
        ElseIf (Me.ComboBoxPaeseRubrica.SelectedIndex = 4) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+34"
        ElseIf (Me.ComboBoxPaeseRubrica.SelectedIndex = 5) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+385"
        ElseIf (Me.ComboBoxPaeseRubrica.SelectedIndex = 6) Then
            Me.txtCodiceInternazionaleRubrica.Text = "+386"
        Else
            Me.txtCodiceInternazionaleRubrica.Text = "+39"
        End If
        ' A number without a leading "+" is replaced entirely by the prefix, losing typed digits.
        ' A number that already starts with "+" keeps its own prefix even when another country is
        ' picked.
        If (Not Me.txtNumeroAggiungereRubrica.Text.StartsWith("+")) Then Me.txtNumeroAggiungereRubrica.Text = Me.txtCodiceInternazionaleRubrica.Text
    End Sub
    ''' <summary>
    ''' Exports the device phonebook, not just the cache, to a text file. An exception here,
    ''' including one rethrown by leggiRubricaSim, re-enables the group box and shows the failure
    ''' message.
    ''' </summary>
    Private Sub btnEsportaRubrica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsportaRubrica.Click, btnEsportaRubrica2.Click
        Try

            Dim saveFileDialog As SaveFileDialog = New SaveFileDialog()
            saveFileDialog.Title = My.Resources.SelExportFile
            saveFileDialog.InitialDirectory = wkdir
            saveFileDialog.Filter = "(*.mySIM) | *.mySIM"
            If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                DratefenGroupBoxRubricaEstesa.Enabled = False
                Dim file As String = saveFileDialog.FileName
                ' Deleting and then creating an empty file means the append-mode writer below
                ' produces a file holding only this export. If the device read fails, the empty
                ' file stays on disk.
                If (IO.File.Exists(file)) Then
                    IO.File.Delete(file)
                End If

                Dim fc As FileStream = IO.File.Create(file)
                fc.Close()

                leggiRubricaSim()
                aggiorna_elenco_numeri()
                Using my_writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(file, True)
                    ' Numbers are written one per line with no slot index. On import they are
                    ' packed into consecutive slots starting from 1, so gaps between slots are not
                    ' preserved.
                    For i As Integer = 0 To postiOccupati.Length - 1
                        If (postiOccupati(i) = 1) Then my_writer.WriteLine(simNumeri(i))
                    Next
                End Using

                DratefenGroupBoxRubricaEstesa.Enabled = True
                visualizzaMsg(My.Resources.RubricaExportSuccess)
            End If
        Catch ex As Exception
            DratefenGroupBoxRubricaEstesa.Enabled = True
            visualizzaMsg(My.Resources.RubricaExportFail)
        End Try
    End Sub
    ''' <summary>
    ''' Import replaces the phonebook: after confirmation and a file choice, it clears the device,
    ''' clears the cache, then adds each line of the file through addRubrica.
    ''' </summary>
    Private Sub btnImportaRubrica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImportaRubrica.Click, btnImportaRubrica2.Click
        Try
            If (visualizzaConfermaMsg(My.Resources.ImportWarn)) Then
                Dim openFileDialog As OpenFileDialog = New OpenFileDialog()
                openFileDialog.CheckFileExists = True
                openFileDialog.Multiselect = False
                openFileDialog.Title = My.Resources.SelImportFile
                openFileDialog.InitialDirectory = wkdir
                openFileDialog.Filter = "(*.mySIM) | *.mySIM"
                If (openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    Dim set_delete_out() As Byte

                    DratefenGroupBoxRubricaEstesa.Enabled = False

                    ' The device is cleared before the file is read. If reading or adding later
                    ' fails, the device is left with only the numbers added so far.
                    If (mCom.Serial_isOpen()) Then
                        mCom.Serial_Close()
                    End If
                    setconnParams()
                    set_delete_out = mRtu.Write_Single_Register(259, 65332) 'setta CS2 OUT
                    If set_delete_out.Length = 0 Then
                        erroreRubrica()
                        Return
                    End If
                    txtContenutoRubrica.Text = ""
                    ' The cache is emptied for slots 0-249 so that addRubrica's first-free search
                    ' starts at slot 1 and fills slots in file order.
                    For i As Integer = 0 To 249
                        postiOccupati(i) = 0
                        simNumeri(i) = ""
                    Next i

                    Dim file As String = openFileDialog.FileName
                    ' Every non-null line, including an empty one, is sent to addRubrica. Its
                    ' Boolean result is ignored, so a duplicate or rejected number is skipped and
                    ' the import goes on.
                    Using my_reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(file)
                        Dim riga As String
                        Do
                            riga = my_reader.ReadLine()
                            If (Not riga Is Nothing) Then
                                addRubrica(riga)
                                DratefenGroupBoxRubricaEstesa.Enabled = True
                                DratefenGroupBoxRubricaEstesa.Enabled = False
                            End If
                        Loop While (Not riga Is Nothing)
                    End Using
                    DratefenGroupBoxRubricaEstesa.Enabled = True
                    visualizzaMsg(My.Resources.RubricaImportSuccess)
                End If
            End If

        Catch ex As Exception
            DratefenGroupBoxRubricaEstesa.Enabled = True
            visualizzaMsg(My.Resources.RubricaImportFail)
            ' Closes the port in case the exception came while it was open, since this path does
            ' not go through erroreRubrica.
            mCom.Serial_Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clears every phonebook entry on the device with the same command word the import uses, then
    ''' empties the cache for slots 0-249. On a failed write, erroreRubrica has already re-enabled
    ''' the box and shown the message.
    ''' </summary>
    Private Sub btnCancellaTuttaRubrica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancellaTuttaRubrica.Click
        DratefenGroupBoxRubricaEstesa.Enabled = False
        Dim set_delete_out() As Byte
        Dim i As Integer

        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        setconnParams()
        set_delete_out = mRtu.Write_Single_Register(259, 65332) 'setta CS2 OUT
        If set_delete_out.Length = 0 Then
            erroreRubrica()
            Return
        End If
        txtContenutoRubrica.Text = ""
        For i = 0 To 249
            postiOccupati(i) = 0
            simNumeri(i) = ""
        Next i

        DratefenGroupBoxRubricaEstesa.Enabled = True
        visualizzaMsg(My.Resources.RubricaCancellata)
    End Sub
    ''' <summary>
    ''' Deletes one entry by sending, in order, 0 to register 277, the chosen slot number to 275,
    ''' and 65329 to 259. Each step stops at the first empty reply.
    ''' </summary>
    Private Sub btnCancellaNumRubrica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancellaRubrica.Click
        DratefenGroupBoxRubricaEstesa.Enabled = False
        Dim set_number_out() As Byte
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        setconnParams()

        set_number_out = mRtu.Write_Single_Register(277, 0)
        If set_number_out.Length = 0 Then
            erroreRubrica() : Return
        End If

        set_number_out = mRtu.Write_Single_Register(275, numUpDownIndiceRubricaCancellare.Value)
        If set_number_out.Length = 0 Then
            erroreRubrica() : Return
        End If

        set_number_out = mRtu.Write_Single_Register(259, 65329)
        If set_number_out.Length = 0 Then
            erroreRubrica() : Return
        End If

        ' The slot number is 1-based and the cache is 0-based, so the control must hold a value
        ' from 1 up to the cache length.
        postiOccupati(numUpDownIndiceRubricaCancellare.Value - 1) = 0
        simNumeri(numUpDownIndiceRubricaCancellare.Value - 1) = ""
        aggiorna_elenco_numeri()

        DratefenGroupBoxRubricaEstesa.Enabled = True
        visualizzaMsg(My.Resources.rubricaAggiornata)
    End Sub
    ''' <summary>
    ''' Rereads the whole phonebook from the device. Cache slots beyond the count the device reports
    ''' are not touched and still appear in the list.
    ''' </summary>
    Private Sub btnLeggiTuttaRubrica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeggiTuttaRubrica.Click
        DratefenGroupBoxRubricaEstesa.Enabled = False
        txtContenutoRubrica.Text = ""

        Try
            leggiRubricaSim()
        Catch ex As Exception
            erroreRubrica()
            Return
        End Try
        aggiorna_elenco_numeri()
        DratefenGroupBoxRubricaEstesa.Enabled = True

    End Sub
    ''' <summary>
    ''' On any exception the port is closed and the bar reset, and the exception is passed on to the
    ''' caller, as for a command the device does not answer; the cache may be left partly updated.
    ''' </summary>
    Private Sub leggiRubricaSim()
        ' For each slot, the read selects the slot in register 275, writes 65328 to 259, waits for
        ' bit 15 of 275, then reads nine registers from 277. Any failure throws to the caller.
        Try
            Dim rubricaSim() As Integer
            Dim set_selec_in() As Byte
            If (mCom.Serial_isOpen()) Then
                mCom.Serial_Close()
            End If
            setconnParams()
            ReDim rubricaSim(8)
            Dim postiRubrica(1) As Integer
            ProgressBar2.Value = 0
            ' An empty reply makes the (0) access below throw, which the Catch turns into a closed
            ' port and a rethrow.
            postiRubrica = mRtu.Read_Holding_Registers(276, 1)
            ' The slot count is the high byte of register 276. For example, &HFA00 gives 250.
            postiRubrica(0) = (postiRubrica(0) And &HFF00) / 2 ^ 8

            Dim z As Integer
            ' Slots run from 1 up to that count. A count of 0 skips the loop, leaving the cache
            ' unchanged.
            For z = 1 To postiRubrica(0)
                'seleziono numero in registro pos. i
                Dim select_number_in() As Integer
                set_selec_in = mRtu.Write_Single_Register(275, z)

                If set_selec_in.Length = 0 Then
                    Throw New TimeoutException()
                End If

                'setto CS2 in
                set_selec_in = mRtu.Write_Single_Register(259, 65328)

                If set_selec_in.Length = 0 Then
                    Throw New TimeoutException()
                End If

                'aspetto che il flag si resetti
                ReDim select_number_in(2)
                ' Presetting 0 guarantees the wait loop runs at least once.
                select_number_in(0) = 0
                While Not ((select_number_in(0) And &H8000) = &H8000)
                    select_number_in = mRtu.Read_Holding_Registers(275, 1)
                    ' Only a read with bit 15 set ends the wait; the slot number left in the
                    ' register does not. There is no delay and no
                    ' iteration limit; an empty reply makes the (0) access throw, and the outer
                    ' Catch closes the port.
                    If (select_number_in(0) And &H8000) = &H8000 Then Exit While
                    If (select_number_in(0) And &H8000) = &H8000 Then Exit While
                End While

                'leggo i numeri
                rubricaSim = mRtu.Read_Holding_Registers(277, 9)
                ' A first register of 0 marks an empty slot. Otherwise the nine registers are
                ' turned into the number string.
                If (rubricaSim(0) = 0) Then
                    postiOccupati(z - 1) = 0
                    simNumeri(z - 1) = ""
                Else
                    postiOccupati(z - 1) = 1
                    simNumeri(z - 1) = ConvertiRegistriInStringa(9, rubricaSim)
                End If
                ' The bar is scaled to 250 slots regardless of the reported count. Slot 125 shows
                ' 50, and a count under 250 never reaches 100.
                ProgressBar2.Value = (z / 250) * 100

            Next z
            ' The port is closed after a successful read. btnLeggiTuttaRubrica re-enables the
            ' group box itself afterwards.
            mCom.Serial_Close()
            ProgressBar2.Value = 0
        Catch ex As Exception
            mCom.Serial_Close()
            ProgressBar2.Value = 0
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' addRubrica reports a duplicate by returning False, which is shown with the same message as a
    ''' full phonebook.
    ''' </summary>
    Private Sub btnAggiungiRubrica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAggiungiRubrica.Click
        Try
            DratefenGroupBoxRubricaEstesa.Enabled = False
            If addRubrica(txtNumeroAggiungereRubrica.Text) Then
                visualizzaMsg(My.Resources.rubricaAggiornata)
            Else
                visualizzaMsg(My.Resources.RubricaPiena)
            End If
            DratefenGroupBoxRubricaEstesa.Enabled = True
        Catch ex As Exception
            ' Any exception from addRubrica closes the port here and shows the full-phonebook
            ' message.
            mCom.Serial_Close()
            visualizzaMsg(My.Resources.RubricaPiena) 'strano, senza questo non va
            DratefenGroupBoxRubricaEstesa.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Adds one number and returns True only when the device's status nibble is 8. A status of 4
    ''' returns False quietly, and any other status or empty reply goes through erroreRubrica before
    ''' returning False.
    ''' </summary>
    Private Function addRubrica(ByVal numero As String) As Boolean
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        setconnParams()
        Dim set_number_out() As Byte
        Dim set_selec_in() As Byte
        ProgressBar2.Value = 0
        ' Holds the 1-based number of the first cache slot not marked 1. It stays 0 when every
        ' slot is marked.
        Dim indiceLibero As Integer = 0
        For i As Integer = 0 To postiOccupati.Length - 1
            If (Not Me.postiOccupati(i) = 1) Then
                indiceLibero = i + 1
                Exit For
            End If
        Next
        ' The slot sent to the device is 0, not indiceLibero. The cache position comes only from
        ' the local first-free search above.
        set_selec_in = mRtu.Write_Single_Register(275, 0)

        If set_selec_in.Length = 0 Then
            erroreRubrica() : Return False
        End If
        ProgressBar2.Value = 10
        ' The nine registers are zeroed first so that a short number leaves zeros in the unused
        ' registers after conversion.
        Dim i_string_to_reg(8) As Integer
        i_string_to_reg(0) = 0
        i_string_to_reg(1) = 0
        i_string_to_reg(2) = 0
        i_string_to_reg(3) = 0
        i_string_to_reg(4) = 0
        i_string_to_reg(5) = 0
        i_string_to_reg(6) = 0
        i_string_to_reg(7) = 0
        i_string_to_reg(8) = 0
        ConvertiStringaInRegistri(numero, 9, i_string_to_reg, 0)
        ' All nine registers are written in one call, starting at 277.
        set_number_out = mRtu.Write_Multiple_Register(277, 9, i_string_to_reg)
        If set_number_out.Length = 0 Then
            erroreRubrica() : Return False
        End If
        ProgressBar2.Value = 15
        ' The same command word is used by the single-entry delete.
        set_selec_in = mRtu.Write_Single_Register(259, 65329)

        If set_selec_in.Length = 0 Then
            erroreRubrica() : Return False
        End If
        ProgressBar2.Value = 20
        Dim select_number_in() As Integer
        ReDim select_number_in(2)
        ' Presetting 0 makes the wait loop run at least once.
        select_number_in(0) = 0
        ' Any non-zero read ends this wait. Each pass sleeps 100 ms and
        ' advances the bar by 5 up to 90, with no iteration limit.
        While Not ((select_number_in(0) And &H8000) = &H8000)
            select_number_in = mRtu.Read_Holding_Registers(275, 1)
            If (select_number_in(0) And &HFFFFFFFF) Then Exit While
            If (select_number_in(0) And &HFFFFFFFF) Then Exit While
            Threading.Thread.Sleep(100)
            If (ProgressBar2.Value < 90) Then ProgressBar2.Value = ProgressBar2.Value + 5
        End While
        ' After the wait, register 275 is read once more, and this final read alone decides the
        ' outcome.
        ProgressBar2.Value = 90
        select_number_in = mRtu.Read_Holding_Registers(275, 1)


        ' The outcome is the top four bits of register 275: (&H8000 And &HF000) / 4096 = 8 counts
        ' as success, and &H4xxx gives 4.
        If select_number_in.Length = 0 Then
            erroreRubrica() : Return False
        End If

        'il codice 8 è il corretto, 4 indica che c'e' già
        If (select_number_in(0) And &HF000) / 2 ^ 12 = 8 Then

        ElseIf (select_number_in(0) And &HF000) / 2 ^ 12 = 4 Then
            ' On status 4 the cache and list are left unchanged.
            mCom.Serial_Close()
            DratefenGroupBoxRubricaEstesa.Enabled = True
            Return False
        Else
            erroreRubrica() : Return False
        End If

        ProgressBar2.Value = 100

        ' The cache is only updated after the device confirms with status 8.
        postiOccupati(indiceLibero - 1) = 1
        simNumeri(indiceLibero - 1) = numero
        aggiorna_elenco_numeri()
        mCom.Serial_Close()
        ProgressBar2.Value = 0
        Return True

    End Function
    ''' <summary>
    ''' Rebuilds the list text from the cache, one line per occupied slot, with its 1-based slot
    ''' number, eight spaces, the number and CR LF. Slot index 2 appears as "3        " followed by
    ''' simNumeri(2).
    ''' </summary>
    Private Sub aggiorna_elenco_numeri()

        txtContenutoRubrica.Text = ""
        For i As Integer = 0 To postiOccupati.Length - 1
            If (postiOccupati(i) = 1) Then txtContenutoRubrica.Text = txtContenutoRubrica.Text & (i + 1).ToString & "        " & simNumeri(i) & vbCr & vbLf

        Next

    End Sub
    ''' <summary>
    ''' Index 0 disables the group and resets its combo to index 0. Any other index, including -1,
    ''' enables it.
    ''' </summary>
    Private Sub ComboBoxComandoCostoZeroEnable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComandoCostoZeroEnable.SelectedIndexChanged
        If Me.ComboBoxComandoCostoZeroEnable.SelectedIndex = 0 Then
            DratefenGroupBoxComandoCostoZero.Enabled = False
            ComboBoxComandoCostoZero.SelectedIndex = 0
        Else
            DratefenGroupBoxComandoCostoZero.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Index 0 disables the phonebook box. Index 1 enables it only when not offline, and otherwise
    ''' keeps it disabled and shows a message. Other indices leave it as it is.
    ''' </summary>
    Private Sub comboAbilRubrica_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboAbilRubrica.SelectedIndexChanged
        If (Me.comboAbilRubrica.SelectedIndex = 0) Then
            DratefenGroupBoxRubricaEstesa.Enabled = False
        ElseIf (Me.comboAbilRubrica.SelectedIndex = 1) Then
            If (Not offline) Then
                DratefenGroupBoxRubricaEstesa.Enabled = True
            ElseIf (offline) Then
                DratefenGroupBoxRubricaEstesa.Enabled = False
                visualizzaMsg(My.Resources.noRubricaOffline)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Every device operation calls this after closing any open port, so each one starts with a
    ''' freshly opened port. It also disables the phonebook box, which callers must re-enable on
    ''' every exit.
    ''' </summary>
    Private Sub setconnParams()
        DratefenGroupBoxRubricaEstesa.Enabled = False
        ' Opens the port chosen in cmbModbusCom at 38400 baud, no parity, 8 data bits, one stop
        ' bit and no handshake. The library is then set to one retry, device address 1 and a
        ' timeout of 1000.
        mCom.Serial_Open(cmbModbusCom.SelectedItem, 38400, Parity.None, 8, StopBits.One, 300, Handshake.None)
        mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 1
        mRtu.Address = 1
        mRtu.Timeout = 1000
    End Sub
    ''' <summary>
    ''' This is the shared failure path: it closes the port, re-enables the phonebook box and shows
    ''' the access-failed message. Callers return right after calling it.
    ''' </summary>
    Private Sub erroreRubrica()
        mCom.Serial_Close()
        DratefenGroupBoxRubricaEstesa.Enabled = True
        visualizzaMsg(My.Resources.AccessoRubricaFallito)
    End Sub
    ''' <summary>
    ''' Mirrors the hysteresis value into the second control as text.
    ''' </summary>
    Private Sub NumericUpDownTempHyst_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownTempHyst.ValueChanged
        NumericUpDownTempHyst2.Text = CStr(NumericUpDownTempHyst.Value)
    End Sub
    ''' <summary>
    ''' Each application button sets Tipo_applicazione, moves stato to the configuration menu,
    ''' disables Forward, enables Back, and then calls nuovaTab to apply the change.
    ''' </summary>
    Private Sub ButtonCancelli_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancelli.Click
        Tipo_applicazione = Applicazione.CANCELLI
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonSolare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSolare.Click
        Tipo_applicazione = Applicazione.SOLARE
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonCaldaie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCaldaie.Click
        Tipo_applicazione = Applicazione.CALDAIE
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonTimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTimer.Click
        Tipo_applicazione = Applicazione.TIMER
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonVending_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVending.Click
        Tipo_applicazione = Applicazione.VENDING
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonBlackout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBlackout.Click
        Tipo_applicazione = Applicazione.BLACKOUT
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    ''' <summary>
    ''' Unlike the other application buttons, this one moves to the connection screen and leaves
    ''' Forward enabled.
    ''' </summary>
    Private Sub ButtonAntifurto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAntifurto.Click
        Tipo_applicazione = Applicazione.ANTIFURTO
        stato = Schermata.CONNESSIONI_ANTIFURTO
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub ButtonAvanzata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAvanzata.Click
        Tipo_applicazione = Applicazione.AVANZATA
        stato = Schermata.MENU_CFG
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    ''' <summary>
    ''' Every control of one alarm group calls the same method, so that method recomputes the
    ''' group's state from all of its controls whichever one changed.
    ''' </summary>
    Private Sub CheckBoxInviaSMSIN1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSIN1.CheckedChanged
        AlarmIN1()
    End Sub
    Private Sub CheckBoxEseguiAzioneIN1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneIN1.CheckedChanged
        AlarmIN1()
    End Sub
    Private Sub ComboBoxAlarmEnableIN1_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableIN1.SelectedIndexChanged
        AlarmIN1()
    End Sub
    Private Sub ComboBoxAlarmEnableIN2_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableIN2.SelectedIndexChanged
        AlarmIN2()
    End Sub
    Private Sub CheckBoxInviaSMSIN2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSIN2.CheckedChanged
        AlarmIN2()
    End Sub
    Private Sub CheckBoxEseguiAzioneIN2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneIN2.CheckedChanged
        AlarmIN2()
    End Sub
    Private Sub ComboBoxAlarmEnableIN3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableIN3.SelectedIndexChanged
        AlarmIN3()
    End Sub
    Private Sub CheckBoxInviaSMSIN3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSIN3.CheckedChanged
        AlarmIN3()
    End Sub
    Private Sub CheckBoxEseguiAzioneIN4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneIN4.CheckedChanged
        AlarmIN4()
    End Sub
    Private Sub ComboBoxAlarmEnableIN4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableIN4.SelectedIndexChanged
        AlarmIN4()
    End Sub
    Private Sub CheckBoxInviaSMSIN4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSIN4.CheckedChanged
        AlarmIN4()
    End Sub
    ''' <summary>
    ''' The mains-voltage alarm controls all route to AlarmVrete.
    ''' </summary>
    Private Sub CheckBoxInviaSMSVrete_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSVrete.CheckedChanged
        AlarmVrete()
    End Sub
    Private Sub CheckBoxEsegueAzioneVRete_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEsegueAzioneVRete.CheckedChanged
        AlarmVrete()
    End Sub
    ''' <summary>
    ''' The counter alarm enable combos, SMS checkboxes and action checkboxes all route to
    ''' alarmcountN for their counter number.
    ''' </summary>
    Private Sub ComboBoxAlarmEnableCount1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableCount1.SelectedIndexChanged
        alarmcount1()
    End Sub
    Private Sub ComboBoxAlarmEnableCount2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableCount2.SelectedIndexChanged
        alarmcount2()
    End Sub
    Private Sub ComboBoxAlarmEnableCount3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableCount3.SelectedIndexChanged
        alarmcount3()
    End Sub
    Private Sub ComboBoxAlarmEnableCount4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableCount4.SelectedIndexChanged
        alarmcount4()
    End Sub
    Private Sub CheckBoxSMSCount1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSMSCount1.CheckedChanged
        alarmcount1()
    End Sub
    Private Sub CheckBoxSMSCount2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSMSCount2.CheckedChanged
        alarmcount2()
    End Sub
    Private Sub CheckBoxSMSCount3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSMSCount3.CheckedChanged
        alarmcount3()
    End Sub
    Private Sub CheckBoxSMSCount4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSMSCount4.CheckedChanged
        alarmcount4()
    End Sub
    Private Sub CheckBoxAzioneCount1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAzioneCount1.CheckedChanged
        alarmcount1()
    End Sub
    Private Sub CheckBoxAzioneCount2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAzioneCount2.CheckedChanged
        alarmcount2()
    End Sub
    Private Sub CheckBoxAzioneCount3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAzioneCount3.CheckedChanged
        alarmcount3()
    End Sub
    Private Sub CheckBoxAzioneCount4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAzioneCount4.CheckedChanged
        alarmcount4()
    End Sub
    Private Sub ComboBoxAlarmEnableVrete_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableVrete.SelectedIndexChanged
        AlarmVrete()
    End Sub
    ''' <summary>
    ''' The total alarm enable combos, SMS checkboxes and action checkboxes all route to alarmtotN
    ''' for their number.
    ''' </summary>
    Private Sub ComboBoxAlarmEnableTot1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableTot1.SelectedIndexChanged
        alarmtot1()
    End Sub
    Private Sub ComboBoxAlarmEnableTot2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableTot2.SelectedIndexChanged
        alarmtot2()
    End Sub
    Private Sub ComboBoxAlarmEnableTot3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableTot3.SelectedIndexChanged
        alarmtot3()
    End Sub
    Private Sub ComboBoxAlarmEnableTot4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAlarmEnableTot4.SelectedIndexChanged
        alarmtot4()
    End Sub
    Private Sub CheckBoxInviaSMSTOT1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSTOT1.CheckedChanged
        alarmtot1()
    End Sub
    Private Sub CheckBoxInviaSMSTOT2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSTOT2.CheckedChanged
        alarmtot2()
    End Sub
    Private Sub CheckBoxInviaSMSTOT3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSTOT3.CheckedChanged
        alarmtot3()
    End Sub
    Private Sub CheckBoxInviaSMSTOT4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxInviaSMSTOT4.CheckedChanged
        alarmtot4()
    End Sub
    Private Sub CheckBoxEseguiAzioneTOT1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneTOT1.CheckedChanged
        alarmtot1()
    End Sub
    Private Sub CheckBoxEseguiAzioneTOT2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneTOT2.CheckedChanged
        alarmtot2()
    End Sub
    Private Sub CheckBoxEseguiAzioneTOT3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneTOT3.CheckedChanged
        alarmtot3()
    End Sub
    Private Sub CheckBoxEseguiAzioneTOT4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEseguiAzioneTOT4.CheckedChanged
        alarmtot4()
    End Sub
    ''' <summary>
    ''' Index 0 disables the matching increment-alarm group. Any other index, including -1, enables
    ''' it.
    ''' </summary>
    Private Sub ComboBoxAbilitaIncrementoIN1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaIncrementoIN1.SelectedIndexChanged
        If (Me.ComboBoxAbilitaIncrementoIN1.SelectedIndex = 0) Then
            Me.DratefenGroupBoxAllarmeIncr1.Enabled = False
        Else
            Me.DratefenGroupBoxAllarmeIncr1.Enabled = True
        End If
    End Sub
    Private Sub ComboBoxAbilitaIncrementoIN2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaIncrementoIN2.SelectedIndexChanged
        If (Me.ComboBoxAbilitaIncrementoIN2.SelectedIndex = 0) Then
            Me.DratefenGroupBoxAllarmeIncr2.Enabled = False
        Else
            Me.DratefenGroupBoxAllarmeIncr2.Enabled = True
        End If
    End Sub
    Private Sub ComboBoxAbilitaIncrementoIN3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaIncrementoIN3.SelectedIndexChanged
        If (Me.ComboBoxAbilitaIncrementoIN3.SelectedIndex = 0) Then
            Me.DratefenGroupBoxAllarmeIncr3.Enabled = False
        Else
            Me.DratefenGroupBoxAllarmeIncr3.Enabled = True
        End If
    End Sub
    Private Sub ComboBoxAbilitaIncrementoIN4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaIncrementoIN4.SelectedIndexChanged
        If (Me.ComboBoxAbilitaIncrementoIN4.SelectedIndex = 0) Then
            Me.DratefenGroupBoxAllarmeIncr4.Enabled = False
        Else
            Me.DratefenGroupBoxAllarmeIncr4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Both the enable combo and the type combo of each timer route to the same alarmtimerN method.
    ''' </summary>
    Private Sub ComboBoxAbilitaTimer1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaTimer1.SelectedIndexChanged
        alarmtimer1()
    End Sub
    Private Sub ComboBoxAbilitaTimer2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaTimer2.SelectedIndexChanged
        alarmtimer2()
    End Sub
    Private Sub ComboBoxAbilitaTimer3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaTimer3.SelectedIndexChanged
        alarmtimer3()
    End Sub
    Private Sub ComboBoxAbilitaTimer4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAbilitaTimer4.SelectedIndexChanged
        alarmtimer4()
    End Sub
    Private Sub ComboBoxTipoTimer1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTipoTimer1.SelectedIndexChanged
        alarmtimer1()
    End Sub
    Private Sub ComboBoxTipoTimer2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTipoTimer2.SelectedIndexChanged
        alarmtimer2()
    End Sub
    Private Sub ComboBoxTipoTimer3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTipoTimer3.SelectedIndexChanged
        alarmtimer3()
    End Sub
    Private Sub ComboBoxTipoTimer4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTipoTimer4.SelectedIndexChanged
        alarmtimer4()
    End Sub
    ''' <summary>
    ''' Index 0 disables weighting and restores a weight of 1 with 0 decimals. read_pesi_impulsi
    ''' relies on this running before it sets the decimal values.
    ''' </summary>
    Private Sub comboPesatura1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboPesatura1.SelectedIndexChanged
        If (Me.comboPesatura1.SelectedIndex = 0) Then
            Me.DratefenGroupBoxPesatura1.Enabled = False
            Me.NumericUpDownPesoImpulsoCount1.Value = 1
            Me.numUpDownDecimal1.Value = 0
        Else
            Me.DratefenGroupBoxPesatura1.Enabled = True
        End If
    End Sub
End Class
