Imports System.IO.Ports

''' <summary>
''' Drives the target bootloader as an asynchronous chain. Each request records the command and step
''' it sent, and the DataReceived handler picks the next request from the reply. Only one request is
''' outstanding at a time, and a timer must call ResponseTimeoutCheck so that a silent target ends
''' the chain.
''' </summary>
Public Class SerialCommandProcessor
#Region "Public Constants"

    ' Receive and transmit buffer sizes
    Public Const ReceiveBufferSize As Integer = 256
    ''' <summary>
    ''' Must hold the largest block packet, BLOCK_SIZE + 8 = 136 bytes.
    ''' </summary>
    Public Const TransmitBufferSize As Integer = 514

    ' Serial responses from target boards
    Public Const SRC_RSP_OK As Byte = &H70                  ' Success response to a command
    Public Const SRC_RSP_ERROR As Byte = &H71               ' Failure response to a command
    Public Const SRC_RSP_DATA_END As Byte = &H72            ' Indicates the end of data from the target application
    Public Const SRC_RSP_UNKNOWN_CMD As Byte = &H73         ' Response to a command that is not recognized

    ' Command codes that can be sent to target boards
    Public Const CMD_ENTER_BL_MODE As Byte = &H10           ' Places the target board into bootloader mode
    Public Const CMD_GET_INFO As Byte = &H20                ' Retrieves information about the target board
    Public Const CMD_ERASE_FLASH_PAGE As Byte = &H30        ' Ereases a flash page
    Public Const CMD_WRITE_SIGNATURE As Byte = &H40         ' Writes the firmware signature into target flash memory
    Public Const CMD_RESET_MCU As Byte = &H50               ' Resets the target board
    Public Const CMD_GET_PAGE_CRC As Byte = &H60            ' Calculates a CRC for a flash page
    Public Const CMD_WRITE_FLASH_BYTES As Byte = &H70       ' Writes a block of bytes into flash memory

    ' Serial responses from the target bootloader. Note that 128/0x80 is added to the
    ' success/failure response to distinguish it from the response codes above.
    Public Const RSP_MODBUS_MODE As Byte = &H1              ' Success response; not in bootloader mode
    ''' <summary>
    ''' _validateCommandCode accepts only these codes as the first byte of a reply. Any other byte
    ''' is dropped.
    ''' </summary>
    Public Const RSP_BL_MODE As Byte = &H2                  ' Success response; in bootloader mode
    Public Const RSP_OK As Byte = &H3                       ' Success response
    Public Const RSP_SIG_NOT_ERASED As Byte = &H4           ' Failure response
    Public Const RSP_ADDR_INVALID As Byte = &H5             ' Failure response
    Public Const RSP_UNSUPPORTED_CMD As Byte = &H6          ' Failure resposne
    Public Const RSP_PARAMETER_INVALID As Byte = &H7        ' Failure response
    Public Const RSP_ERROR As Byte = &H80                   ' Unclassified failure response

    ' Signature and key bytes
    Public Const SIG_BYTE0 As Byte = &H3D                   ' Firmware signature LSB (&HC23D)
    Public Const SIG_BYTE1 As Byte = &HC2                   ' Firmware signature MSB (&HC23D)
    Public Const KEY_BYTE0 As Byte = &HAA                   ' AES encryption key LSB (&HAAAAAAAA)
    Public Const KEY_BYTE1 As Byte = &HAA                   ' AES encryption key MSB (&HAAAAAAAA)

    ' Forward references to flash memory addresses for HEX image and firmware extraction
    Public Const FW_START_ADDR As UInt32 = &H400            ' Start of firmware image in flash (byte address)
    Public Const FW_BUILD0_ADDR As UInt32 = &HFBFA          ' Address of firmware build number MSB
    Public Const FW_BUILD1_ADDR As UInt32 = &HFBFB          ' Address of firmware build number LSB
    Public Const FW_CODE0_ADDR As UInt32 = &HFBFC           ' Address of variant code MSB
    Public Const FW_CODE1_ADDR As UInt32 = &HFBFD           ' Address of variant code MSB
    Public Const FW_END_ADDR As UInt32 = &HFBFD             ' End of firmware CRC-16 (byte address)
    ''' <summary>
    ''' Both signature bytes sit in page 125 (&amp;HFA00 to &amp;HFBFF), which is erased first in
    ''' every update.
    ''' </summary>
    Public Const FW_SIG0_ADDR As UInt32 = &HFBFE            ' Low byte of signature (byte address)
    Public Const FW_SIG1_ADDR As UInt32 = &HFBFF            ' High byte of signature (byte address)

    ' Size and shift of a flash memory maximum block that can be copied without fragmentation
    ' into a receiving buffer (block size is a power of 2 whose exponent value is "shift")
    Public Const BLOCK_SIZE As UInt32 = &H80                ' Maximum flash write block size (bytes)
    ''' <summary>
    ''' Must equal log2(BLOCK_SIZE). The block count uses the shift while the block cap uses the
    ''' size, so changing one without the other breaks the page split.
    ''' </summary>
    Public Const BLOCK_SHIFT As Integer = 7                 ' Maximum flash write block bit shift

#End Region

#Region "Private Constant"


    ' Internal constants ...
    Private Const _RESPONSE_TIMEOUT_CNT As Integer = 20     ' Number of timer ticks before response times out

#End Region

#Region "Private Fields"
    ' Define instance of serial port object and publish locally
    Private mSerialPort As New SerialPort
    ' A bunch of serial port configration parameters
    Private mPortName As String = "COM1"
    Private mBaudRate As Integer = 38400
    Private mDataBits As Integer = 8
    Private mParity As Parity = [Enum].Parse(GetType(Parity), "None")
    Private mStopBits As StopBits = [Enum].Parse(GetType(StopBits), "One")
    Private mFlowControlType As Handshake = [Enum].Parse(GetType(Handshake), "None")
    ''' <summary>
    ''' -1 means no read timeout. Reads only take bytes that BytesToRead has already reported.
    ''' </summary>
    Private mReadTimeout As Integer = -1
    Private mWriteTimeout As Integer = 500

    ' These are buffers used to build outbound requests and parse inbound data
    Private mReceiveBuffer(ReceiveBufferSize - 1) As Byte
    Private mTransmitBuffer(TransmitBufferSize - 1) As Byte

    ' Pointer to object containing the HEX image file
    Private mHexImage As HexImage = Nothing
    Private mUpdateAppFW As Boolean = False
    Private mDeletedAllPages As Boolean = False
    Private receivedByte As Byte
    Private FwPresente As String
    Private outputString As String
    Private deletingPage As UInt32
    Private writingAddr As UInt32
    Private mOpenCloseButton As Button = Nothing
    Private gotAnswer As Boolean
    Private counter As Integer = 0
    Private ReadOnly mSyncLock As New Object

    ' These members store the parameters associated with the data request
    Private mRequestCommand As Byte = 0
    Private mRequestDescription As String
    Private mRequestRxSize As Integer
    Private mRequestTxSize As Integer

    ' Data request/response control parameters
    Private mResponsePending As Boolean = False
    Private mResponseAwaitCommand As Boolean = True
    Private mResponseError As Boolean = False
    Private mResponseBytesToReceive As Integer = 0
    Private mResponseTimeout As Integer = 0

    ' These members store parameters required when reprogramming firmware
    Private mProgramRunning As Boolean = False      ' Set to indicate that a programming operation is in progress
    Private mProgramError As Boolean = False        ' Reset at start of operation, set if error found
    Private mProgramPageIndex As UInt32 = 0         ' Program page being erased
    Private mProgramPageBytes As UInt32 = 0         ' Number of bytes to be programmed into page
    Private mProgramPageByteIndex As UInt32 = 0     ' Byte index of block to be programmed into page
    Private mProgramPageBlocks As UInt32 = 0        ' Number of blocks to be programmed
    Private mProgramPageBlockIndex As UInt32 = 0    ' Current block being programmed into page
    Private mProgramPageCRC As UInt32 = 0           ' Page CRC
    Private mProgramPageAddr As UInt32 = 0          ' Start address of current page (byte address)
    Private mProgramStartAddr As UInt32 = 0         ' Address of first page to receive data
    Private mProgramEndAddr As UInt32 = 0           ' Address of last page that will receive data
    Private mProgramStartTime As System.DateTime    ' Programming start time
    Private Const _ACT_NONE = 0                     ' No background action, simple toggles required
    Private Const _ACT_UPDATE = 1                   ' Erase and program firmware image
    Private Const _ACT_INFO = 2                     ' Get target MCU info
    Private Const _ACT_RESET = 3                    ' Reset target MCU
    Private mProgramAction As Integer               ' Current programming action
    Private Const _STS_IDLE As Integer = 0          ' Programming status is idle
    Private Const _STS_ENABLE_BL = 1                ' Command to enable bootloader has been issued
    Private Const _STS_GET_INFO = 2                 ' Command to get target board info has been sent
    Private Const _STS_ERASE_SIGNATURE = 3          ' Command to erase signature has been sent
    Private Const _STS_ERASE_PAGE = 4               ' Command to erase page has been sent
    Private Const _STS_WRITE_BLOCK = 5              ' Command to write block to page
    Private Const _STS_CHECK_PAGE_CRC = 6           ' Request to get the CRC of the programmed page
    Private Const _STS_WRITE_SIGNATURE = 7          ' Request to write the firmware signature
    Private Const _STS_RESET = 8                    ' Request to reset the target
    Private Const _STS_MODBUS_ENABLE = 9            ' Modbus Register enable command has been sent
    Private Const _STS_DELETE_PAGE = 10
    Private mProgramStatus As Integer = _STS_IDLE

#End Region
    Public Property HexImage() As HexImage
        Get
            Return mHexImage
        End Get
        Set(ByVal value As HexImage)
            mHexImage = value
        End Set
    End Property

    Public Property UpdateAppFW() As Boolean
        Get
            Return mUpdateAppFW
        End Get
        Set(ByVal value As Boolean)
            mUpdateAppFW = value
        End Set
    End Property

    Public Property getDeletedAllPages() As Boolean
        Get
            Return mDeletedAllPages
        End Get
        Set(ByVal value As Boolean)
            mDeletedAllPages = value
        End Set
    End Property

    Public Property getFwPresente() As String
        Get
            Return FwPresente
        End Get
        Set(ByVal value As String)
            FwPresente = value
        End Set
    End Property

    Public Property getOutput() As String
        Get
            Return outputString
        End Get
        Set(ByVal value As String)
            outputString = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by a UInt32, so the string converts implicitly and the setter needs a numeric string.
    ''' </summary>
    Public Property getdeletingPage() As String
        Get
            Return deletingPage
        End Get
        Set(ByVal value As String)
            deletingPage = value
        End Set
    End Property

    Public Property getwritingAddr() As String
        Get
            Return writingAddr
        End Get
        Set(ByVal value As String)
            writingAddr = value
        End Set
    End Property

    ''' <summary>
    ''' The HEX image is used for every packet CRC, so it must be non-Nothing before any command is
    ''' sent.
    ''' </summary>
    Public Sub New(ByVal hexImage As HexImage)
        MyBase.New()

        ' Save reference to HEX image
        mHexImage = hexImage

        ' Add an event handler to trap received data events
        AddHandler mSerialPort.DataReceived, AddressOf SerialPort_DataReceived
        ' Mono's SerialPort never raises DataReceived: there a background thread polls the port and
        ' calls the handler, one call at a time, while the UI thread sleeps waiting for the reply.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim poll As New Threading.Thread(AddressOf _pollSerialPort)
            poll.IsBackground = True
            poll.Start()
        End If
    End Sub

    ' Raises the DataReceived handler under Mono while bytes wait on the open port (see New)
    Private Sub _pollSerialPort()
        Do
            Try
                If mSerialPort.IsOpen AndAlso mSerialPort.BytesToRead > 0 Then SerialPort_DataReceived(mSerialPort, Nothing)
            Catch ex As Exception
                ' The port was closed meanwhile
            End Try
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    ' Public properties
    Public Property PortName() As String
        Get
            Return mPortName
        End Get

        Set(ByVal value As String)
            mPortName = value
        End Set
    End Property
    Public Property BaudRate() As String
        Get
            Return mBaudRate.ToString
        End Get

        Set(ByVal value As String)
            mBaudRate = Integer.Parse(value)
        End Set
    End Property
    Public Property DataBits() As String
        Get
            Return mDataBits.ToString
        End Get

        Set(ByVal value As String)
            mDataBits = Integer.Parse(value)
        End Set
    End Property
    Public Property ParityType() As String
        Get
            Return mParity.ToString
        End Get

        Set(ByVal value As String)
            mParity = [Enum].Parse(GetType(Parity), value)
        End Set
    End Property
    Public Property StopBits() As String
        Get
            Return mStopBits.ToString
        End Get

        Set(ByVal value As String)
            mStopBits = [Enum].Parse(GetType(StopBits), value)
        End Set
    End Property
    Public Property FlowControlType() As String
        Get
            Return mFlowControlType.ToString
        End Get

        Set(ByVal value As String)
            mFlowControlType = [Enum].Parse(GetType(Handshake), value)
        End Set
    End Property
    Public Property ReadTimeout() As Integer
        Get
            Return mReadTimeout
        End Get

        Set(ByVal value As Integer)
            mReadTimeout = value
        End Set
    End Property
    Public Property WriteTimeout() As Integer
        Get
            Return mWriteTimeout
        End Get

        Set(ByVal value As Integer)
            mWriteTimeout = value
        End Set
    End Property

    ' Get starting flash memory address (byte address) of page to be programmed 
    Public ReadOnly Property ProgramPageStartAddr() As UInt32
        Get
            Return _computePageStartAddrFromPageIndex(mProgramPageIndex)
        End Get
    End Property

    ' Method to list available serial ports
    Public Sub ListAvailableSerialPorts(ByVal cbox As ComboBox)
        ' GetPortNames can return no ports, so SelectedIndex is set only when the list has at
        ' least one entry.
        For Each s As String In IO.Ports.SerialPort.GetPortNames()
            cbox.Items.Add(s)
        Next

        If cbox.Items.Count > 0 Then
            cbox.SelectedIndex = 0
        End If
    End Sub

    ' Method to list available baud rate options
    Public Sub ListBaudRateOptions(ByVal cbox As ComboBox)
        Dim s As String
        Dim option_array As String() = {"1200", "2400", "9600", "14400", "28800", "57600", "115200", "230400"}

        For Each s In option_array
            cbox.Items.Add(s)
        Next

        ' Index 6 selects "115200". The box is disabled, so the user cannot change it.
        cbox.SelectedIndex = 6
        cbox.Enabled = False
    End Sub

    ' Method to list available data bits options
    Public Sub ListDataBitsOptions(ByVal cbox As ComboBox)
        Dim s As String
        Dim option_array As String() = {"7", "8", "9"}

        For Each s In option_array
            cbox.Items.Add(s)
        Next

        cbox.SelectedIndex = 1
        cbox.Enabled = False
    End Sub

    ' Method to list avaiable parity options
    Public Sub ListParityOptions(ByVal cbox As ComboBox)
        For Each s As String In [Enum].GetNames(GetType(Parity))
            cbox.Items.Add(s)
        Next

        cbox.SelectedIndex = 0
        cbox.Enabled = False
    End Sub

    ' Method to list available stop bits options
    Public Sub ListStopBitsOptions(ByVal cbox As ComboBox)
        For Each s As String In [Enum].GetNames(GetType(StopBits))
            cbox.Items.Add(s)
        Next

        ' GetNames lists StopBits in value order, so index 1 is "One".
        cbox.SelectedIndex = 1
        cbox.Enabled = False
    End Sub

    ' Method to list available flow control options
    Public Sub ListFlowControlOptions(ByVal cbox As ComboBox)
        For Each s As String In [Enum].GetNames(GetType(Handshake))
            cbox.Items.Add(s)
        Next

        cbox.SelectedIndex = 0
        cbox.Enabled = False
    End Sub

    ' Return the current serial port connection status
    Public ReadOnly Property IsPortOpen() As Boolean
        Get
            Return mSerialPort.IsOpen
        End Get
    End Property

    ' Serial port operation methods - These function provide a wrapper for the serial class
    Public Sub PortOpen()

        If Not mSerialPort.IsOpen() Then
            OpenSerialPort()

        End If
    End Sub
    Public Sub portClose()

        If mSerialPort.IsOpen() Then
            CloseSerialPort()

        End If
    End Sub
    ' Try opening the serial port. Return True if successful, False otherwise
    Public Function OpenSerialPort() As Boolean
        Dim status As Boolean = True

        ' Set relevant serial port settings
        mSerialPort.BaudRate = mBaudRate
        mSerialPort.DataBits = mDataBits
        mSerialPort.Parity = mParity
        mSerialPort.StopBits = mStopBits
        mSerialPort.Handshake = mFlowControlType
        mSerialPort.ReadTimeout = mReadTimeout
        mSerialPort.WriteTimeout = mWriteTimeout
        ' Set port number last
        mSerialPort.PortName = mPortName

        ' Attempt to open the serial port and discard any in/out buffered received data
        Try
            mSerialPort.Open()
            ' Drops stale bytes so the first byte read belongs to a reply to this session's first
            ' request.
            mSerialPort.DiscardInBuffer()
        Catch er As Exception
            ' Any failure to open is reported only through the return value.
            status = False
        End Try

        Return status
    End Function
    Public Sub CloseSerialPort()

        If mSerialPort.IsOpen Then
            mSerialPort.Close()

        End If
    End Sub

    ' Public methods
    Public Sub UpdateFirmware()
        If mProgramRunning Then
            Return
        End If

        ' Clear Firmware ready to use flag
        mUpdateAppFW = False

        ' Start programming as a firmware update
        _start_program(_ACT_UPDATE)

        ' Start programming process by enabling bootloader mode
        _programEnableBootloader()
    End Sub


    Public Sub DeleteAll()
        If mProgramRunning Then
            Return
        End If

        ' Clear DeleteallPages flag
        mDeletedAllPages = False
        ' Start programming as a firmware update
        _start_program(_ACT_NONE)

        'Set mProgramPageIndex equal to 1 to start from there (the first page has to start from byte 512 (bootloader) and cant' be erased
        mProgramPageIndex = 1

        ' Starts the erase cycle (one per page)
        _programEraseFlashPage()

    End Sub

    ' Get info from the target firmware
    Public Sub GetInfo()
        If mProgramRunning Then
            Return
        End If
        ' Clean up getInfo output field
        outputString = Nothing
        ' Start programming process by enabling bootloader mode
        _start_program(_ACT_INFO)
        _programEnableBootloader()
    End Sub

    ''' <summary>
    ''' Blocks the calling thread for up to 100 × 10 ms = 1 s while waiting for any reply byte. It
    ''' returns True only when that byte is RSP_BL_MODE, and always returns False while a program
    ''' chain is running.
    ''' </summary>
    Public Function CheckBL()

        If Not mProgramRunning Then
            Dim j As Integer
            receivedByte = 0
            gotAnswer = False
            ' This is not started through _start_program, so the reply only clears the pending
            ' flag and nothing is chained after it.
            _programEnableBootloader()
            j = 0
            While Not gotAnswer
                System.Threading.Thread.Sleep(10)
                j = j + 1
                If j = 100 Then
                    Return False
                End If
            End While

            Select Case receivedByte
                Case RSP_BL_MODE
                    Return True
            End Select
        End If
        Return False
    End Function

    ' Sends a reset command to the target board
    Public Sub SendResetMCU()
        If mProgramRunning Then
            Return
        End If

        ' Start programming as a reset issue and start process by enabling bootloader mode
        _start_program(_ACT_RESET)
        ' Send reset command
        _programEnableBootloader()
    End Sub
    ' Enable Modbus Register (enable board to start working as modbus slave)
    Public Sub SendModbusEnable()

        ' Start programming process by enabling modbus register
        If mProgramRunning Then
            Return
        End If

        _modbusStartBootloader()
    End Sub

    ' Check to see if any programming or request/response actions are pending
    Public Sub FinishPriorPendingRequest()
        ' First check to see if any programming or request operations are ongoing, 
        ' stop any active operations and reset all control parameters.
        If mProgramRunning Then
            _abort_program()
        ElseIf mResponsePending Then
            _abort_request()
        End If
    End Sub

    ' Method to check for response timeout. This must be called in a timer in the main program.
    Public Sub ResponseTimeoutCheck()
        ' The countdown starts at _RESPONSE_TIMEOUT_CNT for each request and aborts when it
        ' reaches zero. A value of 0 means no request is being timed.
        SyncLock mSyncLock
            If mResponsePending = True Then
                ' Update communication link alive counter and reset if not responding
                If mResponseTimeout > 0 Then
                    mResponseTimeout -= 1
                    If mResponseTimeout = 0 Then
                        If mProgramRunning Then
                            _abort_program()
                        Else
                            _abort_request()
                        End If
                    End If
                End If
            End If
        End SyncLock
    End Sub

#Region "Low Level Serial TX methods"

    ' Note: If one wants to send a message to the serial port, the _writeToSerialPort
    ' method should be called immediately after a Request method. Note that the 
    ' _buildCommandRequest method must be called beforehand to format the data.

    ' Method to write data to the serial port
    Private Sub _writeToSerialPort(ByVal numBytes As Integer)
        ' If the port is closed, nothing is sent and no reply or timeout follows, and a running
        ' program is ended.
        If mSerialPort.IsOpen Then
            Try
                mSerialPort.Write(mTransmitBuffer, 0, numBytes)
                ' The pending flag is set only after a successful write. If Write throws, the flag
                ' stays False and ResponseTimeoutCheck will not count down for this request.
                mResponsePending = True
            Catch ex As Exception
                mResponsePending = False
                If mProgramRunning Then _abort_program()
            End Try
        ElseIf mProgramRunning Then
            _abort_program()
        End If
    End Sub

#End Region

#Region "HEX image management methods"

#Region "Flash page address and size computation methods"

    ' Get the page index corresponding to the given address. The address can be pointing
    ' anywhere within the page. 
    Private Function _computePageIndexFromAddr( _
           ByVal addr As UInt32) As UInt32

        ' For example, &H400 gives page 2 and &HFBFE gives page 125.
        Return addr >> 9   ' 512 bytes per page
    End Function

    ' Get the page start address from a page index. Note the returned value is the page
    ' base byte address, NOT the page base word address.
    Private Function _computePageStartAddrFromPageIndex( _
           ByVal idx As UInt32) As UInt32

        ' For example, page 125 gives &HFA00.
        Return idx << 9  ' 512 bytes per page
    End Function

    ' Get the page start address corresponding to the given address. The address can be
    ' anywhere within the page. The returned value is the page base byte address.
    Private Function _computePageStartAddrFromAddr( _
           ByVal addr As UInt32) As UInt32

        ' Clears the low 9 bits. For example, &HFBFE becomes &HFA00.
        addr = addr And &HFFFFFE00UI
        Return addr

    End Function

    ' Compute the page size in bytes from given start and stop addresses located anywhere
    ' within a page. 
    Private Function _computePageSizeFromAddr( _
           ByVal startaddr As UInt32, _
           ByVal endaddr As UInt32) As UInt32

        Dim pageBoundaryAddr As UInt32
        Dim pageSize As UInt32

        ' Get the page boundary address that is above the start address
        pageBoundaryAddr = (startaddr + HexImage.PAGE_SIZE) And &HFFFFFE00UI

        ' Compare the page boundary address to the end address depending on their relationship 
        ' to compute the page size
        If (endaddr > pageBoundaryAddr) Then
            ' If the end address is above the page boundary, the page size is the difference 
            ' between the boundary address and the start address
            pageSize = pageBoundaryAddr - startaddr

        Else
            ' If the end address is within this page, the page size is the end address minus
            ' then start address
            pageSize = (endaddr - startaddr) + 1

        End If

        Return pageSize
    End Function

#End Region

#End Region

#Region "Target state machine starting/stopping method"

    ' Method to start a program engine running
    Private Sub _start_program( _
           ByVal action As Integer)

        ' Set parameters for the start of the programming process
        mProgramAction = action
        mProgramStatus = _STS_IDLE
        mProgramRunning = True
        mProgramError = False
        mProgramStartTime = DateTime.Now

        ' Set all page parameters to zero
        mProgramPageAddr = 0
        mProgramPageIndex = 0
        mProgramPageBytes = 0
        mProgramPageByteIndex = 0
        mProgramPageBlocks = 0
        mProgramPageBlockIndex = 0
        mProgramPageCRC = 0

        ' Abort any read operations and clear the port input
        If mResponsePending Then
            _abort_request()
        Else
            mResponseTimeout = 0
        End If
    End Sub

    ' Method used to abort any active programming operation
    Private Sub _abort_program()
        ' Set parameters for the start of the programming process
        mProgramAction = _ACT_NONE
        mProgramStatus = _STS_IDLE
        mProgramRunning = False
        mProgramError = False

        ' Set all page parameters to zero
        mProgramPageAddr = 0
        mProgramPageIndex = 0
        mProgramPageBytes = 0
        mProgramPageByteIndex = 0
        mProgramPageBlocks = 0
        mProgramPageBlockIndex = 0
        mProgramPageCRC = 0

        ' Abort any read operations and clear the port input
        If mResponsePending Then
            _abort_request()
        Else
            mResponseTimeout = 0
        End If
    End Sub

    ' Method to finish a program engine running
    Private Sub _finish_program()
        ' Set parameters for the start of the programming process
        mProgramAction = _ACT_NONE
        mProgramStatus = _STS_IDLE
        mProgramRunning = False

        ' Record programming elapsed time
        If mProgramError Then
            ' Nothing meaningful to say about elapsed time in case of error

        Else
            ' Record elapsed time
            Dim endTime As DateTime
            Dim deltaTime As TimeSpan

            endTime = DateTime.Now
            deltaTime = endTime.Subtract(mProgramStartTime)
        End If

        ' Reset error bit
        mProgramError = False

        ' Set all page parameters to zero
        mProgramPageAddr = 0
        mProgramPageIndex = 0
        mProgramPageBytes = 0
        mProgramPageByteIndex = 0
        mProgramPageBlocks = 0
        mProgramPageBlockIndex = 0
        mProgramPageCRC = 0

        ' Abort any read operations and clear the port input
        If mResponsePending Then
            _abort_request()
        Else
            mResponseTimeout = 0
        End If

    End Sub

    ' Method to abort any active request pending at the end of the response timeout. This method
    'resets the serial port and parameters to allow new requests and responses.
    Private Sub _abort_request()

        ' Set parameters for the start of the programming process
        mRequestCommand = 0
        mRequestDescription = "Aborted"
        mRequestRxSize = 1
        mRequestTxSize = 1

        mResponseTimeout = 0
        mResponseError = False
        mResponsePending = False

        ' The input buffer is discarded to drop any partial reply. The port stays open so that
        ' the next request can be sent.
        If mSerialPort.IsOpen Then
            Try
                mSerialPort.DiscardInBuffer()
            Catch ex As Exception
                ' Nothing to discard if the device is no longer present
            End Try
        End If

    End Sub

#End Region

#Region "Serial port request message builders"

    ' Build a command request packet without parameters in the transmit buffer and return
    ' the message size. The command packet is formatted as:
    ' | &HAA | &HAA | Size | Data  | CRC Lo | CRC Hi |
    Private Function _buildCommandRequest( _
            ByVal cmd As Byte) As Integer
        Dim msgcrc As UInt16 = 0

        mTransmitBuffer.SetValue(CByte(&HAA), 0)
        mTransmitBuffer.SetValue(CByte(&HAA), 1)
        ' 3 = the command byte plus the two CRC bytes. The &HAA header and the size byte are not
        ' covered by the CRC.
        mTransmitBuffer.SetValue(CByte(3), 2)
        mTransmitBuffer.SetValue(cmd, 3)
        ' The CRC starts at 0 for every packet and is built with the HEX image's CRC routine, so
        ' mHexImage must be set before any command is sent.
        msgcrc = mHexImage.UpdateCRC(msgcrc, cmd)
        mTransmitBuffer.SetValue(CByte(msgcrc And &HFF), 4)
        mTransmitBuffer.SetValue(CByte((msgcrc And &HFF00) >> 8), 5)

        Return 6

    End Function

    ' Build a command request packet with an address parameter into the transmit buffer and 
    ' return the message size. The command packet is formatted as:
    ' | &HAA |&HAA| Size | Data | Addr Lo | Addr Hi | CRC Lo | CRC Hi |
    Private Function _buildCommandAddressedRequest( _
            ByVal cmd As Byte, _
            ByVal addr As UInt32) As Integer
        Dim msgcrc As UInt16 = 0

        mTransmitBuffer.SetValue(CByte(&HAA), 0)
        mTransmitBuffer.SetValue(CByte(&HAA), 1)
        ' 5 = the command, 2 address bytes and 2 CRC bytes.
        mTransmitBuffer.SetValue(CByte(5), 2)
        mTransmitBuffer.SetValue(cmd, 3)
        msgcrc = mHexImage.UpdateCRC(msgcrc, cmd)
        mTransmitBuffer.SetValue(CByte(addr And &HFF), 4)
        msgcrc = mHexImage.UpdateCRC(msgcrc, mTransmitBuffer(4))
        ' Only the low 16 bits of the address are sent. Every page used here lies below &H10000.
        mTransmitBuffer.SetValue(CByte((addr And &HFF00) >> 8), 5)
        msgcrc = mHexImage.UpdateCRC(msgcrc, mTransmitBuffer(5))

        mTransmitBuffer.SetValue(CByte(msgcrc And &HFF), 6)
        mTransmitBuffer.SetValue(CByte((msgcrc And &HFF00) >> 8), 7)

        Return 8

    End Function

    ' Build a command request packet with an address and data block parameter into the transmit buffer
    ' and return the message size. The command packet is formatted as:
    ' | &HAA |&HAA| Size | Data | Addr Lo | Addr Hi | ... Data ... | CRC Lo | CRC Hi |
    Private Function _buildCommandBlockRequest( _
            ByVal cmd As Byte, _
            ByVal addr As UInt32, _
            ByVal size As UInt32) As Integer
        Dim msgcrc As UInt16 = 0

        mTransmitBuffer.SetValue(CByte(&HAA), 0)
        mTransmitBuffer.SetValue(CByte(&HAA), 1)
        ' The size byte counts every byte after itself: the command, 2 address bytes, the data and
        ' 2 CRC bytes. With 128 data bytes it is 133, and it must stay below 256 to fit in one
        ' byte.
        mTransmitBuffer.SetValue(CByte((size + 5) And &HFF), 2)
        mTransmitBuffer.SetValue(cmd, 3)
        msgcrc = mHexImage.UpdateCRC(msgcrc, cmd)
        mTransmitBuffer.SetValue(CByte(addr And &HFF), 4)
        msgcrc = mHexImage.UpdateCRC(msgcrc, mTransmitBuffer(4))
        mTransmitBuffer.SetValue(CByte((addr And &HFF00) >> 8), 5)
        msgcrc = mHexImage.UpdateCRC(msgcrc, mTransmitBuffer(5))
        mHexImage.ExtractHexImageBytes(msgcrc, mTransmitBuffer, 6, addr, size)

        ' The CRC goes right after the data. A 128-byte block produces a 136-byte packet, which
        ' fits in the 514-byte transmit buffer.
        mTransmitBuffer.SetValue(CByte(msgcrc And &HFF), size + 6)
        mTransmitBuffer.SetValue(CByte((msgcrc And &HFF00) >> 8), size + 7)

        Return CInt(size + 8)

    End Function

#End Region

#Region "Low level serial port request methods"

    ' This procedure modifies the bootloader startup that uses modbus register 40010
    Private Sub _modbusStartBootloader()
        ' Set parameters
        If mProgramRunning Then
            mProgramStatus = _STS_MODBUS_ENABLE
            mProgramError = False
        End If
        ' With mRequestCommand 0, the reply ends up in the final Else branch of _processCommand,
        ' which only clears the pending flag.
        mRequestCommand = 0
        mRequestDescription = "Start Bootloader with Modbus Register"
        ' A Modbus reply starts with the slave address &H01, which equals RSP_MODBUS_MODE.
        ' _validateCommandCode accepts it and then reads the remaining 8 - 1 = 7 bytes of the
        ' reply.
        mRequestRxSize = 8
        mRequestTxSize = 11
        ' Define command
        mTransmitBuffer.SetValue(CByte(&H1), 0)     ' Slave address
        mTransmitBuffer.SetValue(CByte(&H10), 1)    ' Function: write multiple register
        mTransmitBuffer.SetValue(CByte(&H1), 2)     ' Register address H (01)
        mTransmitBuffer.SetValue(CByte(&H3), 3)     ' Register address L (03)
        mTransmitBuffer.SetValue(CByte(&H0), 4)     ' Registers number H (0)
        mTransmitBuffer.SetValue(CByte(&H1), 5)     ' Registers number L (1)
        mTransmitBuffer.SetValue(CByte(&H2), 6)     ' Byte number (2)
        mTransmitBuffer.SetValue(CByte(&HA5), 7)    ' Value H (&HA55A), hidden value for the ME board
        mTransmitBuffer.SetValue(CByte(&H5A), 8)     ' Value L (&HA55A), hidden value for the ME board
        ' The two CRC bytes are fixed values for bytes 0 to 8 above. Changing any of those bytes
        ' needs a newly computed Modbus CRC here.
        mTransmitBuffer.SetValue(CByte(&H4D), 9)   ' CRC L
        mTransmitBuffer.SetValue(CByte(&HC8), 10)   ' CRC H

        ' Set response timeout and set response pending flag and reset error flag - This allows
        ' handling the response in asynchronous fashion. The message is the same one used 
        ' when requesting software version on the serial port

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        ' Write command to the serial port
        _writeToSerialPort(mRequestTxSize)
    End Sub

    ' These procedures initiate data requests. Notice that no serial port activity occurs
    ' in these procedures. The requests take place by a subsequent call to _writeToSerialPort.
    ' In addition the request will set a time limit for a response, during which time the
    ' request can be aborted if a response is not received. It also sets the expected data
    ' response size required by the callback routine.

    Private Sub _programResetTarget()

        ' Set parameters
        If mProgramRunning Then
            mProgramStatus = _STS_RESET
            mProgramError = False
        End If
        mRequestCommand = CMD_RESET_MCU
        mRequestDescription = "Reset MCU"
        mRequestRxSize = 1
        mRequestTxSize = _buildCommandRequest(mRequestCommand)

        ' Set response timeout and set response pending flag and reset error flag - This allows
        ' handling the response in asynchronous fashion. The message is the same one used 
        ' when requesting software version on the serial port

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        ' Write command to the serial port
        _writeToSerialPort(mRequestTxSize)
    End Sub

    Private Sub _programEnableBootloader()

        ' Set parameters
        If mProgramRunning Then
            mProgramStatus = _STS_ENABLE_BL
            mProgramError = False
        End If
        mRequestCommand = CMD_ENTER_BL_MODE
        mRequestDescription = "Enable Bootloader"
        mRequestRxSize = 1
        mRequestTxSize = _buildCommandRequest(mRequestCommand)

        ' Set response timeout and set response pending flag and reset error flag - This allows
        ' handling the response in asynchronous fashion. The message is the same one used 
        ' when requesting software version on the serial port

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        ' Write command to the serial port
        _writeToSerialPort(mRequestTxSize)
    End Sub

    Private Sub _programGetInfo()

        ' Set parameters
        If mProgramRunning Then
            mProgramStatus = _STS_GET_INFO
            mProgramError = False
        End If
        mRequestCommand = CMD_GET_INFO
        mRequestDescription = "Get Info"
        mRequestRxSize = 10
        mRequestTxSize = _buildCommandRequest(mRequestCommand)

        ' Set response timeout and set response pending flag and reset error flag - This allows
        ' handling the response in asynchronous fashion. The message is the same one used 
        ' when requesting software version on the serial port

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        ' Write command to the serial port
        _writeToSerialPort(mRequestTxSize)
    End Sub

    Private Sub _programEraseSignature()
        ' For &HFBFE the page start is &HFA00, which is page index 125. That page holds both
        ' signature bytes.
        Dim pageAddr As UInt32 = _computePageStartAddrFromAddr(FW_SIG0_ADDR)

        ' Set parameters
        If mProgramRunning Then
            mProgramStatus = _STS_ERASE_SIGNATURE
            mProgramError = False
            mProgramPageAddr = pageAddr
            mProgramPageIndex = _computePageIndexFromAddr(pageAddr)
        End If
        mRequestCommand = CMD_ERASE_FLASH_PAGE
        mRequestDescription = "Erase Signature Page"
        mRequestRxSize = 1
        mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, pageAddr)

        ' Set response timeout and set response pending flag and reset error flag - This allows
        ' handling the response in asynchronous fashion. The message is the same one used 
        ' when requesting software version on the serial port

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        ' Write command to the serial port
        _writeToSerialPort(mRequestTxSize)
    End Sub

    ' This procedure starts by erasing the first page that contains an address 
    ' equal or greater than the start of the firmware. Then it starts
    ' programming the firmware image into the flash memory. If the last page is
    ' not fully allocated, the remaining bytes are set to all ones (the default 
    ' flash memory value).
    Private Sub _programEraseFirstPage()
        Dim pageIndex As UInt32
        Dim pageAddr As UInt32


        ' Set parameters if not a firmware update operation
        If mProgramRunning Then
            ' Inline lines were added because mHexImage.AppFWendAddr is 0 if
            ' no HEX file is loaded. This case would result in mProgramStartAddr
            ' being set to 65024 in the Factory Update Approval algorithm, causing crash
            mProgramStartAddr = _computePageStartAddrFromAddr(mHexImage.AppFWstartAddr)
            ' &H400 is page 2, so pages 0 and 1 are never chosen for erasing or writing.
            If mProgramStartAddr < FW_START_ADDR Then
                mProgramStartAddr = FW_START_ADDR
            End If
            mProgramEndAddr = mHexImage.AppFWendAddr + 1
            ' FW_END_ADDR is an inclusive end. For page &HFA00 the byte count is &HFBFD - &HFA00 +
            ' 1 = 510, so writes stop before the signature bytes at &HFBFE and &HFBFF.
            If mProgramEndAddr > FW_END_ADDR Then
                mProgramEndAddr = FW_END_ADDR
            End If

            pageIndex = _computePageIndexFromAddr(mProgramStartAddr)

            ' Skip until first page that is specified in the hex file
            While pageIndex < 128 AndAlso Not mHexImage.PageSpecified512(pageIndex)
                pageIndex += 1
            End While

            ' If page specified, initialize all page parameters to zero and start programming
            If pageIndex < 128 AndAlso mHexImage.PageSpecified512(pageIndex) Then
                pageAddr = _computePageStartAddrFromPageIndex(pageIndex)

                mProgramStatus = _STS_ERASE_PAGE
                mProgramError = False
                mProgramPageAddr = pageAddr
                mProgramPageIndex = pageIndex
                mProgramPageBytes = _computePageSizeFromAddr(pageAddr, mProgramEndAddr)
                mProgramPageByteIndex = 0
                If mProgramPageBytes > 0 Then
                    ' Ceiling division by BLOCK_SIZE. For example, 512 bytes gives (511 >> 7) + 1
                    ' = 4 blocks, and 300 bytes gives 3 blocks of 128, 128 and 44.
                    mProgramPageBlocks = (((mProgramPageBytes - 1) >> BLOCK_SHIFT) + 1)
                Else
                    mProgramPageBlocks = 0
                End If
                mProgramPageBlockIndex = 0
                ' The CRC covers the whole 512-byte page, not just mProgramPageBytes. It is taken
                ' from the HEX image before the erase and later compared with the CRC the target
                ' returns for the same page.
                mProgramPageCRC = mHexImage.GetHexImagePartialCRC(mProgramPageAddr, HexImage.PAGE_SIZE)

                mRequestCommand = CMD_ERASE_FLASH_PAGE
                mRequestDescription = "Erase Page"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, pageAddr)

                ' Set response timeout and set response pending flag and reset error flag - This allows
                ' handling the response in asynchronous fashion. The message is the same one used 
                ' when requesting software version on the serial port

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                ' Write command to the serial port
                _writeToSerialPort(mRequestTxSize)
                ' Return if page erase was successful; otherwise, end operation without error
            Else
                ' No page in the image holds data. The run ends without writing the signature, so
                ' UpdateAppFW stays False.
                _finish_program()
            End If
        End If
    End Sub

    Private Sub _programEraseFlashPage()
        Dim pageIndex As UInt32
        Dim pageAddr As UInt32

        ' Set parameters if not a firmware update operation
        If mProgramRunning Then


            pageIndex = mProgramPageIndex + 1

            ' If page in range, initialize all page parameters and erase it
            If pageIndex > (1) AndAlso pageIndex < (126) Then

                'E' stata modificata la funzione per far si che tutte le pagine in base al selettore vengano cancellate

                pageAddr = _computePageStartAddrFromPageIndex(pageIndex)

                mProgramStatus = _STS_DELETE_PAGE
                mProgramError = False
                mProgramPageAddr = pageAddr
                mProgramPageIndex = pageIndex
                mProgramEndAddr = pageAddr + HexImage.PAGE_SIZE

                mProgramPageBytes = _computePageSizeFromAddr(pageAddr, mProgramEndAddr)
                mProgramPageByteIndex = 0
                If mProgramPageBytes > 0 Then
                    mProgramPageBlocks = (((mProgramPageBytes - 1) >> BLOCK_SHIFT) + 1)
                Else
                    mProgramPageBlocks = 0
                End If
                mProgramPageBlockIndex = 0

                mRequestCommand = CMD_ERASE_FLASH_PAGE
                mRequestDescription = "Erase Page"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, pageAddr)

                ' Set response timeout and set response pending flag and reset error flag - This allows
                ' handling the response in asynchronous fashion. The message is the same one used 
                ' when requesting software version on the serial port

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                ' Exposes the page index currently being erased. It is reset to 0 when the erase
                ' chain ends.
                deletingPage = pageIndex
                ' Write command to the serial port
                _writeToSerialPort(mRequestTxSize)
                ' Return if page erase was successful; otherwise, end operation without error
            Else
                _finish_program()
                ' This is set after _finish_program, which does not touch this flag, so callers
                ' polling getDeletedAllPages see True only once the chain has finished.
                mDeletedAllPages = True
                deletingPage = 0

            End If
        End If
    End Sub

    ' This procedure does the page erase. If none of the following pages has data, then
    ' the signature page is also erased and the firmware image written. On success, the
    ' programmer expects the contents of the current page to be checked. Multiple calls
    ' to this procedure erases all pages deemed to be affected by the firmware image.
    Private Sub _programEraseNextPage()
        Dim pageIndex As UInt32
        Dim pageAddr As UInt32

        If mProgramRunning Then
            ' Continues from the page after the current one. Pages without data in the HEX file
            ' are skipped without being erased.
            pageIndex = mProgramPageIndex + 1

            ' Skip until first page that is specified in the hex file
            While pageIndex < 128 AndAlso Not mHexImage.PageSpecified512(pageIndex)
                pageIndex += 1
            End While

            ' If page specified, initialize all page parameters to zero and start programming
            If pageIndex < 128 AndAlso mHexImage.PageSpecified512(pageIndex) AndAlso _computePageStartAddrFromPageIndex(pageIndex) <= mProgramEndAddr Then
                pageAddr = _computePageStartAddrFromPageIndex(pageIndex)

                mProgramStatus = _STS_ERASE_PAGE
                mProgramError = False
                mProgramPageAddr = pageAddr
                mProgramPageIndex = pageIndex
                mProgramPageBytes = _computePageSizeFromAddr(pageAddr, mProgramEndAddr)
                mProgramPageByteIndex = 0
                If mProgramPageBytes > 0 Then
                    mProgramPageBlocks = (((mProgramPageBytes - 1) >> BLOCK_SHIFT) + 1)
                Else
                    mProgramPageBlocks = 0
                End If
                mProgramPageBlockIndex = 0

                ' Compute disk CRC for comparison on return
                mProgramPageCRC = mHexImage.GetHexImagePartialCRC(mProgramPageAddr, HexImage.PAGE_SIZE)

                ' Special case for last page. Coded as fixed here, but can be programmed as
                ' a parameter. See comments for numbers
                If pageIndex = 127 Then
                    ' The last page does not need to be erased because a flash page is 512
                    ' bytes and the current code in the bootloader only erases one every two
                    ' pages with 1024 byte addresses. Just call the write page function 
                    ' directly
                    _programWriteFlashBlock()
                Else
                    ' Program page erase
                    mRequestCommand = CMD_ERASE_FLASH_PAGE
                    mRequestDescription = "Erase Page"
                    mRequestRxSize = 1
                    mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, pageAddr)

                    ' Set response timeout and set response pending flag and reset error flag - This allows
                    ' handling the response in asynchronous fashion. The message is the same one used 
                    ' when requesting software version on the serial port

                    mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                    mResponseAwaitCommand = True
                    mResponseError = False
                    mResponseBytesToReceive = 0

                    ' Write command to the serial port
                    _writeToSerialPort(mRequestTxSize)
                End If
            Else
                ' Whenever we are done, programm the signature
                mProgramStatus = _STS_WRITE_SIGNATURE
                mProgramError = False
                mRequestCommand = CMD_WRITE_SIGNATURE
                mRequestDescription = "Write Signature"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandRequest(mRequestCommand)

                ' Set response timeout and set response pending flag and reset error flag - This allows
                ' handling the response in asynchronous fashion. The message is the same one used 
                ' when requesting software version on the serial port

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0
                ' Write command to the serial port
                _writeToSerialPort(mRequestTxSize)
            End If
        End If

    End Sub

    ' This procedure programs the flash by doing block writes. If more than one block
    ' is required to program a page, then the procedure should be called repeatedly
    ' until all new data has been written to the page. When the page is written completly,
    ' then the programmer expects the page CRC to be compared and, if successful, program
    ' the next page.
    Public Sub _programWriteFlashBlock()
        Dim blockSize As UInt32
        Dim blockAddr As UInt32
        Dim pageAddr As UInt32

        If mProgramRunning Then
            If mProgramPageBlockIndex < mProgramPageBlocks Then
                ' Request block write. Value is up to 128 bytes and is bounded by the page limit.
                ' For a block in the range of 129 to 255 bytes depending on the bootloader
                ' firmware version. If larger than a number in this range, terminate at that
                ' bound. The programmer will eventually move into the next page when all bytes
                ' in the current page have been requested for programming
                blockSize = mProgramPageBytes - mProgramPageByteIndex
                If blockSize > BLOCK_SIZE Then
                    blockSize = BLOCK_SIZE
                End If

                ' Get starting address for requested block
                blockAddr = mProgramPageAddr + mProgramPageByteIndex

                mProgramStatus = _STS_WRITE_BLOCK
                mProgramError = False
                mRequestCommand = CMD_WRITE_FLASH_BYTES
                mRequestDescription = "Write Flash"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandBlockRequest(mRequestCommand, blockAddr, blockSize)

                ' Update block and page byte indexes to the next address
                mProgramPageBlockIndex += 1
                mProgramPageByteIndex += blockSize

                ' Set response timeout and set response pending flag and reset error flag - This allows
                ' handling the response in asynchronous fashion. The message is the same one used 
                ' when requesting software version on the serial port

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                ' Write command to the serial port
                _writeToSerialPort(mRequestTxSize)
            Else
                ' Request the CRC on the current page. This will write to the same page in flash memory twice
                ' in a row unnecessarily if the last page of the current block is the same as the first page
                ' of the next block, but that is a tradeoff to maintain a nice simple algorithm

                ' Initialize variables required for CRC computation
                pageAddr = _computePageStartAddrFromPageIndex(mProgramPageIndex)

                ' Request programming of flash memory
                mProgramStatus = _STS_CHECK_PAGE_CRC
                mProgramError = False
                mRequestCommand = CMD_GET_PAGE_CRC
                mRequestDescription = "Get Page CRC"
                mRequestRxSize = 3
                mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, pageAddr)

                ' Set response timeout and set response pending flag and reset error flag - This allows
                ' handling the response in asynchronous fashion. The message is the same one used 
                ' when requesting software version on the serial port

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                ' Write command to the serial port
                _writeToSerialPort(mRequestTxSize)
            End If
        End If
    End Sub

#End Region

#Region "Serial port data events and processing"

    ' Event triggered everytime the serial port receives data
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As IO.Ports.SerialDataReceivedEventArgs)
        ' Use a try-catch block to trap for potential communication errors with the serial port
        SyncLock mSyncLock
            Try
                Dim rxbytes As Integer = mSerialPort.BytesToRead

                ' Check to see if command code is expected or data is expected
                If mResponseAwaitCommand Then
                    ' Command code is expected. Process data byte only if one or more bytes have been received
                    If rxbytes >= 1 Then
                        ' Read just one byte and check it for validity
                        mSerialPort.Read(mReceiveBuffer, 0, 1)
                        ' Only one byte is taken per event. A byte that is not a known code is
                        ' dropped. Any further buffered bytes wait for the next DataReceived event
                        ' before they are examined.
                        If _validateCommandCode(mReceiveBuffer(0)) Then mResponseAwaitCommand = False
                    End If
                End If

                ' Either command or data was already received. If command was received, wait for data. If
                ' the reponse is only a command, do not wait for data
                rxbytes = mSerialPort.BytesToRead
                ' Wait while no valid code has arrived, or while fewer bytes are buffered than the
                ' reply needs. A count of 0 means the reply is only the code byte. Error codes leave
                ' the count at the 0 that every request sets, so an error reply is processed at once
                ' with no data read.
                If mResponseAwaitCommand OrElse (rxbytes < mResponseBytesToReceive AndAlso mResponseBytesToReceive <> 0) Then
                    ' Return and wait until a command is recognized and all data has been received
                Else
                    ' Command has been received, data bytes is either a zero or one data bytes.
                    If mResponseBytesToReceive > 0 Then
                        ' Read the one or more data bytes in the buffer
                        mSerialPort.Read(mReceiveBuffer, 0, mResponseBytesToReceive)
                    End If

                    ' Set the state machine in wait for command mode
                    mResponseAwaitCommand = True

                    ' One data bytes in the buffer, process it
                    counter += 1

                    ' This runs on the serial port's event thread, so each chained request is written
                    ' from inside this handler.
                    _processCommand()
                End If

            Catch ex As Exception
                ' Not much we can do if an error occurs. Just log it
                Debug.WriteLine("Error reading from COM port. Original error: " & ex.Message)
            End Try
        End SyncLock
    End Sub

    ' Validate queue data. Returns true if the queue contains the command
    ' Perform action for commands that require no data. In addition it sets the number
    ' of bytes to receive and discards corrupted data until a valid header is observed.
    Private Function _validateCommandCode( _
            ByVal rxbyte As Byte) As Boolean
        ' Initialize return parameters
        Dim retval As Boolean = False

        ' Code the bytes to receive and peform action where applicable
        receivedByte = rxbyte
        ' This is set for any byte, even one that is not recognized, because CheckBL only waits
        ' for some reply to arrive.
        gotAnswer = True
        Select Case rxbyte

            Case RSP_MODBUS_MODE
                ' mRequestRxSize includes the code byte itself, so the data still to read is one
                ' less.
                mResponseBytesToReceive = mRequestRxSize - 1
                retval = True

            Case RSP_BL_MODE
                ' The bootloader-mode reply carries no data bytes.
                mResponseBytesToReceive = 0
                retval = True

            Case RSP_OK
                mResponseBytesToReceive = mRequestRxSize - 1
                retval = True

            Case RSP_SIG_NOT_ERASED
                retval = True
                mResponseError = True

            Case RSP_ADDR_INVALID
                retval = True
                mResponseError = True

            Case RSP_UNSUPPORTED_CMD
                retval = True
                mResponseError = True

            Case RSP_PARAMETER_INVALID
                retval = True
                mResponseError = True

            Case RSP_ERROR
                retval = True
                mResponseError = True

        End Select
        Return retval
    End Function

    ' Process incoming data from the serial port based on the data request
    Private Sub _processCommand()
        ' Which command are we receiving? For error processing, assume the command
        ' either received parameters of succeeded or we have to resend the command
        Dim msgspr As UInt32
        Dim msgcode0 As UInt32
        Dim msgmode As UInt32
        Dim msgcrc As UInt32
        Dim clientblrev As UInt32

        ' Dispatch goes by the last request sent, not by the reply bytes. Each branch clears
        ' mResponsePending so a new request can be issued.
        If mRequestCommand = CMD_ENTER_BL_MODE Then
            ' In the case of a bootloader enable command, a RSP_OK or RSP_ERROR response is expected. In
            ' either case, low level action is the same. Response is valid only on a success response; do 
            ' require a new response on reset
            mResponsePending = False

            ' Check to see if programming action was aborted
            If mProgramRunning Then
                ' The status check drops a reply that arrives after the chain has moved on or been
                ' aborted. Enable Bootloader chains to Reset or to Get Info depending on the
                ' action.
                If (mProgramStatus = _STS_ENABLE_BL) AndAlso (Not mResponseError) Then
                    ' Chain to the next requested action
                    If mProgramAction = _ACT_RESET Then
                        _programResetTarget()
                    Else
                        _programGetInfo()
                    End If
                Else
                    ' Process error (abort operation )
                    _abort_program()
                End If
            End If

        ElseIf mRequestCommand = CMD_GET_INFO Then
            ' In the case of a get info command, the response to a get info command consists
            ' of the following 10 bytes, issued in the order listed
            ' RSP_OK or RSP_ERROR    - Success/failure basic response code
            ' Field Spares Lo        - Bootloader spare field LSB reserved for future use
            ' Field Spares Hi        - Bootloader spare field MSB reserved for future use
            ' MCU Code Lo            - Part number LSB
            ' MCU Code Hi            - Part number MSB
            ' Client BL Revision Lo  - Revision level of the client bootloader code (LSB)
            ' Client BL Revision Hi  - Revision level of the client bootloader code (MSB)
            ' CRC Lo                 - LSB of the CRC
            ' CRC Hi                 - MSB of the CRC
            ' Mode Byte              - Indicates bootloader in flash (00) or EEPROM (01)
            ' On error, the message size has been set to 1
            ' Response is valid only on a success response; do require a new response on reset
            If Not mResponseError Then
                ' Each pair of bytes is low byte first. Indexes are shifted down by one from the
                ' list above because the code byte was overwritten.
                msgspr = mReceiveBuffer(0) + mReceiveBuffer(1) * 256
                msgcode0 = mReceiveBuffer(2) + mReceiveBuffer(3) * 256
                clientblrev = mReceiveBuffer(4) + mReceiveBuffer(5) * 256
                msgcrc = mReceiveBuffer(6) + mReceiveBuffer(7) * 256
                msgmode = mReceiveBuffer(8)

                ' Report code properly using string format
                FwPresente = msgmode.ToString("X2")
                outputString = clientblrev.ToString
            End If
            mResponsePending = False

            ' Check to see if programming action was aborted
            If mProgramRunning Then
                If (mProgramStatus = _STS_GET_INFO) AndAlso (Not mResponseError) Then
                    ' The update chain runs Get Info, then erase of the signature page, then for
                    ' each page holding data an erase, the block writes and a CRC check, and
                    ' finally the signature write.
                    If mProgramAction = _ACT_UPDATE Then
                        ' Request is valid mode is verified, start chain to firmware update. Get info action does
                        ' not reset the programming complete flag
                        _programEraseSignature()
                    Else
                        ' If in this case, the action was only to get the firmware version, declare the programming
                        ' process as finished
                        _finish_program()
                    End If
                Else
                    ' Process error (abort operation )
                    _abort_program()
                End If
            End If

        ElseIf mRequestCommand = CMD_ERASE_FLASH_PAGE Then
            ' In the case of a page erase command, a RSP_OK or RSP_ERROR response is expected. In
            ' either case, low level action is the same. Response is valid only on a success response; do 
            ' require a new response on reset
            mResponsePending = False

            ' Check to see if programming action was aborted
            If mProgramRunning Then
                ' The same erase reply leads to a different next step depending on which chain
                ' issued it.
                If Not mResponseError Then
                    ' If erase signature was OK, start page programming
                    If mProgramStatus = _STS_ERASE_SIGNATURE Then
                        _programEraseFirstPage()
                    ElseIf mProgramStatus = _STS_ERASE_PAGE Then
                        ' If erase page was successful, start page programming
                        _programWriteFlashBlock()
                    ElseIf mProgramStatus = _STS_DELETE_PAGE Then
                        ' If erase page was successful, erase the next page
                        _programEraseFlashPage()
                    Else
                        ' Process error (abort operation )
                        _abort_program()
                    End If
                Else
                    ' Process error (abort operation )
                    _abort_program()
                End If

            End If

        ElseIf mRequestCommand = CMD_WRITE_FLASH_BYTES Then
            ' In the case of a write block command, a RSP_OK or RSP_ERROR response is expected. In
            ' either case, low level action is the same. Response is valid only on a success response; do 
            ' require a new response on reset
            mResponsePending = False

            ' Check to see if programming action was aborted
            If mProgramRunning Then
                If (mProgramStatus = _STS_WRITE_BLOCK) AndAlso (Not mResponseError) Then

                    writingAddr = mProgramPageAddr
                    _programWriteFlashBlock()
                Else
                    ' Process error (abort operation )
                    _abort_program()
                End If
            End If

        ElseIf mRequestCommand = CMD_GET_PAGE_CRC Then
            ' In the case of a get CRC the response is the CRC of the addressed page. While checking, the 
            ' response is valid only on a success response; do require a new response on reset
            mResponsePending = False

            ' Check to see if programming action was aborted
            If mProgramRunning Then
                If (mProgramStatus = _STS_CHECK_PAGE_CRC) AndAlso (Not mResponseError) Then
                    ' Extract and compare page CRC
                    msgcode0 = mReceiveBuffer(0) + mReceiveBuffer(1) * 256

                    ' Request page write completion on page CRC pass; declare flash programming failure
                    ' otherwise
                    If msgcode0 = mProgramPageCRC Then
                        _programEraseNextPage()
                    Else
                        ' Process error (abort operation )
                        _abort_program()
                    End If
                Else
                    ' Process error (abort operation )
                    _abort_program()
                End If
            End If

        ElseIf mRequestCommand = CMD_WRITE_SIGNATURE Then
            ' In the case of a write signature command, a RSP_OK or RSP_ERROR response is expected. 
            ' In either case, low level action is the same. Response is valid only on a success response; do 
            ' require a new response on reset
            mResponsePending = False
            ' Check to see if programming action was aborted
            If mProgramRunning Then
                If (mProgramStatus = _STS_WRITE_SIGNATURE) AndAlso (Not mResponseError) Then
                    ' Firmware image has been written in bootloader.
                    mUpdateAppFW = True
                    ' Declare flash programming completion and return
                    _finish_program()
                Else
                    ' Process error (abort operation )
                    _abort_program()
                End If
            End If

        ElseIf mRequestCommand = CMD_RESET_MCU Then
            ' Reset will put the client in bootloader mode if requested before reset
            mResponsePending = False

            ' Check to see if programming action was aborted
            If mProgramRunning Then
                ' Reset requires no response; however if we get one, process the reset disabled bootloader mode
                ' response
                _finish_program()
            End If
        Else
            ' Command not recognized; ignore
            mResponsePending = False
        End If
    End Sub

#End Region

End Class
