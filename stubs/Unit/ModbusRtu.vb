''' <summary>
''' The unit's Modbus RTU slave (part of the unit stand-in, see Unita.vb): address 1, function
''' codes 03 (read holding registers), 06 (write one) and 16 (write several) over registers
''' 0-800, with the exception answers of a Modbus slave (01 function, 02 address, 03 value).
''' A frame with a bad CRC or for another address gets no answer; address 0 is a broadcast,
''' acted on and not answered.
''' </summary>
Public Class ModbusRtu
    Implements IModo

    Public Const INDIRIZZO As Byte = 1
    Private ReadOnly unita As Unita

    Public Sub New(ByVal unita As Unita)
        Me.unita = unita
    End Sub

    Public Shared Function Crc(ByVal b() As Byte, ByVal n As Integer) As Integer
        Return Bootloader.Crc(b.Take(n), &HFFFF)
    End Function

    Public Function Tratta(ByVal dati As List(Of Byte), ByRef risposta As Byte()) As Integer Implements IModo.Tratta
        If dati.Count < 2 Then Return 0
        Dim lunghezza As Integer = 8
        If dati(1) = 16 Then
            If dati.Count < 7 Then Return 0
            lunghezza = 9 + dati(6)
        End If
        If dati.Count < lunghezza Then Return 0
        Dim f() As Byte = dati.GetRange(0, lunghezza).ToArray()
        If Crc(f, lunghezza - 2) <> f(lunghezza - 2) + f(lunghezza - 1) * 256 Then Return -1
        If f(0) <> INDIRIZZO AndAlso f(0) <> 0 Then Return lunghezza
        Dim r As List(Of Byte) = Esegui(f)
        If f(0) = INDIRIZZO Then
            Dim c As Integer = Crc(r.ToArray(), r.Count)
            r.Add(CByte(c And 255))
            r.Add(CByte(c >> 8))
            risposta = r.ToArray()
        End If
        Return lunghezza
    End Function

    ' The answer without its CRC.
    Private Function Esegui(ByVal f() As Byte) As List(Of Byte)
        Dim a As Integer = f(2) * 256 + f(3)
        Dim n As Integer = f(4) * 256 + f(5)
        Select Case f(1)
            Case 3
                If n < 1 OrElse n > 125 Then Return Eccezione(f, 3)
                If a + n > Unita.NREG Then Return Eccezione(f, 2)
                Dim r As New List(Of Byte) From {f(0), 3, CByte(2 * n)}
                For i As Integer = a To a + n - 1
                    Dim v As Integer = unita.Leggi(i)
                    r.Add(CByte(v >> 8))
                    r.Add(CByte(v And 255))
                Next
                Return r
            Case 6
                If a >= Unita.NREG Then Return Eccezione(f, 2)
                unita.Scrivi(a, n)
                Return f.Take(6).ToList()
            Case 16
                If n < 1 OrElse n > 123 OrElse f(6) <> 2 * n Then Return Eccezione(f, 3)
                If a + n > Unita.NREG Then Return Eccezione(f, 2)
                For i As Integer = 0 To n - 1
                    unita.Scrivi(a + i, f(7 + 2 * i) * 256 + f(8 + 2 * i))
                Next
                Return f.Take(6).ToList()
        End Select
        Return Eccezione(f, 1)
    End Function

    Private Shared Function Eccezione(ByVal f() As Byte, ByVal codice As Byte) As List(Of Byte)
        Return New List(Of Byte) From {f(0), CByte(f(1) Or &H80), codice}
    End Function

End Class
