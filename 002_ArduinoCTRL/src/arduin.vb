' Drives an Arduino sketch over a serial port using byte frames: a mode byte and a payload go out,
' and a status byte, sometimes followed by data, comes back. INIT_SerialPort opens and stores the
' shared port and sets the setSP1 flag that the sending functions test first; ARD_TRY then probes
' the link. Text commands go through ID_CMD, which turns hex tokens into a payload and passes it
' to Serial_IO; Serial_IO writes the frame and reads a reply whose shape depends on the mode. The
' GPIO, CLOCK and PATTERN helpers build such text, while I2C_Write, I2C_Read and I2C_Read_NOREG
' send frames directly. Replies are awaited by polling with CK_Read_TO, and stale input is
' discarded before each request.
Imports System.IO.Ports
Module arduin
    ''' <summary>
    ''' The port every exchange uses; only a successful INIT_SerialPort assigns it.
    ''' </summary>
    Dim SP1 As SerialPort
    ''' <summary>
    ''' Guard flag: 1 once SP1 holds an open port, 0 after INIT_SerialPort closes it; other
    ''' functions test it before touching SP1.
    ''' </summary>
    Dim setSP1 As Integer = 0
    ''' <summary>
    ''' Number of 1 ms polls CK_Read_TO makes while waiting for a reply byte, so at least about 200
    ''' ms, since each Sleep(1) can last longer.
    ''' </summary>
    Dim intTIMEOUT As Integer = 200
    ''' <summary>
    ''' Mode bytes go first in each frame sent to the sketch, and Serial_IO also uses them to decide
    ''' how to read the reply.
    ''' </summary>
    Dim MODE_I2C_Write As Byte = &HA5
    Dim MODE_I2C_Read As Byte = &HAA
    Dim MODE_GPIO As Byte = &H55
    Dim MODE_SPI As Byte = &H5A
    Dim MODE_PAT As Byte = &HC3
    Dim MODE_LOG As Byte = &H3C
    Dim MODE_CLK As Byte = &H69
    Dim MODE_UART As Byte = &H81
    Dim MODE_CMDSET As Byte = &H42
    Dim MODE_I2C_Search As Byte = &HA6
    Dim MODE_I2C_Clear As Byte = &HA7
    Dim MODE_CFG As Byte = &H96
    Dim MODE_DBG As Byte = &H18
    ''' <summary>
    ''' Status codes returned in slot 0 of reply arrays; RC_FAIL_NoSerialPort, RC_FAIL_ARD,
    ''' RC_FAIL_SYNTAX, RC_FAIL_SYNTAX_TOO_LONG and RC_PASS_NR are also produced by this module
    ''' itself without any reply from the sketch.
    ''' </summary>
    Public RC_PASS As Byte = &HFF
    Public RC_PASS_NR As Byte = &HFE
    Public RC_PASS_GPIO As Byte = &HFD
    Public RC_PASS_CLK_ON As Byte = &HFC
    Public RC_PASS_CLK_OFF As Byte = &HFB
    Public RC_PASS_PAT_ON As Byte = &HFA
    Public RC_PASS_PAT_OFF As Byte = &HF0
    Public RC_PASS_LOG As Byte = &HF9
    Public RC_PASS_CMDSET As Byte = &HF8
    Public RC_PASS_SEARCH As Byte = &HF7
    Public RC_FAIL_SYNTAX As Byte = &H40
    Public RC_FAIL_SYNTAX_TOO_LONG As Byte = &H41
    Public RC_FAIL_NOI2C As Byte = &H80
    Public RC_FAIL_CMDSET_NODATA As Byte = &H81
    Public RC_FAIL_CMDSET_FULL As Byte = &H82
    Public RC_FAIL_NACK As Byte = &H0
    Public RC_FAIL_ARD As Byte = &H10
    Public RC_FAIL_NoSerialPort As Byte = &H8

    ''' <summary>
    ''' Closes the port first if it is already open so its settings can change; SP1 and setSP1 are
    ''' set only after Open succeeds. Only UnauthorizedAccessException and IOException are caught
    ''' and turned into False; other exceptions reach the caller.
    ''' </summary>
    Public Function INIT_SerialPort(ByVal Port As SerialPort, ByVal Name As String) As Boolean

        If Port.IsOpen Then
            Port.Close()
            setSP1 = 0
        End If

        Try
            Port.PortName = Name
            Port.BaudRate = 115200
            Port.Parity = Parity.None
            Port.DtrEnable = True
            Port.RtsEnable = True

            Port.Open()
        Catch exu As UnauthorizedAccessException
            Return False
        Catch exio As IO.IOException
            Return False
        End Try
        SP1 = Port
        setSP1 = 1

        Return True
    End Function

    ''' <summary>
    ''' Sends the single byte &amp;HAA up to ten times and counts how often it comes back within
    ''' intTIMEOUT; four echoes end the loop and return True, so the link passes if 4 of the 10
    ''' tries answer. A further byte that arrives within about one poll after each check is stored
    ''' in REV_Sketch; if none arrives, the caller's value is kept.
    ''' </summary>
    Public Function ARD_TRY(ByRef REV_Sketch As Byte) As Boolean

        Dim CMD(0) As Byte
        Dim k As Integer
        Dim intCount As Integer = 0

        CMD(0) = &HAA

        If setSP1 = 0 Then Return False

        For k = 0 To 9
            ' Discarding input before each try stops a late reply to an earlier try from being
            ' counted.
            SP1.DiscardInBuffer()
            SP1.Write(CMD, 0, 1)
            If CK_Read_TO(intTIMEOUT) AndAlso CByte(SP1.ReadByte) = &HAA Then
                intCount += 1
            End If
            If CK_Read_TO(1) Then REV_Sketch = CByte(SP1.ReadByte)
            If intCount > 3 Then Exit For
        Next
        If intCount > 3 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Only waits for data to arrive and consumes nothing: it returns True as soon as any byte is
    ''' buffered, or False after intTO+1 one-millisecond sleeps, e.g. 201 sleeps for intTO = 200. It
    ''' uses SP1 without testing setSP1, so callers must do that first.
    ''' </summary>
    Public Function CK_Read_TO(ByVal intTO As Integer) As Boolean
        Dim x As Integer = 0
        Dim success As Boolean = True

        While SP1.BytesToRead = 0
            Threading.Thread.Sleep(1)
            x += 1
            If x > intTO Then
                success = False
                Exit While
            End If
        End While

        Return success
    End Function
    ''' <summary>
    ''' Turns one text command, a word followed by space-separated tokens, into a payload for
    ''' Serial_IO and returns its reply array, or a one-byte status for local errors. Each token
    ''' after the word must pass CK_HEX.
    ''' </summary>
    Public Function ID_CMD(ByVal CMD As String) As Byte()
        If setSP1 = 0 Then Return {RC_FAIL_NoSerialPort}
        Dim inCMD As String = SET_STYLE(CMD)
        Dim spCMD() As String = inCMD.Split(" "c)

        ' The delay is handled locally: it waits 0 to 10000 ms and returns RC_PASS_NR without
        ' sending anything, though the port check above still applies.
        If spCMD(0) = "delay" Then
            ' A missing or non-numeric count is a syntax error, like a bad hex token below.
            If spCMD.Length < 2 OrElse Not IsNumeric(spCMD(1)) Then Return {RC_FAIL_SYNTAX}
            Dim intDelay As Integer = CInt(spCMD(1))
            If intDelay > 10000 OrElse intDelay < 0 Then
                Return {RC_FAIL_SYNTAX}
            Else
                Threading.Thread.Sleep(intDelay)
                Return {RC_PASS_NR}
            End If
        End If

        ' byteCMD has one slot per token, with slot 0 left at 0 where the word was; byteDAT is one
        ' shorter and holds only the operands. E.g. "g 00 0A 01 02" gives byteCMD = 00 00 0A 01 02
        ' and byteDAT = 00 0A 01 02.
        Dim byteCMD(spCMD.Length - 1) As Byte
        Dim byteDAT(spCMD.Length - 2) As Byte
        Dim k As Integer

        byteCMD(0) = 0
        ' In a command-set line the third token may be a letter; w, r and g become A5, AA and 55,
        ' the same values as MODE_I2C_Write, MODE_I2C_Read and MODE_GPIO, so the hex check below
        ' accepts them.
        If spCMD(0) = "cs" Then
            Select Case spCMD(2)
                Case "w"
                    spCMD(2) = "A5"
                Case "r"
                    spCMD(2) = "AA"
                Case "g"
                    spCMD(2) = "55"
            End Select
        End If
        For k = 1 To spCMD.Length - 1
            If CK_HEX(spCMD(k)) Then
                byteCMD(k) = CByte("&H" + spCMD(k))
            Else
                Return {RC_FAIL_SYNTAX}
            End If
        Next
        ' The first operand of w and r is the I2C address, which must fit in 7 bits.
        If spCMD(0) = "w" OrElse spCMD(0) = "r" Then
            If byteCMD(1) > 127 Then Return {RC_FAIL_SYNTAX}
        End If
        Select Case spCMD(0)
            ' w sends byteCMD whole; its leading 0, plus the mode byte Serial_IO prepends, gives
            ' the same frame I2C_Write builds: mode, 0, address, data.
            Case "w" ' 0
                Return Serial_IO(MODE_I2C_Write, byteCMD)
            ' r moves the last token, the read length, to the front: "r 50 10 04" gives byteDAT =
            ' 04 50 10, the layout I2C_Read sends, and Serial_IO then reads 4 data bytes.
            Case "r" ' 1
                byteDAT(0) = byteCMD(byteCMD.Length - 1)
                For k = 1 To byteCMD.Length - 2 ' Exclude last bytee. Read Lenght
                    byteDAT(k) = byteCMD(k)
                Next
                Return Serial_IO(MODE_I2C_Read, byteDAT)
            Case "g" ' 2
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_GPIO, byteDAT)
            Case "s" ' 3
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_SPI, byteDAT)
            Case "p" ' 4
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_PAT, byteDAT)
            Case "l" ' command log 5
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_LOG, byteDAT)
            Case "c" ' 6
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_CLK, byteDAT)
            ' UART lines use the same length-last form as r; the moved length tells Serial_IO how
            ' many bytes to read back, and 0 means status only.
            Case "u" ' UART 7
                byteDAT(0) = byteCMD(byteCMD.Length - 1)
                For k = 1 To byteCMD.Length - 2 ' Exclude last bytee. Read Lenght
                    byteDAT(k) = byteCMD(k)
                Next
                Return Serial_IO(MODE_UART, byteDAT)
            Case "cs" ' command set 8
                ' For an embedded read, the first operand and the mode stay in front and the last
                ' token, the read length, follows them, as in r; for other embedded modes the
                ' first operand and the mode are moved into slots 0 and 1 and the array is sent as
                ' it is.
                If byteCMD(2) = &HAA Then
                    byteDAT(0) = byteCMD(1)
                    byteDAT(1) = byteCMD(2)
                    byteDAT(2) = byteCMD(byteCMD.Length - 1)
                    For k = 3 To byteCMD.Length - 2
                        byteDAT(k) = byteCMD(k)
                    Next
                    Return Serial_IO(MODE_CMDSET, byteDAT)
                Else
                    byteCMD(0) = byteCMD(1)
                    byteCMD(1) = byteCMD(2)
                    Return Serial_IO(MODE_CMDSET, byteCMD)
                End If
            Case "i2cs" ' I2C_Search 9
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_I2C_Search, byteDAT)
            Case "i2cc" ' I2C_Clear 10
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_I2C_Clear, byteDAT)
            ' wb passes the full byteCMD, leading 0 included, because I2C_Write_Bit reuses that
            ' layout for its write frame.
            Case "wb" 'I2C_Bit_Write 11
                Return I2C_Write_Bit(byteCMD)
            Case "cfg" ' CFG 12
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_CFG, byteDAT)
            Case "debug" ' DBG 13
                For k = 0 To byteDAT.Length - 1
                    byteDAT(k) = byteCMD(k + 1)
                Next
                Return Serial_IO(MODE_DBG, byteDAT)
            Case Else
                Return {RC_FAIL_SYNTAX}
        End Select
    End Function
    ''' <summary>
    ''' Prepends the mode byte to the payload, clears both buffers, writes the frame and reads a
    ''' reply shaped by the mode. Slot 0 of the result holds a status; if the first reply byte is
    ''' late, or any later expected byte times out outside debug mode, the whole result becomes the
    ''' single byte RC_FAIL_ARD. A status other than the mode's pass code is returned alone.
    ''' </summary>
    Public Function Serial_IO(ByVal Mode As Byte, ByVal byteCMD() As Byte) As Byte()
        Dim cmd_byte(byteCMD.Length) As Byte
        Dim i, j As Integer
        Dim byteRES(0) As Byte
        Dim WAIT_TIME As Integer

        byteRES(0) = RC_PASS

        If setSP1 = 0 OrElse Not SP1.IsOpen Then Return New Byte() {RC_FAIL_NoSerialPort}
        ' A payload longer than 255 bytes is refused before anything is sent.
        If byteCMD.Length > 255 Then Return New Byte() {RC_FAIL_SYNTAX_TOO_LONG}

        ' Debug frames carry no mode byte: the first two payload bytes stay local, as the wait
        ' multiplier (byteCMD(0)*1000 polls per byte) and the number of bytes to read, and only
        ' the rest is sent.
        If Mode = MODE_DBG Then
            ReDim cmd_byte(byteCMD.Length - 3)
            For i = 0 To cmd_byte.Length - 1
                cmd_byte(i) = byteCMD(i + 2)
            Next
        Else
            cmd_byte(0) = Mode
            For i = 0 To byteCMD.Length - 1
                cmd_byte(1 + i) = byteCMD(i)
            Next
        End If

        ' Discarding first ensures the first byte read is the reply to this frame.
        clrBUF()
        SP1.Write(cmd_byte, 0, cmd_byte.Length)
        If Not CK_Read_TO(intTIMEOUT) Then
            byteRES(0) = RC_FAIL_ARD
            Return byteRES
        End If

        Select Case Mode
            ' These modes answer with a single status byte.
            Case MODE_I2C_Write, MODE_CFG, MODE_CLK, MODE_PAT, MODE_I2C_Clear
                byteRES(0) = CByte(SP1.ReadByte)
            Case MODE_I2C_Read
                byteRES(0) = CByte(SP1.ReadByte)
                ' Data follows only RC_PASS; byteCMD(0) is the read length, so the result holds
                ' the status plus that many bytes, e.g. 5 entries for a length of 4.
                If byteRES(0) = RC_PASS Then
                    ReDim byteRES(byteCMD(0))
                    byteRES(0) = RC_PASS
                    For i = 1 To byteCMD(0)
                        If Not CK_Read_TO(intTIMEOUT) Then
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        byteRES(i) = CByte(SP1.ReadByte)
                    Next
                End If
            Case MODE_GPIO
                ' The wait per byte grows with the step delay in the first two payload bytes:
                ' delay 00 0A with three pattern bytes gives (10 * 5) + 128 = 178 polls. Each
                ' pattern byte yields five reply bytes, so the result has 1 + 3 * 5 = 16 entries.
                ' The status is stored unchecked and every reply byte is still read.
                WAIT_TIME = CInt(((byteCMD(0) * 256 + byteCMD(1)) * byteCMD.Length) + 128)
                ReDim byteRES((byteCMD.Length - 2) * 5)
                byteRES(0) = CByte(SP1.ReadByte)
                For i = 0 To byteCMD.Length - 3
                    For j = 0 To 4
                        If Not CK_Read_TO(WAIT_TIME) Then
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        byteRES(1 + (i * 5) + j) = CByte(SP1.ReadByte)
                    Next
                Next
            Case MODE_SPI
                ' SPI returns one byte for each payload byte after the first, which is the
                ' settings byte from SPI_CMD_BYTE, so "s 2B AA BB" reads two bytes into a
                ' three-entry result.
                byteRES(0) = CByte(SP1.ReadByte)
                If byteRES(0) = RC_PASS Then
                    ReDim byteRES(byteCMD.Length - 1)
                    byteRES(0) = RC_PASS
                    For i = 1 To byteCMD.Length - 1
                        If Not CK_Read_TO(intTIMEOUT) Then
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        byteRES(i) = CByte(SP1.ReadByte)
                    Next
                End If
            Case MODE_LOG
                byteRES(0) = CByte(SP1.ReadByte)
                ' The log reply gives an entry count as two bytes, high then low, followed by five
                ' bytes per entry; a count of 2 gives DL = 12, so the result holds RC_PASS_LOG,
                ' the two count bytes and ten entry bytes in slots 3 to 12.
                If byteRES(0) = RC_PASS Then
                    Dim rr(1) As Object
                    For i = 0 To 1
                        If Not CK_Read_TO(intTIMEOUT) Then
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        rr(i) = SP1.ReadByte
                    Next
                    Dim DL As Integer = CInt(rr(0) * 256.0 + rr(1)) * 5 + 2
                    ReDim byteRES(DL)
                    byteRES(0) = RC_PASS_LOG
                    byteRES(1) = CByte(rr(0))
                    byteRES(2) = CByte(rr(1))
                    For i = 3 To DL
                        If Not CK_Read_TO(intTIMEOUT) Then
                            MsgBox(i)
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        byteRES(i) = CByte(SP1.ReadByte)
                    Next
                End If
            Case MODE_UART
                byteRES(0) = CByte(SP1.ReadByte)
                If byteRES(0) = RC_PASS Then
                    ' byteCMD(0) is the read length that ID_CMD placed first; zero returns only
                    ' the status.
                    Select Case byteCMD(0)
                        Case 0
                            Return byteRES
                        Case Else
                            ReDim byteRES(byteCMD(0))
                            byteRES(0) = RC_PASS
                            For i = 1 To byteCMD(0)
                                If Not CK_Read_TO(intTIMEOUT) Then
                                    ReDim byteRES(0)
                                    byteRES(0) = RC_FAIL_ARD
                                    Return byteRES
                                End If
                                byteRES(i) = CByte(SP1.ReadByte)
                            Next
                    End Select
                End If

            Case MODE_CMDSET
                byteRES(0) = CByte(SP1.ReadByte)
                ' After RC_PASS_CMDSET the sketch sends a length that also counts the two header
                ' slots: a length of 5 gives a five-entry result with slot 1 set to 0 and three
                ' bytes read into slots 2 to 4.
                If byteRES(0) = RC_PASS_CMDSET Then
                    byteRES(0) = CByte(SP1.ReadByte)
                    Dim CMD_LEN As Byte = byteRES(0)
                    ReDim byteRES(CMD_LEN - 1)
                    byteRES(0) = RC_PASS_CMDSET
                    byteRES(1) = 0
                    For i = 2 To CMD_LEN - 1
                        If Not CK_Read_TO(intTIMEOUT) Then
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        byteRES(i) = CByte(SP1.ReadByte)
                    Next
                End If
            Case MODE_I2C_Search
                byteRES(0) = CByte(SP1.ReadByte)
                ' After RC_PASS_SEARCH come a device count and then that many bytes; with a count
                ' of 0 the result is RC_PASS_SEARCH alone, which GET_ERR_MSG reports as no devices
                ' found.
                If byteRES(0) = RC_PASS_SEARCH Then
                    Dim CNT As Byte = CByte(SP1.ReadByte)
                    ReDim byteRES(CNT)
                    byteRES(0) = RC_PASS_SEARCH
                    For i = 1 To CNT
                        If Not CK_Read_TO(intTIMEOUT) Then
                            ReDim byteRES(0)
                            byteRES(0) = RC_FAIL_ARD
                            Return byteRES
                        End If
                        byteRES(i) = CByte(SP1.ReadByte)
                    Next
                End If
            Case MODE_DBG
                ' Bytes that do not arrive within the per-byte wait stay 0 and the result keeps
                ' RC_PASS, so a short reply comes back padded rather than as a failure.
                ReDim byteRES(byteCMD(1))
                For i = 0 To byteRES.Length - 1
                    byteRES(i) = &H0
                Next
                byteRES(0) = RC_PASS
                For i = 1 To byteCMD(1)
                    If Not CK_Read_TO(byteCMD(0) * 1000) Then
                        Return byteRES
                    End If
                    byteRES(i) = CByte(SP1.ReadByte)
                Next
        End Select
        Return byteRES
    End Function

    ''' <summary>
    ''' Builds a "g" text command for ID_CMD: the step delay, capped at 65535, as a high and a low
    ''' hex token, then one token per data byte. E.g. DLY = 300 gives "g 01 2C" followed by the
    ''' data.
    ''' </summary>
    Public Function GPIO(ByVal DLY As Integer, ByVal inDAT() As Byte) As String
        Dim OutCMD(1) As Byte
        Dim i As Integer

        Dim DLY_REAL As Integer
        If DLY >= 256 * 256 Then
            DLY_REAL = 256 * 256 - 1
        Else
            DLY_REAL = DLY
        End If

        OutCMD(0) = CByte(DLY_REAL \ 256)
        OutCMD(1) = CByte((DLY_REAL) Mod 256)
        Dim o As String = "g " + BYTE2HEX(OutCMD(0)) + " " + BYTE2HEX(OutCMD(1))

        For i = 0 To inDAT.Length - 1
            o = o + " " + BYTE2HEX(inDAT(i))
        Next
        Return o
    End Function

    ''' <summary>
    ''' Sends the frame mode, 0, address, data directly rather than through Serial_IO, and returns
    ''' the status byte, or RC_FAIL_ARD if none arrives in time.
    ''' </summary>
    Public Function I2C_Write(ByVal ADR As Byte, ByVal DAT() As Byte) As Byte
        Dim CMD(DAT.Length + 2) As Byte
        Dim j As Integer

        If setSP1 = 0 Then
            Return RC_FAIL_NoSerialPort
        Else
            CMD(0) = MODE_I2C_Write
            CMD(1) = &H0
            CMD(2) = ADR
            For j = 0 To DAT.Length - 1
                CMD(3 + j) = DAT(j)
            Next
            clrBUF()
            SP1.Write(CMD, 0, CMD.Length)
            If Not CK_Read_TO(intTIMEOUT) Then
                Return RC_FAIL_ARD
            Else
                I2C_Write = CByte(SP1.ReadByte)
            End If
        End If
    End Function
    ''' <summary>
    ''' The current length of DAT sets how many bytes are requested, so the caller must size it
    ''' first, and CByte limits it to 255. Bytes are collected in rDat and DAT is replaced only once
    ''' all of them have arrived, so after any failure DAT keeps its old contents.
    ''' </summary>
    Public Function I2C_Read(ByVal ADR As Byte, ByVal REG() As Byte, ByRef DAT() As Byte) As Byte
        Dim CMD(REG.Length + 2) As Byte
        Dim rDat(DAT.Length - 1) As Byte
        Dim r As Byte
        Dim j As Integer

        If setSP1 = 0 Then
            Return RC_FAIL_NoSerialPort
        Else
            CMD(0) = MODE_I2C_Read
            CMD(1) = CByte(DAT.Length)
            CMD(2) = ADR
            For j = 0 To REG.Length - 1
                CMD(3 + j) = REG(j)
            Next
            clrBUF()
            SP1.Write(CMD, 0, CMD.Length)
            If Not CK_Read_TO(intTIMEOUT) Then
                Return RC_FAIL_ARD
            Else
                r = CByte(SP1.ReadByte)
                ' Data bytes follow only RC_PASS, as in Serial_IO.
                If r <> RC_PASS Then Return r
                For j = 0 To DAT.Length - 1
                    If Not CK_Read_TO(intTIMEOUT) Then
                        Return RC_FAIL_ARD
                    Else
                        rDat(j) = CByte(SP1.ReadByte)
                    End If
                Next
                DAT = rDat
                I2C_Read = r
            End If
        End If
    End Function

    ''' <summary>
    ''' Same exchange as I2C_Read, but the frame carries no register bytes.
    ''' </summary>
    Public Function I2C_Read_NOREG(ByVal ADR As Byte, ByRef DAT() As Byte) As Byte
        Dim CMD(2) As Byte
        Dim rDat(DAT.Length - 1) As Byte
        Dim r As Byte
        Dim j As Integer

        If setSP1 = 0 Then
            Return RC_FAIL_NoSerialPort
        Else
            CMD(0) = MODE_I2C_Read
            CMD(1) = CByte(DAT.Length)
            CMD(2) = ADR
            clrBUF()
            SP1.Write(CMD, 0, CMD.Length)
            If Not CK_Read_TO(intTIMEOUT) Then
                Return RC_FAIL_ARD
            Else
                r = CByte(SP1.ReadByte)
                ' Data bytes follow only RC_PASS, as in Serial_IO.
                If r <> RC_PASS Then Return r
                For j = 0 To DAT.Length - 1
                    If Not CK_Read_TO(intTIMEOUT) Then
                        Return RC_FAIL_ARD
                    Else
                        rDat(j) = CByte(SP1.ReadByte)
                    End If
                Next
                DAT = rDat
                I2C_Read_NOREG = r
            End If
        End If
    End Function
    ''' <summary>
    ''' Expects ID_CMD's wb layout: 0, address, register bytes, value, mask. It reads one byte from
    ''' that address and register, then writes (old And Not mask) Or (value And mask), so only the
    ''' bits set in the mask change: old F0, value 05 and mask 0F give F5. If the read does not
    ''' return RC_PASS, its result is returned and nothing is written.
    ''' </summary>
    Public Function I2C_Write_Bit(ByVal DAT() As Byte) As Byte()
        Dim CMD(DAT.Length - 2) As Byte
        Dim RD(DAT.Length - 3) As Byte
        Dim RDATA() As Byte
        Dim j As Integer

        ' RD is the read payload: a length of 1 first, then the address and register bytes, e.g.
        ' "wb 50 10 05 0F" gives RD = 01 50 10.
        RD(0) = 1
        For j = 0 To DAT.Length - 4 ' Exclude Current.
            RD(j + 1) = DAT(j + 1)
        Next
        RDATA = Serial_IO(MODE_I2C_Read, RD)
        If RDATA(0) = RC_PASS Then
            CMD(0) = 0
            For j = 0 To DAT.Length - 4
                CMD(j + 1) = DAT(j + 1)
            Next
            CMD(DAT.Length - 2) = (RDATA(1) And Not DAT(DAT.Length - 1)) Or (DAT(DAT.Length - 2) And DAT(DAT.Length - 1))
            ReDim RDATA(0)
            RDATA = Serial_IO(MODE_I2C_Write, CMD)
        End If

        Return RDATA
    End Function

    ''' <summary>
    ''' Returns a frame of MODE_SPI, then a settings byte packing bit order at weight 32, clock
    ''' divider at weight 4 and SPI mode at weight 1, then the data. BIT_ORDER 1, CLK_DIV 2 and
    ''' SPI_MODE 3 give 32 + 8 + 3 = 43 (&amp;H2B); the fields stay apart only while SPI_MODE is 0
    ''' to 3 and CLK_DIV is 0 to 7.
    ''' </summary>
    Public Function SPI_CMD_BYTE(ByVal BIT_ORDER As Integer, ByVal CLK_DIV As Integer, ByVal SPI_MODE As Integer, ByVal DAT() As Byte) As Byte()

        Dim CMD(DAT.Length + 1) As Byte
        Dim i As Integer
        CMD(0) = MODE_SPI
        CMD(1) = CByte(BIT_ORDER * &H20 + CLK_DIV * &H4 + SPI_MODE)

        For i = 0 To DAT.Length - 1
            CMD(2 + i) = DAT(i)
        Next
        Return CMD
    End Function

    ''' <summary>
    ''' Returns a frame of MODE_UART, a settings byte, the data, then READ_DATA_LENGTH last. The
    ''' settings byte puts the baud selector at weight 64, the stop bit at weight 4 and parity at
    ''' weight 1: SEL_BR 2, SEL_STOP_BIT 1 and SEL_PARITY 2 give 128 + 4 + 2 = 134 (&amp;H86).
    ''' </summary>
    Public Function UART_CMD_BYTE(ByVal SEL_STOP_BIT As Integer, ByVal SEL_PARITY As Integer, ByVal SEL_BR As Integer, ByVal READ_DATA_LENGTH As Byte, ByVal DAT() As Byte) As Byte()

        Dim CMD(DAT.Length + 2) As Byte
        Dim i As Integer
        CMD(0) = MODE_UART
        CMD(1) = CByte(SEL_BR * &H40 + SEL_STOP_BIT * &H4 + SEL_PARITY)

        For i = 0 To DAT.Length - 1
            CMD(2 + i) = DAT(i)
        Next
        CMD(CMD.Length - 1) = READ_DATA_LENGTH
        Return CMD
    End Function

    ''' <summary>
    ''' Builds a "c" text command for ID_CMD with one hex token per byte.
    ''' </summary>
    Public Function CLOCK(ByVal byteCMD() As Byte) As String
        Dim o As String = "c"
        For i As Integer = 0 To byteCMD.Length - 1
            o = o + " " + BYTE2HEX(byteCMD(i))
        Next
        Return o
    End Function

    ''' <summary>
    ''' Uses only the first two bytes, so the array needs at least two.
    ''' </summary>
    Public Function PATTERN(ByVal byteCMD() As Byte) As String
        Dim o As String = "p " + BYTE2HEX(byteCMD(0)) + " " + BYTE2HEX(byteCMD(1))

        Return o
    End Function

    ''' <summary>
    ''' Maps a status byte to text; codes not listed, such as RC_PASS or RC_PASS_NR, give the
    ''' default "Succeeded."
    ''' </summary>
    Public Function GET_ERR_MSG(ByVal byteRC As Byte) As String
        Dim err_out As String = "Succeeded."
        Select Case byteRC
            Case RC_FAIL_NoSerialPort
                err_out = "Serial Port is not configured."
            Case RC_FAIL_SYNTAX
                err_out = "Syntax error."
            Case RC_FAIL_SYNTAX_TOO_LONG
                err_out = "Syntax error: Command is longer than 256 byte."
            Case RC_FAIL_ARD
                err_out = "Communication failure between PC and Arduino."
            Case RC_FAIL_NOI2C
                err_out = "I2C link is busy or is not pulled to High."
            Case RC_FAIL_NACK
                err_out = "I2C NACK"
            Case RC_PASS_CLK_OFF
                err_out = "Clock stops."
            Case RC_PASS_CLK_ON
                err_out = "Clock starts."
            Case RC_PASS_PAT_OFF
                err_out = "GPO pattern output stops."
            Case RC_PASS_PAT_ON
                err_out = "GPO pattern output starts."
            Case RC_PASS_SEARCH
                err_out = "No I2C Devices were found."
        End Select

        Return err_out
    End Function

    ''' <summary>
    ''' Does nothing when no port is configured, so callers need not check first.
    ''' </summary>
    Public Sub clrBUF()
        If setSP1 = 1 Then
            SP1.DiscardInBuffer()
            SP1.DiscardOutBuffer()
        End If
    End Sub
End Module
