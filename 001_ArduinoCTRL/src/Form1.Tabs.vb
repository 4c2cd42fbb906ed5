' Event handlers for the tabs of a form that drives an attached Arduino: direct GPIO, a pattern
' sequencer, a clock generator, SPI, I2C, UART and a log window. Each handler reads its controls,
' packs bytes, calls a transfer routine such as GPIO, PATTERN, CLOCK, SPI_Send, UART_Send or
' I2C_Main, then checks reply byte 0 against a pass code before writing results back or showing
' GET_ERR_MSG. The control arrays (gpodBTN, gpioCB1, gpioCB2, gpiBTN, gpoBTN, clkNUD, clkL, spiTB)
' must be built before these handlers run. The shared mask_event flag stops change handlers from
' reacting while code itself is setting controls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Private Sub BTN_GPO_Dxx_Click(sender As Object, e As EventArgs) Handles BTN_GPO_D00.Click, BTN_GPO_D01.Click, BTN_GPO_D02.Click, BTN_GPO_D03.Click, BTN_GPO_D04.Click, BTN_GPO_D05.Click

        ' D6 and D7 do not toggle while they are inputs.
        If CType(sender, Button).Text = "Input" Then Return
        Turn_BTN(CType(sender, Button))
        ' After any level change, the whole output state is sent again, so the board and the input
        ' column stay in step.
        GPIO_Update()

    End Sub

    Private Sub CB_GPIO_xx_CheckedChanged(sender As Object, e As EventArgs) Handles CB_GPIO_00.CheckedChanged, CB_GPIO_01.CheckedChanged, CB_GPIO_02.CheckedChanged, CB_GPIO_03.CheckedChanged

        Dim i As Integer
        ' The Output boxes turn the D6 and D7 buttons between Input and LOW.
        For i = 0 To 1
            ' Check boxes 0 and 1 map to buttons 4 and 5. A button that is already HIGH or LOW
            ' keeps its level when its box is checked; only an Input button is reset to LOW.
            If gpioCB2(i).Checked = False Then
                gpodBTN(4 + i).Text = "Input"
            ElseIf gpodBTN(4 + i).Text = "Input" Then
                gpodBTN(4 + i).Text = "LOW"
            End If
        Next
        GPIO_Update()

    End Sub

    Private Sub GPIO_Update()

        Dim i As Integer
        Dim gpio_byte As Byte = 0

        ' Laid out as the GPIO_Multi grid reads it: bits 7 and 6 flag D7 and D6 as outputs, and
        ' bits 5 to 0 hold the levels of D7 to D2, an input's Pull-up box standing in for its level.
        For i = 0 To 5
            ' The index i - 4 is only reached when the text is Input, which the shown code sets
            ' only on buttons 4 and 5. Those map to Pull-up boxes 0 and 1.
            If gpodBTN(i).Text = "HIGH" OrElse (gpodBTN(i).Text = "Input" AndAlso gpioCB1(i - 4).Checked) Then
                ' 2 ^ i is a Double that is converted back into the Byte sum. For example, buttons
                ' 0 and 2 HIGH with output box 0 checked gives 1 + 4 + 64 = 69.
                gpio_byte += 2 ^ i
            End If
        Next
        For i = 0 To 1
            If gpioCB2(i).Checked Then gpio_byte += 2 ^ (6 + i)
        Next

        ' The first argument is 0 here, while the pattern button passes its bit width. The reply
        ' is a status byte, an input-bit byte, then two 16-bit analog values.
        Dim RT_ARD() As Byte = GPIO(0, New Byte() {gpio_byte})

        If RT_ARD(0) = RC_PASS_GPIO Then
            For i = 0 To 5
                ' Bit i of reply byte 1 drives input indicator i, so bit 0 lands on gpiBTN(0).
                If CK_BIT(RT_ARD(1), i) = 1 Then
                    gpiBTN(i).Text = "HIGH"
                Else
                    gpiBTN(i).Text = "LOW"
                End If
            Next
            ' A1 comes before A0 in the reply, each high byte first.
            gpiBTN(6).Text = RT_ARD(4) * 256 + RT_ARD(5)
            gpiBTN(7).Text = RT_ARD(2) * 256 + RT_ARD(3)
            GPI_Voltage()
        Else
            MsgBox(GET_ERR_MSG(RT_ARD(0)))
        End If

    End Sub

    Private Sub GPI_Voltage()

        ' The voltages are recomputed only while the reference box holds a number.
        If TB_GPI_00.Text <> "" AndAlso CK_NUM(TB_GPI_00.Text) Then
            For i As Integer = 0 To 1
                ' Volts = count * reference / 1023, so a count of 512 with a reference of 5 shows
                ' 2.50. Indicators 8 and 9 follow counts 6 and 7.
                gpiBTN(8 + i).Text = (CDbl(gpiBTN(6 + i).Text) * CDbl(TB_GPI_00.Text) / 1023).ToString("F2")
            Next
        End If

    End Sub

    Private Sub TB_GPI_00_TextChanged(sender As Object, e As EventArgs) Handles TB_GPI_00.TextChanged
        ' The designer sets the box before Load has built gpiBTN; mask_event is 1 until then.
        If mask_event = 0 Then GPI_Voltage()
    End Sub

    Private Sub BTN_GPO_01_Click(sender As Object, e As EventArgs) Handles BTN_GPO_01.Click

        Dim i As Integer
        ' Every pattern button stays disabled for the whole transfer, which keeps a second click
        ' from overlapping it.
        For i = 0 To gpoBTN.Length - 1
            gpoBTN(i).Enabled = False
        Next

        If DGV_GPO_00_Update() = True Then
            Dim ARD_GP() As Byte
            Dim bit_width As Integer = NUD_GPO_00.Value
            ' Tokens are split on single whitespace characters. Each token is read as hex through
            ' the "&H" prefix, so "A5" becomes 165.
            Dim pLine() As String = System.Text.RegularExpressions.Regex.Split(TB_GPO_00.Text, "\s")
            ReDim ARD_GP(pLine.Length - 1)

            For i = 0 To pLine.Length - 1
                ARD_GP(i) = "&H" + pLine(i)
            Next

            Dim RT_ARD() As Byte = GPIO(bit_width, ARD_GP)

            If RT_ARD(0) = RC_PASS_GPIO Then

                ' mask_event is raised while the grid is filled, so handlers that test it skip
                ' these writes. The run button is also shown as OFF after a new pattern is loaded.
                mask_event = 1
                BTN_GPO_02.Text = "OFF"

                Dim j As Integer
                For j = 0 To pLine.Length - 1
                    For i = 0 To 5
                        ' Step j's reply starts at byte 5 * j + 1: one input-bit byte, then two
                        ' high-first 16-bit values. Row 8 takes bit 5 and row 13 takes bit 0. For
                        ' j = 1 that is bytes 6 to 10.
                        If CK_BIT(RT_ARD(5 * j + 1), 5 - i) = 1 Then
                            DGV_GPO_00.Rows(8 + i).Cells(1 + j).Value = 1
                            DGV_GPO_00.Rows(8 + i).Cells(1 + j).Style.BackColor = Color.Red

                        Else
                            DGV_GPO_00.Rows(8 + i).Cells(1 + j).Value = 0
                        End If
                    Next
                    DGV_GPO_00.Rows(14).Cells(1 + j).Value = RT_ARD(5 * j + 2) * 256.0 + RT_ARD(5 * j + 3)
                    DGV_GPO_00.Rows(15).Cells(1 + j).Value = RT_ARD(5 * j + 4) * 256.0 + RT_ARD(5 * j + 5)
                Next

                mask_event = 0

            Else
                MsgBox(GET_ERR_MSG(RT_ARD(0)))
            End If

        Else
            MsgBox("Syntax Error")
        End If

        For i = 0 To gpoBTN.Length - 1
            gpoBTN(i).Enabled = True
        Next

    End Sub


    Private Sub BTN_GPO_02_Click(sender As Object, e As EventArgs) Handles BTN_GPO_02.Click

        Dim i As Integer
        For i = 0 To gpoBTN.Length - 1
            gpoBTN(i).Enabled = False
        Next

        Dim pat(1) As Byte
        ' The command is two bytes: 1 with the NUD_GPO_01 value to start, or 0, 0 to stop. The
        ' label is flipped before the call is made.
        If BTN_GPO_02.Text = "OFF" Then
            pat(0) = 1
            pat(1) = NUD_GPO_01.Value
            BTN_GPO_02.Text = "ON"
        Else
            pat(0) = 0
            pat(1) = 0
            BTN_GPO_02.Text = "OFF"
        End If
        Dim rc_PAT As Byte = PATTERN(pat)
        ' Any reply code at or above RC_PASS_PAT_OFF counts as success.
        If rc_PAT < RC_PASS_PAT_OFF Then
            MsgBox(GET_ERR_MSG(rc_PAT))
        End If

        For i = 0 To gpoBTN.Length - 1
            gpoBTN(i).Enabled = True
        Next

    End Sub

    Private Sub BTN_SPI_00_Click(sender As Object, e As EventArgs) Handles BTN_SPI_00.Click, BTN_SPI_01.Click

        ' Characters 8 and 9 of the button name give the index, so BTN_SPI_01 yields "01", which
        ' becomes 1 and clears spiTB(1).
        Dim pos As Integer = CType(sender, Button).Name.Substring(8, 2)
        spiTB(pos).Clear()

    End Sub

    Private Sub TB_SPI_00_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_SPI_00.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then

            If TB_SPI_00.Text <> "" Then
                ' Marking the key handled keeps Enter out of the text box; the key only triggers
                ' the send.
                e.Handled = True
                e.KeyChar = ""

                ' Runs of whitespace separate the hex tokens, so extra spaces between bytes are
                ' ignored here.
                Dim TX_BYTE() As Byte = HEX2BYTE(System.Text.RegularExpressions.Regex.Split(TB_SPI_00.Text, "\s+"))

                If TX_BYTE.Length > 0 Then
                    Dim RT_SPI() As Byte = SPI_Send(CB_SPI_00.SelectedIndex, CB_SPI_01.SelectedIndex, CB_SPI_02.SelectedIndex, TX_BYTE)
                    ' Both RC_PASS_NR and RC_PASS count as success. Every reply byte after the
                    ' status is echoed as two hex digits, so 10 shows as "0A ".
                    If RT_SPI(0) = RC_PASS_NR OrElse RT_SPI(0) = RC_PASS Then
                        Dim i As Integer
                        For i = 1 To RT_SPI.Length - 1
                            If RT_SPI(i) < 16 Then
                                TB_SPI_01.AppendText("0" + Hex(RT_SPI(i)) + " ")
                            Else
                                TB_SPI_01.AppendText(Hex(RT_SPI(i)) + " ")
                            End If
                        Next
                        TB_SPI_01.AppendText(vbCrLf)
                    Else
                        TB_SPI_01.AppendText("Arduino Communication error" + vbCrLf)
                    End If
                End If

            End If
        End If

    End Sub

    Private Sub RB_I2C2_00_CheckedChanged(sender As Object, e As EventArgs) Handles RB_I2C2_00.CheckedChanged
        ' In the checked mode the count box is disabled, because only the other branch in
        ' BTN_I2C2_00_Click uses it.
        If RB_I2C2_00.Checked = True Then
            NUD_I2C2_00.Enabled = False
        Else
            NUD_I2C2_00.Enabled = True
        End If
    End Sub

    Private Sub BTN_I2C2_01_Click(sender As Object, e As EventArgs) Handles BTN_I2C2_01.Click
        TB_I2C2_02.Clear()
    End Sub

    Private Sub BTN_I2C2_00_Click(sender As Object, e As EventArgs) Handles BTN_I2C2_00.Click

        Dim DP_COM As String = ""

        ' The command is built as text: "w" plus the two boxes, or "r" plus the two boxes and a
        ' two-digit hex count. A count of 5 gives "05" and 20 gives "14".
        If RB_I2C2_00.Checked = True Then
            DP_COM = "w " + TB_I2C2_00.Text + " " + TB_I2C2_01.Text
        Else
            If NUD_I2C2_00.Value < 16 Then
                DP_COM = "r " + TB_I2C2_00.Text + " " + TB_I2C2_01.Text + " 0" + Hex(NUD_I2C2_00.Value)
            Else
                DP_COM = "r " + TB_I2C2_00.Text + " " + TB_I2C2_01.Text + " " + Hex(NUD_I2C2_00.Value)
            End If
        End If

        I2C_Main(DP_COM, TB_I2C2_02)

    End Sub

    Private Sub NUD_CLK_00_ValueChanged(sender As Object, e As EventArgs) Handles NUD_CLK_00.ValueChanged

        ' Lowering NUD_CLK_01.Maximum can clamp NUD_CLK_01's value and fire its handler. With
        ' mask_event set, that nested call does nothing.
        If mask_event = 0 Then
            mask_event = 1

            Dim wREPT(3) As String
            ' The second value must stay below the first, so a first value of 100 allows at most
            ' 99.
            NUD_CLK_01.Maximum = NUD_CLK_00.Value - 1

            ' CAL_WIDTH fills four strings, which go to labels clkL(1) to clkL(4).
            CAL_WIDTH(CLK_base, NUD_CLK_00.Value, NUD_CLK_01.Value, wREPT)

            Dim i As Integer
            For i = 0 To 3
                clkL(i + 1).Text = wREPT(i)
            Next

            ' While the clock runs, the new settings are sent at once rather than waiting for the
            ' next ON.
            If BTN_CLK_00.Text = "ON" Then
                CTRL_CLK(True)
            End If

            mask_event = 0
        End If

    End Sub

    Private Sub NUD_CLK_01_ValueChanged(sender As Object, e As EventArgs) Handles NUD_CLK_01.ValueChanged

        If mask_event = 0 Then
            mask_event = 1

            Dim wREPT(3) As String

            CAL_WIDTH(CLK_base, NUD_CLK_00.Value, NUD_CLK_01.Value, wREPT)

            Dim i As Integer
            For i = 0 To 3
                clkL(i + 1).Text = wREPT(i)
            Next

            If BTN_CLK_00.Text = "ON" Then
                CTRL_CLK(True)
            End If

            mask_event = 0
        End If

    End Sub

    Private Sub BTN_CLK_00_Click(sender As Object, e As EventArgs) Handles BTN_CLK_00.Click

        ' The button and the value boxes are locked so the settings cannot change while CTRL_CLK
        ' talks to the board.
        BTN_CLK_00.Enabled = False
        Dim i As Integer
        For i = 0 To clkNUD.Length - 1
            clkNUD(i).Enabled = False
        Next

        If BTN_CLK_00.Text = "OFF" Then
            CTRL_CLK(True)
        Else
            CTRL_CLK(False)
        End If

        For i = 0 To clkNUD.Length - 1
            clkNUD(i).Enabled = True
        Next

        BTN_CLK_00.Enabled = True

    End Sub

    Private Sub CTRL_CLK(ByVal EN As Boolean)

        Dim clk_pat(3) As Byte

        If EN = True Then
            ' Each value is split into high and low bytes, so 1000 becomes 3 and 232.
            clk_pat(0) = NUD_CLK_00.Value \ 256
            clk_pat(1) = NUD_CLK_00.Value Mod 256.0

            clk_pat(2) = NUD_CLK_01.Value \ 256
            clk_pat(3) = NUD_CLK_01.Value Mod 256.0
        Else
            ' All four bytes at zero form the stop request.
            clk_pat(0) = 0
            clk_pat(1) = 0

            clk_pat(2) = 0
            clk_pat(3) = 0
        End If

        Dim rc_CLK As Byte = CLOCK(clk_pat)

        ' The label follows the reply code, not the request. Any code other than RC_PASS_CLK_ON
        ' shows OFF, and every code except RC_PASS_CLK_OFF also raises a message.
        If rc_CLK = RC_PASS_CLK_ON Then
            BTN_CLK_00.Text = "ON"
        Else
            BTN_CLK_00.Text = "OFF"
            If rc_CLK <> RC_PASS_CLK_OFF Then
                MsgBox(GET_ERR_MSG(rc_CLK))
            End If
        End If

    End Sub

    Private Sub BTN_UART_01_Click(sender As Object, e As EventArgs) Handles BTN_UART_01.Click

        TB_UART_01.Clear()

    End Sub

    Private Sub BTN_UART_00_Click(sender As Object, e As EventArgs) Handles BTN_UART_00.Click

        TB_UART_00.Clear()

    End Sub

    Private Sub TB_UART_00_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_UART_00.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then

            If TB_UART_00.Text <> "" Then
                e.Handled = True
                e.KeyChar = ""

                ' The UART send follows the same Enter-to-send pattern as the SPI box. Here,
                ' though, only RC_PASS counts as success.
                Dim TX_BYTE() As Byte = HEX2BYTE(System.Text.RegularExpressions.Regex.Split(TB_UART_00.Text, "\s+"))

                If TX_BYTE.Length > 0 Then
                    Dim RT_UART() As Byte = UART_Send(CB_UART_00.SelectedIndex, CB_UART_01.SelectedIndex, NUD_UART_00.Value, TX_BYTE)
                    If RT_UART(0) = RC_PASS Then
                        ' A reply of just the status byte means nothing came back, so "Succeeded"
                        ' is printed instead of hex.
                        If RT_UART.Length = 1 Then
                            TB_UART_01.AppendText("Succeeded")
                        Else
                            Dim i As Integer
                            For i = 1 To RT_UART.Length - 1
                                If RT_UART(i) < 16 Then
                                    TB_UART_01.AppendText("0" + Hex(RT_UART(i)) + " ")
                                Else
                                    TB_UART_01.AppendText(Hex(RT_UART(i)) + " ")
                                End If
                            Next
                        End If
                        TB_UART_01.AppendText(vbCrLf)
                    Else
                        TB_UART_01.AppendText("Arduino Communication error" + vbCrLf)
                    End If
                End If

            End If
        End If

    End Sub


    Private Sub BTN_LOG_00_Click(sender As Object, e As EventArgs) Handles BTN_LOG_00.Click
        lgFORM.Show()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.LinkLabel1.LinkVisited = True
        ' The link opens a fixed web page with the system's default handler.
        System.Diagnostics.Process.Start("https://devnotes.example/entry/2020/02/23/173147")
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer components are released only on an explicit dispose. The Finally block
            ' makes the base Dispose run even if that release throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
