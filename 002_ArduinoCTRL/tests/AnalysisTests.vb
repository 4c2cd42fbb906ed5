''' <summary>
''' Checks the logger's analysis and chart dragging on known data. WriteI2cLog builds a logger CSV
''' of a bit-banged I2C write. The first test loads that file through the file dialog the rig
''' answers, picks the SDA and SCL lines, decodes it and then clears the result. The second test
''' drags across a chart and reads back the range boxes.
''' </summary>
Public Class AnalysisTests
    ''' <summary>A log of an I2C write to 50 of one byte, 3C: SDA on L1, SCL on L0.</summary>
    Private Shared Sub WriteI2cLog(file As String)
        Dim rows As New List(Of String) From {"#This file is for ACTRL Logger.", "#Time[us],L3(23),L2(22),L1(21),L0(20)"}
        Dim sda As Integer = 1, scl As Integer = 1, t As Integer = 0
        ' Each call sets both lines, adds 5 us to the time and writes one row, so the START made
        ' first lands at t=5, the time the decoded line carries.
        Dim put = Sub(newSda As Integer, newScl As Integer)
                      sda = newSda : scl = newScl : t += 5
                      rows.Add(t & ",0,0," & sda & "," & scl & ",")
                  End Sub
        rows.Add("0,0,0,1,1,")
        put(0, 1)
        ' Each byte takes nine bits, each clocked as SCL low, data set, SCL high: 1010000 is
        ' address 50, then 0 for write and 0 for ACK; 00111100 is 3C, then 0 for ACK.
        For Each bit As Integer In {1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 1, 1, 1, 1, 0, 0, 0}
            put(sda, 0)
            put(bit, 0)
            put(bit, 1)
        Next
        put(sda, 0)
        put(0, 0)
        put(0, 1)
        ' SDA rising while SCL is high is the STOP; the two steps before it bring both lines low
        ' first so that no other condition is formed.
        put(1, 1)
        IO.File.WriteAllLines(file, rows)
    End Sub

    <Fact>
    Public Sub LoadedLogDecodesAsI2cAndClearEmptiesTheResult()
        Using rig As New Rig()
            Dim logger As Form2 = LoggerTests.OpenLogger(rig.Form)
            ' The path is relative: the rig made its directory current, so the dialog path below
            ' names the same file.
            WriteI2cLog("i2c.csv")
            rig.DialogFile = Path.Combine(rig.Dir, "i2c.csv")
            Rig.Click(logger.BTN_LOG_03)
            logger.CB_LOG_00.SelectedIndex = 1
            logger.CB_LOG_01.SelectedIndex = 0
            Rig.Click(logger.BTN_LOG_05)
            Assert.Equal("I2C Analysis, SDA=L1, SCL=L0" & vbCrLf & "5" & vbTab & "START 50(W)(A) 3C(A) STOP " & vbCrLf, logger.TB_LOG_02.Text)
            Rig.Click(logger.BTN_LOG_06)
            Assert.Equal("", logger.TB_LOG_02.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DragAcrossAChartSetsTheRangeToTheDraggedSpan()
        Using rig As New Rig()
            Dim logger As Form2 = LoggerTests.OpenLogger(rig.Form)
            logger.TB_LOG_00.Text = "0"
            logger.TB_LOG_01.Text = "1000"
            Dim w As Integer = logger.CT_LOG_00.Width - 96
            Dim chart As Control = logger.CT_LOG_02
            ' A mouse-up with no mouse-down before it, as after a double-click in a file dialog.
            Rig.Raise(chart, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 48 + w \ 4, 10, 0))
            Rig.Raise(chart, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 48 + w \ 2, 10, 0))
            Rig.Raise(chart, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 48 + w \ 3, 10, 0))
            Rig.Raise(chart, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 48 + w \ 4, 10, 0))
            Assert.Equal(4, logger.CT_LOG_00.Series.Count)
            Rig.Raise(chart, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 48 + w \ 4, 10, 0))
            ' Dragging from right to left still puts the smaller time first; with w = 400 the
            ' boxes read 250 and 500.
            Assert.Equal({CStr(Math.Round(1000.0 * (w \ 4) / w)), CStr(Math.Round(1000.0 * (w \ 2) / w))}, {logger.TB_LOG_00.Text, logger.TB_LOG_01.Text})
            Assert.Equal(CDbl(logger.TB_LOG_01.Text), logger.CT_LOG_03.ChartAreas(0).AxisX.Maximum)
            Dim range As String() = {logger.TB_LOG_00.Text, logger.TB_LOG_01.Text}
            Rig.Raise(chart, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 48 + w \ 4, 10, 0))
            Assert.Equal(range, {logger.TB_LOG_00.Text, logger.TB_LOG_01.Text})
        End Using
    End Sub
End Class
