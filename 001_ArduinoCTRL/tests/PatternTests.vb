''' <summary>
''' Checks that the GPO hex box and the bit grid rebuild each other, using the drive-flag rule. Bits
''' 7 and 6 decide whether rows 1 and 2 show a level or "P"/"Z". It also checks that a run fills the
''' read-back rows and that repeat toggles with the board's answer.
''' </summary>
Public Class PatternTests
    <Fact>
    Public Sub PatternTextAndBitGridFollowEachOther()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            Rig.Enter(f.TB_GPO_00, "05 a0")
            Assert.Equal("05 A0", f.TB_GPO_00.Text)
            ' 0x05 has both drive flags clear, so rows 1-2 show level bits 5 and 4, both 0, as
            ' "Z". Rows 3-6 show bits 3 to 0 as 0, 1, 0, 1.
            Assert.Equal({"05", "Z", "Z", "0", "1", "0", "1"}, Rig.Column(f.DGV_GPO_00, 1, Enumerable.Range(0, 7)))
            ' 0xA0 sets bit 7, so row 1 shows bit 5 as 1, while row 2's flag is clear and shows
            ' "Z".
            Assert.Equal({"A0", "1", "Z", "0", "0", "0", "0"}, Rig.Column(f.DGV_GPO_00, 2, Enumerable.Range(0, 7)))
            f.DGV_GPO_00.Rows(1).Cells(1).Value = "1"
            ' Row 1 "1" adds 128 + 32 and rows 3-6 add 4 + 1, giving 165, written A5.
            Assert.Equal("A5 A0", f.TB_GPO_00.Text)
            f.DGV_GPO_00.Rows(2).Cells(2).Value = "P"
            ' "P" adds only level bit 4, so 160 + 16 = 176, written B0.
            Assert.Equal("A5 B0", f.TB_GPO_00.Text)
            Rig.Click(f.BTN_GPO_00)
            Assert.Equal("00 00 00", f.TB_GPO_00.Text)
            Assert.Equal(1D, f.NUD_GPO_00.Value)
        End Using
    End Sub

    <Fact>
    Public Sub RunFillsReadBackRowsAndRepeatFollowsTheAnswer()
        Using rig As New Rig()
            Dim f As Form1 = rig.Form
            f.TB_GPO_00.Text = "05 A0"
            f.NUD_GPO_00.Value = 100
            Rig.Click(f.BTN_GPO_01)
            Assert.Empty(rig.Messages)
            ' Rows 8 to 15 are the read-back rows the run fills for each byte.
            Assert.Equal({"0", "0", "0", "1", "0", "1", "0", "1023"}, Rig.Column(f.DGV_GPO_00, 1, Enumerable.Range(8, 8)))
            Assert.Equal({"1", "0", "0", "0", "0", "0", "0", "0"}, Rig.Column(f.DGV_GPO_00, 2, Enumerable.Range(8, 8)))
            Rig.Click(f.BTN_GPO_02)
            Assert.Equal("ON", f.BTN_GPO_02.Text)
            Rig.Click(f.BTN_GPO_02)
            Assert.Equal("OFF", f.BTN_GPO_02.Text)
            Assert.Empty(rig.Messages)
        End Using
    End Sub
End Class
