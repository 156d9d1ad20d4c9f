Namespace Global.Controlli

    Public Class clsModbus

        Public nRetry As Integer
        Public Timeout As Integer
        Public Address As Integer

        Public Sub Modbus_setSerial(ByVal serial As clsSeriale)
            Throw New NotImplementedException()
        End Sub

        Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
            Throw New NotImplementedException()
        End Function

        Public Function Write_Single_Register(ByVal reg As Integer, ByVal value As Integer) As Byte()
            Throw New NotImplementedException()
        End Function

        Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Byte()
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
