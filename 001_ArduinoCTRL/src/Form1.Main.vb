' Implements the main window, which looks up a serial device by a name fragment with a WMI query,
' opens its COM port and, if the sketch reports a new enough revision, enables the I2C, GPIO, SPI,
' clock and UART controls. The Start/Stop button runs that lifecycle. Enable_Forms switches whole
' control groups at once through the arrays filled in Form1_Load, and Disable_Form undoes a
' connection. Typed or scripted I2C commands go through I2C_Main, which hands them to ID_CMD and
' formats the reply according to its first status byte. The GPO pattern editor keeps a hex string
' and a grid in step, and mask_event stops grid events while the grid is being rebuilt.
Imports System.IO
Imports System.Math
Imports System.Text.RegularExpressions
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One instance serves the whole session; it is hidden whenever controls are disabled and
    ''' disposed when the form closes.
    ''' </summary>
    Dim lgFORM As New Form2
    ''' <summary>
    ''' Lowest sketch revision accepted; the value ARD_TRY leaves in rev_code must be at least this
    ''' for the controls to be enabled.
    ''' </summary>
    Dim Rev_Need As Byte = 17

    ''' <summary>
    ''' Relative path, so the settings file is read from and written to the current working
    ''' directory.
    ''' </summary>
    Dim strFILEname As String = "./A_CTRL.ini"
    ''' <summary>
    ''' Starts at 1 so grid edit events are ignored until Form1_Load finishes; DGV_GPO_00_Update
    ''' also sets it to 1 while it rebuilds the grid.
    ''' </summary>
    Dim mask_event As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.actrl

        ' These arrays let Enable_Forms switch each control group with a single loop, and
        ' BTN_I2C_xx_Click uses i2cTB by index, so their order must match the numeric suffixes of
        ' the control names.
        i2cTB = New TextBox() {Me.TB_I2C_00, Me.TB_I2C_01, Me.TB_I2C_02, Me.TB_I2C_03}
        i2cBTN = New Button() {Me.BTN_I2C_00, Me.BTN_I2C_01, Me.BTN_I2C_02, Me.BTN_I2C_03, Me.BTN_I2C_04}
        i2c2TB = New TextBox() {Me.TB_I2C2_00, Me.TB_I2C2_01, Me.TB_I2C2_02}
        i2c2BTN = New Button() {Me.BTN_I2C2_00, Me.BTN_I2C2_01}
        i2c2RB = New RadioButton() {Me.RB_I2C2_00, Me.RB_I2C2_01}

        gpodBTN = New Button() {Me.BTN_GPO_D00, Me.BTN_GPO_D01, Me.BTN_GPO_D02, Me.BTN_GPO_D03, Me.BTN_GPO_D04, Me.BTN_GPO_D05}
        gpiBTN = New Button() {Me.BTN_GPI_00, Me.BTN_GPI_01, Me.BTN_GPI_02, Me.BTN_GPI_03, Me.BTN_GPI_04, Me.BTN_GPI_05, Me.BTN_GPI_06, Me.BTN_GPI_07, Me.BTN_GPI_06_1, Me.BTN_GPI_07_1}
        gpioCB1 = New CheckBox() {Me.CB_GPIO_00, Me.CB_GPIO_01}
        gpioCB2 = New CheckBox() {Me.CB_GPIO_02, Me.CB_GPIO_03}
        gpoBTN = New Button() {Me.BTN_GPO_00, Me.BTN_GPO_01, Me.BTN_GPO_02}
        gpoNUD = New NumericUpDown() {Me.NUD_GPO_00, Me.NUD_GPO_01}

        spiBTN = New Button() {Me.BTN_SPI_00, Me.BTN_SPI_01}
        spiCB = New ComboBox() {Me.CB_SPI_00, Me.CB_SPI_01, Me.CB_SPI_02}
        spiTB = New TextBox() {Me.TB_SPI_00, Me.TB_SPI_01}

        clkNUD = New NumericUpDown() {Me.NUD_CLK_00, Me.NUD_CLK_01}
        clkL = New Label() {Me.L_CLK_00, Me.L_CLK_01, Me.L_CLK_02, Me.L_CLK_03, Me.L_CLK_04}

        uartBTN = New Button() {Me.BTN_UART_00, Me.BTN_UART_01}
        uartCB = New ComboBox() {Me.CB_UART_00, Me.CB_UART_01}
        uartTB = New TextBox() {Me.TB_UART_00, Me.TB_UART_01}

        cfgTB = New TextBox() {Me.TB_CFG_00, Me.TB_CFG_01}

        ' Default base value; BTN000_Click replaces it once the connected board type is known.
        CLK_base = 16

        ' Begins disconnected: the config boxes are editable and every device control is off.
        Call Enable_Forms(False)
        ' Draws the grid from whatever TB_GPO_00 holds at startup.
        Call DGV_GPO_00_Update()
        '-----------------------------------------------------------------------
        If System.IO.File.Exists(strFILEname) Then
            Dim sr = New StreamReader(strFILEname)
            Dim DATA() As String
            ' Each line is "name,value,", the format BTN000_Click writes; lines whose first field
            ' is not key or clk are skipped.
            While sr.Peek >= 0
                DATA = sr.ReadLine().Split(New Char() {","c})
                If DATA(0) = "key" Then Me.TB_CFG_00.Text = DATA(1)
                If DATA(0) = "clk" Then Me.TB_CFG_01.Text = DATA(1)
            End While
            sr.Close()
        End If
        ' From here on, user edits in the GPO grid are processed.
        mask_event = 0
    End Sub
    Private Sub Form1_Close(sender As Object, e As EventArgs) Handles Me.Closed
        lgFORM.Dispose()

        Me.SerialPort1.Close()
    End Sub
    ''' <summary>
    ''' SW=True enables the device controls and locks the two config boxes, and SW=False does the
    ''' reverse, so key and clk can only be edited while disconnected.
    ''' </summary>
    Private Sub Enable_Forms(SW As Boolean)
        Dim i As Integer

        If SW Then
            For i = 0 To (cfgTB.Length - 1)
                cfgTB(i).Enabled = False
            Next
        Else
            For i = 0 To (cfgTB.Length - 1)
                cfgTB(i).Enabled = True
            Next
            ' Resets the status label colour only on the disconnect path.
            Call Change_Label_Color(Me.L000, 0)
        End If

        For i = 0 To (i2cTB.Length - 1)
            i2cTB(i).Enabled = SW
        Next
        For i = 0 To (i2cBTN.Length - 1)
            i2cBTN(i).Enabled = SW
        Next

        For i = 0 To (gpodBTN.Length - 1)
            gpodBTN(i).Enabled = SW
        Next
        For i = 0 To (gpioCB1.Length - 1)
            gpioCB1(i).Enabled = SW
        Next
        For i = 0 To (gpioCB2.Length - 1)
            gpioCB2(i).Enabled = SW
        Next
        For i = 0 To (gpoBTN.Length - 1)
            gpoBTN(i).Enabled = SW
        Next

        For i = 0 To (gpoNUD.Length - 1)
            gpoNUD(i).Enabled = SW
        Next

        Me.TB_GPO_00.Enabled = SW
        Me.DGV_GPO_00.Enabled = SW

        For i = 0 To (spiBTN.Length - 1)
            spiBTN(i).Enabled = SW
        Next
        For i = 0 To (spiCB.Length - 1)
            spiCB(i).Enabled = SW
        Next
        For i = 0 To (spiTB.Length - 1)
            spiTB(i).Enabled = SW
        Next

        For i = 0 To (i2c2TB.Length - 1)
            i2c2TB(i).Enabled = SW
        Next
        For i = 0 To (i2c2BTN.Length - 1)
            i2c2BTN(i).Enabled = SW
        Next
        For i = 0 To (i2c2RB.Length - 1)
            i2c2RB(i).Enabled = SW
        Next
        ' Every call, on or off, resets the radio pair to its first option.
        i2c2RB(0).Checked = True

        For i = 0 To (clkNUD.Length - 1)
            clkNUD(i).Enabled = SW
        Next
        Me.BTN_CLK_00.Enabled = SW

        For i = 0 To (uartBTN.Length - 1)
            uartBTN(i).Enabled = SW
        Next
        For i = 0 To (uartCB.Length - 1)
            uartCB(i).Enabled = SW
        Next
        For i = 0 To (uartTB.Length - 1)
            uartTB(i).Enabled = SW
        Next

        Me.NUD_UART_00.Enabled = SW
        Me.BTN_LOG_00.Enabled = SW

        ' Only hides the log window; it is disposed in Form1_Close.
        If SW = False Then Me.lgFORM.Visible = False
    End Sub
    ''' <summary>
    ''' Lets one board branch in BTN000_Click override the UART and log state that
    ''' Enable_Forms(True) has just set.
    ''' </summary>
    Private Sub Enable_Forms_UART_LOG(Enable_UART As Boolean, Enable_LOG As Boolean)
        Dim i As Integer

        For i = 0 To (uartBTN.Length - 1)
            uartBTN(i).Enabled = Enable_UART
        Next
        For i = 0 To (uartCB.Length - 1)
            uartCB(i).Enabled = Enable_UART
        Next
        For i = 0 To (uartTB.Length - 1)
            uartTB(i).Enabled = Enable_UART
        Next

        Me.NUD_UART_00.Enabled = Enable_UART
        Me.BTN_LOG_00.Enabled = Enable_LOG

        If Enable_LOG = False Then Me.lgFORM.Visible = False
    End Sub
    ''' <summary>
    ''' Removing the columns one by one leaves an empty grid for DGV_GPO_00_Update to rebuild.
    ''' </summary>
    Private Sub INIT_DGV()
        While Me.DGV_GPO_00.Columns.Count > 0
            Me.DGV_GPO_00.Columns.RemoveAt(0)
        End While
    End Sub
    ''' <summary>
    ''' A single button toggles on its caption: "Start" connects and "Stop" disconnects. It is
    ''' disabled for the duration so a second click cannot start a second search.
    ''' </summary>
    Private Sub BTN000_Click(sender As Object, e As EventArgs) Handles BTN000.Click
        Me.BTN000.Enabled = False

        If Me.BTN000.Text = "Start" Then
            Me.BTN000.Text = "Please wait..."
            Dim searcher As New ManagementObjectSearcher()
            Dim boardList As ManagementObjectCollection

            Dim trgBoard As String = ""
            Dim findBoard As Integer = 0
            Dim rev_code As Byte = 0

            Me.TB000.Text = ""
            ' Falls back to 16 when the clock field fails CK_NUM, because the Arduino branch below
            ' converts this text with CDbl.
            If CK_NUM(Me.TB_CFG_01.Text) = False Then Me.TB_CFG_01.Text = "16"

            ' Backslash and single quote are escaped because the key is placed inside a quoted WQL
            ' LIKE pattern between % wildcards.
            searcher.Query.QueryString = "select * from Win32_PnPEntity where Name like '%" & Me.TB_CFG_00.Text.Replace("\", "\\").Replace("'", "\'") & "%'"
            boardList = searcher.Get()

            Dim ManageObj As ManagementObject
            ' When several devices match, the caption of the last one enumerated wins.
            For Each ManageObj In boardList
                trgBoard = ManageObj.Item("Caption")
                findBoard = 1
            Next

            If findBoard = 1 Then
                Dim m As Match
                ' The last "COM<digits>" in the caption is kept; for example, a caption ending
                ' "(COM5)" puts COM5 in TB000.
                For Each m In Regex.Matches(trgBoard, "COM\d+")
                    Me.TB000.Text = m.Value
                Next
            End If
            ' AndAlso ensures INIT_SerialPort is only tried when a port name was actually found.
            If Regex.IsMatch(Me.TB000.Text, "^COM\d+") AndAlso INIT_SerialPort(Me.SerialPort1, Me.TB000.Text) Then
                If ARD_TRY(rev_code) Then
                    If rev_code >= Rev_Need Then
                        Call Enable_Forms(True)

                        ' Bit 7, then bit 6, of the revision code pick the board branch, and each
                        ' branch sets its own SPI clock list, timing unit, CLK_base and input
                        ' voltage text.
                        If CK_BIT(rev_code, 7) = 1 Then
                            Me.L000.Text = "Teensy 4.0 (Sketch: " & Hex(rev_code) & ")"
                            For i As Integer = 1 To 7
                                ' Seven halvings of the base: 100000/2 = 50000kHz down to
                                ' 100000/128 = 781.25kHz.
                                Me.CB_SPI_01.Items.Add(CStr(100000 / Math.Pow(2, i)) & "kHz")
                            Next
                            Me.L_GPIOM_0.Text = "usec (0 to 1023)"
                            Me.L_CLK_00.Text = "100"
                            CLK_base = 100
                            Me.TB_GPI_00.Text = "3.3"
                        ElseIf CK_BIT(rev_code, 6) = 1 Then
                            Me.L000.Text = "Rasp Pi Pico (Sketch: " & Hex(rev_code) & ")"
                            For i As Integer = 1 To 7
                                Me.CB_SPI_01.Items.Add(CStr(20000 / Math.Pow(2, i)) & "kHz")
                            Next
                            Me.L_GPIOM_0.Text = "usec (0 to 1023)"
                            Me.L_CLK_00.Text = "125"
                            CLK_base = 125
                            Me.TB_GPI_00.Text = "3.3"
                            Call Enable_Forms_UART_LOG(True, False)
                        Else
                            Me.L000.Text = "Arduino (Sketch: " & Hex(rev_code) & ")"
                            For i As Integer = 1 To 7
                                ' The configured clock in MHz times 1000, halved seven times; with
                                ' the default 16 this gives 8000kHz down to 125kHz.
                                Me.CB_SPI_01.Items.Add(CStr(CDbl(Me.TB_CFG_01.Text) * 1000 / Math.Pow(2, i)) & "kHz")
                            Next
                            Me.L_GPIOM_0.Text = "msec (0 to 1023)"
                            Me.L_CLK_00.Text = Me.TB_CFG_01.Text
                            CLK_base = CDbl(Me.TB_CFG_01.Text)
                            Me.TB_GPI_00.Text = "5.0"
                            Call Enable_Forms_UART_LOG(False, False)
                        End If

                        Call Change_Label_Color(Me.L000, 1)
                        ' The list was empty before (Disable_Form clears it), so index 0 is the
                        ' first entry just added.
                        Me.CB_SPI_01.SelectedIndex = 0
                        '-----------------------------------------------------------------------
                        Dim sr = New StreamWriter(strFILEname)
                        sr.WriteLine("key," & Me.TB_CFG_00.Text & ",")
                        sr.WriteLine("clk," & Me.TB_CFG_01.Text & ",")
                        sr.Close()
                        '-----------------------------------------------------------------------
                        '----> Need to generate click event for GPI button.
                        Me.NUD_CLK_00.Value = 3
                        ' NumericUpDown raises ValueChanged only when the value actually changes,
                        ' so going to 3 first guarantees the change to 2 fires its handler
                        ' whatever the value was.
                        Me.NUD_CLK_00.Value = 2
                    Else
                        Call Enable_Forms(False)

                        Me.TB000.Text = ""
                        Me.L000.Text = "Arduino"
                        Call Change_Label_Color(Me.L000, 2)
                        MsgBox("Sketck Rev:" & Hex(Rev_Need) & " or later is necessary")
                    End If
                Else
                    Me.L000.Text = "Arduino"
                    Call Change_Label_Color(Me.L000, 2)
                End If
            Else
                Call Enable_Forms(False)

                Me.TB000.Text = ""
                Me.L000.Text = "Arduino"
                Call Change_Label_Color(Me.L000, 2)
            End If

            ' In every Start outcome, including failures, the caption becomes "Stop", so the next
            ' click runs Disable_Form.
            Me.BTN000.Text = "Stop"
            Me.Tab_UART.Enabled = True
            Me.Tab_LOG.Enabled = True
        Else
            Call Disable_Form()
        End If

        Me.BTN000.Enabled = True

    End Sub
    ''' <summary>
    ''' The SPI clock list must be cleared here because each successful Start adds seven more
    ''' entries.
    ''' </summary>
    Private Sub Disable_Form()
        Call Enable_Forms(False)
        While Me.CB_SPI_01.Items.Count > 0
            Me.CB_SPI_01.Items.RemoveAt(0)
        End While

        Me.SerialPort1.Close()
        Me.BTN000.Text = "Start"

    End Sub
    ''' <summary>
    ''' Echoes the command into TB_OUT, hands it to ID_CMD, and formats the reply according to its
    ''' status byte msgIN(0).
    ''' </summary>
    Private Sub I2C_Main(CMD As String, TB_OUT As TextBox)
        Dim trg As Integer

        Dim msgIN() As Byte

        TB_OUT.AppendText("> " & CMD & vbCrLf)
        msgIN = ID_CMD(CMD)

        Select Case msgIN(0)
            ' After the status byte the payload comes in 5-byte groups, each printed as one row;
            ' trailing bytes that do not fill a group are not shown.
            Case RC_PASS_GPIO                                 '==== D7 D6 D5 D4 D3 D2 A1 A0 ===
                Dim ncnt1 As Integer
                Dim gpi_sample(4) As Byte
                TB_OUT.AppendText("D7 D6 D5 D4 D3 D2 A1 A0" & vbCrLf)
                ncnt1 = 0
                For trg = 1 To (msgIN.Length - 1)
                    gpi_sample(ncnt1) = msgIN(trg)
                    ncnt1 += 1
                    If ncnt1 = 5 Then
                        TB_OUT.AppendText(Byte2Bin_GPIO(gpi_sample) & vbCrLf)
                        ncnt1 = 0
                    End If
                Next
            Case RC_PASS_LOG
                Dim cnt1 As Integer
                ' Bytes 1 and 2 are a big-endian record count; for example, 00 03 means three
                ' records.
                Dim log_size As Integer = (msgIN(1) * 2 ^ 8) + msgIN(2)
                Dim time_us As Double
                Dim strIO As String

                If log_size = 0 Then
                    TB_OUT.AppendText("Start Logging" & vbCrLf)
                    Exit Sub
                End If
                ' Each record takes 5 bytes starting at index 3: record n covers 5n+3 to 5n+7, so
                ' with three records the last one ends at index 17.
                For cnt1 = 0 To (log_size - 1)
                    strIO = ""
                    ' Four big-endian bytes make one unsigned value, and the result is that value
                    ' divided by 4.
                    time_us = CUInt((msgIN(5 * cnt1 + 3) * 2 ^ 24) + (msgIN(5 * cnt1 + 4) * 2 ^ 16) + (msgIN(5 * cnt1 + 5) * 2 ^ 8) + msgIN(5 * cnt1 + 6)) / 4
                    ' Bits of the record's fifth byte are printed in the order 1, 0, 3, 2,
                    ' separated by tabs.
                    strIO = CK_BIT(msgIN(5 * cnt1 + 7), 1)
                    strIO = strIO & vbTab & CK_BIT(msgIN(5 * cnt1 + 7), 0)
                    strIO = strIO & vbTab & CK_BIT(msgIN(5 * cnt1 + 7), 3)
                    strIO = strIO & vbTab & CK_BIT(msgIN(5 * cnt1 + 7), 2)
                    TB_OUT.AppendText(time_us & vbTab & strIO & vbCrLf)
                Next
            Case RC_PASS
                ' A status byte with no payload prints only the pass message; otherwise each byte
                ' is shown as two hex digits.
                If msgIN.Length = 1 Then
                    TB_OUT.AppendText(GET_ERR_MSG(RC_PASS) & vbCrLf)
                Else
                    Dim cnt1 As Integer
                    For cnt1 = 1 To (msgIN.Length - 1)
                        If msgIN(cnt1) < &H10 Then
                            TB_OUT.AppendText("0" & Hex(msgIN(cnt1)) & " ")
                        Else
                            TB_OUT.AppendText(Hex(msgIN(cnt1)) & " ")
                        End If
                    Next
                    TB_OUT.AppendText(vbCrLf)
                End If
            ' This status prints nothing beyond the echoed command.
            Case RC_PASS_NR
            Case RC_FAIL_NoSerialPort
                ' Losing the port disables the whole form before the error is reported.
                Call Disable_Form()
                TB_OUT.AppendText(GET_ERR_MSG(msgIN(0)) & vbCrLf)
            Case Else
                TB_OUT.AppendText(GET_ERR_MSG(msgIN(0)) & vbCrLf)
        End Select
    End Sub
    ''' <summary>
    ''' Turns one 5-byte group into a row: bits 5..0 of byte 0, then bytes 1-2 and 3-4 as big-endian
    ''' 16-bit numbers. For example, 2A 01 FF 00 10 becomes "1 0 1 0 1 0 " followed by 511 and 16
    ''' padded by ALIGN_DIGIT.
    ''' </summary>
    Private Function Byte2Bin_GPIO(byteIN() As Byte) As String
        Byte2Bin_GPIO = ""
        Dim i As Integer
        Dim toInt(1) As Integer

        For i = 0 To 5
            Byte2Bin_GPIO &= CK_BIT(byteIN(0), (5 - i)) & " "
        Next
        For i = 0 To 1
            toInt(i) = (byteIN(1 + (2 * i)) * 2 ^ 8) + byteIN((1 + (2 * i)) + 1)
        Next
        Byte2Bin_GPIO &= ALIGN_DIGIT(toInt(0), 4) & " " & ALIGN_DIGIT(toInt(1), 4)
    End Function
    Private Sub TB_I2C_00_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_I2C_00.KeyPress
        ' Enter on a non-empty line sends it; setting Handled and a null KeyChar keeps the key
        ' from reaching the text box.
        If e.KeyChar = ChrW(Keys.Return) AndAlso (TB_I2C_00.Text <> "") Then
            e.Handled = True
            Call I2C_Main(Me.TB_I2C_00.Text, Me.TB_I2C_01)
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub TB_I2C_02_DragEnter(sender As Object, e As DragEventArgs) Handles TB_I2C_02.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then                             '--- File Drop to the Msg Box
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    Private Sub TB_I2C_02_DragDrop(sender As Object, e As DragEventArgs) Handles TB_I2C_02.DragDrop
        ' Only the first dropped file is loaded, and its whole text replaces the script box.
        Dim file_name As String = e.Data.GetData(DataFormats.FileDrop)(0)
        Dim sr = New StreamReader(file_name)                                            '--- Open File

        Me.TB_I2C_02.Text = sr.ReadToEnd()                                              '--- Read File
        sr.Close()                                                                      '--- Close File
    End Sub
    Private Sub BTN_I2C_xx_Click(sender As Object, e As EventArgs) Handles BTN_I2C_00.Click, BTN_I2C_01.Click, BTN_I2C_02.Click, BTN_I2C_03.Click
        ' Characters 8 and 9 of names like "BTN_I2C_02" give the index of the text box to clear;
        ' BTN_I2C_04 has its own handler.
        Dim btnNum As Integer = CInt(CType(sender, Button).Name.Substring(8, 2))

        i2cTB(btnNum).Clear()
    End Sub
    ''' <summary>
    ''' Runs the script box line by line, with output going to TB_I2C_03. All I2C buttons stay
    ''' disabled while it runs, so the script cannot be started twice.
    ''' </summary>
    Private Sub BTN_I2C_04_Click(sender As Object, e As EventArgs) Handles BTN_I2C_04.Click
        Dim i As Integer
        Dim command As String = ""
        Dim MasterCMD As String = ""
        Dim SR_TB02 As StringReader

        SR_TB02 = New StringReader(TB_I2C_02.Text)                                      '--- Read the string from Msg Box
        For i = 0 To (i2cBTN.Length - 1)
            i2cBTN(i).Enabled = False
        Next
        If SR_TB02.Peek <= -1 Then
        Else
            ' MasterCMD holds the pending command; it is only sent once the next line shows it is
            ' not continued.
            MasterCMD = SR_TB02.ReadLine()                                              '--- Read 1 line
            While SR_TB02.Peek > -1
                command = SR_TB02.ReadLine()                                            '--- Read 1 line
                ' Lines starting with "+" are joined to the pending command with a space, "+"
                ' included; for example, "W 50 01" followed by "+02" sends "W 50 01 +02".
                While Regex.IsMatch(command, "^\+")
                    MasterCMD &= " " & command
                    If SR_TB02.Peek > -1 Then
                        command = SR_TB02.ReadLine()
                    Else
                        ' At end of text this marker becomes the next pending command, which ends
                        ' both loops.
                        command = "// EOF"
                    End If
                End While
                If CK_NOT_COMMOUT(MasterCMD) Then I2C_Main(MasterCMD, Me.TB_I2C_03)
                MasterCMD = command
            End While
        End If
        ' Sends the last pending command, which the loop leaves unsent; for an empty box this is
        ' the empty string.
        If CK_NOT_COMMOUT(MasterCMD) Then I2C_Main(MasterCMD, Me.TB_I2C_03)
        ' A lost port has disabled the form mid-script, and the buttons stay off with it.
        For i = 0 To (i2cBTN.Length - 1)
            i2cBTN(i).Enabled = Me.SerialPort1.IsOpen
        Next
    End Sub
    ''' <summary>
    ''' Any caption other than "HIGH" becomes "HIGH".
    ''' </summary>
    Private Sub Turn_BTN(ByVal trgBTN As Button)
        If trgBTN.Text = "HIGH" Then
            trgBTN.Text = "LOW"
        Else
            trgBTN.Text = "HIGH"
        End If
    End Sub
    Private Sub TB_GPO_00_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_GPO_00.KeyPress
        If e.KeyChar = ChrW(Keys.Return) AndAlso (TB_GPO_00.Text <> "") Then
            e.Handled = True
            e.KeyChar = Chr(0)
            Call DGV_GPO_00_Update()
        End If
    End Sub

    ''' <summary>
    ''' Parses TB_GPO_00 as hex bytes and rebuilds the grid with one column per byte. Returns False,
    ''' leaving the grid as it was, when no byte parses; the text box is cleared in both cases and
    ''' rewritten only on success.
    ''' </summary>
    Private Function DGV_GPO_00_Update() As Boolean
        ' Sixteen row labels: row 0 is the hex byte, rows 1-6 are the editable D7..D2 states, row
        ' 7 is a spacer, and rows 8-15 receive no values here.
        Dim trg_vlh() As String = {"BYTE", "D7_BIN", "D6_BIN", "D5_BIN", "D4_BIN", "D3_BIN", "D2_BIN", "(Blank)", "D7_BIN", "D6_BIN", "D5_BIN", "D4_BIN", "D3_BIN", "D2_BIN", "A1_BIN", "A0_BIN"}
        Dim CMD_sp() As String
        Dim i As Integer

        CMD_sp = Regex.Split(SET_STYLE(Me.TB_GPO_00.Text), "\s")
        Me.TB_GPO_00.Text = ""
        Dim gpox_byte() As Byte = HEX2BYTE(CMD_sp)

        If gpox_byte.Length > 0 Then
            ' Blocks DGV_GPO_00_CellValueChanged while cells are being filled, since each
            ' assignment would otherwise re-enter it.
            Me.mask_event = 1
            Call Me.INIT_DGV()

            Me.DGV_GPO_00.Columns.Add("0", "Item")
            Me.DGV_GPO_00.Columns("0").Width = 64
            For i = 0 To (trg_vlh.Length - 1)
                Me.DGV_GPO_00.Rows.Add()
                Me.DGV_GPO_00.Rows(i).Cells(0).Value = trg_vlh(i)
            Next
            Me.DGV_GPO_00.Rows("0").ReadOnly = True
            ' Rows 7 to 15 are made read-only, so only rows 1-6 can be edited.
            For i = 0 To 8
                Me.DGV_GPO_00.Rows(i + 7).ReadOnly = True
            Next
            Me.DGV_GPO_00.Rows(7).Height = 8

            For i = 0 To (gpox_byte.Length - 1)
                Me.DGV_GPO_00.Columns.Add((i + 1), (i + 1))
                Me.DGV_GPO_00.Columns(i + 1).Width = 24

                ' Both the grid and the rewritten text box use two-digit hex, so "5" becomes "05".
                If gpox_byte(i) < 16 Then
                    Me.TB_GPO_00.AppendText("0")
                    Me.DGV_GPO_00.Rows("0").Cells(i + 1).Value = "0" & Hex(gpox_byte(i))
                Else
                    Me.DGV_GPO_00.Rows("0").Cells(i + 1).Value = Hex(gpox_byte(i))
                End If
                Me.TB_GPO_00.AppendText(Hex(gpox_byte(i)))
                If i < (gpox_byte.Length - 1) Then Me.TB_GPO_00.AppendText(" ")

                For j As Integer = 0 To 5
                    ' For D7 and D6, bit 7-j is an enable flag: when it is clear, bit 5-j picks P
                    ' or Z; otherwise bit 5-j is the level. For example, 85 shows D7=0, D6=Z,
                    ' D5=0, D4=1, D3=0, D2=1.
                    If j < 2 AndAlso CK_BIT(gpox_byte(i), 7 - j) = 0 Then
                        If CK_BIT(gpox_byte(i), 5 - j) = 1 Then
                            Me.DGV_GPO_00.Rows(j + 1).Cells(i + 1).Value = "P"
                        Else
                            Me.DGV_GPO_00.Rows(j + 1).Cells(i + 1).Value = "Z"
                        End If
                    Else
                        If CK_BIT(gpox_byte(i), 5 - j) = 1 Then
                            Me.DGV_GPO_00.Rows(j + 1).Cells(i + 1).Value = 1
                            Me.DGV_GPO_00.Rows(j + 1).Cells(i + 1).Style.BackColor = Color.Red
                        Else
                            Me.DGV_GPO_00.Rows(j + 1).Cells(i + 1).Value = 0
                        End If
                    End If
                Next
            Next
            ' Sorting is turned off because a sort would reorder the fixed label rows.
            For Each column As DataGridViewColumn In Me.DGV_GPO_00.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            Me.mask_event = 0
            DGV_GPO_00_Update = True
        Else
            DGV_GPO_00_Update = False
        End If

    End Function
    ''' <summary>
    ''' Rebuilds each byte from rows 1-6 using the reverse of the encoding in DGV_GPO_00_Update,
    ''' then writes the hex string back and redraws the grid. Any unexpected cell text abandons the
    ''' update and leaves TB_GPO_00 unchanged.
    ''' </summary>
    Private Sub DGV_GPO_00_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_GPO_00.CellValueChanged
        If mask_event = 0 Then
            ' Columns minus the Item column equals the number of pattern bytes.
            Dim max_column As Integer = (Me.DGV_GPO_00.Columns.Count) - 1
            Dim gpox_byte(max_column - 1) As Byte
            Dim dgx_pos As String
            Dim dgx_str As String = ""

            For i As Integer = 0 To ((max_column) - 1)
                gpox_byte(i) = 0
                For j As Integer = 0 To 5
                    dgx_pos = Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Value
                    If j < 2 Then
                        If dgx_pos = "0" Then
                            Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Style.BackColor = Color.White
                            ' For D7/D6, "0" sets only the enable bit, "1" sets both enable and
                            ' level, "P" sets only the level, and "Z" sets neither. For example,
                            ' D7 "1" and D6 "P" give A0 + 10 = B0.
                            gpox_byte(i) += 2 ^ (7 - j)
                        ElseIf dgx_pos = "1" Then
                            Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Style.BackColor = Color.Red
                            gpox_byte(i) += (2 ^ (7 - j)) + (2 ^ (5 - j))
                        ElseIf dgx_pos = "P" Then                                       '--- for only D7/D6
                            Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Style.BackColor = Color.Orange
                            gpox_byte(i) += 2 ^ (5 - j)
                        ElseIf dgx_pos = "Z" Then
                            Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Style.BackColor = Color.LightGray
                        Else
                            Exit Sub
                        End If
                    Else
                        If dgx_pos = "0" Then
                            Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Style.BackColor = Color.White
                        ElseIf dgx_pos = "1" Then
                            Me.DGV_GPO_00.Rows(1 + j).Cells(1 + i).Style.BackColor = Color.Red
                            ' D5..D2 have no enable bit; "1" sets bit 5-j.
                            gpox_byte(i) += (2 ^ (5 - j))
                        Else
                            Exit Sub
                        End If
                    End If
                Next
                If gpox_byte(i) < &H10 Then dgx_str &= "0"
                dgx_str &= Hex(gpox_byte(i))
                If i < (max_column - 1) Then dgx_str &= " "
            Next                                                                        '----> Read from DGV and make a string
            Me.TB_GPO_00.Text = dgx_str
            Call DGV_GPO_00_Update()                                                    '----> Display the string in DGV
        End If
    End Sub
    ''' <summary>
    ''' Resets the first numeric box to 1 and the pattern to three zero bytes, which draw as D7/D6 =
    ''' Z and D5..D2 = 0.
    ''' </summary>
    Private Sub BTN_GPO_00_Click(sender As Object, e As EventArgs) Handles BTN_GPO_00.Click
        Me.NUD_GPO_00.Value = 1
        Me.TB_GPO_00.Text = "00 00 00"
        Call DGV_GPO_00_Update()
    End Sub

End Class
