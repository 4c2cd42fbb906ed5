Public Module Part
    Public Const TestPart As String = "002"
End Module

Public Class StartTests
    <Fact>
    Public Sub FormShowsVersionAndLoggerWindowOpens()
        Using rig As New Rig(Nothing, connect:=False)
            Assert.Equal("A Controller ver. 0.82", rig.Form.Text)
            Assert.Equal(10, rig.Form.TabControl0.TabPages.Count)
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
            Rig.Click(rig.Form.BTN000)
            Assert.Equal("Start", rig.Form.BTN000.Text)
            Assert.False(rig.Form.TB_I2C_00.Enabled)
            Assert.False(rig.Form.SerialPort1.IsOpen)
        End Using
    End Sub
End Class
