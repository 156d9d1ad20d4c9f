''' <summary>
''' The unit's bootloader (part of the unit stand-in, see Unita.vb): 64 KiB of flash in 512-byte
''' pages, of which pages 0-1 hold the bootloader itself and the rest the application, with the
''' application's code word at 0xFBFC (high byte) and 0xFBFD and its signature 0x3D, 0xC2 at
''' 0xFBFE-0xFBFF. The Modbus write of 0xA55A to register 259 puts the unit here; a reset goes
''' back to the application when its signature is in place, with its code word as the firmware
''' version of register 1.
''' Frames as SerialCommandProcessor.vb builds them: AA AA size command [address lo, hi] [data]
''' crc lo, hi, where size counts the bytes after itself and the CRC-16 (polynomial 0xA001
''' reflected, started at 0) covers the command, address and data. Answers: 0x02 to "enter
''' bootloader"; 0x03, followed by its data for get-info and page CRC, to the others; 0x80 for a
''' bad CRC, 0x06 for an unknown command, 0x07 for a wrong length, 0x05 for an address outside
''' the application, 0x04 for a signature write over a signature not erased. Flash is written as
''' flash is: a write only clears bits, an erase sets a whole page back to 0xFF.
''' </summary>
Public Class Bootloader
    Implements IModo

    Public Const PAGINA As Integer = 512
    Public Const APPLICAZIONE As Integer = &H400
    Public Const CODICE As Integer = &HFBFC
    Public Const FIRMA As Integer = &HFBFE

    Public ReadOnly Flash(65535) As Byte
    Private ReadOnly unita As Unita
    Private ReadOnly linea As Linea
    ' The mode that a reset goes back to.
    Private applicazioneModo As IModo

    Public Sub New(ByVal unita As Unita, ByVal linea As Linea)
        Me.unita = unita
        Me.linea = linea
        ' The application that the unit runs at the start: some content, the code word that is
        ' the firmware version of register 1, and the signature.
        For a As Integer = 0 To Flash.Length - 1
            Flash(a) = If(a >= APPLICAZIONE AndAlso a < CODICE, CByte(a And 255), CByte(255))
        Next
        Flash(CODICE) = CByte(unita.Leggi(1) >> 8)
        Flash(CODICE + 1) = CByte(unita.Leggi(1) And 255)
        Flash(FIRMA) = &H3D
        Flash(FIRMA + 1) = &HC2
        AddHandler unita.Bootloader, AddressOf Entra
    End Sub

    Private Sub Entra()
        If linea.Modo Is Me Then Return
        applicazioneModo = linea.Modo
        linea.Modo = Me
    End Sub

    ''' <summary>CRC-16 with polynomial 0xA001 (reflected 0x8005): seed 0 for the bootloader, 0xFFFF for Modbus.</summary>
    Public Shared Function Crc(ByVal b As IEnumerable(Of Byte), Optional ByVal seme As Integer = 0) As Integer
        Dim c As Integer = seme
        For Each x As Byte In b
            c = c Xor x
            For k As Integer = 1 To 8
                c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function

    Private Function Parola(ByVal a As Integer) As Integer
        Return Flash(a) * 256 + Flash(a + 1)
    End Function

    Public Function Tratta(ByVal dati As List(Of Byte), ByRef risposta As Byte()) As Integer Implements IModo.Tratta
        If dati(0) <> &HAA Then Return -1
        If dati.Count < 2 Then Return 0
        If dati(1) <> &HAA Then Return -1
        If dati.Count < 3 Then Return 0
        Dim lunghezza As Integer = 3 + dati(2)
        If dati(2) < 3 Then
            risposta = {CByte(7)}
            Return 3
        End If
        If dati.Count < lunghezza Then Return 0
        Dim corpo() As Byte = dati.GetRange(3, dati(2) - 2).ToArray()
        If Crc(corpo) <> dati(lunghezza - 2) + dati(lunghezza - 1) * 256 Then
            risposta = {CByte(&H80)}
        Else
            risposta = Esegui(corpo)
        End If
        Return lunghezza
    End Function

    ' The answer to command c(0) with its address and data after it.
    Private Function Esegui(ByVal c() As Byte) As Byte()
        Dim n As Integer = c.Length - 1
        Dim a As Integer = If(n >= 2, c(1) + c(2) * 256, 0)
        Select Case c(0)
            Case &H10, &H20, &H40, &H50
                If n <> 0 Then Return {7}
            Case &H30, &H60
                If n <> 2 Then Return {7}
            Case &H70
                If n < 3 Then Return {7}
            Case Else
                Return {6}
        End Select
        Select Case c(0)
            Case &H10
                Return {2}
            Case &H20
                ' Spare, part number, code word, CRC of the application area, mode (0: flash).
                Dim parolaCodice As Integer = Parola(CODICE)
                Dim crcApp As Integer = Crc(Flash.Skip(APPLICAZIONE).Take(CODICE + 2 - APPLICAZIONE))
                Return {3, 0, 0, &H40, 0, CByte(parolaCodice And 255), CByte(parolaCodice >> 8), CByte(crcApp And 255), CByte(crcApp >> 8), 0}
            Case &H30
                If a < APPLICAZIONE Then Return {5}
                Dim inizio As Integer = a And Not (PAGINA - 1)
                For i As Integer = inizio To inizio + PAGINA - 1
                    Flash(i) = 255
                Next
                Console.WriteLine("page {0:X4} erased", inizio)
                Return {3}
            Case &H60
                Dim inizio As Integer = a And Not (PAGINA - 1)
                Dim crcPagina As Integer = Crc(Flash.Skip(inizio).Take(PAGINA))
                Return {3, CByte(crcPagina And 255), CByte(crcPagina >> 8)}
            Case &H70
                Dim fine As Integer = a + n - 3
                If a < APPLICAZIONE OrElse (a \ PAGINA) <> (fine \ PAGINA) Then Return {5}
                For i As Integer = 0 To n - 3
                    Flash(a + i) = Flash(a + i) And c(3 + i)
                Next
                Return {3}
            Case &H40
                If Flash(FIRMA) <> 255 OrElse Flash(FIRMA + 1) <> 255 Then Return {4}
                Flash(FIRMA) = &H3D
                Flash(FIRMA + 1) = &HC2
                Console.WriteLine("signature written")
                Return {3}
            Case Else
                ' Reset: back to the application when there is one, which then reports its
                ' code word as the firmware version.
                If Parola(FIRMA) = &H3DC2 Then
                    unita.Scrivi(1, Parola(CODICE))
                    linea.Modo = applicazioneModo
                    Console.WriteLine("reset: application {0} started", Parola(CODICE))
                Else
                    Console.WriteLine("reset: no application, bootloader again")
                End If
                Return {3}
        End Select
    End Function

    ''' <summary>Writes the whole flash to a file.</summary>
    Public Sub Salva(ByVal file As String)
        IO.File.WriteAllBytes(file & ".new", Flash)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        IO.File.Move(file & ".new", file)
    End Sub

End Class
