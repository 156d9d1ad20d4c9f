Public Class HexImage

    Public Enum FileOpenResult
        ReadSuccess
        ReadError
    End Enum

    Public ReadOnly Property AppFWstartAddr As UInteger
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public ReadOnly Property AppFWendAddr As UInteger
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public ReadOnly Property AppFWcode As UInteger
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Function OpenHexFile(ByVal dialog As OpenFileDialog) As FileOpenResult
        Throw New NotImplementedException()
    End Function

    Public Function getProgress() As Integer
        Throw New NotImplementedException()
    End Function

    Public Function PageSpecified512(ByVal page As Integer) As Boolean
        Throw New NotImplementedException()
    End Function

    ''' <summary>One step of CRC-16 (polynomial &amp;H1021, as CRC-16/XMODEM) over one byte.</summary>
    Public Function UpdateCRC(ByVal crc As UInt16, ByVal data As Byte) As UInt16
        Dim c As Integer = crc Xor (CInt(data) << 8)
        For i As Integer = 1 To 8
            c = If((c And &H8000) <> 0, (c << 1) Xor &H1021, c << 1) And &HFFFF
        Next
        Return CUShort(c)
    End Function

    Public Sub ExtractHexImageBytes(ByRef crc As UInt16, ByVal buffer() As Byte, ByVal offset As Integer, ByVal address As UInteger, ByVal count As Integer)
        Throw New NotImplementedException()
    End Sub

    Public Function GetHexImagePartialCRC(ByVal address As UInteger, ByVal length As UInteger) As UInt16
        Throw New NotImplementedException()
    End Function

End Class
