''' <summary>
''' The application firmware read from an Intel HEX file into a 64 KiB flash image (bytes that the
''' file does not give stay &amp;HFF, as in erased flash), and the CRC-16 that the bootloader packets
''' and page checks of SerialCommandProcessor use.
''' </summary>
Public Class HexImage

    Public Enum FileOpenResult
        ReadSuccess
        ReadError
    End Enum

    Private Const IMAGE_SIZE As Integer = &H10000
    Friend Const PAGE_SIZE As Integer = 512

    Private mImage() As Byte = NewImage()
    Private mPageSpecified(IMAGE_SIZE \ PAGE_SIZE - 1) As Boolean
    Private mStartAddr As UInt32 = 0
    Private mEndAddr As UInt32 = 0
    Private mProgress As Integer = 0

    ' Lowest and highest address that the file gives data for (0 while no file is loaded)
    Public ReadOnly Property AppFWstartAddr As UInt32
        Get
            Return mStartAddr
        End Get
    End Property

    Public ReadOnly Property AppFWendAddr As UInt32
        Get
            Return mEndAddr
        End Get
    End Property

    ' Firmware code word: MSB at FW_CODE0_ADDR, LSB at FW_CODE1_ADDR (as the build number)
    Public ReadOnly Property AppFWcode As UInt16
        Get
            Return CUShort(mImage(SerialCommandProcessor.FW_CODE0_ADDR)) << 8 Or mImage(SerialCommandProcessor.FW_CODE1_ADDR)
        End Get
    End Property

    Private Shared Function NewImage() As Byte()
        Dim image(IMAGE_SIZE - 1) As Byte
        For i As Integer = 0 To IMAGE_SIZE - 1
            image(i) = &HFF
        Next
        Return image
    End Function

    ' Reads the file named by the dialog. Data (00), end-of-file (01), extended segment (02) and
    ' extended linear (04) address records are used; start address records (03, 05) are skipped.
    ' A bad line or checksum, an unknown record, data past 64 KiB or a missing end-of-file record
    ' give ReadError and leave the image as it was. It touches no control, so it can run on a
    ' BackgroundWorker.
    Public Function OpenHexFile(ByVal dialog As OpenFileDialog) As FileOpenResult
        Dim image() As Byte = NewImage()
        Dim pages(IMAGE_SIZE \ PAGE_SIZE - 1) As Boolean
        Dim startAddr As UInt32 = UInt32.MaxValue
        Dim endAddr As UInt32 = 0
        Dim baseAddr As Long = 0
        Dim lines() As String

        mProgress = 0
        Try
            lines = System.IO.File.ReadAllLines(dialog.FileName)
        Catch ex As Exception
            Return FileOpenResult.ReadError
        End Try

        For n As Integer = 0 To lines.Length - 1
            mProgress = (n * 100) \ lines.Length
            Dim line As String = lines(n).Trim()
            If line.Length = 0 Then Continue For
            If Not line.StartsWith(":") OrElse line.Length < 11 OrElse line.Length Mod 2 = 0 Then Return FileOpenResult.ReadError

            ' Record bytes: count, address hi, address lo, type, data..., checksum
            Dim rec((line.Length - 1) \ 2 - 1) As Byte
            Dim sum As Integer = 0
            For i As Integer = 0 To rec.Length - 1
                If Not Byte.TryParse(line.Substring(1 + i * 2, 2), Globalization.NumberStyles.AllowHexSpecifier, Nothing, rec(i)) Then Return FileOpenResult.ReadError
                sum += rec(i)
            Next
            If rec(0) + 5 <> rec.Length OrElse (sum And &HFF) <> 0 Then Return FileOpenResult.ReadError

            Dim offset As UInt32 = CUInt(rec(1)) << 8 Or rec(2)
            Select Case rec(3)
                Case 0
                    For i As Integer = 0 To rec(0) - 1
                        Dim addr As Long = baseAddr + offset + i
                        If addr >= IMAGE_SIZE Then Return FileOpenResult.ReadError
                        image(addr) = rec(4 + i)
                        pages(addr \ PAGE_SIZE) = True
                        If addr < startAddr Then startAddr = CUInt(addr)
                        If addr > endAddr Then endAddr = CUInt(addr)
                    Next
                Case 1
                    ' End of file: the image is complete
                    If startAddr = UInt32.MaxValue Then startAddr = 0
                    mImage = image
                    mPageSpecified = pages
                    mStartAddr = startAddr
                    mEndAddr = endAddr
                    mProgress = 100
                    Return FileOpenResult.ReadSuccess
                Case 2
                    If rec(0) <> 2 Then Return FileOpenResult.ReadError
                    baseAddr = (CLng(rec(4)) << 8 Or rec(5)) << 4
                Case 4
                    If rec(0) <> 2 Then Return FileOpenResult.ReadError
                    baseAddr = (CLng(rec(4)) << 8 Or rec(5)) << 16
                Case 3, 5
                    ' Start address: nothing to place in flash
                Case Else
                    Return FileOpenResult.ReadError
            End Select
        Next
        Return FileOpenResult.ReadError
    End Function

    ' Percentage of the last file read so far
    Public Function getProgress() As Integer
        Return mProgress
    End Function

    ' True if the file gives data for any byte of the 512-byte page
    Public Function PageSpecified512(ByVal page As UInt32) As Boolean
        Return mPageSpecified(page)
    End Function

    ' One step of CRC-16/ARC (polynomial &H8005 reflected as &HA001, as the Modbus CRC, but
    ' started at 0 by the caller); check value &HBB3D for "123456789"
    Public Function UpdateCRC(ByVal crc As UInt16, ByVal data As Byte) As UInt16
        crc = crc Xor data
        For i As Integer = 1 To 8
            If (crc And 1US) <> 0 Then
                crc = (crc >> 1) Xor &HA001US
            Else
                crc >>= 1
            End If
        Next
        Return crc
    End Function

    ' Copies count image bytes from address into buffer at offset, carrying crc over them
    Public Sub ExtractHexImageBytes(ByRef crc As UInt16, ByVal buffer() As Byte, ByVal offset As Integer, ByVal address As UInt32, ByVal count As UInt32)
        For i As Integer = 0 To CInt(count) - 1
            buffer(offset + i) = mImage(address + i)
            crc = UpdateCRC(crc, buffer(offset + i))
        Next
    End Sub

    ' CRC-16 of length image bytes from address, started at 0
    Public Function GetHexImagePartialCRC(ByVal address As UInt32, ByVal length As UInt32) As UInt16
        Dim crc As UInt16 = 0
        For i As Integer = 0 To CInt(length) - 1
            crc = UpdateCRC(crc, mImage(address + i))
        Next
        Return crc
    End Function

End Class
