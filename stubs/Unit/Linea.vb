''' <summary>
''' A way of answering on the line (part of the unit stand-in, see Unita.vb): Modbus RTU
''' (ModbusRtu.vb) or the bootloader (Bootloader.vb), which its command puts in Linea.Modo.
''' </summary>
Public Interface IModo
    ''' <summary>
    ''' Looks at the bytes received so far. Returns the length of the complete frame at their
    ''' start, once it was acted on (risposta is then the answer, or Nothing for none); 0 when more
    ''' bytes are needed; -1 when the first byte starts no frame of this mode.
    ''' </summary>
    Function Tratta(ByVal dati As List(Of Byte), ByRef risposta As Byte()) As Integer
End Interface

''' <summary>
''' The unit's end of the serial line (part of the unit stand-in, see Unita.vb): reads the bytes
''' that come through the socat pair, gathers them into frames for the current mode and writes
''' the answers back. Bytes left over from a frame that never completed are dropped after a pause.
''' </summary>
Public Class Linea

    Public Modo As IModo
    ''' <summary>Raised after each frame was acted on, before its answer goes out.</summary>
    Public Event Trattato()

    Private ReadOnly flusso As FileStream
    Private ReadOnly blocco As Object
    Private ReadOnly dati As New List(Of Byte)
    Private ultimo As DateTime

    Public Sub New(ByVal percorso As String, ByVal modo As IModo, ByVal blocco As Object)
        Me.Modo = modo
        Me.blocco = blocco
        flusso = New FileStream(percorso, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
    End Sub

    Public Sub Avvia()
        Dim t As New Thread(AddressOf Ricevi)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Ricevi()
        Dim buf(511) As Byte
        Do
            Dim n As Integer = flusso.Read(buf, 0, buf.Length)
            If n <= 0 Then
                Thread.Sleep(10)
                Continue Do
            End If
            SyncLock blocco
                If dati.Count > 0 AndAlso (DateTime.UtcNow - ultimo).TotalMilliseconds > 100 Then dati.Clear()
                ultimo = DateTime.UtcNow
                dati.AddRange(buf.Take(n))
                Do While dati.Count > 0
                    Dim risposta As Byte() = Nothing
                    Dim usati As Integer = Modo.Tratta(dati, risposta)
                    If usati = 0 Then Exit Do
                    If usati < 0 Then
                        dati.RemoveAt(0)
                        Continue Do
                    End If
                    dati.RemoveRange(0, usati)
                    RaiseEvent Trattato()
                    If risposta IsNot Nothing Then
                        flusso.Write(risposta, 0, risposta.Length)
                        flusso.Flush()
                    End If
                Loop
            End SyncLock
        Loop
    End Sub

End Class
