Imports System.Threading
Imports EasyQuadaTo

''' <summary>
''' The SIM phonebook on page 33 against the unit's simulator (stubs/Unit): read all, add, delete
''' one, delete all, export and import, and the phonebook offline.
''' </summary>
Public Class RubricaTests

    <Fact>
    Public Sub ReadAllShowsEveryUsedSlotOfTheUnit()
        Using b As New Banco(True)
            ' "-2" deletes slot 2 after the three adds, so slots 1 and 3 hold numbers before slot
            ' 2 is written directly below.
            Prepara("+390111111111", "+390222222222", "+390333333333", "-2")
            ' Slot 2 again: "+39" (length 3) with characters left behind it, "+3999"
            Banco.Comandi("set 277 811", "set 278 13113", "set 279 14649", "set 280 0", "set 259 65329")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Pagina33(True)
                       Ui.Clic(f.btnLeggiTuttaRubrica)
                       ' Only as many characters as the stored length are shown, so slot 2 reads
                       ' "+39".
                       Assert.Equal(Elenco("1", "+390111111111", "2", "+39", "3", "+390333333333"), f.txtContenutoRubrica.Text)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AddTakesTheLowestFreeSlotsAndSaysWhenTheNumberIsThere()
        Using b As New Banco(True)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Pagina33(True)
                       Using d As New Dialoghi()
                           ' The third number repeats the first, to show what happens when a
                           ' number is added twice.
                           For Each n As String In {"+393471112222", "+393471113333", "+393471112222"}
                               f.txtNumeroAggiungereRubrica.Text = n
                               Ui.Clic(f.btnAggiungiRubrica)
                           Next
                           Dim fatto As String = Global.EasyQuadaTo.My.Resources.rubricaAggiornata
                           ' The two new numbers each get the updated message, and the repeated
                           ' one gets RubricaPiena.
                           Assert.Equal({fatto, fatto, Global.EasyQuadaTo.My.Resources.RubricaPiena}, d.Testi)
                       End Using
                       ' The repeated number takes no third slot, either on the page or in the
                       ' simulator.
                       Assert.Equal(Elenco("1", "+393471112222", "2", "+393471113333"), f.txtContenutoRubrica.Text)
                       f.Dispose()
                   End Sub)
            ' The simulator's dump is checked after the wizard is disposed, so this is the unit's
            ' own state.
            Assert.Equal({"1 +393471112222", "2 +393471113333"}, Rubrica())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteEmptiesTheSlotOfTheIndexGiven()
        Using b As New Banco(True)
            Prepara("+390111111111", "+390222222222", "+390333333333")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Pagina33(True)
                       Ui.Clic(f.btnLeggiTuttaRubrica)
                       ' Slot 2 is deleted by its index, not by its number.
                       f.numUpDownIndiceRubricaCancellare.Value = 2
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnCancellaRubrica)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.rubricaAggiornata}, d.Testi)
                       End Using
                       ' Slot 3 keeps its index after the delete, and nothing is moved up into
                       ' slot 2.
                       Assert.Equal(Elenco("1", "+390111111111", "3", "+390333333333"), f.txtContenutoRubrica.Text)
                       f.Dispose()
                   End Sub)
            Assert.Equal({"1 +390111111111", "3 +390333333333"}, Rubrica())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAllEmptiesTheUnitAndThePage()
        Using b As New Banco(True)
            Prepara("+390111111111", "+390222222222")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Pagina33(True)
                       Ui.Clic(f.btnLeggiTuttaRubrica)
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnCancellaTuttaRubrica)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.RubricaCancellata}, d.Testi)
                       End Using
                       ' The page's list is emptied along with the unit.
                       Assert.Equal("", f.txtContenutoRubrica.Text)
                       f.Dispose()
                   End Sub)
            Assert.Empty(Rubrica())
        End Using
    End Sub

    ''' <summary>
    ''' Export writes the unit's numbers one a line; import, once confirmed, empties the unit and
    ''' adds them back from slot 1 (refused, it leaves the unit as it was).
    ''' </summary>
    <Fact>
    Public Sub ExportedFileImportsBackInPlaceOfThePhonebook()
        Using b As New Banco(True)
            ' Before export, slots 1 and 3 hold numbers and slot 2 is empty.
            Prepara("+390111111111", "+390222222222", "+390333333333", "-2")
            ' The random name in the temp folder keeps runs from sharing a file, and the file is
            ' deleted at the end of the test.
            Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".mySIM")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Pagina33(True)
                       Using d As New DialoghiFile(file)
                           Ui.Clic(f.btnEsportaRubrica)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.RubricaExportSuccess}, d.Testi)
                       End Using
                       ' Export writes the numbers in slot order without their slot indices, and
                       ' skips the empty slot.
                       Assert.Equal({"+390111111111", "+390333333333"}, IO.File.ReadAllLines(file))
                       ' The added number fills slot 2, the lowest free slot, so the import below
                       ' has something to replace.
                       f.txtNumeroAggiungereRubrica.Text = "+398880000000"
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnAggiungiRubrica)
                       End Using
                       ' Cancel is the answer to the import warning.
                       Using d As New Dialoghi(DialogResult.Cancel)
                           Ui.Clic(f.btnImportaRubrica)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.ImportWarn}, d.Testi)
                       End Using
                       ' After the refusal, the unit keeps all three numbers, including the one
                       ' just added.
                       Assert.Equal({"1 +390111111111", "2 +398880000000", "3 +390333333333"}, Rubrica())
                       Using d As New DialoghiFile(file)
                           Ui.Clic(f.btnImportaRubrica)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.ImportWarn, Global.EasyQuadaTo.My.Resources.RubricaImportSuccess}, d.Testi)
                       End Using
                       ' The import refills from slot 1, so the number from slot 3 moves to slot 2
                       ' and the added number is gone.
                       Assert.Equal(Elenco("1", "+390111111111", "2", "+390333333333"), f.txtContenutoRubrica.Text)
                       f.Dispose()
                   End Sub)
            Assert.Equal({"1 +390111111111", "2 +390333333333"}, Rubrica())
            ' The file is deleted while the simulator is still in use, after the unit has been
            ' checked.
            System.IO.File.Delete(file)
        End Using
    End Sub

    <Fact>
    Public Sub OfflineThePhonebookSaysItNeedsTheUnit()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Pagina33(False)
                   ' Offline, reading the phonebook is disabled from the start.
                   Assert.False(f.btnLeggiTuttaRubrica.Enabled)
                   ' Setting index 0 first makes the switch to 1 an actual change.
                   f.comboAbilRubrica.SelectedIndex = 0
                   Using d As New Dialoghi()
                       f.comboAbilRubrica.SelectedIndex = 1
                       ' Lets the message raised by the change be shown and answered before its
                       ' text is checked.
                       Application.DoEvents()
                       Assert.Equal({Global.EasyQuadaTo.My.Resources.noRubricaOffline}, d.Testi)
                   End Using
                   ' Enabling the phonebook offline does not enable reading.
                   Assert.False(f.btnLeggiTuttaRubrica.Enabled)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>With the unit gone, delete and add say so, and the page keeps its list.</summary>
    <Fact>
    Public Sub WithoutTheUnitDeleteAndAddSayTheAccessFailed()
        Using b As New Banco(True)
            Prepara("+390111111111")
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Pagina33(True)
                       Ui.Clic(f.btnLeggiTuttaRubrica)
                       Assert.Equal(Elenco("1", "+390111111111"), f.txtContenutoRubrica.Text)
                       ' The simulator is told to quit while the page still shows its list.
                       Banco.Comandi("quit")
                       ' Gives the simulator time to stop before the next access.
                       Thread.Sleep(500)
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnCancellaRubrica)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.AccessoRubricaFallito}, d.Testi)
                       End Using
                       f.txtNumeroAggiungereRubrica.Text = "+398880000000"
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnAggiungiRubrica)
                           ' Only the first dialog is checked, so any that follow the failed add
                           ' are not.
                           Assert.Equal(Global.EasyQuadaTo.My.Resources.AccessoRubricaFallito, d.Testi(0))
                       End Using
                       ' After the failures, the list stays as it was and reading stays enabled.
                       Assert.Equal(Elenco("1", "+390111111111"), f.txtContenutoRubrica.Text)
                       Assert.True(f.btnLeggiTuttaRubrica.Enabled)
                       f.Dispose()
                   End Sub)
        End Using
    End Sub

    ' ---- helpers ----

    ''' <summary>
    ''' The wizard on page 33 as a user reaches it: found by the search (or offline), Gates, New
    ''' configuration, then Next.
    ''' </summary>
    Private Shared Function Pagina33(ByVal online As Boolean) As Procedura_guidata
        Dim f As Procedura_guidata = Ui.Wizard()
        ' Leaves the first page, which opens the search choice.
        Ui.Clic(f.btnAvanti)
        Using d As New Dialoghi()
            ' Dialogs raised by the search, or by the offline choice, are answered OK.
            Ui.Clic(If(online, f.btnRicercaAut, f.btnOffline))
        End Using
        ' Online, the search must have found and selected the simulator's port.
        If online Then Assert.Equal(Banco.Porta, f.cmbModbusCom.SelectedItem)
        Ui.Clic(f.ButtonCancelli)
        Using d As New Dialoghi()
            Ui.Clic(f.btnNuovaCfg)
            ' Clicks Next at most 20 times and stops as soon as page 33 is shown.
            For i As Integer = 1 To 20
                If Ui.Pagina(f) = 33 Then Exit For
                Ui.Clic(f.btnAvanti)
            Next
        End Using
        ' Fails here if 20 clicks never reach page 33.
        Assert.Equal(33, Ui.Pagina(f))
        Return f
    End Function

    ''' <summary>The page's list: slot, eight spaces and number, a line each.</summary>
    Private Shared Function Elenco(ByVal ParamArray righe() As String) As String
        Dim s As String = ""
        For i As Integer = 0 To righe.Length - 1 Step 2
            ' The arguments come in slot and number pairs, so an odd count throws
            ' IndexOutOfRangeException. For example, Elenco("1", "+39") gives "1", eight spaces,
            ' "+39" and CRLF.
            s &= righe(i) & "        " & righe(i + 1) & vbCrLf
        Next
        Return s
    End Function

    ''' <summary>
    ''' Fills the simulator's phonebook through its command file: each number is added to the
    ''' lowest free slot, "-N" deletes slot N.
    ''' </summary>
    Private Shared Sub Prepara(ByVal ParamArray voci() As String)
        Dim righe As New List(Of String)
        For Each v As String In voci
            If v.StartsWith("-") Then
                ' A delete writes register 277 as 0, then the slot number to register 275.
                righe.AddRange({"set 277 0", "set 275 " & v.Substring(1)})
            Else
                ' Packed as the wizard packs strings: length in the high byte, then two characters a register.
                Dim s As String = (ChrW(0) & v).PadRight(18, ChrW(0))
                For i As Integer = 0 To 8
                    ' The first register holds the length times 256 plus the first character. For
                    ' "+390111111111", the next register holds "3" times 256 plus "9".
                    righe.Add("set " & 277 + i & " " & If(i = 0, v.Length * 256 + AscW(v(0)), AscW(s(2 * i)) * 256 + AscW(s(2 * i + 1))))
                Next
            End If
            ' The same command follows every entry, whether it is an add or a delete.
            righe.Add("set 259 65329")
        Next
        ' All commands are sent together, after the loop.
        Banco.Comandi(righe.ToArray())
        Dim fine As DateTime = DateTime.Now.AddSeconds(10)
        ' The number of used slots expected is the adds minus the deletes. For example, three
        ' numbers and "-2" give 2. This holds only if the phonebook starts empty and each delete
        ' hits a used slot; otherwise the loop never ends and the call times out.
        While Rubrica().Length <> voci.Count(Function(v) Not v.StartsWith("-")) - voci.Count(Function(v) v.StartsWith("-"))
            ' Gives up after 10 seconds.
            If DateTime.Now > fine Then Throw New TimeoutException("phonebook of the simulator")
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>The used slots of the simulator's phonebook as "slot number", from its dump.</summary>
    Private Shared Function Rubrica() As String()
        For tentativo As Integer = 1 To 20
            Try
                ' Only lines starting with "book " are kept, with that prefix removed, leaving
                ' "slot number".
                Return IO.File.ReadAllLines(Banco.Capo & ".regs").Where(Function(r) r.StartsWith("book ")).Select(Function(r) r.Substring(5)).ToArray()
            Catch ex As IOException
                ' The simulator was putting a new dump in place.
                Thread.Sleep(50)
            End Try
        Next
        ' Reached after 20 failed reads, about a second of waiting.
        Throw New TimeoutException("dump of the simulator")
    End Function

End Class
