' Drives an Arduino over a serial link by sending byte frames whose first byte picks a mode (I2C
' write or read, GPIO, SPI, pattern, log, clock, UART, config) and reading back a status byte plus
' mode-specific data. INIT_SerialPort must succeed first: it stores the port in SP1 and sets
' setSP1, and the other routines that use the port check that flag before touching it. Text
' commands enter through ID_CMD, which turns hex tokens into a byte array for Serial_IO, while the
' typed helpers build the same frames directly. Each exchange clears the buffers, writes the
' frame, then calls CK_Read_TO before each byte it reads. Results are arrays or bytes whose first
' value is a return code that GET_ERR_MSG turns into text.
Imports System.Threading
Imports System.IO.Ports

Module arduin
    ''' <summary>
    ''' Port shared by every routine here; it is assigned only after INIT_SerialPort has opened it.
    ''' </summary>
    Dim SP1 As SerialPort
    ''' <summary>
    ''' 1 once a port has been opened, 0 before that or after INIT_SerialPort closes an open port;
    ''' the routines that use SP1 test it so they never use an unset SP1.
    ''' </summary>
    Dim setSP1 As Integer = 0
    ''' <summary>
    ''' Number of 1 ms polls CK_Read_TO makes while waiting for each reply byte in ordinary
    ''' exchanges.
    ''' </summary>
    Dim intTIMEOUT As Integer = 200

    'COMMAND MODE (First Node)
    Dim MODE_I2C_Write As Byte = &HA5
    ''' <summary>
    ''' Each mode value is written as the first byte of a frame so the board knows how to read the
    ''' rest; debug frames are the exception, as Serial_IO sends them without a mode byte.
    ''' </summary>
    Dim MODE_I2C_Read As Byte = &HAA
    Dim MODE_GPIO As Byte = &H55
    Dim MODE_SPI As Byte = &H5A
    Dim MODE_PAT As Byte = &HC3
    Dim MODE_LOG As Byte = &H3C
    Dim MODE_CLK As Byte = &H69
    Dim MODE_UART As Byte = &H81
    Dim MODE_CFG As Byte = &H96
    Dim MODE_DBG As Byte = &H18

    'RETURN CODE
    Public RC_PASS As Byte = &HFF
    ''' <summary>
    ''' Status bytes compared against board replies; RC_FAIL_ARD, RC_FAIL_NoSerialPort and the two
    ''' syntax codes are also produced on the PC side by this module when a command is rejected or
    ''' the board stays silent.
    ''' </summary>
    Public RC_PASS_NR As Byte = &HFE
    Public RC_PASS_GPIO As Byte = &HFD
    Public RC_PASS_CLK_ON As Byte = &HFC
    Public RC_PASS_CLK_OFF As Byte = &HFB
    Public RC_PASS_PAT_ON As Byte = &HFA
    Public RC_PASS_PAT_OFF As Byte = &HF0
    Public RC_PASS_LOG As Byte = &HF9
    Public RC_FAIL_SYNTAX As Byte = &H40
    Public RC_FAIL_SYNTAX_TOO_LONG As Byte = &H41
    Public RC_FAIL_NOI2C As Byte = &H80
    Public RC_FAIL_NACK As Byte = &H0
    Public RC_FAIL_ARD As Byte = &H10
    Public RC_FAIL_NoSerialPort As Byte = &H8

    ''' <summary>
    ''' Reopens the given port at 9600 baud, no parity, with DTR and RTS raised, and makes it the
    ''' module's shared port only if Open succeeds.
    ''' </summary>
    Public Function INIT_SerialPort(ByVal Port As SerialPort, ByVal Name As String) As Boolean

        If Port.IsOpen = True Then
            Port.Close()
            setSP1 = 0
        End If

        ' Only an IOException is turned into False; any other exception from setting properties or
        ' opening reaches the caller, and SP1 then keeps its previous value.
        Try
            Port.PortName = Name
            Port.BaudRate = 9600
            Port.Parity = Parity.None
            Port.DtrEnable = True
            Port.RtsEnable = True
            Port.Open()

        Catch IOEx As System.IO.IOException
            Return False
        End Try

        SP1 = Port
        setSP1 = 1
        Return True
    End Function

    ''' <summary>
    ''' Checks that the board answers by sending 0xAA up to ten times and counting echoed 0xAA
    ''' bytes; it needs four good echoes, so it returns False when fewer than four of the ten tries
    ''' echo.
    ''' </summary>
    Public Function ARD_TRY(ByRef REV_Sketch As Byte) As Boolean
        Dim ARD_VALID_COMMAND(0) As Byte
        Dim intIDX As Integer
        Dim intCorrectRead As Integer = 0

        ARD_VALID_COMMAND(0) = &HAA

        If setSP1 = 0 Then
            Return False
        End If

        ' Each try first discards unread input so a late byte from an earlier try is not taken as
        ' this try's echo.
        For intIDX = 0 To 9
            SP1.DiscardInBuffer()

            SP1.Write(ARD_VALID_COMMAND, 0, 1)
            If CK_Read_TO(intTIMEOUT) = True Then
                If SP1.ReadByte = &HAA Then
                    intCorrectRead = intCorrectRead + 1
                End If
            End If
            ' A byte arriving right after the echo is stored as the sketch revision; if none
            ' arrives within about a millisecond, REV_Sketch keeps its last value.
            If CK_Read_TO(1) = True Then
                REV_Sketch = SP1.ReadByte
            End If
            If intCorrectRead > 3 Then
                Exit For
            End If
        Next

        If intCorrectRead > 3 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Polls BytesToRead with 1 ms sleeps and returns False after intTO + 1 empty polls; the wait
    ''' is only approximate because each sleep can last longer than a millisecond.
    ''' </summary>
    Public Function CK_Read_TO(ByVal intTO As Integer) As Boolean
        Dim I As Integer
        Dim ReadResult As Boolean = True

        I = 0
        Do While SP1.BytesToRead = 0
            System.Threading.Thread.Sleep(1)
            I = I + 1

            If I > intTO Then
                ReadResult = False
                Exit Do
            End If
        Loop

        Return ReadResult

    End Function

    ''' <summary>
    ''' Parses a text command: the first word picks the mode and every following token must be a hex
    ''' byte. For example "w 50 01 02" becomes the frame A5 00 50 01 02; errors come back as a
    ''' one-byte array.
    ''' </summary>
    Public Function ID_CMD(ByVal CMD As String) As Byte()
        Dim intIDX As Integer
        Dim CommandParse() As String
        Dim ARD_RESP(0) As Byte
        Dim arrByteCMD(-1) As Byte
        Dim arrReadByteCMD(-1) As Byte

        If setSP1 = 0 Then
            ARD_RESP(0) = RC_FAIL_NoSerialPort
            Return ARD_RESP
        End If

        CommandParse = general.SET_STYLE(CMD).Split(" ")

        ' "delay" is handled entirely on the PC: it sleeps for the given number of milliseconds
        ' and never talks to the board.
        If CommandParse(0) = "delay" Then
            ' A missing or non-numeric count is a syntax error, like a bad hex token below.
            If CommandParse.Length < 2 OrElse Not IsNumeric(CommandParse(1)) Then
                ARD_RESP(0) = RC_FAIL_SYNTAX
                Return ARD_RESP
            End If
            Dim delay As Integer = CommandParse(1)

            ' Only 0 to 10000 ms is accepted; anything else is reported as a syntax error without
            ' sleeping.
            If delay > 10000 OrElse delay < 0 Then
                ARD_RESP(0) = RC_FAIL_SYNTAX
            Else
                Thread.Sleep(delay)
                ARD_RESP(0) = RC_PASS_NR
            End If

            Return ARD_RESP
        End If

        ' arrByteCMD has one slot per word, with slot 0 standing in for the command word, and
        ' arrReadByteCMD has one slot per argument; a command with no arguments gives an empty
        ' arrReadByteCMD.
        ReDim arrByteCMD(CommandParse.Length - 1)
        ReDim arrReadByteCMD(CommandParse.Length - 2)

        ' The zero in slot 0 is sent as-is in "w" frames, matching the 0 that I2C_Write puts after
        ' the mode byte.
        arrByteCMD(0) = &H0

        For intIDX = 1 To CommandParse.Length - 1
            If (general.CK_HEX(CommandParse(intIDX))) = True Then
                arrByteCMD(intIDX) = CByte("&H" + CommandParse(intIDX))
            Else
                ARD_RESP(0) = RC_FAIL_SYNTAX
                Return ARD_RESP
            End If
        Next

        ' For I2C the first argument is the 7-bit device address, so values above 0x7F are
        ' rejected before anything is sent.
        If CommandParse(0) = "w" OrElse CommandParse(0) = "r" Then
            If arrByteCMD(1) > &H7F Then
                ARD_RESP(0) = RC_FAIL_SYNTAX
                Return ARD_RESP
            End If
        End If

        Select Case CommandParse(0)
            Case "w"
                ARD_RESP = Serial_IO(MODE_I2C_Write, arrByteCMD)

                Exit Select
            Case "r"
                ' "r" moves the last token, the read count, to the front: "r 50 00 04" gives 04 50
                ' 00, so Serial_IO reads four data bytes from device 0x50 after writing register
                ' byte 00.
                arrReadByteCMD(0) = arrByteCMD(arrByteCMD.Length - 1)

                For intIDX = 1 To arrByteCMD.Length - 2
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX)
                Next

                ARD_RESP = Serial_IO(MODE_I2C_Read, arrReadByteCMD)

                Exit Select
            Case "g"
                ' The remaining modes pass the arguments unchanged, dropping only the placeholder
                ' slot 0.
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_GPIO, arrReadByteCMD)

                Exit Select
            Case "s"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_SPI, arrReadByteCMD)

                Exit Select
            Case "p"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_PAT, arrReadByteCMD)

                Exit Select
            Case "l"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_LOG, arrReadByteCMD)

                Exit Select
            Case "c"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_CLK, arrReadByteCMD)

                Exit Select
            Case "u"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_UART, arrReadByteCMD)

                Exit Select
            Case "cfg"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_CFG, arrReadByteCMD)

                Exit Select
            Case "debug"
                For intIDX = 0 To arrReadByteCMD.Length - 1
                    arrReadByteCMD(intIDX) = arrByteCMD(intIDX + 1)
                Next

                ARD_RESP = Serial_IO(MODE_DBG, arrReadByteCMD)

                Exit Select
            Case Else
                ARD_RESP(0) = RC_FAIL_SYNTAX
                Return ARD_RESP
        End Select

        Return ARD_RESP

    End Function

    ''' <summary>
    ''' Prefixes the mode byte, writes the frame and collects the reply whose shape depends on the
    ''' mode. Element 0 is the status; on any later timeout the whole result shrinks to a single
    ''' RC_FAIL_ARD.
    ''' </summary>
    Public Function Serial_IO(ByVal Mode As Byte, ByVal byteCMD() As Byte) As Byte()
        Dim intIDX, intIDX2 As Integer
        Dim byteSend(byteCMD.Length) As Byte
        Dim byteRead(0) As Byte
        byteRead(0) = RC_PASS

        Dim TO_delay As Integer

        If setSP1 = 0 OrElse SP1.IsOpen = False Then
            byteRead(0) = RC_FAIL_NoSerialPort
            Return byteRead
        End If

        ' Commands longer than 255 bytes are refused before anything is written.
        If byteCMD.Length > 255 Then
            byteRead(0) = RC_FAIL_SYNTAX_TOO_LONG
            Return byteRead
        End If

        ' Debug frames drop the first two bytes, which set the wait time and reply length, and
        ' send the rest with no mode byte; "debug 02 03 41" sends only 41.
        If Mode = MODE_DBG Then
            ReDim byteSend(byteCMD.Length - 3)

            For intIDX = 0 To byteSend.Length - 1
                byteSend(intIDX) = byteCMD(intIDX + 2)
            Next
        Else
            byteSend(0) = Mode

            For intIDX = 0 To byteCMD.Length - 1
                byteSend(1 + intIDX) = byteCMD(intIDX)
            Next
        End If

        ' Stale input is discarded so the first byte read belongs to this command's reply.
        clrBUF()
        SP1.Write(byteSend, 0, byteSend.Length)

        ' No first reply byte within the timeout means the board did not answer at all.
        If CK_Read_TO(intTIMEOUT) = False Then
            byteRead(0) = RC_FAIL_ARD
            Return byteRead
        End If

        Select Case Mode
            Case MODE_I2C_Write
                byteRead(0) = SP1.ReadByte

            Case MODE_CFG, MODE_CLK, MODE_PAT
                byteRead(0) = SP1.ReadByte

            Case MODE_I2C_Read
                byteRead(0) = SP1.ReadByte

                If byteRead(0) = RC_PASS Then
                    ' byteCMD(0) is the requested read count, so the result is the status plus
                    ' that many data bytes, read only when the status is RC_PASS.
                    ReDim byteRead(byteCMD(0))
                    byteRead(0) = RC_PASS

                    For intIDX = 1 To byteCMD(0)
                        If CK_Read_TO(intTIMEOUT) = False Then
                            ReDim byteRead(0)
                            byteRead(0) = RC_FAIL_ARD
                            Return byteRead
                        End If

                        byteRead(intIDX) = SP1.ReadByte()
                    Next
                End If

            Case MODE_GPIO
                ' byteCMD(0..1) hold a big-endian delay and the rest are data bytes, each answered
                ' with five bytes. For "g 00 0A 01 02" each wait allows about 10 * 4 + 128 = 168
                ' ms, and the result holds the status plus 2 * 5 bytes.
                TO_delay = (byteCMD(0) * 256 + byteCMD(1)) * byteCMD.Length + 128
                ReDim byteRead((byteCMD.Length - 2) * 5)
                byteRead(0) = SP1.ReadByte

                For intIDX = 0 To byteCMD.Length - 3
                    For intIDX2 = 0 To 4
                        If CK_Read_TO(TO_delay) = False Then
                            ReDim byteRead(0)
                            byteRead(0) = RC_FAIL_ARD
                            Return byteRead
                        End If

                        byteRead(1 + intIDX * 5 + intIDX2) = SP1.ReadByte
                    Next
                Next

            Case MODE_SPI
                byteRead(0) = SP1.ReadByte

                If byteRead(0) = RC_PASS Then
                    ' SPI returns one byte for each byte sent after the settings byte, so the
                    ' result has the same length as byteCMD once the status sits in slot 0.
                    ReDim byteRead(byteCMD.Length - 1)
                    byteRead(0) = RC_PASS

                    For intIDX = 1 To byteCMD.Length - 1

                        If CK_Read_TO(intTIMEOUT) = False Then
                            ReDim byteRead(0)
                            byteRead(0) = RC_FAIL_ARD
                            Return byteRead
                        End If

                        byteRead(intIDX) = SP1.ReadByte()
                    Next
                End If

            Case MODE_LOG
                byteRead(0) = SP1.ReadByte

                If byteRead(0) = RC_PASS Then
                    Dim byteLength(1) As Object
                    Dim LOG_END As Integer

                    For intIDX = 0 To 1
                        If CK_Read_TO(intTIMEOUT) = False Then
                            ReDim byteRead(0)
                            byteRead(0) = RC_FAIL_ARD
                            Return byteRead
                        End If

                        byteLength(intIDX) = SP1.ReadByte()
                    Next

                    ' Two big-endian length bytes give an entry count, with five bytes per entry:
                    ' bytes 00 02 give 2 entries, so LOG_END = 12 and slots 3 to 12 take ten bytes
                    ' after the status and the two length bytes.
                    LOG_END = (CInt(byteLength(0) * (2 ^ 8) + byteLength(1)) * 5) + 2
                    ReDim byteRead(LOG_END)
                    byteRead(0) = RC_PASS_LOG
                    byteRead(1) = byteLength(0)
                    byteRead(2) = byteLength(1)

                    For intIDX = 3 To LOG_END
                        If CK_Read_TO(intTIMEOUT) = False Then
                            ' Before failing, a message box shows the index reached when the wait
                            ' ran out.
                            MsgBox(intIDX)
                            ReDim byteRead(0)
                            byteRead(0) = RC_FAIL_ARD
                            Return byteRead
                        End If

                        byteRead(intIDX) = SP1.ReadByte()
                    Next
                End If

            Case MODE_UART
                byteRead(0) = SP1.ReadByte

                If byteRead(0) = RC_PASS Then
                    ' The last frame byte is how many bytes the board sends back; a count of zero
                    ' returns only the status.
                    Dim numOut As Integer = byteCMD(byteCMD.Length - 1)

                    If numOut = 0 Then
                        Return byteRead
                    End If

                    ReDim byteRead(numOut)
                    byteRead(0) = RC_PASS

                    For intIDX = 1 To numOut
                        If CK_Read_TO(intTIMEOUT) = False Then
                            ReDim byteRead(0)
                            byteRead(0) = RC_FAIL_ARD
                            Return byteRead
                        End If

                        byteRead(intIDX) = SP1.ReadByte
                    Next
                End If

            Case MODE_DBG
                ' byteCMD(1) sets the reply length and byteCMD(0) the wait per byte in seconds;
                ' the result starts as RC_PASS with zero filler.
                ReDim byteRead(byteCMD(1))

                For intIDX = 0 To byteRead.Length - 1
                    byteRead(intIDX) = &H0
                Next

                byteRead(0) = RC_PASS

                For intIDX = 1 To byteCMD(1)
                    ' A timeout here ends the read early but still returns RC_PASS with the unread
                    ' slots left at zero, unlike the other modes.
                    If CK_Read_TO(byteCMD(0) * 1000) = False Then
                        Return byteRead
                    End If

                    byteRead(intIDX) = SP1.ReadByte
                Next
        End Select
        Return byteRead
    End Function

    ''' <summary>
    ''' Builds a GPIO frame of a two-byte delay followed by the data bytes; delays of 65536 or more
    ''' are capped at 0xFFFF.
    ''' </summary>
    Public Function GPIO(ByVal DLY As Integer, ByVal inDAT() As Byte) As Byte()
        Dim intIDX As Integer
        Dim outARR(inDAT.Length + 1) As Byte
        Dim delayMS As Integer

        If DLY >= 65536 Then
            delayMS = &HFFFF
        Else
            delayMS = DLY
        End If

        ' Big-endian split: a delay of 1000 gives 0x03 then 0xE8, which Serial_IO recombines as
        ' byteCMD(0) * 256 + byteCMD(1) for its timeout.
        outARR(0) = delayMS \ 256
        outARR(1) = delayMS Mod 256

        For intIDX = 0 To inDAT.Length - 1
            outARR(2 + intIDX) = inDAT(intIDX)
        Next

        Return Serial_IO(MODE_GPIO, outARR)

    End Function

    ''' <summary>
    ''' Sends the same frame as a "w" text command (mode, 0, address, data) and returns the single
    ''' status byte the board replies with.
    ''' </summary>
    Public Function I2C_Write(ByVal ADR As Byte, ByVal DAT() As Byte) As Byte
        Dim intIDX As Integer
        Dim byteOutARR(DAT.Length + 2) As Byte

        If setSP1 = 0 Then
            Return RC_FAIL_NoSerialPort
        End If

        byteOutARR(0) = MODE_I2C_Write
        byteOutARR(1) = 0
        byteOutARR(2) = ADR

        For intIDX = 0 To DAT.Length - 1
            byteOutARR(3 + intIDX) = DAT(intIDX)
        Next

        clrBUF()
        SP1.Write(byteOutARR, 0, byteOutARR.Length)

        If CK_Read_TO(intTIMEOUT) = False Then
            Return RC_FAIL_ARD
        End If

        Return SP1.ReadByte
    End Function

    ''' <summary>
    ''' The length of DAT on entry sets how many bytes are requested, and REG bytes are written
    ''' after the address. DAT is replaced only when the status and every data byte arrive, so a
    ''' failure leaves the caller's array unchanged.
    ''' </summary>
    Public Function I2C_Read(ByVal ADR As Byte, ByVal REG() As Byte, ByRef DAT() As Byte) As Byte
        Dim intIDX As Integer
        Dim byteOutARR(REG.Length + 2) As Byte
        Dim RET As Byte
        Dim RDDAT(DAT.Length - 1) As Byte

        If setSP1 = 0 Then
            Return RC_FAIL_NoSerialPort
        End If

        byteOutARR(0) = MODE_I2C_Read
        ' The requested count travels in the second frame byte, the slot that carries 0 in a write
        ' frame.
        byteOutARR(1) = DAT.Length
        byteOutARR(2) = ADR
        For intIDX = 0 To REG.Length - 1
            byteOutARR(3 + intIDX) = REG(intIDX)
        Next

        clrBUF()
        SP1.Write(byteOutARR, 0, byteOutARR.Length)

        If CK_Read_TO(intTIMEOUT) = False Then
            Return RC_FAIL_ARD
        End If

        RET = SP1.ReadByte

        ' The board sends the data bytes only after RC_PASS, as Serial_IO also expects.
        If RET <> RC_PASS Then
            Return RET
        End If

        For intIDX = 0 To DAT.Length - 1
            If CK_Read_TO(intTIMEOUT) = False Then
                Return RC_FAIL_ARD
            End If

            RDDAT(intIDX) = SP1.ReadByte
        Next

        DAT = RDDAT
        Return RET
    End Function

    ''' <summary>
    ''' Same exchange as I2C_Read but with no register bytes, so the device is read from its current
    ''' position.
    ''' </summary>
    Public Function I2C_Read_NOREG(ByVal ADR As Byte, ByRef DAT() As Byte) As Byte
        Dim intIDX As Integer
        Dim byteOutARR(2) As Byte
        Dim RET As Byte
        Dim RDDAT(DAT.Length - 1) As Byte

        If setSP1 = 0 Then
            Return RC_FAIL_NoSerialPort
        End If

        byteOutARR(0) = MODE_I2C_Read
        byteOutARR(1) = DAT.Length
        byteOutARR(2) = ADR

        clrBUF()
        SP1.Write(byteOutARR, 0, byteOutARR.Length)

        If CK_Read_TO(intTIMEOUT) = False Then
            Return RC_FAIL_ARD
        End If

        RET = SP1.ReadByte

        If RET <> RC_PASS Then
            Return RET
        End If

        For intIDX = 0 To DAT.Length - 1
            If CK_Read_TO(intTIMEOUT) = False Then
                Return RC_FAIL_ARD
            End If

            RDDAT(intIDX) = SP1.ReadByte
        Next

        DAT = RDDAT
        Return RET
    End Function

    ''' <summary>
    ''' Packs the SPI settings into one byte after the mode byte and returns the status followed by
    ''' one received byte per byte sent.
    ''' </summary>
    Public Function SPI_Send(ByVal BIT_ORDER As Integer, ByVal CLK_DIV As Integer, ByVal SPI_MODE As Integer, ByVal DAT() As Byte) As Byte()
        Dim intIDX As Integer
        Dim byteOutARR(DAT.Length + 1) As Byte
        Dim byteInARR(DAT.Length) As Byte

        If setSP1 = 0 Then
            ReDim byteInARR(0)
            byteInARR(0) = RC_FAIL_NoSerialPort
            Return byteInARR
        End If

        byteOutARR(0) = MODE_SPI
        ' Bit order goes at bit 5, clock divider at bits 2 to 4 and SPI mode in bits 0 to 1: bit
        ' order 1, divider 2 and mode 3 give 32 + 8 + 3 = 43 (0x2B).
        byteOutARR(1) = BIT_ORDER * (2 ^ 5) + CLK_DIV * (2 ^ 2) + SPI_MODE

        For intIDX = 0 To DAT.Length - 1
            byteOutARR(2 + intIDX) = DAT(intIDX)
        Next

        clrBUF()
        SP1.Write(byteOutARR, 0, byteOutARR.Length)

        If CK_Read_TO(intTIMEOUT) = False Then
            ReDim byteInARR(0)
            byteInARR(0) = RC_FAIL_ARD
            Return byteInARR
        End If

        byteInARR(0) = SP1.ReadByte()

        ' Unlike Serial_IO, the data bytes are read whatever status byte came first.
        For intIDX = 1 To DAT.Length
            If CK_Read_TO(intTIMEOUT) = False Then
                ReDim byteInARR(0)
                byteInARR(0) = RC_FAIL_ARD
                Return byteInARR
            End If

            byteInARR(intIDX) = SP1.ReadByte()
        Next

        Return byteInARR
    End Function

    ''' <summary>
    ''' Sends a UART frame of settings, data and a trailing read count, then returns the status
    ''' followed by READ_DATA_LENGTH reply bytes.
    ''' </summary>
    Public Function UART_Send(ByVal SEL_STOP_BIT As Integer, ByVal SEL_PARITY As Integer, ByVal READ_DATA_LENGTH As [Byte], ByVal DAT() As Byte) As Byte()
        Dim intIDX As Integer
        Dim byteOutARR(DAT.Length + 1 + 1) As Byte
        Dim byteInARR(READ_DATA_LENGTH) As Byte

        If setSP1 = 0 Then
            ReDim byteInARR(0)
            byteInARR(0) = RC_FAIL_NoSerialPort
            Return byteInARR
        End If

        byteOutARR(0) = MODE_UART
        ' Stop-bit choice sits at bit 2 and parity in the low bits: stop 1 with parity 2 gives 4 +
        ' 2 = 6.
        byteOutARR(1) = SEL_STOP_BIT * (2 ^ 2) + SEL_PARITY

        For intIDX = 0 To DAT.Length - 1
            byteOutARR(2 + intIDX) = DAT(intIDX)
        Next

        ' The read count goes last, matching where Serial_IO looks for it in UART frames.
        byteOutARR(byteOutARR.Length - 1) = READ_DATA_LENGTH

        clrBUF()
        SP1.Write(byteOutARR, 0, byteOutARR.Length)

        If CK_Read_TO(intTIMEOUT) = False Then
            ReDim byteInARR(0)
            byteInARR(0) = RC_FAIL_ARD
            Return byteInARR
        End If

        byteInARR(0) = SP1.ReadByte()

        For intIDX = 1 To READ_DATA_LENGTH
            If CK_Read_TO(intTIMEOUT) = False Then
                ReDim byteInARR(0)
                byteInARR(0) = RC_FAIL_ARD
                Return byteInARR
            End If

            byteInARR(intIDX) = SP1.ReadByte()
        Next

        Return byteInARR
    End Function

    ''' <summary>
    ''' Clock and pattern commands reply with only a status byte, such as RC_PASS_CLK_ON or
    ''' RC_PASS_CLK_OFF, so only element 0 is returned.
    ''' </summary>
    Public Function CLOCK(ByVal byteCMD() As Byte) As Byte
        Dim RET() As Byte
        RET = Serial_IO(MODE_CLK, byteCMD)
        Return RET(0)
    End Function

    Public Function PATTERN(ByVal byteCMD() As Byte) As Byte
        Dim RET() As Byte
        RET = Serial_IO(MODE_PAT, byteCMD)
        Return RET(0)
    End Function

    ''' <summary>
    ''' Codes not listed, including RC_PASS, RC_PASS_NR, RC_PASS_GPIO, RC_PASS_LOG and any unknown
    ''' byte, all give "Succeeded.".
    ''' </summary>
    Public Function GET_ERR_MSG(ByVal byteRC As Byte) As String
        Dim MSG As String = "Succeeded."
        Select Case byteRC
            Case RC_FAIL_NoSerialPort
                MSG = "Serial Port is not configured."
            Case RC_FAIL_SYNTAX
                MSG = "Syntax error."
            Case RC_FAIL_SYNTAX_TOO_LONG
                MSG = "Syntax error: Command is longer than 256 byte."
            Case RC_FAIL_ARD
                MSG = "Communication failure between PC and Arduino."
            Case RC_FAIL_NOI2C
                MSG = "I2C link is busy or is not pulled to High."
            Case RC_FAIL_NACK
                MSG = "I2C NACK"
            Case RC_PASS_CLK_OFF
                MSG = "Clock stops."
            Case RC_PASS_CLK_ON
                MSG = "Clock starts."
            Case RC_PASS_PAT_OFF
                MSG = "GPO pattern output stops."
            Case RC_PASS_PAT_ON
                MSG = "GPO pattern output starts."
        End Select

        Return MSG
    End Function

    ''' <summary>
    ''' Does nothing until a port has been opened, so callers need not check setSP1 before clearing.
    ''' </summary>
    Public Sub clrBUF()
        If setSP1 = 1 Then
            SP1.DiscardInBuffer()
            SP1.DiscardOutBuffer()
        End If
    End Sub
End Module
