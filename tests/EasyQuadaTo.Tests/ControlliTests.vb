Imports System.Threading
Imports EasyQuadaTo

''' <summary>
''' Finding the unit and sending it a configuration, against the unit's simulator (stubs/Unit)
''' on a socat pty pair; and the Modbus master's rules (Controlli.clsModbus).
''' </summary>
Public Class ControlliTests

    <Fact>
    Public Sub AutomaticSearchFindsTheUnitAndGoesToTheApplicationChoice()
        Using b As New Banco(True)
            RicercaTrovaLUnita()
        End Using
    End Sub

    ''' <summary>From the first page, the automatic search finds the unit at 2411 and goes to page 43.</summary>
    Friend Shared Sub RicercaTrovaLUnita()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   Ui.Clic(f.btnAvanti)
                   Using d As New Dialoghi()
                       Ui.Clic(f.btnRicercaAut)
                       Assert.Equal({Global.EasyQuadaTo.My.Resources.TrovatoZ}, d.Testi)
                   End Using
                   Assert.Equal(43, Ui.Pagina(f))
                   Assert.Equal(Global.EasyQuadaTo.My.Resources.StConnesso & "2411", f.txtStato.Text)
                   Assert.Equal(Banco.Porta, f.cmbModbusCom.SelectedItem)
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub AutomaticSearchReportsNotFoundWithoutTheUnit()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   Ui.Clic(f.btnAvanti)
                   Using d As New Dialoghi()
                       Ui.Clic(f.btnRicercaAut)
                       Assert.Equal({Global.EasyQuadaTo.My.Resources.NonTrovatoZ}, d.Testi)
                   End Using
                   Assert.Equal(1, Ui.Pagina(f))
                   Assert.Equal(Global.EasyQuadaTo.My.Resources.StNonConnesso, f.txtStato.Text)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>Send on page 35 after the search: every block reaches the unit.</summary>
    <Fact>
    Public Sub SendWritesWhatThePagesShowIntoTheUnit()
        Using b As New Banco(True)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       Ui.Clic(f.btnAvanti)
                       Using d As New Dialoghi()
                           Ui.Clic(f.btnRicercaAut)
                       End Using
                       Using d As New Dialoghi()
                           Compila(f)
                       End Using
                       Using d As New Dialoghi()
                           Vai(f, 35)
                           Ui.Clic(f.Btn_InviaCfg)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.SendOk}, d.Testi)
                       End Using
                       f.Dispose()
                   End Sub)
            Verifica(b)
        End Using
    End Sub

    ''' <summary>Send on page 7 in offline mode: the unit is looked for, found and sent to.</summary>
    <Fact>
    Public Sub OfflineSendFindsTheUnitAndSends()
        Using b As New Banco(True)
            Ui.Run(Sub()
                       Dim f As Procedura_guidata = Ui.Wizard()
                       Ui.Clic(f.btnAvanti)
                       Ui.Clic(f.btnOffline)
                       Using d As New Dialoghi()
                           Compila(f)
                       End Using
                       Using d As New Dialoghi()
                           Vai(f, 7)
                           Ui.Clic(f.btnSendStrum)
                           Assert.Equal({Global.EasyQuadaTo.My.Resources.SendOk}, d.Testi)
                       End Using
                       Assert.Equal(7, Ui.Pagina(f))
                       Assert.Equal(Global.EasyQuadaTo.My.Resources.StConnesso & "2411", f.txtStato.Text)
                       f.Dispose()
                   End Sub)
            Verifica(b)
        End Using
    End Sub

    <Fact>
    Public Sub ModbusGivesAnEmptyArrayOnExceptionAnswerBadCrcAndSilence()
        Using b As New Banco(False)
            Using u As New Schiavo()
                Dim m As Controlli.clsModbus = Master(300)
                u.Risposta = Function(q) Frame(1, q(1) Or &H80, 2)
                Assert.Empty(m.Read_Holding_Registers(900, 2))
                Assert.Equal(1, u.Richieste.Count)
                u.Richieste.Clear()
                Dim guasta() As Byte = Frame(1, 3, 2, 0, 7)
                guasta(6) = guasta(6) Xor CByte(1)
                u.Risposta = Function(q) guasta
                Assert.Empty(m.Read_Holding_Registers(0, 1))
                Assert.Equal(3, u.Richieste.Count)
                u.Richieste.Clear()
                u.Risposta = Function(q) Nothing
                Assert.Empty(m.Write_Single_Register(259, &HFF04))
                Assert.Equal(3, u.Richieste.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ModbusWritesCountWordsOf16BitsAndReopensAClosedPort()
        Using b As New Banco(False)
            Using u As New Schiavo()
                Dim m As Controlli.clsModbus = Master(1000)
                u.Risposta = Function(q) Frame(q.Take(6).ToArray())
                Assert.Equal(8, m.Write_Multiple_Register(173, 2, {70000, -2, 5}).Length)
                Assert.Equal(Frame(1, 16, 0, 173, 0, 2, 4, &H11, &H70, &HFF, &HFE), u.Richieste(0))
                u.Risposta = Function(q) Frame(1, 3, 4, &HFF, &HFE, 0, 7)
                Banco.Seriale.Serial_Close()
                Assert.Equal({65534, 7}, m.Read_Holding_Registers(241, 2))
            End Using
        End Using
    End Sub

    ' ---- helpers ----

    ''' <summary>Shows page n as the wizard does.</summary>
    Private Shared Sub Vai(ByVal f As Procedura_guidata, ByVal n As Integer)
        Ui.Imposta(f, "stato", n)
        Ui.Chiama(f, "nuovaTab")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills the pages as a user would: every list gets its first item, then the values that
    ''' Verifica looks for in the unit.
    ''' </summary>
    Private Shared Sub Compila(ByVal f As Procedura_guidata)
        For Each p As TabPage In CType(Ui.Campo(f, "tabs"), TabPage())
            Liste(p)
        Next
        f.TextBoxNUMIN1.Text = "+393331234567"
        f.TextBoxAlarmTextIN1.Text = "Door open"
        f.ComboBoxAlarmEnableIN1.SelectedIndex = 1
        f.ComboBoxAlarmEnableIN3.SelectedIndex = 1
        f.ComboBoxAlarmEnableCount1.SelectedIndex = 1
        f.ComboBoxTipoSIM.SelectedIndex = 0
        f.ComboBoxSmsAckDati.SelectedIndex = 1
        f.ComboBoxCreditMode.SelectedIndex = 0
    End Sub

    Private Shared Sub Liste(ByVal c As Control)
        Dim cb As ComboBox = TryCast(c, ComboBox)
        If cb IsNot Nothing AndAlso cb.Items.Count > 0 AndAlso cb.SelectedIndex < 0 Then cb.SelectedIndex = 0
        For Each figlio As Control In c.Controls
            Liste(figlio)
        Next
    End Sub

    ''' <summary>The unit holds what Compila put on the pages.</summary>
    Private Shared Sub Verifica(ByVal b As Banco)
        Dim r As Dictionary(Of Integer, Integer) = b.Registri()
        ' NUMIN1 at 2-10: length in the high byte of the first register, then two characters a
        ' register.
        Assert.Equal(13 * 256 + AscW("+"c), r(2))
        Assert.Equal(AscW("3"c) * 256 + AscW("9"c), r(3))
        Assert.Equal(AscW("6"c) * 256 + AscW("7"c), r(8))
        Assert.Equal(0, r(9))
        ' The first alarm text at 538.
        Assert.Equal(9 * 256 + AscW("D"c), r(538))
        Assert.Equal(AscW("e"c) * 256 + AscW("n"c), r(542))
        Assert.Equal(0, r(543))
        ' Enable mask: IN1, IN3 and counter 1.
        Assert.Equal(1 + 4 + 128, r(149))
        ' SIM for data: the SMS acknowledgement sets bits 5 and 9.
        Assert.Equal(32 + 512, r(157))
    End Sub

    Private Function Master(ByVal timeout As Integer) As Controlli.clsModbus
        Dim m As New Controlli.clsModbus()
        m.Modbus_setSerial(Banco.Seriale)
        m.nRetry = 3
        m.Timeout = timeout
        m.Address = 1
        Return m
    End Function

    ''' <summary>The bytes given, with their CRC-16/Modbus after them.</summary>
    Private Shared Function Frame(ByVal ParamArray b() As Integer) As Byte()
        Dim c As Integer = &HFFFF
        For Each x As Integer In b
            c = c Xor x
            For k As Integer = 1 To 8
                c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return b.Select(Function(x) CByte(x)).Concat({CByte(c And 255), CByte(c >> 8)}).ToArray()
    End Function

    Private Shared Function Frame(ByVal b() As Byte) As Byte()
        Return Frame(b.Select(Function(x) CInt(x)).ToArray())
    End Function

End Class

''' <summary>
''' The serial line of the tests: a socat pty pair whose program end is UNIT_PORT (default
''' /dev/ttyUSB0, as for stubs/start-unit.sh) and, when asked, the unit's simulator on the other
''' end and a second pair with nothing on it (muta: its program end). All end with Dispose.
''' </summary>
Public Class Banco
    Implements IDisposable

    Public Shared ReadOnly Porta As String = If(Environment.GetEnvironmentVariable("UNIT_PORT"), "/dev/ttyUSB0")
    Public Shared ReadOnly Capo As String = "/tmp/quadato-unit-" & Path.GetFileName(Porta)
    Private Shared ReadOnly radice As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))

    Private ReadOnly socat As Process
    Private ReadOnly unita As Process
    Private ReadOnly muto As Process
    Private ReadOnly muta As String
    Private Shared seriale_ As Controlli.clsSeriale

    Public Sub New(ByVal simulatore As Boolean, Optional ByVal muta As String = Nothing)
        socat = Avvia("socat", "pty,raw,echo=0,link=" & Porta & " pty,raw,echo=0,link=" & Capo)
        Attendi(Porta)
        Attendi(Capo)
        Me.muta = muta
        If muta IsNot Nothing Then
            muto = Avvia("socat", "pty,raw,echo=0,link=" & muta & " pty,raw,echo=0")
            Attendi(muta)
        End If
        If simulatore Then
            File.Delete(Capo & ".regs")
            unita = Avvia("mono", Path.Combine(radice, "stubs/Unit/bin/Debug/net48/Unit.exe") & " " & Capo)
            Attendi(Capo & ".regs")
        End If
    End Sub

    ''' <summary>The program's end opened at 38400 8N1 as the wizard opens it.</summary>
    Public Shared ReadOnly Property Seriale As Controlli.clsSeriale
        Get
            If seriale_ Is Nothing OrElse Not seriale_.Serial_isOpen Then
                seriale_ = New Controlli.clsSeriale()
                seriale_.Serial_Open(Porta, 38400, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 100, IO.Ports.Handshake.None)
            End If
            Return seriale_
        End Get
    End Property

    ''' <summary>Commands for the simulator, through its watched file; returns when it took them.</summary>
    Public Shared Sub Comandi(ByVal ParamArray righe() As String)
        Dim file As String = Capo & ".cmd"
        IO.File.WriteAllLines(file & ".new", righe)
        IO.File.Move(file & ".new", file)
        Dim fine As DateTime = DateTime.Now.AddSeconds(10)
        While IO.File.Exists(file)
            If DateTime.Now > fine Then Throw New TimeoutException(file)
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>The simulator's registers as it last wrote them.</summary>
    Public Function Registri() As Dictionary(Of Integer, Integer)
        Dim r As New Dictionary(Of Integer, Integer)
        For Each riga As String In File.ReadAllLines(Capo & ".regs")
            Dim p() As String = riga.Split(" "c)
            If p(0) <> "book" Then r(Integer.Parse(p(0))) = Integer.Parse(p(1))
        Next
        Return r
    End Function

    Private Shared Function Avvia(ByVal programma As String, ByVal argomenti As String) As Process
        Dim si As New ProcessStartInfo(programma, argomenti)
        si.UseShellExecute = False
        si.RedirectStandardInput = True
        si.RedirectStandardOutput = True
        si.EnvironmentVariables.Remove("LD_PRELOAD")
        Dim p As Process = Process.Start(si)
        p.BeginOutputReadLine()
        Return p
    End Function

    Private Shared Sub Attendi(ByVal file As String)
        Dim fine As DateTime = DateTime.Now.AddSeconds(20)
        While Not IO.File.Exists(file)
            If DateTime.Now > fine Then Throw New TimeoutException(file)
            Thread.Sleep(50)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If seriale_ IsNot Nothing Then seriale_.Serial_Close()
        For Each p As Process In {unita, socat, muto}
            If p IsNot Nothing AndAlso Not p.HasExited Then
                p.Kill()
                p.WaitForExit()
            End If
        Next
        ' A killed socat leaves its links behind.
        For Each file As String In {Porta, Capo, muta}
            Try
                IO.File.Delete(file)
            Catch ex As Exception
            End Try
        Next
    End Sub

End Class

''' <summary>
''' Plays the unit's end of the line by hand for the Modbus master's tests: every chunk that comes
''' is a request, recorded and answered with Risposta (Nothing: no answer).
''' </summary>
Public Class Schiavo
    Implements IDisposable

    Public ReadOnly Richieste As New List(Of Byte())
    Public Risposta As Func(Of Byte(), Byte())
    Private ReadOnly flusso As New FileStream(Banco.Capo, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)

    Public Sub New()
        Dim t As New Thread(AddressOf Ascolta)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Ascolta()
        Try
            Dim buf(511) As Byte
            Do
                Dim n As Integer = flusso.Read(buf, 0, buf.Length)
                If n <= 0 Then Return
                Dim q() As Byte = buf.Take(n).ToArray()
                SyncLock Richieste
                    Richieste.Add(q)
                End SyncLock
                Dim r() As Byte = Risposta(q)
                If r IsNot Nothing Then
                    flusso.Write(r, 0, r.Length)
                    flusso.Flush()
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            flusso.Dispose()
        Catch ex As Exception
        End Try
    End Sub

End Class
