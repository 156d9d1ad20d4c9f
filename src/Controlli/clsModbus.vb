Namespace Global.Controlli

    ''' <summary>
    ''' Modbus RTU master over a clsSeriale: function codes 03, 06 and 16 with CRC-16/Modbus. Each
    ''' request is tried up to nRetry times, waiting Timeout ms for each answer. An exception
    ''' answer, a bad CRC or silence gives an empty array; nothing here throws. A port found closed
    ''' is opened again with the settings of its last Serial_Open. Mono's SerialPort never raises
    ''' DataReceived, so the answer is read by polling.
    ''' </summary>
    Public Class clsModbus

        Public nRetry As Integer
        Public Timeout As Integer
        Public Address As Integer

        Private seriale As clsSeriale

        Public Sub Modbus_setSerial(ByVal serial As clsSeriale)
            seriale = serial
        End Sub

        ''' <summary>The registers as unsigned words; empty when the unit gave none.</summary>
        Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
            Dim risposta() As Byte = Richiesta(New Byte() {3, CByte((start >> 8) And 255), CByte(start And 255), CByte((count >> 8) And 255), CByte(count And 255)}, 5 + 2 * count)
            If risposta.Length = 0 Then Return New Integer() {}
            Dim valori(count - 1) As Integer
            For i As Integer = 0 To count - 1
                valori(i) = risposta(3 + 2 * i) * 256 + risposta(4 + 2 * i)
            Next
            Return valori
        End Function

        ''' <summary>The unit's answer (its echo of the request); empty when it gave none.</summary>
        Public Function Write_Single_Register(ByVal reg As Integer, ByVal value As Integer) As Byte()
            Return Richiesta(New Byte() {6, CByte((reg >> 8) And 255), CByte(reg And 255), CByte((value >> 8) And 255), CByte(value And 255)}, 8)
        End Function

        ''' <summary>
        ''' Writes count words from values (each taken to 16 bits; missing ones as 0). The unit's
        ''' answer; empty when it gave none.
        ''' </summary>
        Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Byte()
            Dim pdu As New List(Of Byte) From {16, CByte((start >> 8) And 255), CByte(start And 255), CByte((count >> 8) And 255), CByte(count And 255), CByte((2 * count) And 255)}
            For i As Integer = 0 To count - 1
                Dim v As Integer = If(values IsNot Nothing AndAlso i < values.Length, values(i), 0)
                pdu.Add(CByte((v >> 8) And 255))
                pdu.Add(CByte(v And 255))
            Next
            Return Richiesta(pdu.ToArray(), 8)
        End Function

        Private Shared Function Crc(ByVal b() As Byte, ByVal n As Integer) As Integer
            Dim c As Integer = &HFFFF
            For i As Integer = 0 To n - 1
                c = c Xor b(i)
                For k As Integer = 1 To 8
                    c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
                Next
            Next
            Return c
        End Function

        ' Sends address + pdu + CRC and returns the whole answer of the expected length, checked
        ' (address, function, CRC); an empty array after nRetry tries without one, or at once on an
        ' exception answer.
        Private Function Richiesta(ByVal pdu() As Byte, ByVal attesa As Integer) As Byte()
            Try
                Dim frame(pdu.Length + 2) As Byte
                frame(0) = CByte(Address And 255)
                Array.Copy(pdu, 0, frame, 1, pdu.Length)
                Dim c As Integer = Crc(frame, pdu.Length + 1)
                frame(pdu.Length + 1) = CByte(c And 255)
                frame(pdu.Length + 2) = CByte(c >> 8)
                For tentativo As Integer = 1 To Math.Max(nRetry, 1)
                    If seriale Is Nothing Then Exit For
                    If Not seriale.Serial_isOpen AndAlso Not seriale.Reopen() Then Exit For
                    Dim porta As IO.Ports.SerialPort = seriale.Port
                    porta.DiscardInBuffer()
                    porta.Write(frame, 0, frame.Length)
                    Dim risposta() As Byte = Ricevi(porta, frame(1), attesa)
                    If risposta Is Nothing Then Continue For
                    If (risposta(1) And &H80) <> 0 Then Exit For
                    Return risposta
                Next
            Catch ex As Exception
            End Try
            Return New Byte() {}
        End Function

        ' The answer to function fn: Nothing for silence or a bad answer, 5 bytes for an exception
        ' answer, else the expected length.
        Private Function Ricevi(ByVal porta As IO.Ports.SerialPort, ByVal fn As Byte, ByVal attesa As Integer) As Byte()
            Dim buf As New List(Of Byte)
            Dim fine As DateTime = DateTime.UtcNow.AddMilliseconds(Timeout)
            Do
                Dim n As Integer = porta.BytesToRead
                If n > 0 Then
                    Dim parte(n - 1) As Byte
                    n = porta.Read(parte, 0, n)
                    buf.AddRange(parte.Take(n))
                    If buf.Count >= 2 AndAlso buf(1) = (fn Or &H80) Then attesa = 5
                    If buf.Count >= attesa Then
                        Dim r() As Byte = buf.Take(attesa).ToArray()
                        If r(0) <> (Address And 255) OrElse (r(1) And &H7F) <> fn Then Return Nothing
                        If Crc(r, attesa - 2) <> r(attesa - 2) + r(attesa - 1) * 256 Then Return Nothing
                        Return r
                    End If
                Else
                    Threading.Thread.Sleep(2)
                End If
            Loop While DateTime.UtcNow < fine
            Return Nothing
        End Function

    End Class

End Namespace
