Imports System.Threading
Imports EasyQuadaTo

''' <summary>Small Intel HEX files made in code, for the firmware tests.</summary>
Public Module HexFile

    ''' <summary>One record with its checksum: type 0 data, 1 end of file, 2 and 4 address.</summary>
    Public Function Riga(ByVal tipo As Byte, ByVal indirizzo As Integer, ByVal ParamArray dati() As Byte) As String
        ' Packs the record as length, address high byte, address low byte, type, then the data.
        ' CByte overflows for more than 255 data bytes or an address above &HFFFF; these tests
        ' never pass either.
        Dim rec As New List(Of Byte) From {CByte(dati.Length), CByte(indirizzo >> 8), CByte(indirizzo And &HFF), tipo}
        rec.AddRange(dati)
        ' Mod binds tighter than minus, so this is 256 minus (sum mod 256), which lies in 1 to
        ' 256. The outer Mod turns 256 into 0. For Riga(1, 0) the sum is 1, so the checksum is 255
        ' and the record is ":00000001FF".
        rec.Add(CByte((256 - rec.Sum(Function(b) CInt(b)) Mod 256) Mod 256))
        Return ":" & String.Concat(rec.Select(Function(b) b.ToString("X2")))
    End Function

    Public Function Scrivi(ByVal ParamArray righe() As String) As String
        ' A fresh GUID name on every call keeps files from different tests apart; nothing here
        ' deletes them.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".hex")
        System.IO.File.WriteAllLines(file, righe)
        Return file
    End Function

    Public Function Apri(ByVal image As HexImage, ByVal file As String) As HexImage.FileOpenResult
        ' The dialog is never shown here; it only carries the path in FileName.
        Using dialog As New OpenFileDialog()
            dialog.FileName = file
            Return image.OpenHexFile(dialog)
        End Using
    End Function

    ''' <summary>
    ''' Data in pages 2 and 5, and the code word &amp;H1234 at &amp;HFBFC, placed through a segment
    ''' address record.
    ''' </summary>
    Public Function Firmware() As String
        ' With 512-byte pages, 16 bytes at &H400 fall in page 2 and &HA10 in page 5. The type 2
        ' record gives segment &H0F00, a base of &HF000, so the data at &HBFC lands at &HFBFC, in
        ' page 125.
        Return Scrivi(Riga(4, 0, 0, 0),
                      Riga(0, &H400, Enumerable.Range(1, 16).Select(Function(i) CByte(i)).ToArray()),
                      Riga(0, &HA10, &HAB, &HCD),
                      Riga(2, 0, &HF, 0),
                      Riga(0, &HBFC, &H12, &H34),
                      Riga(1, 0))
    End Function

    Public Function Bytes(ByVal image As HexImage, ByVal address As UInteger, ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        ' The CRC argument is a literal 0, so any update the call makes to it is dropped; only the
        ' copied bytes are returned.
        image.ExtractHexImageBytes(0US, buffer, 0, address, CUInt(count))
        Return buffer
    End Function

End Module

''' <summary>The firmware file: reading it into the image, and the CRC-16 of the bootloader.</summary>
Public Class HexImageTests

    <Fact>
    Public Sub SelectingAHexFileParsesItOrSaysItIsBroken()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   ' As gobootloader leaves it once the unit's bootloader answered
                   Ui.Imposta(f, "serialCommProc", New SerialCommandProcessor(CType(Ui.Campo(f, "hexImage"), HexImage)))
                   Ui.Imposta(f, "stato", 4)
                   Ui.Chiama(f, "nuovaTab")
                   ' The middle line declares two data bytes but stops after the type field, with
                   ' neither data nor checksum.
                   Dim broken As String = Scrivi(Riga(0, &H400, 1, 2), ":0200000004", Riga(1, 0))
                   For Each file As String In {Firmware(), broken}
                       ' A dialog of its own each time: Mono's keeps its last result, which Dialoghi skips
                       Ui.Imposta(f, "openFileDialog1", New OpenFileDialog With {.FileName = file})
                       Using d As New Dialoghi()
                           ' It is set for each file and before the click, since a
                           ' BackgroundWorker takes the current context when it starts.
                           SynchronizationContext.SetSynchronizationContext(New Contesto(f))
                           Ui.Clic(f.btnSelectFWUpdate)
                           ' Waits at most 10 seconds, pumping messages so that callbacks posted
                           ' through Contesto can run; on a timeout the assertion below fails
                           ' instead of the test hanging.
                           Dim until As Date = Date.Now.AddSeconds(10)
                           While Not d.Testi.Any(Function(t) t.StartsWith("The firmware file")) AndAlso Date.Now < until
                               Application.DoEvents()
                           End While
                           Dim expected As String = If(file = broken, Global.EasyQuadaTo.My.Resources.HexFail, Global.EasyQuadaTo.My.Resources.HexSuccess)
                           Assert.Equal(expected, d.Testi.Last())
                       End Using
                       ' Either outcome leaves the wizard on 4. Send is enabled only after the
                       ' good file, whose code word &H1234 shows in decimal as 4660.
                       Assert.Equal(4, Ui.Pagina(f))
                       Assert.Equal(file <> broken, f.btnSendUpdateFw.Enabled)
                       If file <> broken Then Assert.Equal("4660", f.txtFwCode.Text)
                   Next
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs the BackgroundWorker's completion on the form's thread, as the .NET Framework does:
    ''' Mono's own context posts to the first thread that made a control, an earlier test's.
    ''' </summary>
    Friend Class Contesto
        Inherits SynchronizationContext
        ''' <summary>
        ''' Every posted callback runs on this control's thread; BeginInvoke needs the control's
        ''' handle to exist.
        ''' </summary>
        Private ReadOnly form As Control
        Public Sub New(ByVal form As Control)
            Me.form = form
        End Sub
        ''' <summary>
        ''' Queues the callback and returns at once. Send is not overridden, so it still runs the
        ''' callback on the caller's thread.
        ''' </summary>
        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal state As Object)
            form.BeginInvoke(d, state)
        End Sub
    End Class

    <Fact>
    Public Sub ParsingFillsTheImageAndAddressRecordsPlaceTheData()
        Dim image As New HexImage()
        Assert.Equal(HexImage.FileOpenResult.ReadSuccess, Apri(image, Firmware()))
        Assert.Equal(&H400UI, image.AppFWstartAddr)
        ' This is the last byte written: the code word starts at &HFBFC, so its second byte is at
        ' &HFBFD.
        Assert.Equal(&HFBFDUI, image.AppFWendAddr)
        Assert.Equal(&H1234US, image.AppFWcode)
        Assert.Equal(100, image.getProgress())
        ' Only pages holding parsed data are marked, out of 128 pages of 512 bytes: &H400/512 = 2,
        ' &HA10/512 = 5, &HFBFC/512 = 125.
        Assert.Equal({2, 5, 125}, Enumerable.Range(0, 128).Where(Function(p) image.PageSpecified512(CUInt(p))).ToArray())
        ' &H3FF comes before any data and reads as the &HFF filler; the first two data bytes
        ' follow it.
        Assert.Equal(New Byte() {&HFF, 1, 2}, Bytes(image, &H3FF, 3))
        ' &H40F holds the 16th data byte, &H10, and &H410 was never written.
        Assert.Equal(New Byte() {&H10, &HFF}, Bytes(image, &H40F, 2))
        Assert.Equal(New Byte() {&HAB, &HCD}, Bytes(image, &HA10, 2))
        Assert.Equal(New Byte() {&H12, &H34, &HFF, &HFF}, Bytes(image, &HFBFC, 4))
    End Sub

    <Fact>
    Public Sub BrokenFilesGiveReadErrorAndKeepTheLastImage()
        Dim image As New HexImage()
        Apri(image, Firmware())
        Dim good As String = Riga(0, &H400, 1, 2)
        ' Each case has one fault: the checksum is set to 00 where the correct one is &HF7, the
        ' leading colon is dropped, an odd digit is added, the length byte of 3 disagrees with the
        ' bytes after it, a non-hex digit appears, the end record is missing, a linear address of
        ' 1 puts the data above 64 KB, and record type 6 is not defined by the format.
        Dim broken()() As String = {
            New String() {good.Substring(0, good.Length - 2) & "00", Riga(1, 0)},
            New String() {good.Substring(1), Riga(1, 0)},
            New String() {good & "0", Riga(1, 0)},
            New String() {":030400000102F6", Riga(1, 0)},
            New String() {good.Replace("01", "G1"), Riga(1, 0)},
            New String() {good},
            New String() {Riga(4, 0, 0, 1), good, Riga(1, 0)},
            New String() {Riga(6, 0, 0), good, Riga(1, 0)}}
        For Each righe As String() In broken
            Assert.Equal(HexImage.FileOpenResult.ReadError, Apri(image, Scrivi(righe)))
        Next
        ' A path that does not exist must also give ReadError rather than throw.
        Assert.Equal(HexImage.FileOpenResult.ReadError, Apri(image, Path.Combine(Path.GetTempPath(), "missing.hex")))
        ' None of the failures may disturb the image of the last good file.
        Assert.Equal(&H400UI, image.AppFWstartAddr)
        Assert.Equal(&H1234US, image.AppFWcode)
    End Sub

    <Fact>
    Public Sub CrcIsTheModbusPolynomialStartedAtZero()
        Dim image As New HexImage()
        Dim crc As UInt16 = 0
        For Each b As Byte In System.Text.Encoding.ASCII.GetBytes("123456789")
            crc = image.UpdateCRC(crc, b)
        Next
        ' &HBB3D is the usual check value for this polynomial started at zero, taken over the
        ' ASCII digits 1 to 9.
        Assert.Equal(&HBB3DUS, crc)
        ' Started at &HFFFF the same step gives the Modbus CRC that SerialCommandProcessor sends
        ' as fixed bytes &H4D, &HC8 after its register write.
        crc = &HFFFFUS
        For Each b As Byte In {&H1, &H10, &H1, &H3, &H0, &H1, &H2, &HA5, &H5A}
            crc = image.UpdateCRC(crc, b)
        Next
        Assert.Equal(&HC84DUS, crc)

        Apri(image, Firmware())
        crc = 0
        For Each b As Byte In Bytes(image, &H400, 512)
            crc = image.UpdateCRC(crc, b)
        Next
        ' The partial CRC over one page must match the byte-wise CRC from 0 over the same 512
        ' bytes, including the &HFF filler after the 16 data bytes.
        Assert.Equal(crc, image.GetHexImagePartialCRC(&H400, 512))
        Dim carried As UInt16 = image.UpdateCRC(0, &H70)
        Dim buffer(9) As Byte
        ' Copies four bytes from &H400 into buffer starting at index 2. As the last assertion
        ' checks, it also carries the CRC begun on &H70 on through those bytes. The rest of buffer
        ' stays zero.
        image.ExtractHexImageBytes(carried, buffer, 2, &H400, 4)
        Assert.Equal(New Byte() {0, 0, 1, 2, 3, 4, 0, 0, 0, 0}, buffer)
        Assert.Equal(New Byte() {&H70, 1, 2, 3, 4}.Aggregate(0US, Function(c, b) image.UpdateCRC(c, b)), carried)
    End Sub

End Class
