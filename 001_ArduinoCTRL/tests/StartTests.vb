''' <summary>
''' Holds the part tag for these tests and the start-up checks. These cover the window title and
''' tabs, and the Start button's port scan with its identification byte. They also cover keeping the
''' port and clock settings for the next load. The last two tests are the scan endings that leave
''' tabs disabled: a sketch that is too old, and no port that answers.
''' </summary>
Public Module Part
    Public Const TestPart As String = "001"
End Module

Public Class StartTests
    <Fact>
    Public Sub FormShowsVersionAndLoggerWindowOpens()
        Using rig As New Rig(Nothing, connect:=False)
            Assert.Equal("A Controller ver. 0.61", rig.Form.Text)
            Assert.Equal(11, rig.Form.TabControl0.TabPages.Count)
            Using logger As New Form2()
                logger.Show()
                Assert.True(logger.Visible)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StartConnectsToTeensyAndStopDisconnects()
        Using rig As New Rig()
            ' The sketch number is the identification byte in hex. 0x91 has bit 7 set and bit 6
            ' clear, which Form1 reads as Teensy 4.0.
            Assert.Equal("Teensy 4.0 (Sketch: 91)", rig.Form.L000.Text)
            Assert.Equal(Color.Blue, rig.Form.L000.ForeColor)
            Assert.Equal("COM7", rig.Form.TB000.Text)
            Assert.True(rig.Form.TB_I2C_00.Enabled)
            Assert.False(rig.Form.TB_CFG_00.Enabled)
            ' The caption is now "Stop", so this click takes the Disable_Form path, which closes
            ' the port and restores "Start".
            Rig.Click(rig.Form.BTN000)
            Assert.Equal("Start", rig.Form.BTN000.Text)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
            Assert.True(rig.Form.TB_CFG_00.Enabled)
            Assert.False(rig.Form.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub ArduinoClockFillsSpiListAndConfigIsKeptForNextLoad()
        Using rig As New Rig("--board arduino", connect:=False)
            rig.Form.TB_CFG_00.Text = "COM7"
            rig.Form.TB_CFG_01.Text = "8"
            Rig.Click(rig.Form.BTN000)
            ' 0x11 is 17, equal to Rev_Need, so it passes. Bits 7 and 6 are clear, so the board is
            ' an Arduino, with a 5.0 V reference and UART turned off by
            ' Enable_Forms_UART_LOG(False, False).
            Assert.Equal("Arduino (Sketch: 11)", rig.Form.L000.Text)
            Assert.Equal("4000kHz", rig.Form.CB_SPI_01.Items(0))
            Assert.Equal(7, rig.Form.CB_SPI_01.Items.Count)
            Assert.Equal("5.0", rig.Form.TB_GPI_00.Text)
            Assert.False(rig.Form.TB_UART_00.Enabled)
            ' The port and clock values in use at start are saved, and a new Form1 reads them back
            ' at load.
            Assert.Equal({"key,COM7,", "clk,8,"}, File.ReadAllLines("A_CTRL.ini"))
            Using again As New Form1()
                again.Show()
                Assert.Equal("COM7", again.TB_CFG_00.Text)
                Assert.Equal("8", again.TB_CFG_01.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TooOldSketchLeavesTabsDisabled()
        Using rig As New Rig("--board arduino --rev 10")
            ' Rev_Need is 17, which Hex prints as "11". A lower byte takes the too-old branch,
            ' which empties the port, shows the warning colour and ends the scan before settings
            ' are saved.
            Assert.Equal({"Sketck Rev:11 or later is necessary"}, rig.Messages)
            Assert.Equal("Arduino", rig.Form.L000.Text)
            Assert.Equal(Color.Red, rig.Form.L000.ForeColor)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
            Assert.False(File.Exists("A_CTRL.ini"))
        End Using
    End Sub

    <Fact>
    Public Sub NoPortFoundLeavesTabsDisabled()
        ' When no candidate port answers, the reset runs after the last one fails, leaving the
        ' port box empty and the label red.
        Using rig As New Rig(Nothing)
            Assert.Equal("Arduino", rig.Form.L000.Text)
            Assert.Equal(Color.Red, rig.Form.L000.ForeColor)
            Assert.Equal("", rig.Form.TB000.Text)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
        End Using
    End Sub
End Class
