Imports System.IO.Ports

Namespace Global.Controlli

    ''' <summary>
    ''' The serial line to the unit. It keeps the settings of its last Serial_Open, so that
    ''' Reopen can open the same port again after it was closed.
    ''' </summary>
    Public Class clsSeriale

        Private porta As SerialPort
        Private nome As String
        Private velocita As Integer
        Private parita As Parity
        Private bitDati As Integer
        Private bitStop As StopBits
        Private attesa As Integer
        Private controllo As Handshake

        ''' <summary>The names of the machine's serial ports; an empty array when there is none.</summary>
        Public Function Get_Serial() As String()
            Try
                Return SerialPort.GetPortNames()
            Catch ex As Exception
                Return New String() {}
            End Try
        End Function

        ''' <summary>
        ''' Opens the port with these settings (timeout in ms), closing it first when it is open.
        ''' A port that can't be opened leaves the line closed.
        ''' </summary>
        Public Sub Serial_Open(ByVal port As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeout As Integer, ByVal handshake As Handshake)
            nome = port
            velocita = baud
            parita = parity
            bitDati = dataBits
            bitStop = stopBits
            attesa = timeout
            controllo = handshake
            Reopen()
        End Sub

        ''' <summary>Opens again the port of the last Serial_Open; False when it can't be opened.</summary>
        Public Function Reopen() As Boolean
            Serial_Close()
            If String.IsNullOrEmpty(nome) Then Return False
            Try
                porta = New SerialPort(nome, velocita, parita, bitDati, bitStop)
                porta.Handshake = controllo
                porta.ReadTimeout = attesa
                porta.WriteTimeout = attesa
                porta.Open()
                Return True
            Catch ex As Exception
                porta = Nothing
                Return False
            End Try
        End Function

        Public Sub Serial_Close()
            If porta IsNot Nothing Then
                Try
                    porta.Close()
                Catch ex As Exception
                End Try
                porta = Nothing
            End If
        End Sub

        Public Function Serial_isOpen() As Boolean
            Return porta IsNot Nothing AndAlso porta.IsOpen
        End Function

        ''' <summary>The open port, for the Modbus master; Nothing when closed.</summary>
        Public ReadOnly Property Port() As SerialPort
            Get
                Return porta
            End Get
        End Property

    End Class

End Namespace
