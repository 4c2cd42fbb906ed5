Option Explicit On
Imports System
Imports System.Diagnostics
Imports System.Management
Imports System.Math
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at 1 so that CellValueChanged raised while the grid is built during Load is ignored.
    ''' Load clears it at the end.
    ''' </summary>
    Private mask_event As Integer = 1
    Private Rev_Need As Byte = 17
    Private lgFORM As New Form2

    Public Sub New()
        InitializeComponent()
    End Sub

    '----- Initialize Sttting on Startup -----------------------
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '  Load application icon
        Me.Icon = My.Resources.actrl

        ' Load Form Objects in Array, CheckBox Must be put in ascending order
        i2cTB = {TB_I2C_00, I2cOutput, TB_I2C_02, TB_I2C_03}
        ' BTN_I2C_xx_Click indexes i2cTB by button-name suffix, so i2cTB must stay in suffix
        ' order.
        i2cBTN = {BTN_I2C_00, BTN_I2C_01, BTN_I2C_02, BTN_I2C_03, BTN_I2C_04}
        i2c2TB = {I2c2AddressBox, I2c2DataBox, I2c2OutputBox}
        i2c2BTN = {BTN_I2C2_00, BTN_I2C2_01, BTN_I2C2_02, BTN_I2C2_03}
        i2c2RB = {I2c2WriteRadio, RB_I2C2_01}
        gpodBTN = {BTN_GPO_D00, BTN_GPO_D01, BTN_GPO_D02, BTN_GPO_D03, BTN_GPO_D04, BTN_GPO_D05}
        gpiBTN = {BTN_GPI_00, BTN_GPI_01, BTN_GPI_02, BTN_GPI_03, BTN_GPI_04, BTN_GPI_05, BTN_GPI_06, BTN_GPI_07, BTN_GPI_06_1, BTN_GPI_07_1}
        gpioCB1 = {CB_GPIO_00, CB_GPIO_01}
        gpioCB2 = {CB_GPIO_02, CB_GPIO_03}
        GpoButtons = {BTN_GPO_00, BTN_GPO_01, BTN_GPO_02}
        gpoNUD = {GpoBitWidthNumeric, GpoRepeatNumeric}
        spiBTN = {BTN_SPI_00, BTN_SPI_01}
        spiCB = {SpiBitOrderOption, SpiClockOption, SpiModeOption}
        SpiTextBoxes = {SpiCommandInput, SpiResponseOutput}
        ClockNumericUpDowns = {ClockPeriodNumeric, ClockHighWidthNumeric}
        ClockLabels = {L_CLK_00, L_CLK_01, L_CLK_02, L_CLK_03, L_CLK_04}
        uartBTN = {BTN_UART_00, BTN_UART_01}
        uartCB = {CB_UART_00, CB_UART_01, CB_UART_02}
        uartTB = {TB_UART_00, TB_UART_01}

        ' Arduino clock in MHz, used until a board reports otherwise.
        CLK_base = 16

        ' Disable All Form Object
        Enable_Forms(False)

        'Initialize GPO
        DGV_GPO_00_Update()

        ' From here on, grid edits count as user changes.
        mask_event = 0
    End Sub

    Private Sub Form1_Close(sender As Object, e As EventArgs) Handles Me.Closed
        ' The log form is disposed here because it is created once with Form1 and reused.
        lgFORM.Dispose()
        SerialPort1.Close()
    End Sub

    '----- Functions & Subrutines -----------------------------------------------

    Private Sub Enable_Forms(SW As Boolean)
        Dim counter As Integer

        ' Change Default Label Color
        If SW = False Then
            Change_Label_Color(StatusLabel, 0)
        End If

        ' Enable Objest Array
        For counter = 0 To i2cTB.Length - 1
            i2cTB(counter).Enabled = SW
        Next

        For counter = 0 To i2cBTN.Length - 1
            i2cBTN(counter).Enabled = SW
        Next

        For counter = 0 To gpodBTN.Length - 1
            gpodBTN(counter).Enabled = SW
        Next

        For counter = 0 To gpioCB1.Length - 1
            gpioCB1(counter).Enabled = SW
        Next

        For counter = 0 To gpioCB2.Length - 1
            gpioCB2(counter).Enabled = SW
        Next

        For counter = 0 To GpoButtons.Length - 1
            GpoButtons(counter).Enabled = SW
        Next

        For counter = 0 To gpoNUD.Length - 1
            gpoNUD(counter).Enabled = SW
        Next

        ' GPO Enables by item
        GpoHexInput.Enabled = SW
        GpoTable.Enabled = SW

        For counter = 0 To spiBTN.Length - 1
            spiBTN(counter).Enabled = SW
        Next

        For counter = 0 To spiCB.Length - 1
            spiCB(counter).Enabled = SW
        Next

        For counter = 0 To SpiTextBoxes.Length - 1
            SpiTextBoxes(counter).Enabled = SW
        Next

        For counter = 0 To i2c2TB.Length - 1
            i2c2TB(counter).Enabled = SW
        Next

        For counter = 0 To i2c2BTN.Length - 1
            i2c2BTN(counter).Enabled = SW
        Next

        For counter = 0 To i2c2RB.Length - 1
            i2c2RB(counter).Enabled = SW
        Next
        ' The write radio is reselected every time, whether enabling or disabling.
        i2c2RB(0).Checked = True

        For counter = 0 To ClockNumericUpDowns.Length - 1
            ClockNumericUpDowns(counter).Enabled = SW
        Next

        BTN_CLK_00.Enabled = SW

        For counter = 0 To uartBTN.Length - 1
            uartBTN(counter).Enabled = SW
        Next

        For counter = 0 To uartCB.Length - 1
            uartCB(counter).Enabled = SW
        Next

        For counter = 0 To uartTB.Length - 1
            uartTB(counter).Enabled = SW
        Next
        NUD_UART_00.Enabled = SW

        '--- For LOG
        BTN_LOG_00.Enabled = SW
        ' The log window is hidden on disable but not shown again on enable.
        If SW = False Then lgFORM.Visible = False
    End Sub

    Private Sub Enable_Forms_UART_LOG(Enable_UART As Boolean, Enable_LOG As Boolean)
        For counter = 0 To uartBTN.Length - 1
            uartBTN(counter).Enabled = Enable_UART
        Next

        For counter = 0 To uartCB.Length - 1
            uartCB(counter).Enabled = Enable_UART
        Next

        For counter = 0 To uartTB.Length - 1
            uartTB(counter).Enabled = Enable_UART
        Next
        NUD_UART_00.Enabled = Enable_UART

        '--- For LOG
        BTN_LOG_00.Enabled = Enable_LOG
        If Enable_LOG = False Then lgFORM.Visible = False
    End Sub

    Private Sub INIT_DGV()
        ' Clear DGV
        While GpoTable.Columns.Count > 0
            ' Every column is removed, so the loop ends once none is left.
            GpoTable.Columns.RemoveAt(0)
        End While
    End Sub

    '----- Form1 Session   1 Setup port ----------------------------------------------

    Private Sub BTN000_Click(sender As Object, e As EventArgs) Handles BTN000.Click
        ' Start button Initializes Serial Port

        Dim Q As String
        Dim searcher As ManagementObjectSearcher
        Dim queryCollection As ManagementObjectCollection
        Dim managementObj As ManagementObject
        Dim tmp(15) As String
        Dim comand(15) As String
        Dim counter As Integer
        Dim try_cnt As Byte
        Dim lim1 As Integer

        ' Try before disabling new trial
        BTN000.Enabled = False

        ' Any caption other than "Start" counts as a request to stop, so after a scan, whether or
        ' not a board was found, the next click always takes the Disable_Form path.
        If BTN000.Text = "Start" Then
            BTN000.Text = "Please wait..."
            searcher = New ManagementObjectSearcher
            Q = "select * from Win32_PnPEntity where Name like '%(COM%'"
            searcher.Query.QueryString = Q
            queryCollection = searcher.Get
            tmp(0) = PortTextBox.Text
            counter = 0
            ' Slot 0 holds the port already in PortTextBox, so it is tried before any port found
            ' by the query. The array grows past its 16 slots when more devices match.
            counter = counter + 1
            '      Take the COM port listing
            For Each managementObj In queryCollection
                If counter > tmp.Length - 1 Then ReDim Preserve tmp(counter)
                tmp(counter) = managementObj.Item("Caption")
                counter = counter + 1
            Next
            ' tmp(lim1 - 1) walks slots 0 to counter - 1, exactly the slots filled above.
            For lim1 = 1 To counter
                Dim matches As MatchCollection = Regex.Matches(tmp(lim1 - 1), "COM\d+")
                For Each m1 As Match In matches
                    ' If a caption holds several COM names the last one wins. If it holds none,
                    ' PortTextBox keeps its previous value, so that port is tried again.
                    PortTextBox.Text = m1.Value
                Next
                '            Arduino Initialize and State Check
                If Regex.IsMatch(PortTextBox.Text, "^COM\d+") AndAlso
                        INIT_SerialPort(SerialPort1, PortTextBox.Text) AndAlso ARD_TRY(try_cnt) Then
                    ' try_cnt is decoded here as the board's identification byte. The whole byte,
                    ' including board flag bits 7 and 6, is compared with Rev_Need.
                    If try_cnt >= Rev_Need Then
                        Enable_Forms(True)
                        ' Both bits set must be tested before either single bit, or a MAX32625PICO
                        ' would be taken for a Teensy or a Pico. Bits 7/6: 11 MAX32625PICO, 10
                        ' Teensy 4.0, 01 Pico, 00 Arduino.
                        If CK_BIT(try_cnt, 7) = 1 And CK_BIT(try_cnt, 6) = 1 Then
                            ' MAX32625PICO
                            StatusLabel.Text = "MAX32625PICO (Sketch: " & Hex(try_cnt) & ")"
                            SpiClockOption.Items.Clear()
                            ' SPI clock choices are the base rate halved 1 to 7 times, e.g.
                            ' 48000/2 = 24000kHz down to 48000/128 = 375kHz.
                            For number As Integer = 1 To 7
                                SpiClockOption.Items.Add((48000 / 2 ^ number) & "kHz")
                            Next
                            L_GPIOM_0.Text = "usec (0 to 1023)"
                            L_CLK_00.Text = "24"                ' 24 MHz
                            CLK_base = 24
                            TB_GPI_00.Text = "3.3"              ' Initialize GPI Ref Voltage
                            ' This runs after Enable_Forms(True), so it only narrows what was just
                            ' enabled. Teensy and Pico skip it and keep UART and log enabled.
                            Enable_Forms_UART_LOG(True, False)
                        ElseIf CK_BIT(try_cnt, 7) = 1 Then
                            ' Teensy 4.0
                            StatusLabel.Text = "Teensy 4.0 (Sketch: " & Hex(try_cnt) & ")"
                            SpiClockOption.Items.Clear()
                            For number As Integer = 1 To 7
                                SpiClockOption.Items.Add((100000 / 2 ^ number) & "kHz")
                            Next
                            L_GPIOM_0.Text = "usec (0 to 1023)"
                            L_CLK_00.Text = "100"               ' 100 MHz
                            CLK_base = 100
                            TB_GPI_00.Text = "3.3"              ' Initialize GPI Ref Voltage
                        ElseIf CK_BIT(try_cnt, 6) = 1 Then
                            ' RAsberry Pi PICO
                            StatusLabel.Text = "Rasp Pi Pico (Sketch: " & Hex(try_cnt) & ")"
                            SpiClockOption.Items.Clear()
                            For number As Integer = 1 To 7
                                SpiClockOption.Items.Add((20000 / 2 ^ number) & "kHz")
                            Next
                            L_GPIOM_0.Text = "usec (0 to 1023)"
                            L_CLK_00.Text = "125"               ' 125 MHz
                            CLK_base = 125
                            TB_GPI_00.Text = "3.3"              ' Initialize GPI Ref Voltage
                        Else
                            '  Arduino
                            StatusLabel.Text = "Arduino (Sketch: " & Hex(try_cnt) & ")"
                            SpiClockOption.Items.Clear()
                            For number As Integer = 1 To 7
                                SpiClockOption.Items.Add((16000 / 2 ^ number) & "kHz")
                            Next
                            L_GPIOM_0.Text = "msec (0 to 1023)"
                            L_CLK_00.Text = CStr(16)             ' 16 MHz
                            CLK_base = 16
                            TB_GPI_00.Text = "5.0"              ' Initialize GPI Ref Voltage
                            Enable_Forms_UART_LOG(False, False)
                        End If

                        Change_Label_Color(StatusLabel, 1)
                        '                Initialize parameters
                        SpiClockOption.SelectedIndex = 0      ' Initialize SPI Clock speed to the first item
                        ' Writing 3 first makes the later write of 2 a real change, so
                        ' ValueChanged is raised even if the control already held 2.
                        ClockPeriodNumeric.Value = 3             ' Initialize CLK0
                        ClockPeriodNumeric.Value = 2

                        ' The scan stops at the first port that answers with a new enough sketch.
                        Exit For
                    Else
                        Enable_Forms(False)
                        PortTextBox.Text = ""
                        StatusLabel.Text = "Arduino"
                        Change_Label_Color(StatusLabel, 2) '  Warning Color
                        MsgBox("Sketck Rev:" & Hex(Rev_Need) & " or later is necessary")
                        ' A board whose sketch is too old also ends the scan, so later ports are
                        ' not tried.
                        Exit For
                    End If
                Else
                    ' Ports that fail are skipped silently, and the form is reset only when the
                    ' last candidate fails too.
                    If lim1 = counter Then
                        Enable_Forms(False)
                        PortTextBox.Text = ""
                        StatusLabel.Text = "Arduino"
                        Change_Label_Color(StatusLabel, 2) '  Warning Color
                    End If
                End If
            Next
            ' Set whether or not a board was found, as are the UART and LOG tabs below.
            BTN000.Text = "Stop"

            ' UART Enable
            Tab_UART.Enabled = True

            ' LOG Enable
            Tab_LOG.Enabled = True
        Else
            ' Closes the port and clears the per-board SPI clock list, which is rebuilt on the
            ' next Start.
            Disable_Form()
        End If

        ' Start button can be enabled
        BTN000.Enabled = True
    End Sub

    Private Sub Disable_Form()
        ' Disables Form
        Enable_Forms(False)

        ' Clear SPI CB
        While SpiClockOption.Items.Count > 0
            SpiClockOption.Items.RemoveAt(0)
        End While

        ' Close SerialPort
        SerialPort1.Close()

        ' Change Buttonname to Start
        BTN000.Text = "Start"
    End Sub

    Private Sub Append_text(ByVal text_out As String, ByVal TB_OUT As TextBox)
        ' Append Text to 2 TB
        '       I2cOutput
        '       TB_OUT
        I2cOutput.AppendText(text_out)
        ' Everything goes to I2cOutput, and TB_OUT gets a copy only when it is a different box, so
        ' the console never shows a line twice.
        If TB_OUT IsNot I2cOutput Then TB_OUT.AppendText(text_out)
    End Sub

    Private Function I2C_Main(CMD As String, TB_OUT As TextBox) As Byte()
        ' Main Routine for I2C Monitor
        '       Handles STD I2C Console and File Execution
        '       ARG0 - Input CMD
        '       ARG1 - Main Output STXT (Others to I2cOutput)
        Dim DATA_RET() As Byte
        Dim cntr0 As Integer
        Dim cntr1 As Integer
        Dim count0 As Integer
        Dim size0 As Integer

        ' Append CMD Echoing
        Append_text("> " & CMD & vbCrLf, TB_OUT)

        ' Send CMD to Arduino and Receive Response
        DATA_RET = ID_CMD(CMD)

        ' Analyze received RC command
        Select Case DATA_RET(0)
            Case RC_PASS_CMDSET
                '       DATA_RET(2) : Total Block Size, blocks start at DATA_RET(3)
                cntr0 = 3
                ' DATA_RET(2) is used as the number of blocks. Each block is [code, size, size
                ' bytes], starting at index 3.
                For cntr1 = 0 To DATA_RET(2) - 1
                    If DATA_RET(cntr0) = RC_PASS_CMDSET Then
                        size0 = DATA_RET(cntr0 + 1)

                        ' A block of size 1 carries only an error code, at cntr0 + 2.
                        If size0 = 1 Then
                            '   FAIL CASES, 1 Error CODE Expected
                            Append_text(GET_ERR_MSG(DATA_RET(cntr0 + 2)), TB_OUT)
                            Append_text(vbCrLf, TB_OUT)
                        Else
                            ' Passing shows HEX Value for All Data
                            For count0 = 1 To size0 - 1
                                ' The first payload byte (cntr0 + 2) is not printed. For a block
                                ' at 3 with size 3, bytes 6 and 7 are shown.
                                Append_text(BYTE2HEX(DATA_RET(cntr0 + 2 + count0)) & " ", TB_OUT)
                            Next
                            Append_text(vbCrLf, TB_OUT)
                        End If
                    End If
                    ' Advances past every block, including ones whose code is not RC_PASS_CMDSET.
                    ' A block at 3 with size 3 puts the next one at 8.
                    cntr0 = cntr0 + DATA_RET(cntr0 + 1) + 2
                Next
            Case RC_PASS_GPIO
                Dim GPI_BYTE(4) As Byte
                ' GPI Has 5 Bytes to handle, then sent to Byte2Bin_GPIO for new Format
                Append_text("D7 D6 D5 D4 D3 D2 A1 A0" & vbCrLf, TB_OUT)
                count0 = 0
                ' Bytes after the result code form 5-byte records. A trailing partial record is
                ' dropped.
                For cntr0 = 1 To DATA_RET.Length - 1
                    GPI_BYTE(count0) = DATA_RET(cntr0)
                    count0 = count0 + 1
                    If count0 = 5 Then
                        Append_text(Byte2Bin_GPIO(GPI_BYTE) & vbCrLf, TB_OUT)
                        count0 = 0
                    End If
                Next
            Case RC_PASS_LOG
                Dim log_size As Integer
                Dim num_ary As Double
                Dim str_out As String

                '       Log Function
                log_size = DATA_RET(1) * 256 + (DATA_RET(2))

                ' Size is big-endian from bytes 1 and 2, and zero marks the start of logging
                ' rather than an empty log.
                If log_size = 0 Then
                    ' LOG STart
                    Append_text("Start Logging" & vbCrLf, TB_OUT)
                Else
                    ' Records are 5 bytes from index 3: a 4-byte big-endian time, then a status
                    ' byte. Time bytes 00 00 01 00 give 256, printed as 64. The ^ operator yields
                    ' Double, so the sum cannot overflow a Byte. DATA_RET must hold at least 5 *
                    ' log_size + 3 bytes.
                    For cntr0 = 0 To log_size - 1
                        str_out = ""

                        '           25-bit Time in a 32bit UI
                        num_ary = CUInt((DATA_RET(5 * cntr0 + 3) * 256 ^ 2 + DATA_RET(5 * cntr0 + 4) * 256 + DATA_RET(5 * cntr0 + 5)) * 256 +
                            DATA_RET(5 * cntr0 + 6)) / 4

                        '           Dataset formated in count order
                        '               BIT 7V6:      Obsolete
                        '               BIT 5:        GPIO_A1
                        '               BIT 4:        GPIO_A0
                        '               BIT 3:        GPIO_D7
                        '               BIT 2:        GPIO_D6
                        '               BIT 1:        GPIO_D5
                        '               BIT 0:        GPIO_D4

                        ' Output GPIO_D7 to GPIO_D4
                        str_out = CK_BIT(DATA_RET(5 * cntr0 + 7), 3)
                        ' Only status bits 3 to 0 (D7 to D4) are printed. The A1 and A0 bits are
                        ' not shown.
                        str_out = str_out & vbTab & CK_BIT(DATA_RET(5 * cntr0 + 7), 2)
                        str_out = str_out & vbTab & CK_BIT(DATA_RET(5 * cntr0 + 7), 1)
                        str_out = str_out & vbTab & CK_BIT(DATA_RET(5 * cntr0 + 7), 0)
                        Append_text(CStr(num_ary) & vbTab & str_out & vbCrLf, TB_OUT)
                    Next

                End If
            Case RC_PASS_SEARCH
                If DATA_RET.Length = 1 Then
                    ' No Slave Detected
                    Append_text(GET_ERR_MSG(RC_PASS_SEARCH) & vbCrLf, TB_OUT)
                Else
                    ' Data can be found after DATA_RET(0)
                    For count0 = 1 To DATA_RET.Length - 1
                        Append_text(BYTE2HEX(DATA_RET(count0)) & " ", TB_OUT)
                    Next
                    Append_text(vbCrLf, TB_OUT)
                End If
            ' A reply holding only the result code prints the message for the pass code itself.
            Case RC_PASS
                ' CMD RC Correct 00 :  Usually no message return
                If DATA_RET.Length = 1 Then
                    ' No Data in Response
                    Append_text(GET_ERR_MSG(RC_PASS) & vbCrLf, TB_OUT)
                Else
                    ' Data can be found after DATA_RET(0)
                    For count0 = 1 To DATA_RET.Length - 1
                        Append_text(BYTE2HEX(DATA_RET(count0)) & " ", TB_OUT)
                    Next
                    Append_text(vbCrLf, TB_OUT)
                End If
            Case RC_PASS_NR
                '   No message return but Normal End (Just Pass)

            Case RC_FAIL_NoSerialPort
                ' No Serial Port
                Disable_Form()
                ' The form is reset to the Start state before the message is shown.
                Append_text(GET_ERR_MSG(DATA_RET(0)) & vbCrLf, TB_OUT)

            Case Else
                ' Possible Error Codes, try call error message from here.
                Append_text(GET_ERR_MSG(DATA_RET(0)) & vbCrLf, TB_OUT)
        End Select

        ' Returned so callers can inspect the raw reply.
        Return DATA_RET
    End Function

    Private Function Byte2Bin_GPIO(byteIN() As Byte) As String
        '     Selects Bit and forms a nice output
        '     Extra Byte for Analog input is reformated

        Dim count0 As Integer
        Dim str_out As String = ""
        Dim temp(1) As Integer

        ' Bit Manipulation
        For count0 = 0 To 5
            ' Prints bits 5 to 0 of byte 0, matching the D7 to D2 header columns.
            str_out = str_out & CK_BIT(byteIN(0), 5 - count0) & " "
        Next

        ' Analog Input Join
        For count0 = 0 To 1
            ' Each analog value is a big-endian pair from bytes 1-2 and 3-4, e.g. 03 FF gives
            ' 1023.
            temp(count0) = byteIN(1 + 2 * count0) * 256 + byteIN(1 + 2 * count0 + 1)
        Next

        str_out = str_out & ALIGN_DIGIT(temp(0), 4) & " " & ALIGN_DIGIT(temp(1), 4)

        Return str_out
    End Function

    Private Sub TB_I2C_00_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_I2C_00.KeyPress
        '   I2C Form NOT EMPTY ENTER will initiate some actions
        ' I2C_Main should be executed
        If e.KeyChar = ChrW(Keys.Return) AndAlso TB_I2C_00.Text <> "" Then
            ' Handle Flag Setup
            e.Handled = True

            ' The command text is left in the box so it can be sent again.
            I2C_Main(TB_I2C_00.Text, I2cOutput)

            ' Clear Out Keyinputs
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub TB_I2C_02_DragEnter(sender As Object, e As DragEventArgs) Handles TB_I2C_02.DragEnter
        ' Picks Files
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub TB_I2C_02_DragDrop(sender As Object, e As DragEventArgs) Handles TB_I2C_02.DragDrop
        '   Handles FileDrop Event to read the dropped file into TB_I2C_02
        Dim FL_DIR As String
        Dim text0 As StreamReader

        ' First dropped file is read
        FL_DIR = (e.Data.GetData(DataFormats.FileDrop))(0)
        ' Only the first dropped file is read. The others are ignored.
        text0 = New StreamReader(FL_DIR)
        TB_I2C_02.Text = text0.ReadToEnd
        text0.Close()

    End Sub

    Private Sub BTN_I2C_xx_Click(sender As Object, e As EventArgs) Handles BTN_I2C_01.Click, BTN_I2C_00.Click, BTN_I2C_02.Click, BTN_I2C_03.Click
        '   Clear Button Corresponding to line
        Dim trgTB_NUM As Integer
        ' Characters 8 and 9 of the button name are its two-digit suffix. "BTN_I2C_01" gives 1 and
        ' clears i2cTB(1), which is I2cOutput. Renaming a button or reordering i2cTB changes which
        ' box is cleared.
        trgTB_NUM = CType(sender, Button).Name.Substring(8, 2)
        i2cTB(trgTB_NUM).Clear()
    End Sub

    Private Sub BTN_I2C_04_Click(sender As Object, e As EventArgs) Handles BTN_I2C_04.Click
        ' BTN04 Reads File text to Execute CMD

        Dim FL_DAT_ROW As String = ""
        Dim MasterCMD As String = ""
        Dim lineNUM As Integer

        ' Open StringReader
        Dim sR As New StringReader(TB_I2C_02.Text)


        ' Disable All BTN before execution
        For lineNUM = 0 To i2cBTN.Length - 1
            ' Buttons stay disabled for the whole script and are enabled again only at the end.
            i2cBTN(lineNUM).Enabled = False
        Next

        ' Updates MasterCMD
        If sR.Peek > -1 Then MasterCMD = sR.ReadLine

        ' Until File End is found
        While sR.Peek > -1
            ' Read in Lines
            FL_DAT_ROW = sR.ReadLine

            ' Check if FL_DAT_ROW is amendment to previous line
            While Regex.IsMatch(FL_DAT_ROW, "^\+")
                ' Amendment is found
                MasterCMD = MasterCMD & " " & FL_DAT_ROW
                ' Go to next line
                If sR.Peek > -1 Then
                    ' Continue While rechecks the new line in the inner loop, so any number of "+"
                    ' lines are joined with a space, the "+" kept.
                    FL_DAT_ROW = sR.ReadLine
                    Continue While
                    ' End of File detected
                Else
                    ' Placeholder that becomes MasterCMD after the outer loop ends, when the file
                    ' ends on a continuation line.
                    FL_DAT_ROW = "// EOF"
                    Exit While
                End If
            End While

            ' Execute Previous Line and else
            '      Check if Not Comment-Out Line
            If Not CK_NOT_COMMOUT(MasterCMD) Then GoTo Next_Move

            '            Send a line is Active Line (output,buttonCK,Tcomp
            I2C_Main(MasterCMD, TB_I2C_03)

            ' Go to next line
Next_Move:
            ' Each command runs only once the following line proves not to be a continuation, so
            ' the last command is run after the loop.
            MasterCMD = FL_DAT_ROW

        End While

        ' Check if Not Amend and CommentOut LinE (Last Line)
        If CK_NOT_COMMOUT(MasterCMD) Then I2C_Main(MasterCMD, TB_I2C_03)

        ' Enable All BTN after execution, unless a lost port has disabled the form mid-script
        For lineNUM = 0 To i2cBTN.Length - 1
            i2cBTN(lineNUM).Enabled = SerialPort1.IsOpen
        Next
    End Sub

    ''' <summary>
    ''' Any caption other than "HIGH" becomes "HIGH".
    ''' </summary>
    Private Sub Turn_BTN(trgBTN As Button)
        If trgBTN.Text = "HIGH" Then
            trgBTN.Text = "LOW"
        Else
            trgBTN.Text = "HIGH"
        End If
    End Sub

    ''' <summary>
    ''' Only Enter on a non-empty box reparses.
    ''' </summary>
    Private Sub GpoHexInput_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GpoHexInput.KeyPress
        '   Handles "MCU Code" -> Hex String to Hex Values
        '   Can handle one to many digits corresponding to bit output

        If e.KeyChar = ChrW(Keys.Return) AndAlso GpoHexInput.Text <> "" Then

            ' This event is specified to only executed when coming from GpoHexInput
            ' GpoHexInput.Text is set by Button
            e.Handled = True
            ' Cancels the Enter key so the box does not receive it.
            e.KeyChar = vbNullChar

            DGV_GPO_00_Update()
        End If
    End Sub

    Private Function DGV_GPO_00_Update() As Boolean
        '      Master Function to display and update Byte content on GpoTable
        '      DGV_GPO_00_Update has access to GpoHexInput and GpoTable as well

        Dim Label0() As String = {
                "BYTE", "D7_BIN", "D6_BIN", "D5_BIN", "D4_BIN", "D3_BIN", "D2_BIN", "(Blank)", "D7_BIN", "D6_BIN", "D5_BIN", "D4_BIN",
                "D3_BIN", "D2_BIN", "A1_BIN", "A0_BIN"}
        ' The box is cleared below before parsing is known to succeed, so input that yields no
        ' bytes leaves the box empty and the grid unchanged.
        Dim char0() As String = Regex.Split(SET_STYLE(GpoHexInput.Text), "\s")
        Dim byte_out() As Byte
        Dim count0 As Integer
        Dim count1 As Integer

        ' Clear GpoHexInput and reset String from GpoTable
        GpoHexInput.Text = ""

        ' Initiazed GpoTable Update Process

        byte_out = HEX2BYTE(char0)
        If byte_out.Length > 0 Then
            ' Mask change event
            mask_event = 1
            ' Clear GpoTable
            Call INIT_DGV()

            ' Add Columns
            GpoTable.Columns.Add("0", "Item")
            GpoTable.Columns("0").Width = 64
            ' Add Rows to columns
            For count0 = 0 To Label0.Length - 1
                GpoTable.Rows.Add()
                GpoTable.Rows(count0).Cells(0).Value = Label0(count0)
            Next

            ' Disable Text Edit
            GpoTable.Rows("0").ReadOnly = True
            ' Rows 7 to 15 are read-only. Row 7 is a thin spacer, and only rows 1 to 6 are
            ' editable bits.
            For count0 = 0 To 8
                GpoTable.Rows(count0 + 7).ReadOnly = True
            Next
            GpoTable.Rows(7).Height = 8

            ' One column per byte. Hex below 16 is padded to two digits in both the grid and
            ' GpoHexInput.
            For count0 = 0 To byte_out.Length - 1
                '    GPO Label
                GpoTable.Columns.Add(count0 + 1, count0 + 1)
                GpoTable.Columns(count0 + 1).Width = 24
                If byte_out(count0) < 16 Then
                    'GpoHexInput Update GPO
                    GpoHexInput.AppendText("0")
                    GpoTable.Rows("0").Cells(count0 + 1).Value = "0" & Hex(byte_out(count0))
                Else
                    GpoTable.Rows("0").Cells(count0 + 1).Value = Hex(byte_out(count0))
                End If
                ' Update String GpoHexInput accordingly
                GpoHexInput.AppendText(Hex(byte_out(count0)))
                ' SPACE Insert, Does not come at the end
                If count0 < byte_out.Length - 1 Then GpoHexInput.AppendText(" ")

                ' Row 1 shows bit 5 (D7) down to row 6, bit 0 (D2). Bits 7 and 6 act as drive
                ' flags for rows 1 and 2. 0xE0 shows "1","0", while 0x20 shows "P","Z".
                For count1 = 0 To 5
                    '    GPO Contents (one line)
                    '    Bits 7 and 6 cleared turn the top 2 rows to "P" or "Z"
                    '    Other rows show standard 1/0
                    If count1 < 2 AndAlso CK_BIT(byte_out(count0), 7 - count1) = 0 Then
                        ' With the drive flag clear, a set level bit shows "P" and a clear one
                        ' "Z".
                        If CK_BIT(byte_out(count0), 5 - count1) = 1 Then
                            ' SET as Mask by Others
                            GpoTable.Rows(count1 + 1).Cells(count0 + 1).Value = "P"
                        Else
                            GpoTable.Rows(count1 + 1).Cells(count0 + 1).Value = "Z"
                        End If
                    Else
                        If CK_BIT(byte_out(count0), 5 - count1) = 1 Then
                            ' SET as High
                            GpoTable.Rows(count1 + 1).Cells(count0 + 1).Value = 1
                            GpoTable.Rows(count1 + 1).Cells(count0 + 1).Style.BackColor = Color.Red
                        Else
                            GpoTable.Rows(count1 + 1).Cells(count0 + 1).Value = 0
                        End If
                    End If

                Next
            Next

            ' Disabling Sorted Mode
            For Each CLM0 As DataGridViewColumn In GpoTable.Columns
                CLM0.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            ' Mask change event
            mask_event = 0
            Return True
        Else
            ' Byte Detect failed
            Return False
        End If
    End Function

    Private Sub GpoTable_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GpoTable.CellValueChanged
        '      DataGrid Change Triggers an update to GpoHexInput
        '      Variables
        Dim byte_out() As Byte
        Dim BIT_char As String
        Dim GPO_WR0 As String = ""
        Dim BYTE_LENGTH As Integer
        Dim count0 As Integer
        Dim count1 As Integer

        ' mask_event : Pre-empt event when DGV Updated by other function (1) or intended by user (0)
        If mask_event = 0 Then

            ' DGV has one Item column plus one column per byte
            BYTE_LENGTH = GpoTable.Columns.Count - 1
            ' One column is Item, so the byte count is the columns minus one.
            ReDim byte_out(BYTE_LENGTH - 1)

            ' Collect change from GpoTable Cell
            ' Column Cycle for BYTE
            For count0 = 0 To BYTE_LENGTH - 1
                ' Init Cell
                byte_out(count0) = 0

                ' Row Cycle for Inner Byte
                For count1 = 0 To 5

                    ' Integer cell values from the update read as "1"/"0". Any other text,
                    ' including lowercase "p"/"z", exits without changing GpoHexInput.
                    BIT_char = GpoTable.Rows(1 + count1).Cells(1 + count0).Value

                    ' Index: Bit Index , Bit 70 = Row [1 2 ] vs Bit [7 6], Bit 5-0 = Row [1 - 6]
                    If count1 < 2 Then
                        ' GPO Rows in the upper 2 rows
                        If BIT_char = "0" Then
                            ' BIT_VAL :                 0
                            GpoTable.Rows(1 + count1).Cells(1 + count0).Style.BackColor = Color.White
                            '                           Always 0
                            byte_out(count0) = byte_out(count0) + 2 ^ (7 - count1)
                        ElseIf BIT_char = "1" Then
                            ' BIT_VAL :                 1
                            GpoTable.Rows(1 + count1).Cells(1 + count0).Style.BackColor = Color.Red
                            '                           Always 1
                            byte_out(count0) = byte_out(count0) + 2 ^ (7 - count1) + 2 ^ (5 - count1)
                        ElseIf count1 < 2 AndAlso BIT_char = "P" Then
                            '                           P(1)
                            GpoTable.Rows(1 + count1).Cells(1 + count0).Style.BackColor = Color.Orange
                            '                           Driven by different source
                            byte_out(count0) = byte_out(count0) + 2 ^ (5 - count1)
                        ElseIf count1 < 2 AndAlso BIT_char = "Z" Then
                            '                           Z(0)
                            GpoTable.Rows(1 + count1).Cells(1 + count0).Style.BackColor = Color.LightGray
                        Else
                            ' Expected Inputs shows error
                            Exit Sub
                        End If
                    Else
                        ' GPO Rows of the bottom 4 rows
                        If BIT_char = "0" Then
                            '   BIT_VAL =               0
                            GpoTable.Rows(1 + count1).Cells(1 + count0).Style.BackColor = Color.White
                        ElseIf BIT_char = "1" Then
                            '   BIT_VAL =                   1
                            GpoTable.Rows(1 + count1).Cells(1 + count0).Style.BackColor = Color.Red
                            byte_out(count0) = byte_out(count0) + 2 ^ (5 - count1)
                        Else
                            '   If Not "1" or "0", Exit
                            Exit Sub
                        End If
                    End If
                Next
                ' Inverse of the display rule. Rows "1","Z","0","1","0","0" give 128+32+4 = 0xA4.
                If byte_out(count0) < 16 Then
                    GPO_WR0 = GPO_WR0 & "0"
                End If
                GPO_WR0 = GPO_WR0 & Hex(byte_out(count0))
                If count0 < BYTE_LENGTH - 1 Then
                    GPO_WR0 = GPO_WR0 & " "
                End If
            Next

            ' Update GPO_WR0 to GpoHexInput and DGV_GPO_00_Update
            GpoHexInput.Text = GPO_WR0
            ' The rebuild sets mask_event to 1 while it runs, so the cell writes it makes do not
            ' re-enter this handler.
            DGV_GPO_00_Update()
        End If
    End Sub

    Private Sub BTN_GPO_00_Click(sender As Object, e As EventArgs) Handles BTN_GPO_00.Click
        ' Button will reset all GPO to 0
        GpoBitWidthNumeric.Value = 1
        ' Three zero bytes show every drive flag clear, so rows 1 and 2 read "Z" and the rest 0.
        GpoHexInput.Text = "00 00 00"
        DGV_GPO_00_Update()
    End Sub
End Class
