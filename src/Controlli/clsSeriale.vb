Imports System.IO.Ports

Namespace Global.Controlli

    Public Class clsSeriale

        Public Function Get_Serial() As String()
            Throw New NotImplementedException()
        End Function

        Public Sub Serial_Open(ByVal port As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeout As Integer, ByVal handshake As Handshake)
            Throw New NotImplementedException()
        End Sub

        Public Sub Serial_Close()
            Throw New NotImplementedException()
        End Sub

        Public Function Serial_isOpen() As Boolean
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
