Public Module Part
    Public Const TestPart As String = "002"
End Module

Public Class StartTests
    <Fact>
    Public Sub FormShowsVersionAndLoggerWindowOpens()
        Using rig As New Rig(Nothing, connect:=False)
            Assert.Equal("A Controller ver. 0.82", rig.Form.Text)
            Assert.Equal(10, rig.Form.TabControl0.TabPages.Count)
            ' A Form2 built directly, not through Form1, can still be shown.
            Using logger As New Form2()
                logger.Show()
                Assert.True(logger.Visible)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StartConnectsToTeensyAndStopDisconnects()
        Using rig As New Rig()
            Assert.Equal("Teensy 4.0 (Sketch: 91)", rig.Form.StatusLabel.Text)
            Assert.Equal("COM7", rig.Form.PortTextBox.Text)
            Assert.True(rig.Form.TB_I2C_00.Enabled)
            Assert.True(rig.Form.BTN_LOG_00.Enabled)
            ' Clicking Start again disconnects: the caption returns to Start and the port closes.
            Rig.Click(rig.Form.BTN000)
            Assert.Equal("Start", rig.Form.BTN000.Text)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
            Assert.False(rig.Form.SerialPort1.IsOpen)
        End Using
    End Sub
End Class

Public Class StartFailureTests
    <Fact>
    Public Sub ArduinoFillsSpiListFromItsOwnClock()
        Using rig As New Rig("--board arduino")
            Assert.Equal("Arduino (Sketch: 11)", rig.Form.StatusLabel.Text)
            Assert.Equal("8000kHz", rig.Form.SpiClockOption.Items(0))
            Assert.Equal("16", rig.Form.L_CLK_00.Text)
            Assert.Equal("5.0", rig.Form.TB_GPI_00.Text)
            Assert.False(rig.Form.BTN_LOG_00.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TooOldSketchLeavesTabsDisabled()
        Using rig As New Rig("--board arduino --rev 10")
            ' The rig answers this MsgBox, so its text is checked through Messages.
            Assert.Equal({"Sketck Rev:11 or later is necessary"}, rig.Messages)
            Assert.Equal("Arduino", rig.Form.StatusLabel.Text)
            Assert.Equal(Color.Red, rig.Form.StatusLabel.ForeColor)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub NoPortFoundLeavesTabsDisabled()
        Using rig As New Rig(Nothing)
            Assert.Equal("Arduino", rig.Form.StatusLabel.Text)
            Assert.Equal(Color.Red, rig.Form.StatusLabel.ForeColor)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
        End Using
    End Sub
End Class
