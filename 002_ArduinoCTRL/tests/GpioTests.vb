''' <summary>The GPIO tab; compiled into both parts' tests, whose Form1 share these controls.</summary>
Public Class GpioTests
    <Fact>
    Public Sub PinsReadBackWithAnalogValuesAndVoltages()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            Rig.Click(f.BTN_GPO_D00)
            Assert.Equal("HIGH", f.BTN_GPO_D00.Text)
            Assert.Equal({"HIGH", "LOW", "LOW", "LOW", "LOW", "LOW"}, {f.BTN_GPI_00.Text, f.BTN_GPI_01.Text, f.BTN_GPI_02.Text, f.BTN_GPI_03.Text, f.BTN_GPI_04.Text, f.BTN_GPI_05.Text})
            ' The voltage readout scales the reading by TB_GPI_00, as the 5.0 typed below turns
            ' the same 1023 into 5.00.
            Assert.Equal({"1023", "0", "3.30", "0.00"}, {f.BTN_GPI_06.Text, f.BTN_GPI_07.Text, f.BTN_GPI_06_1.Text, f.BTN_GPI_07_1.Text})

            Rig.Click(f.BTN_GPO_D05)
            Assert.Equal("Input", f.BTN_GPO_D05.Text)
            ' With D05 set as an input, CB_GPIO_01 alone decides the level it reads back.
            f.CB_GPIO_01.Checked = True
            Assert.Equal("HIGH", f.BTN_GPI_05.Text)
            f.CB_GPIO_01.Checked = False
            Assert.Equal("LOW", f.BTN_GPI_05.Text)
            ' CB_GPIO_03 turns D05 into a LOW output that clicks toggle; unchecking it returns D05
            ' to Input, reading LOW.
            f.CB_GPIO_03.Checked = True
            Assert.Equal("LOW", f.BTN_GPO_D05.Text)
            Rig.Click(f.BTN_GPO_D05)
            Assert.Equal("HIGH", f.BTN_GPI_05.Text)
            f.CB_GPIO_03.Checked = False
            Assert.Equal("Input", f.BTN_GPO_D05.Text)
            Assert.Equal("LOW", f.BTN_GPI_05.Text)

            f.TB_GPI_00.Text = "5.0"
            Assert.Equal("5.00", f.BTN_GPI_06_1.Text)
            ' Text that is not a number leaves the last voltage in place and raises no MsgBox.
            f.TB_GPI_00.Text = "five"
            Assert.Equal("5.00", f.BTN_GPI_06_1.Text)
            Assert.Empty(rig.Messages)
        End Using
    End Sub
End Class
