''' <summary>
''' Drives Form1 end to end through the Rig helper. Each test builds a Rig from an option string in
''' the board simulator's syntax. It types commands into text boxes with Rig.Enter or presses
''' buttons with Rig.Click, then compares the lines the form prints with fixed answers. The expected
''' hex and pin values follow from the board model's replies, so a change in how the form builds
''' frames or formats replies shows up as a mismatch. Every test makes its own Rig inside a Using
''' block, so no two tests share a form.
''' </summary>
Public Class TabTests
    <Fact>
    Public Sub ConsoleCommandsOfEveryModePrintTheirAnswers()
        Using rig As New Rig("--board teensy --i2c 50,51")
            Dim f As Form1 = rig.Form
            ' The commands run in order and build on each other. w stores F0 in register 00 of
            ' device 50, and wb then replaces the bits of mask 0F with 05, giving F5, which the r
            ' and cs reads expect. cs reads two registers, and register 01 was never written,
            ' hence F5 00.
            For Each cmd As String In {"g 00 01 05", "s 00 12 34", "p 01 05", "c 01 40 00 50", "u 00 41 42 02", "cfg 01", "debug 01 02 AA", "delay 10", "delay x",
                                       "w 50 00 F0", "wb 50 00 05 0F", "r 50 00 01", "cs 01 r 50 00 02", "i2cs 08 77", "i2cc 00 00", "l 01 01", "g 00 01 10", "l 00 00"}
                Rig.Enter(f.TB_I2C_00, cmd)
            Next
            Dim out As String() = Rig.Lines(f.I2cOutput)
            ' For g 00 01 05, the byte 05 is 000101 in bits 5..0, read as D7..D2 = 0 0 0 1 0 1.
            ' Bit 1 low gives A1 0000 and bit 0 high gives A0 1023. The i2cs scan of 08..77 lists
            ' only the two addresses given to --i2c.
            Assert.Equal({"> g 00 01 05", "D7 D6 D5 D4 D3 D2 A1 A0", "0 0 0 1 0 1 0000 1023",
                          "> s 00 12 34", "12 34 ", "> p 01 05", "GPO pattern output starts.", "> c 01 40 00 50", "Clock starts.",
                          "> u 00 41 42 02", "41 42 ", "> cfg 01", "Succeeded.", "> debug 01 02 AA", "AA 91 ", "> delay 10", "> delay x", "Syntax error.",
                          "> w 50 00 F0", "Succeeded.", "> wb 50 00 05 0F", "Succeeded.", "> r 50 00 01", "F5 ", "> cs 01 r 50 00 02", "F5 00 ",
                          "> i2cs 08 77", "50 51 ", "> i2cc 00 00", "Succeeded.",
                          "> l 01 01", "Start Logging", "> g 00 01 10", "D7 D6 D5 D4 D3 D2 A1 A0", "0 1 0 0 0 0 0000 0000", "> l 00 00",
                          "0" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "1"}, out.Take(37).ToArray())
            ' Logging starts with the levels left by g 05: bits 5..2 are 0001, hence the row at
            ' time 0 with D7..D4 = 0 0 0 1. g 10 then makes bits 5..2 0100, and that row's time
            ' varies, so only its levels are fixed.
            Assert.Matches("^[0-9.]+\t0\t1\t0\t0$", out(37))
        End Using
    End Sub

    <Fact>
    Public Sub I2cTabWritesReadsSearchesAndMirrorsIntoTheConsole()
        Using rig As New Rig("--board teensy --i2c 50,51")
            Dim f As Form1 = rig.Form
            f.I2c2AddressBox.Text = "50"
            f.I2c2DataBox.Text = "20 AA BB"
            Rig.Click(f.BTN_I2C2_00)
            f.RB_I2C2_01.Checked = True
            f.I2c2DataBox.Text = "20"
            f.I2c2ReadLengthNumeric.Value = 2
            Rig.Click(f.BTN_I2C2_00)
            Rig.Click(f.BTN_I2C2_02)
            Rig.Click(f.BTN_I2C2_03)
            ' The read asks for 2 bytes from register 20, which the write just filled with AA BB.
            ' The tab's own box and the console must show the same lines, trailing empty line
            ' included.
            Dim expected As String() = {"> w 50 20 AA BB", "Succeeded.", "> r 50 20 02", "AA BB ", "> i2cs 08 77", "50 51 ", "> i2cc 00 00", "Succeeded.", ""}
            Assert.Equal(expected, Rig.Lines(f.I2c2OutputBox))
            Assert.Equal(expected, Rig.Lines(f.I2cOutput))
            Rig.Click(f.BTN_I2C2_01)
            Assert.Equal("", f.I2c2OutputBox.Text)
        End Using
        ' An --i2c list holding only empty entries leaves the board with no device, so the scan
        ' finds none.
        Using rig As New Rig("--board teensy --i2c ,")
            Rig.Click(rig.Form.BTN_I2C2_02)
            Assert.Equal({"> i2cs 08 77", "No I2C Devices were found.", ""}, Rig.Lines(rig.Form.I2c2OutputBox))
        End Using
    End Sub

    <Fact>
    Public Sub DroppedScriptRunsLineByLine()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            ' The comment line is not sent, and the + line is appended to the line before it. So
            ' two commands reach the board: a write of AB CD at register 10 and a read of those
            ' two registers.
            File.WriteAllLines("script.txt", {"// two registers", "w 50 10 AB", "+ CD", "r 50 10 02"})
            Rig.DropFile(f.TB_I2C_02, Path.GetFullPath("script.txt"))
            Rig.Click(f.BTN_I2C_04)
            Assert.Equal({"> w 50 10 AB + CD", "Succeeded.", "> r 50 10 02", "AB CD ", ""}, Rig.Lines(f.TB_I2C_03))
            Rig.Click(f.BTN_I2C_02)
            Rig.Click(f.BTN_I2C_03)
            Assert.Equal("", f.TB_I2C_02.Text & f.TB_I2C_03.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PatternTextAndBitGridFollowEachOther()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            Rig.Enter(f.GpoHexInput, "05 a0")
            Assert.Equal("05 A0", f.GpoHexInput.Text)
            ' Row 0 holds the hex byte and rows 1..6 hold D7..D2. Bits 7 and 6 of 05 are 0, so D7
            ' and D6 are undriven and show Z, while bits 3..0 give 0 1 0 1.
            Assert.Equal({"05", "Z", "Z", "0", "1", "0", "1"}, Rig.Column(f.GpoTable, 1, Enumerable.Range(0, 7)))
            ' Setting D7 to 1 sets both its drive bit 7 and its level bit 5, so 05 Or A0 = A5.
            f.GpoTable.Rows(1).Cells(1).Value = "1"
            Assert.Equal("A5 A0", f.GpoHexInput.Text)
            Rig.Click(f.BTN_GPO_00)
            Assert.Equal("00 00 00", f.GpoHexInput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PatternRunFillsReadBackRowsAndRepeatFollowsTheAnswer()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            f.GpoHexInput.Text = "05 A0"
            f.GpoBitWidthNumeric.Value = 100
            Rig.Click(f.BTN_GPO_01)
            ' The width 100 is sent as the two bytes 00 64.
            Assert.Contains("> g 00 64 05 A0", f.I2cOutput.Text)
            Assert.Equal({"0", "0", "0", "1", "0", "1", "0", "1023"}, Rig.Column(f.GpoTable, 1, Enumerable.Range(8, 8)))
            ' The second byte A0 has bits 5..0 = 100000, so only D7 reads 1 and both analog inputs
            ' read 0.
            Assert.Equal({"1", "0", "0", "0", "0", "0", "0", "0"}, Rig.Column(f.GpoTable, 2, Enumerable.Range(8, 8)))
            Rig.Click(f.BTN_GPO_02)
            Assert.Equal("ON", f.BTN_GPO_02.Text)
            Rig.Click(f.BTN_GPO_02)
            Assert.Equal("OFF", f.BTN_GPO_02.Text)
            Assert.Empty(rig.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SpiBytesComeBackAsHex()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            f.SpiBitOrderOption.SelectedIndex = 1
            f.SpiClockOption.SelectedIndex = 2
            f.SpiModeOption.SelectedIndex = 3
            Rig.Enter(f.SpiCommandInput, "12 ab 5")
            Assert.Equal({"> s 2B 12 AB 05", "12 AB 05 ", ""}, Rig.Lines(f.SpiResponseOutput))
            Rig.Click(f.BTN_SPI_00)
            Rig.Click(f.BTN_SPI_01)
            Assert.Equal("", f.SpiCommandInput.Text & f.SpiResponseOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClockCountsGiveWidthsAndChangesAreSentWhileOn()
        Using rig As New Rig("--board arduino")
            Dim f As Form1 = rig.Form
            f.ClockPeriodNumeric.Value = 320
            f.ClockHighWidthNumeric.Value = 80
            ' On the arduino board, the 16 shown agrees with 16 counts per microsecond. 320 counts
            ' give 20 us and 80 counts give 5 us; 1/20 us is 50 kHz, and 80/320 is a duty of
            ' 0.250.
            Assert.Equal({"16", "20.000 us", "5.000 us", "50.000 kHz", "0.250"}, {f.L_CLK_00.Text, f.L_CLK_01.Text, f.L_CLK_02.Text, f.L_CLK_03.Text, f.L_CLK_04.Text})
            Rig.Click(f.BTN_CLK_00)
            Assert.Equal("ON", f.BTN_CLK_00.Text)
            f.ClockHighWidthNumeric.Value = 160
            Assert.Equal("0.500", f.L_CLK_04.Text)
            ' While the clock is on, a new high width is sent at once: 01 40 is 320 and A0 is 160.
            Assert.Contains("> c 01 40 00 A0" & vbCrLf & "Clock starts.", f.I2cOutput.Text)
            Rig.Click(f.BTN_CLK_00)
            Assert.Equal("OFF", f.BTN_CLK_00.Text)
            Assert.Empty(rig.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub UartBytesComeBackAndClearButtonsClear()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            f.CB_UART_00.SelectedIndex = 1
            f.CB_UART_01.SelectedIndex = 2
            f.CB_UART_02.SelectedIndex = 1
            f.NUD_UART_00.Value = 2
            Rig.Enter(f.TB_UART_00, "41 42 43")
            ' The trailing 02 is the read length, so only the first two of the three echoed bytes
            ' come back.
            Assert.Equal({"> u 46 41 42 43 02", "41 42 ", ""}, Rig.Lines(f.TB_UART_01))
            Rig.Click(f.BTN_UART_00)
            Rig.Click(f.BTN_UART_01)
            Assert.Equal("", f.TB_UART_00.Text & f.TB_UART_01.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsPinoutsAndLinkOpensTheGuide()
        Using rig As New Rig(Nothing, connect:=False)
            Dim f As Form1 = rig.Form
            Assert.All({f.PictureBox1, f.PictureBox2, f.PictureBox3, f.PictureBox4}, Sub(p) Assert.NotNull(p.Image))
            Dim failure As Exception = Rig.OpenLink(f.LinkLabel1)
            Assert.True(f.LinkLabel1.LinkVisited)
            ' Opening the link may fail where no handler exists; the test accepts that failure
            ' only when it arose inside Process.Start.
            If failure IsNot Nothing Then Assert.Contains("Process.Start", failure.InnerException.StackTrace)
        End Using
    End Sub
End Class
