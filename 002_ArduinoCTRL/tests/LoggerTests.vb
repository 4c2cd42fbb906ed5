Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The logger window; compiled into both parts' tests, whose Form2 share these controls.</summary>
Public Class LoggerTests
    ''' <summary>The logger window as Form1's Logger tab opens it.</summary>
    Public Shared Function OpenLogger(f As Form1) As Form2
        Rig.Click(f.BTN_LOG_00)
        ' Form2 is reached through Form1's private lgFORM field, so the tests get the same
        ' instance the Logger tab shows.
        Dim logger As Form2 = CType(GetType(Form1).GetField("lgFORM", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Form2)
        Assert.True(logger.Visible)
        Return logger
    End Function

    Private Shared Function CsvRows(file As String) As String()
        ' The first two lines are the header, as WriteI2cLog in AnalysisTests writes them, so only
        ' sample rows remain.
        Return IO.File.ReadAllLines(file).Skip(2).ToArray()
    End Function

    Private Shared Function Points(chart As Chart) As String
        ' Only series 0 is read, as x:y pairs joined by spaces, so whole waveforms compare as one
        ' string.
        Return String.Join(" ", chart.Series(0).Points.Select(Function(p) p.XValue & ":" & p.YValue))
    End Function

    ''' <summary>Logs D4 high, D5 high, D4 low, made on the GPIO tab.</summary>
    Private Shared Function LogSomeChanges(f As Form1) As Form2
        Dim logger As Form2 = OpenLogger(f)
        ' The first click starts logging and the later one stops it; L_LOG_00 shows which state it
        ' is in.
        Rig.Click(logger.BTN_LOG_00)
        ' Closing the window only hides it: logging goes on.
        logger.Close()
        ' Reopening must return the hidden window, not a new one, with logging still running.
        Assert.Same(logger, OpenLogger(f))
        Assert.Equal("Logging...", logger.L_LOG_00.Text)
        For Each b As Button In {f.BTN_GPO_D02, f.BTN_GPO_D03, f.BTN_GPO_D02}
            Rig.Click(b)
        Next
        Rig.Click(logger.BTN_LOG_00)
        Assert.Equal("Idle", logger.L_LOG_00.Text)
        Return logger
    End Function

    <Fact>
    Public Sub LoggingWritesTheChangesToCsvAndCharts()
        Using rig As New Rig()
            Dim logger As Form2 = LogSomeChanges(rig.Form)
            Dim rows As String() = CsvRows("log_output.csv")
            Dim times As String() = rows.Select(Function(r) r.Split(","c)(0)).ToArray()
            ' L3..L0 are D7..D4 in 002; 001 lists D5, D4, D7, D6.
            Dim levels As String() = If(TestPart = "002", {"0,0,0,0,", "0,0,0,1,", "0,0,1,1,", "0,0,1,0,"}, {"0,0,0,0,", "0,1,0,0,", "1,1,0,0,", "1,0,0,0,"})
            ' There is one row for the start at time 0 and then one row per change, each with the
            ' time it was taken.
            Assert.Equal(levels.Select(Function(l, i) times(i) & "," & l).ToArray(), rows)
            Assert.Equal("0", times(0))
            Dim d4 As Chart = If(TestPart = "002", logger.CT_LOG_00, logger.CT_LOG_02)
            Dim last As Long = CLng(Math.Ceiling(CDbl(times(3)))) + 1
            ' Each edge is drawn with a point 0.1 before it at the old level, and the trace runs
            ' from -1 to one past the rounded-up last time: with changes at 12 and 40.5 it reads
            ' -1:0 11.9:0 12:1 40.4:1 40.5:0 42:0.
            Assert.Equal($"-1:0 {CDbl(times(1)) - 0.1}:0 {times(1)}:1 {CDbl(times(3)) - 0.1}:1 {times(3)}:0 {last}:0", Points(d4))
            ' The range boxes and the axis of CT_LOG_03 take that same span, from -1 to last.
            Assert.Equal({"-1", CStr(last)}, {logger.TB_LOG_00.Text, logger.TB_LOG_01.Text})
            Assert.Equal(-1.0, logger.CT_LOG_03.ChartAreas(0).AxisX.Minimum)
            Assert.Equal(CDbl(last), logger.CT_LOG_03.ChartAreas(0).AxisX.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub SetTakesARangeFallsBackWhenReversedAndFitRestores()
        Using rig As New Rig()
            Dim logger As Form2 = LogSomeChanges(rig.Form)
            Dim full As String = logger.TB_LOG_01.Text
            logger.TB_LOG_00.Text = "5"
            logger.TB_LOG_01.Text = "20"
            Rig.Click(logger.BTN_LOG_01)
            Assert.Equal({5.0, 20.0}, {logger.CT_LOG_01.ChartAreas(0).AxisX.Minimum, logger.CT_LOG_01.ChartAreas(0).AxisX.Maximum})
            logger.TB_LOG_00.Text = "30"
            logger.TB_LOG_01.Text = "10"
            Rig.Click(logger.BTN_LOG_01)
            ' A start past the end makes Set fall back to the full span, from -1 to the logged
            ' end.
            Assert.Equal({"-1", full}, {logger.TB_LOG_00.Text, logger.TB_LOG_01.Text})
            logger.TB_LOG_00.Text = "5"
            Rig.Click(logger.BTN_LOG_01)
            ' BTN_LOG_02 restores the full span on both the boxes and the chart axis after a
            ' partial Set.
            Rig.Click(logger.BTN_LOG_02)
            Assert.Equal({"-1", full}, {logger.TB_LOG_00.Text, logger.TB_LOG_01.Text})
            Assert.Equal({-1.0, CDbl(full)}, {logger.CT_LOG_01.ChartAreas(0).AxisX.Minimum, logger.CT_LOG_01.ChartAreas(0).AxisX.Maximum})
        End Using
    End Sub

    <Fact>
    Public Sub SaveThenLoadGivesTheSamplesBackAndOnlyLogFilesLoad()
        Using rig As New Rig()
            Dim logger As Form2 = LogSomeChanges(rig.Form)
            rig.DialogFile = Path.Combine(rig.Dir, "saved.csv")
            Rig.Click(logger.BTN_LOG_04)
            ' Saving copies the log line for line, headers included.
            Assert.Equal(File.ReadAllLines("log_output.csv"), File.ReadAllLines("saved.csv"))
            Dim before As String = Points(logger.CT_LOG_00)

            ' A file without the logger's header lines is refused with a MsgBox, and the charts
            ' keep what they had.
            File.WriteAllLines("other.csv", {"time,a,b,c,d", "1,1,1,1,1,"})
            rig.DialogFile = Path.Combine(rig.Dir, "other.csv")
            Rig.Click(logger.BTN_LOG_03)
            Assert.Equal({"Not Log file."}, rig.Messages)
            Assert.Equal(before, Points(logger.CT_LOG_00))

            File.AppendAllText("saved.csv", vbCrLf)   ' a blank last line, as an editor may leave
            ' A second rig gives a new window and its own current directory, so the paths below
            ' name each rig's directory in full.
            Using fresh As New Rig()
                Dim other As Form2 = OpenLogger(fresh.Form)
                fresh.DialogFile = Path.Combine(rig.Dir, "saved.csv")
                Rig.Click(other.BTN_LOG_03)
                Assert.Equal(before, Points(other.CT_LOG_00))
                fresh.DialogFile = Path.Combine(fresh.Dir, "again.csv")
                Rig.Click(other.BTN_LOG_04)
                ' Saving the loaded file drops the blank last line, so the result matches the
                ' first log exactly.
                Assert.Equal(File.ReadAllLines(Path.Combine(rig.Dir, "log_output.csv")), File.ReadAllLines(Path.Combine(fresh.Dir, "again.csv")))
                Assert.Empty(fresh.Messages)
            End Using
        End Using
    End Sub
End Class
