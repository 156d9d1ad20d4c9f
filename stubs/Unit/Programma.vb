Imports System.Globalization

''' <summary>
''' Stand-in for the GSM remote-control unit on the other end of the serial line: a console
''' program (started by stubs/start-unit.sh) that answers as a Modbus RTU slave at address 1 on
''' the pty end given as its argument, holds its state in memory (Unita.vb) and takes commands
''' typed on its console or written to the watched file "&lt;end&gt;.cmd" (read, then deleted).
''' After every change it writes all its registers to "&lt;end&gt;.regs" ("register value" a line,
''' then "book slot number" for each used phonebook slot).
''' </summary>
Module Programma

    Private ReadOnly unita As New Unita()
    Private dump As String
    Private bootloader As Bootloader
    Private salvata As Integer = -1

    Private Const AIUTO As String =
        "in N 0|1        input N (1-4) open or closed" & vbLf &
        "count N VALUE   counter N (1-4), in pulses" & vbLf &
        "tot N VALUE     total N (1-4), in pulses" & vbLf &
        "temp DEGREES    temperature of the sensor, e.g. 21.5" & vbLf &
        "set REG VALUE   any register (0-800)" & vbLf &
        "print [FROM TO] registers (the non-zero ones when no range is given) and the phonebook" & vbLf &
        "flash FILE      writes the bootloader's 64 KiB of flash to FILE" & vbLf &
        "quit"

    Function Main(ByVal args() As String) As Integer
        If args.Length <> 1 Then
            Console.Error.WriteLine("usage: mono Unit.exe <unit end of the socat pair>")
            Return 2
        End If
        dump = args(0) & ".regs"
        IO.File.Delete(args(0) & ".cmd")
        Dim linea As New Linea(args(0), New ModbusRtu(unita), unita)
        AddHandler linea.Trattato, AddressOf Salva
        bootloader = New Bootloader(unita, linea)
        Salva()
        linea.Avvia()
        Dim sorvegliante As New Thread(Sub() Sorveglia(args(0) & ".cmd"))
        sorvegliante.IsBackground = True
        sorvegliante.Start()
        Console.WriteLine("Unit at Modbus address 1 on {0}, 38400 8N1. Type help.", args(0))
        Do
            Dim riga As String = Console.ReadLine()
            If riga Is Nothing Then Thread.Sleep(Timeout.Infinite)
            If Not Esegui(riga) Then Return 0
        Loop
    End Function

    Private Sub Sorveglia(ByVal file As String)
        Do
            If IO.File.Exists(file) Then
                Dim righe() As String = IO.File.ReadAllLines(file)
                IO.File.Delete(file)
                For Each riga As String In righe
                    If Not Esegui(riga) Then Environment.Exit(0)
                Next
            End If
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Runs one command; False for quit.</summary>
    Private Function Esegui(ByVal riga As String) As Boolean
        Dim p() As String = riga.Split(New Char() {" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
        If p.Length = 0 Then Return True
        Try
            SyncLock unita
                Select Case p(0).ToLowerInvariant()
                    Case "quit"
                        Return False
                    Case "in"
                        unita.Ingresso(Numero(p(1)), p(2) <> "0")
                    Case "count"
                        unita.Conteggio(243, Numero(p(1)), Long.Parse(p(2)))
                    Case "tot"
                        unita.Conteggio(251, Numero(p(1)), Long.Parse(p(2)))
                    Case "temp"
                        unita.Temperatura(CInt(Decimal.Parse(p(1), CultureInfo.InvariantCulture) * 100))
                    Case "set"
                        unita.Scrivi(Integer.Parse(p(1)), Integer.Parse(p(2)))
                    Case "flash"
                        bootloader.Salva(p(1))
                    Case "print"
                        If p.Length = 3 Then
                            Console.Write(unita.Elenco(Integer.Parse(p(1)), Integer.Parse(p(2)), True))
                        Else
                            Console.Write(unita.Elenco(0, Unita.NREG - 1, False))
                        End If
                    Case Else
                        Console.WriteLine(AIUTO)
                End Select
                Salva()
            End SyncLock
        Catch ex As Exception
            Console.WriteLine("? " & riga & vbLf & AIUTO)
        End Try
        Return True
    End Function

    Private Function Numero(ByVal s As String) As Integer
        Dim n As Integer = Integer.Parse(s)
        If n < 1 OrElse n > 4 Then Throw New ArgumentOutOfRangeException()
        Return n
    End Function

    ' Writes the dump when something changed since the last one (a new file then takes the old
    ' one's place, so a reader never sees half of it).
    Private Sub Salva()
        If unita.Versione = salvata Then Return
        salvata = unita.Versione
        IO.File.WriteAllText(dump & ".new", unita.Elenco(0, Unita.NREG - 1, True))
        If IO.File.Exists(dump) Then IO.File.Delete(dump)
        IO.File.Move(dump & ".new", dump)
    End Sub

End Module
