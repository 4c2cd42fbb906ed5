Imports System.Text.RegularExpressions

Public Class TabTests
    <Fact>
    Public Sub ConsoleCommandsOfEveryModePrintTheirAnswers()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            ' This covers one command of each kind, and the last two start and then read the pin
            ' log.
            For Each cmd As String In {"g 00 01 05", "s 00 12 34", "p 01 05", "c 01 40 00 50", "u 00 41 42 02", "cfg 01", "debug 01 02 AA", "delay 10", "l 01 01", "g 00 01 10", "l 00 00"}
                Rig.Enter(f.TB_I2C_00, cmd)
            Next
            Dim out As String() = Rig.Lines(f.TB_I2C_01)
            ' Only the first 22 lines are compared exactly, since the log lines that follow carry
            ' a time.
            Assert.Equal({"> g 00 01 05", "D7 D6 D5 D4 D3 D2 A1 A0", "0 0 0 1 0 1 0000 1023",
                          "> s 00 12 34", "12 34 ", "> p 01 05", "GPO pattern output starts.", "> c 01 40 00 50", "Clock starts.",
                          "> u 00 41 42 02", "41 42 ", "> cfg 01", "Succeeded.", "> debug 01 02 AA", "AA 91 ", "> delay 10",
                          "> l 01 01", "Start Logging", "> g 00 01 10", "D7 D6 D5 D4 D3 D2 A1 A0", "0 1 0 0 0 0 0000 0000", "> l 00 00"},
                         out.Take(22).ToArray())
            ' The log lists D5, D4, D7, D6 of the start entry and of the change to D6 high.
            Assert.Equal("0" & vbTab & "0" & vbTab & "1" & vbTab & "0" & vbTab & "0", out(22))
            ' The time is matched by pattern because it varies. It can have a fraction, since the
            ' 4-byte count is divided by 4.
            Assert.Matches("^[0-9.]+\t0\t0\t0\t1$", out(23))
        End Using
    End Sub

    <Fact>
    Public Sub I2cTabWritesAndReadsThroughItsFields()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            f.TB_I2C2_00.Text = "50"
            f.TB_I2C2_01.Text = "20 AA BB"
            Rig.Click(f.BTN_I2C2_00)
            ' The write radio is selected again whenever the form is enabled, so the first click
            ' sends a write.
            Assert.False(f.NUD_I2C2_00.Enabled)
            f.RB_I2C2_01.Checked = True
            f.TB_I2C2_01.Text = "20"
            f.NUD_I2C2_00.Value = 2
            Rig.Click(f.BTN_I2C2_00)
            ' The read of 2 bytes from register 20 returns the AA BB just written.
            Assert.Equal({"> w 50 20 AA BB", "Succeeded.", "> r 50 20 02", "AA BB ", ""}, Rig.Lines(f.TB_I2C2_02))
            Rig.Click(f.BTN_I2C2_01)
            Assert.Equal("", f.TB_I2C2_02.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClockCountsGiveWidthsAndOnFollowsTheBoard()
        Using rig As New Rig("--board arduino")
            Dim f As Form1 = rig.Form
            f.NUD_CLK_00.Value = 320
            f.NUD_CLK_01.Value = 80
            ' The labels follow from the 16 MHz clock: 320 / 16 = 20 us period, 80 / 16 = 5 us
            ' high, 1 / 20 us = 50 kHz and 80 / 320 = 0.250.
            Assert.Equal({"16", "20.000 us", "5.000 us", "50.000 kHz", "0.250"}, {f.L_CLK_00.Text, f.L_CLK_01.Text, f.L_CLK_02.Text, f.L_CLK_03.Text, f.L_CLK_04.Text})
            Rig.Click(f.BTN_CLK_00)
            Assert.Equal("ON", f.BTN_CLK_00.Text)
            ' Changing the width while running keeps the clock on, and 160 / 320 gives 0.500.
            f.NUD_CLK_01.Value = 160
            Assert.Equal("0.500", f.L_CLK_04.Text)
            Assert.Equal("ON", f.BTN_CLK_00.Text)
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
            f.NUD_UART_00.Value = 2
            Rig.Enter(f.TB_UART_00, "41 42 43")
            f.NUD_UART_00.Value = 0
            Rig.Enter(f.TB_UART_00, "44")
            ' With the count at 2, only "41 42" comes back from the three bytes sent. With the
            ' count at 0, the second send prints only its success line.
            Assert.Equal({"41 42 ", "Succeeded", ""}, Rig.Lines(f.TB_UART_01))
            Rig.Click(f.BTN_UART_00)
            Rig.Click(f.BTN_UART_01)
            Assert.Equal("", f.TB_UART_00.Text & f.TB_UART_01.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsPinoutsAndLinkOpensTheGuide()
        Using rig As New Rig(Nothing, connect:=False)
            Dim f As Form1 = rig.Form
            Assert.All({f.PictureBox1, f.PictureBox2, f.PictureBox3}, Sub(p) Assert.NotNull(p.Image))
            Dim failure As Exception = Rig.OpenLink(f.LinkLabel1)
            Assert.True(f.LinkLabel1.LinkVisited)
            ' A failure is accepted only when Process.Start raised it, for instance with no
            ' handler for the link, and the link still counts as visited.
            If failure IsNot Nothing Then Assert.Contains("Process.Start", failure.InnerException.StackTrace)
        End Using
    End Sub
End Class
