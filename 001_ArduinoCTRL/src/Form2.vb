''' <summary>
''' Runs a four-line logic logger window: one button starts and stops capture on a board reached
''' through arduin.ID_CMD, and on stop the returned samples are unpacked into the shared uintTIME
''' and uintDATA arrays, with cntDATA as their count. Loading a CSV file fills the same arrays. Both
''' paths then call Get_End_Time, Put_WAVEFORM for each chart and BTN_LOG_02_Click_Main, in that
''' order, because the waveform end and the default axis range read lngTIME. Times are kept in
''' quarter microseconds and divided by 4 only when written or drawn.
''' </summary>
Public Class Form2
    Dim logCT() As System.Windows.Forms.DataVisualization.Charting.Chart
    Dim logBTN() As Button
    Dim logTB() As TextBox
    Dim stat_log As Boolean
    Dim cntDATA As Integer
    ''' <summary>
    ''' Both arrays hold 4096 entries, indexed 0 to 4095; only the first cntDATA entries are valid.
    ''' </summary>
    Dim uintTIME(4095) As UInteger
    Dim uintDATA(4095) As Byte
    ''' <summary>
    ''' End of the x axis in microseconds; it is 100 until a capture or file sets it.
    ''' </summary>
    Dim lngTIME As Long

    Dim strFILEname2 As String = "./log_output.csv"

    ''' <summary>
    ''' This runs once, when the window is first shown; hiding and showing it again keeps the
    ''' logger's state and data.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        logCT = {CT_LOG_00, CT_LOG_01, CT_LOG_02, CT_LOG_03}
        logBTN = {BTN_LOG_00, BTN_LOG_01, BTN_LOG_02, BTN_LOG_03, BTN_LOG_04}
        logTB = {TB_LOG_00, TB_LOG_01}

        stat_log = False
        BTN_LOG_00.Text = "Start Logging"
        L_LOG_00.Text = "Idle"

        cntDATA = 0
        lngTIME = 100

        enable_forms(False)
        Me.BTN_LOG_00.Enabled = True

    End Sub

    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancelling the close and hiding instead keeps the form object, so its captured data
        ' survives being reopened.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub enable_forms(SW As Boolean)
        Dim cnt As Integer
        ' Only buttons 0 to 2 are switched, so the load and save buttons (indexes 3 and 4) keep
        ' their state.
        For cnt = 0 To 2
            logBTN(cnt).Enabled = SW
        Next
        For cnt = 0 To logTB.Length - 1
            logTB(cnt).Enabled = SW
        Next

    End Sub

    Private Sub BTN_LOG_00_Click(sender As Object, e As EventArgs) Handles BTN_LOG_00.Click
        enable_forms(False)
        If stat_log Then     'stop logging
            If Not Exec_LOG(False) Then
                MsgBox("Teensy communication error.")
            Else
                enable_forms(True)
            End If
            BTN_LOG_00.Text = "Start Logging"
            L_LOG_00.Text = "Idle"
            stat_log = False
        Else
            If Exec_LOG(True) Then
                BTN_LOG_00.Text = "Stop Logging and Show result"
                L_LOG_00.Text = "Logging..."
                stat_log = True
            Else
                MsgBox("Teensy communication error.")
                BTN_LOG_00.Text = "Start Logging"
                L_LOG_00.Text = "Idle"
                stat_log = False
            End If
        End If

        Me.BTN_LOG_00.Enabled = True
    End Sub

    Private Function Exec_LOG(start_stop As Boolean) As Boolean
        Dim Rtn_Val As Boolean
        Dim retSTR() As Byte
        Dim cnt As Integer

        If start_stop Then
            'start
            retSTR = arduin.ID_CMD("l 01 01")
            ' A first reply byte equal to RC_FAIL_ARD marks failure; any other value counts as
            ' success.
            If retSTR(0) = arduin.RC_FAIL_ARD Then
                Rtn_Val = False
            Else
                Rtn_Val = True
            End If
        Else
            'stop
            retSTR = arduin.ID_CMD("l 00 00")
            If retSTR(0) = arduin.RC_FAIL_ARD Then
                Rtn_Val = False
            Else
                'success
                cntDATA = retSTR(1) * 2 ^ 8 + retSTR(2)

                For cnt = 0 To cntDATA - 1

                    ' The first four bytes of a sample form a big-endian time in quarter
                    ' microseconds.
                    uintTIME(cnt) = retSTR(5 * cnt + 3) * 2 ^ 24
                    uintTIME(cnt) += retSTR(5 * cnt + 4) * 2 ^ 16
                    uintTIME(cnt) += retSTR(5 * cnt + 5) * 2 ^ 8
                    uintTIME(cnt) += retSTR(5 * cnt + 6)
                    ' Swaps the two bit pairs of the low nibble of the fifth byte, then keeps four
                    ' bits. For example, 0x01 becomes 0x04.
                    uintDATA(cnt) = retSTR(5 * cnt + 7) << 2
                    uintDATA(cnt) = uintDATA(cnt) Or (retSTR(5 * cnt + 7) >> 2)
                    uintDATA(cnt) = uintDATA(cnt) And &HF
                Next
                ' The default file is rewritten on every successful stop, even when no samples
                ' came back.
                Output_LOG_CSV(strFILEname2)
                ' Get_End_Time needs a sample, so as after a load only samples are drawn.
                If cntDATA > 0 Then
                    Get_End_Time()
                    For cnt = 0 To 3
                        Put_WAVEFORM(cnt, logCT(cnt))
                    Next
                    BTN_LOG_02_Click_Main()
                End If
                Rtn_Val = True
            End If

        End If
        Return Rtn_Val
    End Function

    Private Sub Output_LOG_CSV(ByVal save_file_name As String)
        Try

            Dim sw As New System.IO.StreamWriter(save_file_name)
            Dim cnt As Integer

            sw.WriteLine("#This file is for ACTRL Logger.")
            sw.WriteLine("#Time[us],L3(23),L2(22),L1(21),L0(20)")

            For cnt = 0 To cntDATA - 1

                ' Each row gives the time in microseconds and then bits 3 to 0, with a trailing
                ' comma. The loader reads this same layout back.
                sw.Write(uintTIME(cnt) / 4 & ",")       'convert to us
                sw.Write(CK_BIT(uintDATA(cnt), 3) & ",")
                sw.Write(CK_BIT(uintDATA(cnt), 2) & ",")
                sw.Write(CK_BIT(uintDATA(cnt), 1) & ",")
                sw.Write(CK_BIT(uintDATA(cnt), 0) & ",")
                sw.Write(vbCrLf)

            Next

            sw.Close()
        Catch ex As Exception
                MsgBox("failed to save csv." & vbCrLf & save_file_name & " is being used.")
        End Try
        

    End Sub

    Private Sub Get_End_Time()
        Dim temp1 As Double

        ' Rounds the last sample time up and adds one. For example, 10 quarter microseconds is 2.5
        ' us, which becomes 3 + 1 = 4.
        temp1 = uintTIME(cntDATA - 1) / 4
        lngTIME = Math.Ceiling(temp1) + 1

    End Sub

    Private Sub Put_WAVEFORM(ByVal SEL_DATA As Integer, ByVal TRG_CHART As System.Windows.Forms.DataVisualization.Charting.Chart)
        Dim temp1 As String
        Dim cnt As Integer
        Dim val_NOW As Integer
        Dim val_OLD As Integer
        Dim Val_TIME As Double


        temp1 = "L" & SEL_DATA

        TRG_CHART.Series.Clear()
        TRG_CHART.Series.Add(temp1)
        TRG_CHART.Series(temp1).ChartType = DataVisualization.Charting.SeriesChartType.Line

        val_NOW = CK_BIT(uintDATA(0), SEL_DATA)
        ' The trace starts at x = -1 so the first level shows left of time zero.
        TRG_CHART.Series(temp1).Points.AddXY(-1, val_NOW)

        For cnt = 1 To cntDATA - 1
            val_OLD = val_NOW
            val_NOW = CK_BIT(uintDATA(cnt), SEL_DATA)
            ' Only level changes add points. The old level is placed 0.1 us before the change and
            ' the new level at the change, which draws a near-vertical step.
            If val_NOW <> val_OLD Then
                Val_TIME = uintTIME(cnt) / 4   'convert to us
                TRG_CHART.Series(temp1).Points.AddXY(Val_TIME - 0.1, val_OLD)
                TRG_CHART.Series(temp1).Points.AddXY(Val_TIME, val_NOW)
            End If
        Next
        ' Extends the final level to lngTIME so the line reaches the right edge.
        TRG_CHART.Series(temp1).Points.AddXY(lngTIME, val_NOW)


    End Sub

    Private Sub BTN_LOG_01_Click(sender As Object, e As EventArgs) Handles BTN_LOG_01.Click
        BTN_LOG_01_Click_Main()
    End Sub

    Private Sub BTN_LOG_01_Click_Main()
        Dim cnt As Integer
        Dim XMin As Long
        Dim Xmax As Long

        ' A value is accepted only if it is numeric and lies strictly between -100 and 10^9.
        ' Otherwise the box is reset: the minimum to -1 and the maximum to lngTIME.
        If IsNumeric(TB_LOG_00.Text) AndAlso CLng(TB_LOG_00.Text) > -100 AndAlso CLng(TB_LOG_00.Text) < 10 ^ 9 Then
            XMin = TB_LOG_00.Text
        Else
            TB_LOG_00.Text = "-1"
            XMin = -1
        End If

        If IsNumeric(TB_LOG_01.Text) AndAlso CLng(TB_LOG_01.Text) > -100 AndAlso CLng(TB_LOG_01.Text) < 10 ^ 9 Then
            Xmax = TB_LOG_01.Text
        Else
            TB_LOG_01.Text = lngTIME
            Xmax = lngTIME
        End If

        ' An inverted range, such as a minimum of 50 with a maximum of 20, resets both bounds to
        ' the full -1 to lngTIME view.
        If XMin > Xmax Then
            TB_LOG_00.Text = "-1"
            XMin = -1
            TB_LOG_01.Text = lngTIME
            Xmax = lngTIME

        End If

        For cnt = 0 To 3
            ' The same x range is applied to all four charts so they stay aligned.
            logCT(cnt).ChartAreas(0).AxisX.Minimum = XMin
            logCT(cnt).ChartAreas(0).AxisX.Maximum = Xmax
        Next


    End Sub

    Private Sub BTN_LOG_02_Click(sender As Object, e As EventArgs) Handles BTN_LOG_02.Click
        BTN_LOG_02_Click_Main()

    End Sub

    Private Sub BTN_LOG_02_Click_Main()
        ' Writing the full range into the text boxes and then applying it reuses the validation in
        ' BTN_LOG_01_Click_Main.
        TB_LOG_00.Text = "-1"
        TB_LOG_01.Text = lngTIME
        BTN_LOG_01_Click_Main()
    End Sub

    Private Sub BTN_LOG_04_Click(sender As Object, e As EventArgs) Handles BTN_LOG_04.Click
        Dim sfd As New SaveFileDialog()
        ' Saving is refused while no samples are held, whether from a capture or a load.
        If cntDATA = 0 Then
            MsgBox("No data")
            Return
        End If

        sfd.Title = "Save as..."
        sfd.Filter = "CSV File|*.csv|*.*|*.*"
        ' Index 2 selects the all-files filter.
        sfd.FilterIndex = 2
        sfd.FileName = "log_output.csv"

        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Output_LOG_CSV(sfd.FileName)

        End If
    End Sub

    Private Sub BTN_LOG_03_Click(sender As Object, e As EventArgs) Handles BTN_LOG_03.Click
        Dim ofd As New OpenFileDialog()
        Dim temp1() As String
        Dim cnt As Integer
        Dim buffer As Byte

        ofd.Title = "Open"

        ofd.Filter = "CSV File|*.csv|*.*|*.*"
        ofd.FilterIndex = 2
        If ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Return
        End If

        Dim measFileName As String
        measFileName = ofd.FileName

        If System.IO.File.Exists(measFileName) Then

            Using sr As New System.IO.StreamReader(measFileName)
                Dim str As String
                str = sr.ReadLine()
                ' Only files whose first line matches the header written by Output_LOG_CSV are read;
                ' later lines starting with '#' and blank lines are skipped.
                If str = "#This file is for ACTRL Logger." Then

                    ' The count restarts, so loaded rows overwrite earlier data. Any syntax error
                    ' sets it to 0, and then nothing is drawn.
                    cntDATA = 0
                    Do While sr.Peek() >= 0
                        str = sr.ReadLine()
                        If str <> "" AndAlso (Not (str.Substring(0, 1) = "#")) Then
                            temp1 = str.Split(","c)
                            ' The row limit matches the 4096-entry arrays.
                            If temp1.Length < 5 OrElse cntDATA > uintTIME.Length - 1 Then    'too short column or too many rows
                                MsgBox("Syntax error")
                                cntDATA = 0
                                Exit Do
                            End If
                            For cnt = 0 To 4
                                If Not IsNumeric(temp1(cnt)) Then
                                    MsgBox("Syntax error")
                                    cntDATA = 0
                                    ' GoTo leaves both loops but stays inside the Using block, so
                                    ' the reader is still disposed.
                                    GoTo ExitHere
                                End If
                            Next
                            ' The file holds microseconds; uintTIME counts quarter microseconds.
                            uintTIME(cntDATA) = CDbl(temp1(0)) * 4
                            buffer = 0
                            For cnt = 1 To 4
                                ' Columns 1 to 4 map to bits 3 to 0, and any positive value sets
                                ' the bit. For example, the row "2.5,1,0,0,1" gives a time of 10
                                ' and data of 9.
                                If temp1(cnt) > 0 Then
                                    buffer += 2 ^ (4 - cnt)
                                End If
                            Next
                            uintDATA(cntDATA) = buffer

                            cntDATA += 1
                        End If
                    Loop

                Else
                    MsgBox("Not Log file.")
                End If

ExitHere:
            End Using

            If cntDATA > 0 Then
                Get_End_Time()
                For cnt = 0 To 3
                    Put_WAVEFORM(cnt, logCT(cnt))
                Next
                BTN_LOG_02_Click_Main()
                ' Controls are enabled only after a load that yields at least one sample.
                enable_forms(True)

            End If

        Else
            MsgBox("No File")
            Return

        End If


    End Sub
End Class
