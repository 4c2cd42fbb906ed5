' Handles the tab pages that drive an Arduino board: control and box input becomes command strings
' that go to I2C_Main, and the reply is shown. The GPIO, pattern and clock paths build byte arrays
' with arduin's GPIO, PATTERN and CLOCK helpers and check the first reply byte against the
' RC_PASS_ status codes. The SPI, UART and I2C paths build hex text and let I2C_Main write the
' reply into a chosen text box. GPIO_Update packs the pin buttons and the Output and Pull-up boxes
' into one byte, then shows the read-back levels and A0/A1 counts, which GPI_Voltage scales to
' volts. The shared mask_event flag must be 0 for the reference-box and clock handlers to run, and
' code that changes controls sets it to 1 while it works.
Imports System.IO.Ports
Imports System.Management


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private Sub BTN_GPO_Dxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_GPO_D00.Click, BTN_GPO_D01.Click, BTN_GPO_D02.Click, BTN_GPO_D03.Click, BTN_GPO_D04.Click, BTN_GPO_D05.Click
        ' D6 and D7 do not toggle while they are inputs.
        If (CType(sender, Button).Text = "Input") Then Return
        ' The button goes through Turn_BTN before GPIO_Update reads all six button texts, so
        ' whatever Turn_BTN sets is what gets written.
        Turn_BTN(CType(sender, Button))
        Call GPIO_Update()
    End Sub

    ''' <summary>
    ''' Any of the four boxes recomputes D6 and D7, but only gpioCB2 decides Input or output here;
    ''' the Pull-up boxes act later through GPIO_Update.
    ''' </summary>
    Private Sub CB_GPIO_xx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_GPIO_00.CheckedChanged, CB_GPIO_01.CheckedChanged, CB_GPIO_02.CheckedChanged, CB_GPIO_03.CheckedChanged
        Dim ix As Integer

        ' The Output boxes turn the D6 and D7 buttons between Input and LOW.
        For ix = 0 To 1
            ' An unchecked Output box forces Input whatever the level was; checking it again
            ' starts the pin at LOW, and a pin already at HIGH or LOW keeps its level.
            If (gpioCB2(ix).Checked = False) Then
                gpodBTN(4 + ix).Text = "Input"
            ElseIf (gpodBTN(4 + ix).Text = "Input") Then
                gpodBTN(4 + ix).Text = "LOW"
            End If
        Next
        Call GPIO_Update()
    End Sub

    ''' <summary>
    ''' Writes the whole pin state in one command and refreshes every input display from the same
    ''' reply.
    ''' </summary>
    Private Sub GPIO_Update()
        Dim KK(0) As Byte
        Dim res() As Byte
        Dim ix As Integer

        ' Laid out as the GPIO_Multi grid reads it: bits 7 and 6 flag D7 and D6 as outputs, and
        ' bits 5 to 0 hold the levels of D7 to D2, an input's Pull-up box standing in for its level.
        For ix = 0 To 5
            If (gpodBTN(ix).Text = "HIGH" OrElse (gpodBTN(ix).Text = "Input" AndAlso gpioCB1(ix - 4).Checked)) Then
                ' 2 ^ ix is a Double converted back to Byte on assignment; each of the eight bits
                ' is added at most once, so the sum stays within 0 to 255.
                KK(0) = KK(0) + 2 ^ ix
            End If
        Next
        For ix = 0 To 1
            ' Example: D2 HIGH and the first Output box checked gives 1 + 64 = 65.
            If (gpioCB2(ix).Checked = True) Then KK(0) = KK(0) + 2 ^ (6 + ix)
        Next

        ' The bit width argument is 0 here, and res(0) must equal RC_PASS_GPIO before any other
        ' reply byte is read.
        res = I2C_Main(arduin.GPIO(0, KK), I2cOutput)
        If (res(0) = RC_PASS_GPIO) Then
            For ix = 0 To 5
                ' Bit ix of res(1) goes to gpiBTN(ix), so bit 0 maps to the first input display.
                If (general.CK_BIT(res(1), ix) = 1) Then
                    gpiBTN(ix).Text = "HIGH"
                Else
                    gpiBTN(ix).Text = "LOW"
                End If
            Next
            ' A1 comes before A0 in the reply, each high byte first.
            gpiBTN(6).Text = CDbl(res(4)) * 256 + CDbl(res(5))
            ' Each count is the high byte times 256 plus the low byte. For example, 3 and 255 give
            ' 1023.
            gpiBTN(7).Text = CDbl(res(2)) * 256 + CDbl(res(3))
            Call GPI_Voltage()
        Else
            ' On failure the displays keep their previous values and only the message for the
            ' status code appears.
            MsgBox(arduin.GET_ERR_MSG(res(0)))
        End If
    End Sub

    ''' <summary>
    ''' Converts the counts in gpiBTN(6) and gpiBTN(7) to volts in gpiBTN(8) and gpiBTN(9), with a
    ''' count of 1023 equal to the reference typed in TB_GPI_00.
    ''' </summary>
    Private Sub GPI_Voltage()
        ' The voltages are recomputed only while the reference box holds a number.
        If (TB_GPI_00.Text <> "" AndAlso CK_NUM(TB_GPI_00.Text)) Then
            For ix As Integer = 0 To 1
                ' Example: a count of 512 with a reference of 5 gives 512 × 5 / 1023 = 2.502,
                ' shown as "2.50".
                gpiBTN(8 + ix).Text = (CDbl(gpiBTN(6 + ix).Text) * CDbl(TB_GPI_00.Text) / 1023).ToString("F2")
            Next
        End If
    End Sub

    Private Sub TB_GPI_00_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_GPI_00.TextChanged
        ' The designer sets the box before Load has built gpiBTN; mask_event is 1 until then.
        If (Me.mask_event = 0) Then Call GPI_Voltage()
    End Sub


    ''' <summary>
    ''' Sends the hex bytes in GpoHexInput with the chosen bit width, then fills the grid with the
    ''' pin levels and two counts read back for each step.
    ''' </summary>
    Private Sub BTN_GPO_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_GPO_01.Click
        Dim ix As Integer
        Dim txt As String
        Dim gpo_code() As Byte
        Dim res() As Byte
        Dim bit_width As Integer
        Dim tmp_str() As String
        Dim CMD_STR As String
        Dim max_row As Integer

        'ボタン無効
        For ix = 0 To GpoButtons.Length - 1
            ' Disabled so a second command cannot start while this one waits; they are enabled
            ' again after every branch below.
            GpoButtons(ix).Enabled = False
        Next

        ' DGV_GPO_00_Update decides whether the grid is valid; False skips the send and shows only
        ' "Syntax Error".
        If (DGV_GPO_00_Update() = True) Then

            bit_width = GpoBitWidthNumeric.Value

            '半角スペース(\s)で区切る
            tmp_str = System.Text.RegularExpressions.Regex.Split(GpoHexInput.Text, "\s")
            ' "\s" splits on each single whitespace character, so "0F A3" gives two tokens and two
            ' bytes, 15 and 163.
            ReDim gpo_code(0 To tmp_str.Length - 1)
            For ix = 0 To tmp_str.Length - 1
                ' The "&H" prefix makes the Byte conversion read the token as hex.
                gpo_code(ix) = CType("&H" + tmp_str(ix), Byte)
            Next

            CMD_STR = arduin.GPIO(bit_width, gpo_code)
            res = I2C_Main(CMD_STR, I2cOutput)
            If (res(0) = RC_PASS_GPIO) Then
                '復帰時にイベント発生させたくない
                Me.mask_event = 1

                ' After a new sequence is written the toggle shows OFF, so the next BTN_GPO_02
                ' click sends a start.
                BTN_GPO_02.Text = "OFF"
                'response
                max_row = tmp_str.Length - 1
                ' After the status byte, the reply holds five bytes per step: pin bits, then two
                ' high/low pairs. Step ix starts at res(5 * ix + 1), so step 1 reads res(6) to
                ' res(10).
                For ix = 0 To max_row
                    For ix1 = 0 To 5         '全てのピン表示
                        ' Bit 5 - ix1 goes to row ix1 + 8, so bit 5 fills row 8 and bit 0 fills
                        ' row 13; column ix + 1 holds step ix.
                        If (general.CK_BIT(res(5 * ix + 1), 5 - ix1) = 1) Then
                            GpoTable.Rows(ix1 + 8).Cells(ix + 1).Value = 1
                            GpoTable.Rows(ix1 + 8).Cells(ix + 1).Style.BackColor = Color.Red
                        Else
                            GpoTable.Rows(ix1 + 8).Cells(ix + 1).Value = 0
                        End If
                    Next
                    ' Rows 14 and 15 take the first and second byte pairs, each high byte times
                    ' 256 plus low.
                    GpoTable.Rows(14).Cells(ix + 1).Value = CDbl(res(5 * ix + 2)) * 256 + CDbl(res(5 * ix + 3))
                    GpoTable.Rows(15).Cells(ix + 1).Value = CDbl(res(5 * ix + 4)) * 256 + CDbl(res(5 * ix + 5))
                Next

                Me.mask_event = 0
            Else

                MsgBox(arduin.GET_ERR_MSG(res(0)))
            End If

        Else

            MsgBox("Syntax Error")
        End If

        'すべてボタン有効
        For ix = 0 To GpoButtons.Length - 1
            GpoButtons(ix).Enabled = True
        Next

    End Sub

    ''' <summary>
    ''' Toggles playback: a start sends 1 and the repeat count from GpoRepeatNumeric, and a stop
    ''' sends 0 and 0.
    ''' </summary>
    Private Sub BTN_GPO_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_GPO_02.Click
        Dim KK() As Byte
        ReDim KK(0 To 1)
        Dim res() As Byte
        Dim ix As Integer
        Dim CMD_STR As String

        'ボタン無効
        For ix = 0 To GpoButtons.Length - 1
            GpoButtons(ix).Enabled = False
        Next

        If (BTN_GPO_02.Text = "OFF") Then
            KK(0) = 1
            KK(1) = GpoRepeatNumeric.Value
            BTN_GPO_02.Text = "ON"
        Else
            KK(0) = 0
            KK(1) = 0
            BTN_GPO_02.Text = "OFF"
        End If

        CMD_STR = arduin.PATTERN(KK)
        res = I2C_Main(CMD_STR, I2cOutput)
        ' Any status at or above RC_PASS_PAT_OFF counts as success, so only lower codes raise a
        ' message.
        If (res(0) < RC_PASS_PAT_OFF) Then
            MsgBox(arduin.GET_ERR_MSG(res(0)))
        End If

        'すべてボタン有効
        For ix = 0 To GpoButtons.Length - 1
            GpoButtons(ix).Enabled = True
        Next
    End Sub

    Private Sub BTN_SPI_00_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_SPI_00.Click, BTN_SPI_01.Click
        Dim btn As Button
        Dim idx As Integer

        btn = CType(sender, Button)
        ' Characters 8 and 9 of the name are the two-digit suffix. For example, "BTN_SPI_01" gives
        ' "01", which converts implicitly to 1 and picks the box to clear.
        idx = btn.Name.Substring(8, 2)   'BTN_SPI_00

        'クリア
        SpiTextBoxes(idx).Clear()
    End Sub

    Private Sub SpiCommandInput_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles SpiCommandInput.KeyPress
        Dim req() As Byte
        Dim CMD_STR As String
        Dim KK() As Byte
        Dim ix As Integer

        If e.KeyChar = Chr(Keys.Enter) Then
            ' An empty box returns before Handled is set, so the Enter key passes on unchanged.
            If (SpiCommandInput.Text = "") Then Return
            ' Marking the key handled and blanking it keeps Enter out of the text box.
            e.Handled = True
            e.KeyChar = ""

            ' Tokens are split on runs of whitespace and converted by HEX2BYTE; an empty result
            ' sends nothing.
            req = HEX2BYTE(System.Text.RegularExpressions.Regex.Split(SpiCommandInput.Text, "\s+"))
            If (req.Length <= 0) Then Return

            KK = arduin.SPI_CMD_BYTE(SpiBitOrderOption.SelectedIndex, SpiClockOption.SelectedIndex, SpiModeOption.SelectedIndex, req)
            ' The text command starts with "s" in place of KK(0); every later byte follows as hex,
            ' separated by spaces.
            CMD_STR = "s"
            For ix = 1 To KK.Length - 1
                CMD_STR = CMD_STR + " " + BYTE2HEX(KK(ix))
            Next
            ' I2C_Main writes the reply into SpiResponseOutput; its returned bytes are not used
            ' here.
            I2C_Main(CMD_STR, SpiResponseOutput)

        End If
    End Sub


    ''' <summary>
    ''' The read length only matters for reads, so it is disabled while Write is selected.
    ''' </summary>
    Private Sub I2c2WriteRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I2c2WriteRadio.CheckedChanged
        If (I2c2WriteRadio.Checked = True) Then
            I2c2ReadLengthNumeric.Enabled = False
        Else
            I2c2ReadLengthNumeric.Enabled = True
        End If
    End Sub

    Private Sub BTN_I2C2_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_I2C2_01.Click
        '消去
        I2c2OutputBox.Clear()
    End Sub

    ''' <summary>
    ''' Builds "w address data" or "r address data length" from the boxes as typed and lets I2C_Main
    ''' show the reply in I2c2OutputBox.
    ''' </summary>
    Private Sub BTN_I2C2_00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_I2C2_00.Click
        Dim CMD_STR As String

        CMD_STR = ""
        If (I2c2WriteRadio.Checked = True) Then
            CMD_STR = "w " + I2c2AddressBox.Text + " " + I2c2DataBox.Text
        Else
            ' Read lengths below 16 get a leading zero so the field is always two hex digits. For
            ' example, 10 becomes "0A".
            If (I2c2ReadLengthNumeric.Value < 16) Then
                CMD_STR = "r " + I2c2AddressBox.Text + " " + I2c2DataBox.Text + " 0" + Hex(I2c2ReadLengthNumeric.Value)
            Else
                CMD_STR = "r " + I2c2AddressBox.Text + " " + I2c2DataBox.Text + " " + Hex(I2c2ReadLengthNumeric.Value)
            End If
        End If
        I2C_Main(CMD_STR, I2c2OutputBox)

    End Sub

    Private Sub BTN_I2C2_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_I2C2_02.Click
        Dim CMD_STR As String

        'I2Cコマンドサーチ
        CMD_STR = "i2cs 08 77"
        ' Fixed command; the reply lands in I2c2OutputBox like the other I2C commands.
        I2C_Main(CMD_STR, I2c2OutputBox)

    End Sub

    Private Sub BTN_I2C2_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_I2C2_03.Click
        Dim CMD_STR As String

        CMD_STR = "i2cc 00 00"
        I2C_Main(CMD_STR, I2c2OutputBox)

    End Sub


    '入力した数値を幅に変換
    Private Sub ClockPeriodNumeric_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockPeriodNumeric.ValueChanged
        ' Changing ClockHighWidthNumeric.Maximum can clamp its value and raise its ValueChanged.
        ' The flag stops that nested call.
        If (Me.mask_event <> 0) Then Return
        ' Set before the Maximum changes so the high-width handler returns at once; until cleared
        ' it also blocks the reference-box handler.
        Me.mask_event = 1

        Dim out_val(0 To 3) As String
        ' Keeps the high width strictly below the period.
        ClockHighWidthNumeric.Maximum = (ClockPeriodNumeric.Value - 1)
        ' CAL_WIDTH fills out_val with four strings from CLK_base and the two counts, and they go
        ' to ClockLabels(1) to ClockLabels(4).
        CAL_WIDTH(CLK_base, CInt(ClockPeriodNumeric.Value), CInt(ClockHighWidthNumeric.Value), out_val)
        For ix = 0 To 3
            ClockLabels(ix + 1).Text = out_val(ix)
        Next

        ' While the clock runs the new timing is sent at once; while it is off only the labels
        ' change.
        If (BTN_CLK_00.Text = "ON") Then
            Call SetClockEnabled(True)
        End If

        Me.mask_event = 0

    End Sub

    ''' <summary>
    ''' Same as the period handler but leaves the Maximum alone, since only the period bounds the
    ''' high width.
    ''' </summary>
    Private Sub ClockHighWidthNumeric_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockHighWidthNumeric.ValueChanged
        If (Me.mask_event <> 0) Then Return
        Me.mask_event = 1

        Dim out_val(0 To 3) As String
        CAL_WIDTH(CLK_base, CInt(ClockPeriodNumeric.Value), CInt(ClockHighWidthNumeric.Value), out_val)
        For ix = 0 To 3
            ClockLabels(ix + 1).Text = out_val(ix)
        Next

        If (BTN_CLK_00.Text = "ON") Then
            Call SetClockEnabled(True)
        End If

        Me.mask_event = 0

    End Sub

    ''' <summary>
    ''' The button text is not set here; SetClockEnabled sets it from the reply.
    ''' </summary>
    Private Sub BTN_CLK_00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CLK_00.Click
        Dim ix As Integer

        'ボタン無効
        Me.BTN_CLK_00.Enabled = False
        For ix = 0 To ClockNumericUpDowns.Length - 1
            ClockNumericUpDowns(ix).Enabled = False
        Next

        If (BTN_CLK_00.Text = "OFF") Then
            SetClockEnabled(True)
        Else
            SetClockEnabled(False)
        End If

        'ボタン有効
        For ix = 0 To ClockNumericUpDowns.Length - 1
            ClockNumericUpDowns(ix).Enabled = True
        Next
        Me.BTN_CLK_00.Enabled = True

    End Sub

    ''' <summary>
    ''' Sends the period and high width as two 16-bit values, or all zeros to stop, and sets the
    ''' button text from the reply status.
    ''' </summary>
    Private Sub SetClockEnabled(ByVal EN As Boolean)
        Dim KK(0 To 3) As Byte
        Dim res() As Byte
        Dim CMD_STR As String

        If (EN = True) Then
            ' Each value splits into a high and a low byte. For example, a period of 1000 gives 3
            ' and 232.
            KK(0) = CLng(ClockPeriodNumeric.Value) \ 256    '大きい桁
            KK(1) = CDbl(ClockPeriodNumeric.Value) Mod 256  '小さい桁
            KK(2) = CLng(ClockHighWidthNumeric.Value) \ 256    '大きい桁
            KK(3) = CDbl(ClockHighWidthNumeric.Value) Mod 256  '小さい桁
        Else
            ' All-zero bytes are the stop request, and the numeric boxes are not read.
            KK(0) = 0
            KK(1) = 0
            KK(2) = 0
            KK(3) = 0
        End If

        CMD_STR = arduin.CLOCK(KK)
        res = I2C_Main(CMD_STR, I2cOutput)
        ' Only RC_PASS_CLK_ON shows ON; any other status, including an error on a start, leaves
        ' OFF.
        If (res(0) = RC_PASS_CLK_ON) Then
            BTN_CLK_00.Text = "ON"     'CLK出力機能
        Else
            BTN_CLK_00.Text = "OFF"
            ' RC_PASS_CLK_OFF is the normal reply to a stop, so it raises no message.
            If (res(0) <> RC_PASS_CLK_OFF) Then
                MsgBox(arduin.GET_ERR_MSG(res(0)))
            End If

        End If
    End Sub

    Private Sub BTN_UART_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UART_01.Click
        '消去
        TB_UART_01.Clear()
    End Sub

    Private Sub BTN_UART_00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UART_00.Click
        'クリア
        TB_UART_00.Clear()
    End Sub

    ''' <summary>
    ''' Works like the SPI box: Enter with text sends hex bytes prefixed "u", built by UART_CMD_BYTE
    ''' from three option indexes and NUD_UART_00.
    ''' </summary>
    Private Sub TB_UART_00_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB_UART_00.KeyPress
        Dim req() As Byte
        Dim CMD_STR As String
        Dim KK() As Byte
        Dim ix As Integer

        If e.KeyChar = Chr(Keys.Enter) Then
            If (TB_UART_00.Text = "") Then Return
            e.Handled = True
            e.KeyChar = ""

            CMD_STR = "u"
            req = HEX2BYTE(System.Text.RegularExpressions.Regex.Split(TB_UART_00.Text, "\s+"))
            If (req.Length <= 0) Then Return

            KK = arduin.UART_CMD_BYTE(CB_UART_00.SelectedIndex, CB_UART_01.SelectedIndex, CB_UART_02.SelectedIndex, NUD_UART_00.Value, req)
            ' KK(0) is skipped here too, with "u" standing first.
            For ix = 1 To KK.Length - 1
                CMD_STR = CMD_STR + " " + BYTE2HEX(KK(ix))
            Next
            I2C_Main(CMD_STR, TB_UART_01)

        End If

    End Sub

    Private Sub BTN_LOG_00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_LOG_00.Click
        ' Show is modeless, so this form stays usable while the log form is open.
        lgFORM.Show()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("https://blog.example/entry/2020/02/23/173147")
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the designer components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
