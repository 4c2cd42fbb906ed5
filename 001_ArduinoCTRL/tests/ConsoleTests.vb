''' <summary>
''' Drives the I2C console, the script box and the SPI tab of a connected Form1. Each test builds
''' its own Rig and takes the form from it. Commands go in as an Enter press, and the test then
''' compares the echoed lines and answers in the output box. Each clear button must empty the box
''' whose suffix it shares.
''' </summary>
Public Class ConsoleTests
    <Fact>
    Public Sub CommandsPrintTheirAnswersAndClearButtonsClear()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            Rig.Enter(f.TB_I2C_00, "w 50 00 12 34")
            Rig.Enter(f.TB_I2C_00, "r 50 00 02")
            Rig.Enter(f.TB_I2C_00, "w 51 00 01")
            Rig.Enter(f.TB_I2C_00, "x 00")
            Rig.Enter(f.TB_I2C_00, "delay x")
            ' Read bytes print as hex, each followed by a space, hence "12 34 ". Every answer ends
            ' with a line break, so the last entry is empty. Address 51 gets no acknowledge, and
            ' both the unknown command and the non-numeric delay give a syntax error.
            Assert.Equal({"> w 50 00 12 34", "Succeeded.", "> r 50 00 02", "12 34 ", "> w 51 00 01", "I2C NACK", "> x 00", "Syntax error.", "> delay x", "Syntax error.", ""},
                         Rig.Lines(f.TB_I2C_01))
            f.TB_I2C_02.Text = "w 50 00 01"
            f.TB_I2C_03.Text = "out"
            ' BTN_I2C_xx_Click takes characters 8 and 9 of the button name, so each button clears
            ' the box with the same suffix.
            For Each b As Button In {f.BTN_I2C_00, f.BTN_I2C_01, f.BTN_I2C_02, f.BTN_I2C_03}
                Rig.Click(b)
            Next
            Assert.All({f.TB_I2C_00, f.TB_I2C_01, f.TB_I2C_02, f.TB_I2C_03}, Sub(t) Assert.Equal("", t.Text))
        End Using
    End Sub

    <Fact>
    Public Sub DroppedScriptRunsLineByLine()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            File.WriteAllLines("script.txt", {"// two registers", "w 50 10 AB", "+ CD", "r 50 10 02"})
            Rig.DropFile(f.TB_I2C_02, Path.GetFullPath("script.txt"))
            Assert.Equal(File.ReadAllText("script.txt"), f.TB_I2C_02.Text)
            Rig.Click(f.BTN_I2C_04)
            ' The comment line runs nothing, and "+ CD" is joined to the line above with a space,
            ' so only two commands run.
            Assert.Equal({"> w 50 10 AB + CD", "Succeeded.", "> r 50 10 02", "AB CD ", ""},
                         Rig.Lines(f.TB_I2C_03))
            ' The buttons come back enabled only while the port is open, so this also shows the
            ' script kept the port.
            Assert.True(f.BTN_I2C_04.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SpiBytesComeBackAsHexAndClearButtonsClear()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            f.CB_SPI_00.SelectedIndex = 1
            f.CB_SPI_01.SelectedIndex = 2
            f.CB_SPI_02.SelectedIndex = 3
            Rig.Enter(f.TB_SPI_00, "12 ab 5")
            ' Lowercase and single-digit input come back upper-cased and padded to two digits.
            Assert.Equal("12 AB 05 " & vbCrLf, f.TB_SPI_01.Text)
            Rig.Click(f.BTN_SPI_00)
            Rig.Click(f.BTN_SPI_01)
            Assert.Equal("", f.TB_SPI_00.Text & f.TB_SPI_01.Text)
        End Using
    End Sub
End Class
