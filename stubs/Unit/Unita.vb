''' <summary>
''' Stand-in for the GSM remote-control unit that the wizard configures (the state of the
''' simulator started by stubs/start-unit.sh): 801 holding registers (0-800), the commands written
''' to register 259, a clock that runs on from the value last set, the live inputs, outputs,
''' counters, totals and temperature, and a SIM phonebook of 250 slots. Register use follows how
''' the wizard reads and writes them (Procedura_guidata.RicercaBootloader, Invio, PaginaTest,
''' SimNumeri, ComandiTest and Rubrica.vb).
''' </summary>
Public Class Unita

    Public Const NREG As Integer = 801
    Public Const POSTI As Integer = 250

    Private ReadOnly reg(NREG - 1) As Integer
    ' The configuration kept by command 0xFF04, taken back by a restart (0xF1CA).
    Private ReadOnly tenuti(NREG - 1) As Integer
    ' Nine registers per slot, packed as the wizard packs strings; Nothing when the slot is free.
    Private ReadOnly rubrica(POSTI - 1)() As Integer
    ' The sensor's temperature in hundredths of a degree, and the offset that calibration applied.
    Private sensore As Integer = 2150
    Private taratura As Integer
    ' Seconds since 2000-01-01 at the moment orologioDa.
    Private orologio As Long
    Private orologioDa As DateTime = DateTime.UtcNow

    ''' <summary>Goes up at every change, so that a dump is written only when something changed.</summary>
    Public Versione As Integer
    ''' <summary>Raised by command 0xA55A: the unit restarts into its bootloader (Bootloader.vb).</summary>
    Public Event Bootloader()

    Public Sub New()
        reg(0) = &H4000              ' the high byte 0x40 names this kind of unit
        reg(1) = 2411                ' firmware version
        reg(238) = 4 + 512           ' registered on the network, SIM present
        reg(261) = 5                 ' signal, 0-7
        For r As Integer = 269 To 272
            reg(r) = 1               ' pulse weights
        Next
        reg(276) = POSTI * 256       ' phonebook capacity in the high byte
        ' The factory configuration, as sending the advanced type's defaults writes it, where the
        ' wizard's controls refuse 0: the output pulse times, the ring length and the mains
        ' alarm's delay.
        reg(152) = 2
        reg(153) = 2
        reg(155) = 11
        reg(162) = 2
        Array.Copy(reg, tenuti, NREG)
    End Sub

    ' Registers that the unit itself keeps up to date: a restart does not take them back from
    ' the kept configuration.
    Private Shared Function Vivo(ByVal r As Integer) As Boolean
        Return r <= 1 OrElse r = 175 OrElse r = 176 OrElse r = 238 OrElse (r >= 241 AndAlso r <= 262) OrElse (r >= 275 AndAlso r <= 285)
    End Function

    Private Function Adesso() As Long
        Return orologio + CLng(Math.Floor((DateTime.UtcNow - orologioDa).TotalSeconds))
    End Function

    Public Function Leggi(ByVal r As Integer) As Integer
        Select Case r
            Case 175 : Return CInt((Adesso() >> 16) And &HFFFF)
            Case 176 : Return CInt(Adesso() And &HFFFF)
            Case 262 : Return (sensore + taratura) And &HFFFF
        End Select
        Return reg(r)
    End Function

    Public Sub Scrivi(ByVal r As Integer, ByVal v As Integer)
        reg(r) = v And &HFFFF
        Versione += 1
        If r = 259 Then Comando(reg(r))
    End Sub

    Private Shared Function ConSegno(ByVal v As Integer) As Integer
        Return If(v >= &H8000, v - &H10000, v)
    End Function

    ''' <summary>Acts on a command written to register 259.</summary>
    Private Sub Comando(ByVal c As Integer)
        Dim fatto As String
        Select Case c
            Case &HFF10
                orologio = reg(173) * 65536L + reg(174)
                orologioDa = DateTime.UtcNow
                fatto = "clock set to " & New DateTime(2000, 1, 1).AddSeconds(orologio).ToString("yyyy-MM-dd HH:mm:ss")
            Case &HFF04
                Array.Copy(reg, tenuti, NREG)
                fatto = "configuration kept"
            Case &HF1CA
                For r As Integer = 0 To NREG - 1
                    If Not Vivo(r) Then reg(r) = tenuti(r)
                Next
                reg(259) = 0
                fatto = "restarted with the kept configuration"
            Case &H100, &H110, &H101, &H111
                Dim bit As Integer = If((c And 1) = 0, 1, 2)
                reg(242) = If((c And &H10) = 0, reg(242) And Not bit, reg(242) Or bit)
                fatto = "OUT" & (c And 1) + 1 & If((c And &H10) = 0, " open", " closed")
            Case &HFF54 To &HFF5B
                ' Counters 1-4 from 115-122, totals 1-4 from 123-130: the value as the wizard
                ' shows it, times 10^decimals; the unit keeps pulses, each worth the pulse weight
                ' of its channel (269-272, in the same unit).
                Dim k As Integer = c - &HFF54
                Dim impulsi As Long = CLng(Math.Round((reg(115 + 2 * k) * 65536L + reg(116 + 2 * k)) / Math.Max(1, reg(269 + (k Mod 4)))))
                Conteggio(243, k + 1, impulsi)
                fatto = If(k < 4, "counter " & k + 1, "total " & k - 3) & " set to " & impulsi & " pulses"
            Case 0
                taratura = ConSegno(reg(237))
                fatto = "temperature offset " & taratura & " hundredths"
            Case &HFF30
                fatto = LeggiPosto()
            Case &HFF31
                fatto = If(reg(277) = 0, CancellaPosto(), Aggiungi())
            Case &HFF34
                Array.Clear(rubrica, 0, POSTI)
                fatto = "phonebook emptied"
            Case &HA55A
                RaiseEvent Bootloader()
                fatto = "restart into the bootloader"
            Case Else
                fatto = "not a command of this unit"
        End Select
        Console.WriteLine("259 <- {0:X4}: {1}", c, fatto)
    End Sub

    ' Slot number in 275, counted from 1; True when it names no slot (275 then holds an error code).
    Private Function PostoErrato() As Boolean
        If reg(275) >= 1 AndAlso reg(275) <= POSTI Then Return False
        reg(275) = &H1000
        Return True
    End Function

    Private Function LeggiPosto() As String
        If PostoErrato() Then Return "no such slot"
        Dim p As Integer = reg(275)
        For i As Integer = 0 To 8
            reg(277 + i) = If(rubrica(p - 1) Is Nothing, 0, rubrica(p - 1)(i))
        Next
        reg(275) = &H8000 + p
        Return "slot " & p & " read"
    End Function

    Private Function CancellaPosto() As String
        If PostoErrato() Then Return "no such slot"
        Dim p As Integer = reg(275)
        rubrica(p - 1) = Nothing
        reg(275) = &H8000 + p
        Return "slot " & p & " deleted"
    End Function

    ' Adds the number in 277-285 to the lowest free slot: 275 then holds 0x8000 + that slot,
    ' 0x4000 when the number is already there, 0x2000 when the phonebook is full.
    Private Function Aggiungi() As String
        Dim numero(8) As Integer
        Array.Copy(reg, 277, numero, 0, 9)
        For Each posto As Integer() In rubrica
            If posto IsNot Nothing AndAlso posto.SequenceEqual(numero) Then
                reg(275) = &H4000
                Return "already present"
            End If
        Next
        Dim libero As Integer = Array.IndexOf(rubrica, Nothing)
        If libero < 0 Then
            reg(275) = &H2000
            Return "phonebook full"
        End If
        rubrica(libero) = numero
        reg(275) = &H8000 + libero + 1
        Return "added in slot " & libero + 1
    End Function

    ' The text of a slot, unpacked: length in the high byte of the first register, then the
    ' characters two by two.
    Private Shared Function Testo(ByVal r() As Integer) As String
        Dim s As New System.Text.StringBuilder()
        For i As Integer = 1 To Math.Min(r(0) >> 8, 17)
            s.Append(ChrW(If(i Mod 2 = 0, r(i \ 2) >> 8, r(i \ 2) And 255)))
        Next
        Return s.ToString()
    End Function

    ' Changes made while the unit runs (typed commands or the watched file).

    Public Sub Ingresso(ByVal n As Integer, ByVal chiuso As Boolean)
        Dim bit As Integer = 1 << (n - 1)
        reg(241) = If(chiuso, reg(241) Or bit, reg(241) And Not bit)
        Versione += 1
    End Sub

    ''' <summary>Counter (primo = 243) or total (primo = 251) n, 32 bits, high word first.</summary>
    Public Sub Conteggio(ByVal primo As Integer, ByVal n As Integer, ByVal v As Long)
        reg(primo + 2 * (n - 1)) = CInt((v >> 16) And &HFFFF)
        reg(primo + 2 * (n - 1) + 1) = CInt(v And &HFFFF)
        Versione += 1
    End Sub

    Public Sub Temperatura(ByVal centesimi As Integer)
        sensore = centesimi
        Versione += 1
    End Sub

    ''' <summary>Registers da to a, one "register value" a line; then the used phonebook slots.</summary>
    Public Function Elenco(ByVal da As Integer, ByVal a As Integer, ByVal tutti As Boolean) As String
        Dim s As New System.Text.StringBuilder()
        For r As Integer = da To a
            If tutti OrElse Leggi(r) <> 0 Then s.AppendLine(r & " " & Leggi(r))
        Next
        For p As Integer = 0 To POSTI - 1
            If rubrica(p) IsNot Nothing Then s.AppendLine("book " & p + 1 & " " & Testo(rubrica(p)))
        Next
        Return s.ToString()
    End Function

End Class
