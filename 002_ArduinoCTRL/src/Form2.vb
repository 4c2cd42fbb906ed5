''' <summary>
''' Drives a four-line logic logger over the arduin link and shows its samples. A start command
''' begins capture; a stop command returns the samples, which are unpacked into the shared
''' uintTIME/uintDATA arrays, saved to CSV and drawn as one square-wave chart per line. The same
''' arrays can instead be filled by loading such a CSV. Every view path then runs Get_End_Time,
''' Put_WAVEFORM for each chart and the full-range reset, in that order, because the waveform's last
''' point and the default axis end both come from lngTIME. The X range comes from the two text boxes
''' or from a left-drag across any chart, and an I2C decoder turns two chosen lines into text.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Control arrays filled in Form2_Load so the four charts and their controls can be handled by
    ''' index; index n of logCT shows line Ln.
    ''' </summary>
    Dim logCT() As DataVisualization.Charting.Chart
    Dim logBTN() As Button
    Dim logTB() As TextBox
    Dim logCB() As ComboBox

    ''' <summary>
    ''' Mouse-down and latest mouse-move of a left-drag on a chart; sPos is Nothing whenever no drag
    ''' is in progress.
    ''' </summary>
    Dim sPos As MouseEventArgs
    Dim ePos As MouseEventArgs

    Dim stat_log As Boolean                                                       'ロガーの状態
    Dim cntDATA As Integer                                                        'データ数
    ''' <summary>
    ''' Raw timestamps in quarter units of the CSV's Time[us] column, so every place that shows or
    ''' saves a time divides by 4. Entries past cntDATA - 1 are stale.
    ''' </summary>
    Dim uintTIME(4095) As UInt32                                                  '符号なし整数(4095)※時間
    ''' <summary>
    ''' One byte per sample, holding lines L0 to L3 in bits 0 to 3, read back through CK_BIT with
    ''' the bit number.
    ''' </summary>
    Dim uintDATA(4095) As Byte                                                    'バイト型(4095)※データ
    ''' <summary>
    ''' End of the full X range. It starts at 100 before any data and is then set by Get_End_Time;
    ''' it is also the default upper bound whenever a range text box is invalid.
    ''' </summary>
    Dim lngTIME As Int64                                                          '長整数※時間

    ''' <summary>
    ''' Plot width in pixels for drag-to-time mapping. Each drag handler overwrites it with the
    ''' chart width minus 96, a 48-pixel margin on each side.
    ''' </summary>
    Dim PB_width As Integer = 1200                                                '表示幅は1200としておく

    ''' <summary>
    ''' Relative path, so the file lands in the current working directory, and it is overwritten on
    ''' every successful stop.
    ''' </summary>
    Dim strFILEname2 As String = "./log_output.csv"                               'csvの名前を設定

    ''' <summary>
    ''' This runs once, when the window is first shown; the hide in Form2_Closing keeps the logger
    ''' state and data for the next show.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) _
    Handles Me.Load

        '各種初期化
        logCT = {CT_LOG_00, CT_LOG_01, CT_LOG_02, CT_LOG_03}
        ' Order matters: enable_forms switches entries 0 to 2 and 5 by position, leaving
        ' BTN_LOG_03, 04 and 06 always enabled.
        logBTN = {BTN_LOG_00, BTN_LOG_01, BTN_LOG_02, BTN_LOG_03, BTN_LOG_04, BTN_LOG_05, BTN_LOG_06}
        logTB = {TB_LOG_00, TB_LOG_01}
        logCB = {CB_LOG_00, CB_LOG_01}

        stat_log = False                                                          'ロガーの状態
        BTN_LOG_00.Text = "Start Logging"
        L_LOG_00.Text = "Idle"
        cntDATA = 0                                                               'データ数をクリア
        ' Gives the empty charts a default range of -1 to 100 until data arrives.
        lngTIME = 100                                                             'システム上最後の時間

        Dim strCBINT As Integer
        For strCBINT = 0 To logCB.Length - 1
            logCB(strCBINT).SelectedIndex = 0
        Next

        ' Only the start button is usable before any data exists, since the range, zoom and I2C
        ' controls all read the sample arrays.
        Call enable_forms(False)
        BTN_LOG_00.Enabled = True
    End Sub

    Private Sub Form2_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Callers turn the start/stop button back on themselves after calling this, because it does
    ''' not touch BTN_LOG_00.
    ''' </summary>
    Private Sub enable_forms(ByVal SW As Boolean)
        Dim strBTNINT As Integer
        For strBTNINT = 0 To 2
            logBTN(strBTNINT).Enabled = SW
        Next
        logBTN(5).Enabled = SW
        Dim strTBINT As Integer
        For strTBINT = 0 To logTB.Length - 1
            logTB(strTBINT).Enabled = SW
        Next
        Dim strCBINT As Integer
        For strCBINT = 0 To logCB.Length - 1
            logCB(strCBINT).Enabled = SW
        Next
        Exit Sub
    End Sub

    Private Sub BTN_LOG_00_Click(sender As Object, e As EventArgs) Handles BTN_LOG_00.Click
        ' Everything is locked while the device command runs, and only BTN_LOG_00 is re-enabled at
        ' the end. During a capture, therefore, only the stop button (plus open, save and clear)
        ' stays usable.
        Call enable_forms(False)
        If stat_log = True Then                                                   'ロガーが動いている場合
            ' Stopping also pulls, saves and draws the samples inside Exec_LOG. The analysis
            ' controls come back only if that succeeded, but the form returns to idle either way.
            Dim logRET As Boolean = Exec_LOG(False)
            If logRET = False Then                                                'ロガー呼び出しに失敗したら
                MsgBox("Teensy communication error.")
            Else
                Call enable_forms(True)
            End If
            BTN_LOG_00.Text = "Start Logging"
            L_LOG_00.Text = "Idle"
            stat_log = False
        Else                                                                      'ロガーが動いていない場合
            ' On a failed start the state stays idle, so the next click tries to start again
            ' rather than stop.
            Dim logRET As Boolean = Exec_LOG(True)
            If logRET = True Then                                                 'ロガー呼び出しに成功したら
                BTN_LOG_00.Text = "Stop Logging and Show result"
                L_LOG_00.Text = "Logging..."
                stat_log = True
            Else                                                                  'ロガー呼び出しに失敗したら
                MsgBox("Teensy communication error.")
                BTN_LOG_00.Text = "Start Logging"
                L_LOG_00.Text = "Idle"
                stat_log = False
            End If
        End If
        BTN_LOG_00.Enabled = True
    End Sub

    ''' <summary>
    ''' With True it only sends the start command. With False it sends the stop command and treats
    ''' the reply as the capture, rebuilding the arrays, CSV and charts. The result is False only
    ''' when the reply's first byte equals arduin.RC_FAIL_ARD.
    ''' </summary>
    Private Function Exec_LOG(ByVal start_stop As Boolean) As Boolean
        Dim recData() As Byte                                                     '受信データ
        If start_stop = True Then
            recData = arduin.ID_CMD("l 01 01")
            If recData(0) = arduin.RC_FAIL_ARD Then                               '失敗したら
                Return False : Exit Function
            Else                                                                  '成功したら
                Return True : Exit Function
            End If
        End If
        recData = arduin.ID_CMD("l 00 00")
        If recData(0) = arduin.RC_FAIL_ARD Then                                   '失敗したら
            Return False : Exit Function
        End If
        ' The reply's bytes 1 and 2 form a big-endian sample count; for example, bytes 1 and 2
        ' giving 1 and 2 mean 1 * 256 + 2 = 258 samples.
        cntDATA = recData(1) * 2 ^ 8 + recData(2)                                 '配列のサイズを求める
        Dim cntINT As Integer
        ' Sample k takes five bytes starting at 5k + 3: four bytes of big-endian time, then the
        ' line byte. Sample 0 uses bytes 3 to 6 for time and byte 7 for lines; sample 1 starts at
        ' byte 8.
        For cntINT = 0 To cntDATA - 1                                             'データの変換
            uintTIME(cntINT) = recData(5 * cntINT + 3) * 2 ^ 24
            uintTIME(cntINT) = uintTIME(cntINT) + recData(5 * cntINT + 4) * 2 ^ 16
            uintTIME(cntINT) = uintTIME(cntINT) + recData(5 * cntINT + 5) * 2 ^ 8
            uintTIME(cntINT) = uintTIME(cntINT) + recData(5 * cntINT + 6)
            uintDATA(cntINT) = recData(5 * cntINT + 7)
        Next
        'csv保存と終了時間の取得
        Call Output_LOG_CSV(strFILEname2)
        ' Get_End_Time needs a sample, so, as after a load, nothing is drawn without one.
        If cntDATA = 0 Then Return True
        Call Get_End_Time()

        For cntINT = 0 To 3
            Call Put_WAVEFORM(cntINT, logCT(cntINT))
        Next
        ' Resets both text boxes to the full -1 to lngTIME range so a new capture is not shown
        ' through an old zoom.
        Call BTN_LOG_02_Click_Main()

        Return True
    End Function

    ''' <summary>
    ''' A write failure of any kind is reported as the file being in use, and the logger state is
    ''' left unchanged.
    ''' </summary>
    Private Sub Output_LOG_CSV(ByVal save_file_name As String)
        Try
            Dim saveStrStream As New System.IO.StreamWriter(save_file_name)       '書き込みのストリームを設定
            saveStrStream.WriteLine("#This file is for ACTRL Logger.")            'ロガーのファイル
            saveStrStream.WriteLine("#Time[us],L3(23),L2(22),L1(21),L0(20)")      'タイムスタンプ

            Dim cntINT As Integer                                                 'カウンター
            For cntINT = 0 To cntDATA - 1
                ' Each row is time / 4 followed by L3, L2, L1, L0 as CK_BIT values, each with a
                ' trailing comma. A raw time of 1001 is written as 250.25, and the extra comma
                ' yields a sixth empty field that the loader ignores.
                saveStrStream.Write(uintTIME(cntINT) / 4 & ",")                   '時間
                saveStrStream.Write(CK_BIT(uintDATA(cntINT), 3) & ",")            'L3
                saveStrStream.Write(CK_BIT(uintDATA(cntINT), 2) & ",")            'L2
                saveStrStream.Write(CK_BIT(uintDATA(cntINT), 1) & ",")            'L1
                saveStrStream.Write(CK_BIT(uintDATA(cntINT), 0) & ",")            'L0
                saveStrStream.Write(vbCrLf)
            Next
            saveStrStream.Close()                                                 '書き込みの終了
        Catch ex As Exception
            'ファイルが既に使用されていたら
            MsgBox("failed to save csv." & vbCrLf & _
                  save_file_name & " is being used.")
        End Try
    End Sub

    ''' <summary>
    ''' Needs cntDATA of at least 1, because it reads the last sample.
    ''' </summary>
    Private Sub Get_End_Time()                                                    '終了時間を求める
        Dim eTIME As Double = uintTIME(cntDATA - 1) / 4
        ' Rounds the last time up and adds one, so the final level stays visible past the last
        ' edge. A raw 4001 is 1000.25, which gives 1001 + 1 = 1002.
        lngTIME = Math.Ceiling(eTIME) + 1
    End Sub

    ''' <summary>
    ''' Rebuilds the chart from scratch as a square wave for line SEL_DATA. Clearing the series also
    ''' removes the red selection marks left by a drag. Callers ensure at least one sample exists.
    ''' </summary>
    Private Sub Put_WAVEFORM(ByVal SEL_DATA As Integer, _
                             ByVal TRG_CHART As DataVisualization.Charting.Chart)
        Dim strTAG As String                                                      'タグ
        strTAG = "L" & SEL_DATA                                                   '合体させる
        TRG_CHART.Series.Clear()                                                  'シリーズをクリアにする。
        TRG_CHART.Series.Add(strTAG)                                              'タグを付けたシリーズを追加する
        TRG_CHART.Series(strTAG).ChartType = DataVisualization.Charting.SeriesChartType.Line 'チャートは線図にする

        Dim cntINT As Integer                                                     'カウンター
        Dim bytBUFF, bytBUFFP As Integer                                          '整数(バッファ、バッファ過去)
        Dim sglBUFF As Double                                                     '倍精度(バッファ)
        bytBUFF = CK_BIT(uintDATA(0), SEL_DATA)                                   'ビット要求

        ' A point at x = -1 carries the first level back to the left edge of the default range,
        ' which also starts at -1.
        TRG_CHART.Series(strTAG).Points.AddXY(-1, bytBUFF)                        '先頭のためのダミー

        For cntINT = 1 To cntDATA - 1
            bytBUFFP = bytBUFF
            bytBUFF = CK_BIT(uintDATA(cntINT), SEL_DATA)
            ' Points are added only where the level changes, so a line that never toggles gets
            ' just the -1 point and the end point.
            If bytBUFF <> bytBUFFP Then                                           '変わった部位を
                sglBUFF = uintTIME(cntINT) / 4
                ' Plotting the old level 0.1 before the edge and the new level at the edge makes a
                ' near-vertical step. With a level of 0 changing to 1 at raw time 40, the points
                ' are (9.9, 0) and (10, 1).
                TRG_CHART.Series(strTAG).Points.AddXY(sglBUFF - 0.1, bytBUFFP)
                TRG_CHART.Series(strTAG).Points.AddXY(sglBUFF, bytBUFF)
            End If
        Next
        ' Holds the last level out to lngTIME, the right end of the default range.
        TRG_CHART.Series(strTAG).Points.AddXY(lngTIME, bytBUFF)                   '末端用に入れる
        Return
    End Sub

    Private Sub BTN_LOG_01_Click(sender As Object, e As EventArgs) Handles BTN_LOG_01.Click
        Call BTN_LOG_01_Click_Main()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Applies the text boxes as the shared X range of all four charts. A box is accepted only when
    ''' numeric and strictly between -100 and 10^9; otherwise it is rewritten to -1 or lngTIME.
    ''' Equal bounds pass, since only a start above the end resets both.
    ''' </summary>
    Private Sub BTN_LOG_01_Click_Main()
        Dim cntINT As Integer
        Dim TB00, TB01 As Long

        ' CLng rounds fractional text, but TB00 takes the text itself through Long conversion, so
        ' "12.6" becomes 13 for both the check and the value.
        If IsNumeric(TB_LOG_00.Text) AndAlso _
           CLng(TB_LOG_00.Text) > -100 AndAlso _
           CLng(TB_LOG_00.Text) < 10 ^ 9 Then
            TB00 = TB_LOG_00.Text
        Else
            TB_LOG_00.Text = -1
            TB00 = -1
        End If

        If IsNumeric(TB_LOG_01.Text) AndAlso _
           CLng(TB_LOG_01.Text) > -100 AndAlso _
           CLng(TB_LOG_01.Text) < 10 ^ 9 Then
            TB01 = TB_LOG_01.Text
        Else
            TB_LOG_01.Text = lngTIME
            TB01 = lngTIME
        End If

        ' A reversed range is not swapped. With 500 and 200, both boxes fall back to the full
        ' range.
        If TB00 > TB01 Then
            TB_LOG_00.Text = -1
            TB00 = -1
            TB_LOG_01.Text = lngTIME
            TB01 = lngTIME
        End If

        For cntINT = 0 To 3
            logCT(cntINT).ChartAreas(0).AxisX.Minimum = TB00
            logCT(cntINT).ChartAreas(0).AxisX.Maximum = TB01
        Next
        Exit Sub
    End Sub

    Private Sub BTN_LOG_02_Click(sender As Object, e As EventArgs) Handles BTN_LOG_02.Click
        Call BTN_LOG_02_Click_Main()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Full range is -1 to lngTIME, matching the first and last points Put_WAVEFORM plots.
    ''' </summary>
    Private Sub BTN_LOG_02_Click_Main()
        TB_LOG_00.Text = -1
        TB_LOG_01.Text = lngTIME
        Call BTN_LOG_01_Click_Main()
        Exit Sub
    End Sub

    Private Sub BTN_LOG_04_Click(sender As Object, e As EventArgs) Handles BTN_LOG_04.Click
        Dim SaveFileDialog1 As New SaveFileDialog()                               'ファイルダイアログ

        ' The save-as button stays enabled even with no samples, so this guard is the only stop on
        ' writing an empty file from it.
        If cntDATA = 0 Then
            MsgBox("No data")
            Exit Sub
        End If
        SaveFileDialog1.Title = "Save as..."                                      'タイトル
        SaveFileDialog1.Filter = "CSV File|*.csv|*.*|*.*"                          'フィルタ
        ' FilterIndex is 1-based, so 2 selects the second pair in the filter string, the all-files
        ' entry.
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.FileName = "log_output.csv"
        '選択結果に従ってファイル保存
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Call Output_LOG_CSV(SaveFileDialog1.FileName)
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Rebuilds the arrays from a CSV in Output_LOG_CSV's format, then runs the same draw sequence
    ''' as a stop. It also enables the analysis controls, so a saved capture can be studied without
    ''' the device.
    ''' </summary>
    Private Sub BTN_LOG_03_Click(sender As Object, e As EventArgs) Handles BTN_LOG_03.Click
        Dim OpenFileDialog1 As New OpenFileDialog()                               'ファイルダイアログ

        OpenFileDialog1.Title = "Open"                                            'ファイルダイアログのタイトル
        OpenFileDialog1.Filter = "CSV File|*.csv|*.*|*.*"                          'ファイルダイアログのフィルタ
        OpenFileDialog1.FilterIndex = 2

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then                    'OKなら
            Dim strTAG As String
            strTAG = OpenFileDialog1.FileName
            If System.IO.File.Exists(strTAG) = True Then                          'ファイルがある場合
                Using strOPEN As New System.IO.StreamReader(strTAG)                 '読み込む場合
                    Dim strBUFF As String = strOPEN.ReadLine                         'ロガーのファイル(#This..)を読んで、
                    ' Only an exact first line is accepted. On a mismatch cntDATA keeps its old
                    ' value, so earlier samples stay and are redrawn below.
                    If strBUFF = "#This file is for ACTRL Logger." Then               '合っていたら
                        ' Counting restarts before any row is checked, so a syntax error leaves
                        ' cntDATA at 0 and nothing is drawn, even though some array entries were
                        ' already overwritten.
                        cntDATA = 0
                        '時間記録を配列にうつす
                        Do Until strOPEN.Peek() < 0                                   'EOFまで
                            strBUFF = strOPEN.ReadLine                               'ロガーのファイルを読み取る
                            If strBUFF <> "" AndAlso strBUFF.Substring(0, 1) <> "#" Then '行頭が#、空行だったら読み込まない。(コメントを想定)
                                Dim strSPL() As String = strBUFF.Split(",")           '読み込んだ内容を配列化(コンマで区切る)
                                '読み込んだ内容がおかしかったら
                                ' A short row, or one more than the 4096 that the arrays hold.
                                If strSPL.Length < 5 OrElse cntDATA > uintTIME.Length - 1 Then
                                    MsgBox("Syntax error")
                                    cntDATA = 0                                         'データ数をクリア
                                    Exit Do
                                End If

                                Dim bytBUFF As Byte, cntINT As Integer
                                For cntINT = 0 To 4
                                    If IsNumeric(strSPL(cntINT)) = False Then
                                        MsgBox("Syntax error")
                                        cntDATA = 0                                   'データ数をクリア
                                        Exit Do
                                    End If
                                Next

                                ' Undoes the divide by 4 of the saved file, and the
                                ' Double-to-UInt32 conversion rounds. A row time of "250.25"
                                ' becomes raw 1001.
                                uintTIME(cntDATA) = CDbl(strSPL(0)) * 4
                                bytBUFF = 0
                                For cntINT = 1 To 4
                                    ' Any field above 0 counts as high, and field n sets bit 4 -
                                    ' n, so L3 in field 1 becomes bit 3 and L0 in field 4 becomes
                                    ' bit 0. The row "10,1,0,0,1" stores raw time 40 and the byte
                                    ' 9.
                                    If strSPL(cntINT) > 0 Then                        'L3,L2,L1,L0がHighなら
                                        bytBUFF = bytBUFF + 2 ^ (4 - cntINT)
                                    End If
                                Next
                                uintDATA(cntDATA) = bytBUFF
                                cntDATA += 1                                          'データ数を増やす
                            End If
                        Loop
                    Else                                                              '合っていなかったら
                        MsgBox("Not Log file.")                                       'ログファイルではない。
                    End If
                End Using
                ' With no rows read, the charts and controls are left as they were.
                If cntDATA > 0 Then
                    Dim cntINT As Integer
                    Call Get_End_Time()
                    For cntINT = 0 To 3
                        Call Put_WAVEFORM(cntINT, logCT(cntINT))
                    Next
                    Call BTN_LOG_02_Click_Main()
                    Call enable_forms(True)
                End If
            Else                                                                  'ファイルがない場合
                MsgBox("No File")
            End If
        End If
        Exit Sub
    End Sub

    Private Sub CT_LOG_MouseDown(sender As Object, e As MouseEventArgs) _
    Handles CT_LOG_00.MouseDown, CT_LOG_01.MouseDown, _
            CT_LOG_02.MouseDown, CT_LOG_03.MouseDown                              'マウスがダウンした時
        ' Setting both ends to the press point makes an immediate release with no movement select
        ' a zero-width span, which is ignored.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sPos = e : ePos = e
        End If
    End Sub
    Private Sub CT_LOG_MouseMove(sender As Object, e As MouseEventArgs) _
    Handles CT_LOG_00.MouseMove, CT_LOG_01.MouseMove, _
            CT_LOG_02.MouseMove, CT_LOG_03.MouseMove                              'マウスが移動した時
        ' A drag is only one that began with a mouse-down on a chart.
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso sPos IsNot Nothing Then '左ボタンなら
            Dim seSeries As New DataVisualization.Charting.Series
            Dim eeSeries As New DataVisualization.Charting.Series
            Dim reSeries As New DataVisualization.Charting.Series

            ' The X axis drawing area is taken as the chart width less 48 pixels on each side. A
            ' chart 1296 pixels wide gives 1200.
            PB_width = logCT(0).Width - 96                                        '表示幅

            Dim sglAX, sglBX As Long
            Dim cntCHART As Integer

            For cntCHART = 0 To 3
                ' Redrawing first erases the selection marks of the previous move event.
                Call Put_WAVEFORM(cntCHART, logCT(cntCHART))
            Next

            ' The ends are ordered so a leftward drag gives the same span as a rightward one, and
            ' both are shifted by the 48-pixel left margin.
            If sPos.X < ePos.X Then                                               '開始位置が終了位置より小さかったら
                sglAX = sPos.X - 48
                sglBX = ePos.X - 48
            Else                                                                  '終了位置が開始位置以下なら
                sglAX = ePos.X - 48
                sglBX = sPos.X - 48
            End If

            If sglAX <> sglBX Then
                Dim sglMIN, sglMAX As Long
                Dim sglSA, sglSB As Single
                ' Pixel fractions are mapped onto the range in the text boxes, falling back to -1
                ' and lngTIME, which is the range the axes show after any apply.
                sglMIN = -1 : sglMAX = lngTIME
                If IsNumeric(TB_LOG_00.Text) = True Then
                    sglMIN = TB_LOG_00.Text
                End If
                If IsNumeric(TB_LOG_01.Text) = True Then
                    sglMAX = TB_LOG_01.Text
                End If

                ' With PB_width 1200, a drag from x 348 to 648 gives 300 / 1200 = 0.25 and 600 /
                ' 1200 = 0.5. Clamping keeps drags past the plot edges at the range ends.
                sglSA = CSng(sglAX) / PB_width
                sglSB = CSng(sglBX) / PB_width

                If sglSA < 0 Then
                    sglSA = 0
                ElseIf sglSA > 1 Then
                    sglSA = 1
                End If
                If sglSB < 0 Then
                    sglSB = 0
                ElseIf sglSB > 1 Then
                    sglSB = 1
                End If

                Dim sglTA, sglTB As Long
                ' Continuing that example over -1 to 1002: the span is 1003, so CLng(250.75) - 1 =
                ' 250, and CLng(501.5) rounds half to even, giving 502 - 1 = 501.
                sglTA = CLng((sglMAX - sglMIN) * sglSA) + sglMIN
                sglTB = CLng((sglMAX - sglMIN) * sglSB) + sglMIN

                '描画
                seSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line  'チャートのタイプ
                seSeries.Color = Color.Red                                            'チャートの色
                seSeries.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid 'DashStyle
                seSeries.Points.AddXY(sglTA, 0)                                       '始端を追加
                seSeries.Points.AddXY(sglTA, 1)                                       '終端を追加
                eeSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line  'チャートのタイプ
                eeSeries.Color = Color.Red                                            'チャートの色
                eeSeries.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid 'DashStyle
                eeSeries.Points.AddXY(sglTB, 0)                                       '始端を追加
                eeSeries.Points.AddXY(sglTB, 1)                                       '終端を追加
                reSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line  'チャートのタイプ
                reSeries.Color = Color.Red                                            'チャートの色
                reSeries.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash 'DashStyle
                reSeries.Points.AddXY(sglTA, 0.5)                                     '始端を追加
                reSeries.Points.AddXY(sglTB, 0.5)                                     '終端を追加

                ' The same three marker series go onto every chart. The axes are pinned again so
                ' the added points cannot change the visible range.
                For cntCHART = 0 To 3
                    logCT(cntCHART).Series.Add(seSeries)                              'シリーズを追加する
                    logCT(cntCHART).Series.Add(eeSeries)                              'シリーズを追加する
                    logCT(cntCHART).Series.Add(reSeries)                              'シリーズを追加する
                    logCT(cntCHART).ChartAreas(0).AxisX.Minimum = sglMIN              '最小値をセット
                    logCT(cntCHART).ChartAreas(0).AxisX.Maximum = sglMAX              '最大値をセット
                Next
            End If
            ' ePos is updated only after drawing, so the marks shown trail the pointer by one move
            ' event.
            ePos = e
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Repeats the move handler's mapping using the last recorded ePos, not the release point. It
    ''' then writes the times into the text boxes and applies them through the usual validation, so
    ''' each drag zooms into the current view.
    ''' </summary>
    Private Sub CT_LOG_MouseUp(sender As Object, e As MouseEventArgs) _
    Handles CT_LOG_00.MouseUp, CT_LOG_01.MouseUp, _
            CT_LOG_02.MouseUp, CT_LOG_03.MouseUp                                  'マウスがアップした時
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso sPos IsNot Nothing Then '左ボタンなら

            Dim cntCHART As Integer
            For cntCHART = 0 To 3
                Call Put_WAVEFORM(cntCHART, logCT(cntCHART))
            Next

            PB_width = logCT(0).Width - 96                                        '表示幅

            Dim lngAX, lngBX As Long
            If sPos.X < ePos.X Then                                               '開始位置が終了位置より小さかったら
                lngAX = sPos.X - 48                                               '左をあわせる(わずか48ピクセルずれている分を調整)
                lngBX = ePos.X - 48
            Else                                                                  '終了位置が開始位置以下なら
                lngAX = ePos.X - 48
                lngBX = sPos.X - 48
            End If

            ' A click without movement skips the zoom, but the redraw above has still removed any
            ' marks.
            If lngAX <> lngBX Then
                Dim sglMIN, sglMAX As Long
                Dim sglSA, sglSB As Single
                sglMIN = -1 : sglMAX = lngTIME                                    '最小、最大時間
                If IsNumeric(TB_LOG_00.Text) = True Then
                    sglMIN = TB_LOG_00.Text
                End If
                If IsNumeric(TB_LOG_01.Text) = True Then
                    sglMAX = TB_LOG_01.Text
                End If

                sglSA = CSng(lngAX) / PB_width
                sglSB = CSng(lngBX) / PB_width

                If sglSA < 0 Then
                    sglSA = 0
                ElseIf sglSA > 1 Then
                    sglSA = 1
                End If
                If sglSB < 0 Then
                    sglSB = 0
                ElseIf sglSB > 1 Then
                    sglSB = 1
                End If

                Dim sglTA, sglTB As Long
                sglTA = CLng((sglMAX - sglMIN) * sglSA) + sglMIN
                sglTB = CLng((sglMAX - sglMIN) * sglSB) + sglMIN

                TB_LOG_00.Text = sglTA
                TB_LOG_01.Text = sglTB
                Call BTN_LOG_01_Click_Main()
            End If
            ' The drag ends here; a later mouse-up without a mouse-down is not one.
            sPos = Nothing
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Decodes I2C traffic from the captured samples by treating the two chosen bits as SDA and
    ''' SCL. It works only on recorded samples, so each edge is the change between two consecutive
    ''' entries. It returns one line per START, with its time / 4, the decoded bytes and any STOP,
    ''' plus a trailing line break; with no START found, only that break is returned.
    ''' </summary>
    Private Function Trans_I2C(ByVal SEL_SDA, _
                               ByVal SEL_SCL, _
                               ByVal TIMEOUT_MS) As String                        'I2Cのトランザクションを示す
        Dim cntint As Integer                                                     'カウンタ
        Dim rettext As String = ""                                                'データを入れる

        'フラグを定義
        Dim stat_start_stop As Boolean = False                                    'Start or Stopの状態(スタートならばTrue)
        Dim stat_RW As Boolean = False                                            'アドレスバイト(R/W付き)ならTrue
        Dim stat_SendByte As Boolean = False                                      '8ビット受信済み(ACK/NACKビット中True)
        Dim stat_ACKNACK As Boolean = False                                       'ACKならTrue
        Dim SendByte As Byte = 0                                                  '送られたバイトデータ
        Dim bitCNT As Integer = 0                                                 'ビットカウンタ

        Dim bytereadtime As UInt32                                                '現在の時間
        bytereadtime = uintTIME(0)
        Dim SDA_P, SCL_P As Byte                                                  '前回のSDA/SCL
        Dim SDA_C, SCL_C As Byte                                                  '現在のSDA/SCL
        SDA_P = CK_BIT(uintDATA(0), SEL_SDA)                                      '初期状態
        SCL_P = CK_BIT(uintDATA(0), SEL_SCL)

        For cntint = 1 To cntDATA - 1                                             '0行目は既に読み込んでいるため1行目から
            bytereadtime = uintTIME(cntint)                                       '現在の時間
            SDA_C = CK_BIT(uintDATA(cntint), SEL_SDA)
            SCL_C = CK_BIT(uintDATA(cntint), SEL_SCL)
            ' Bits are taken only inside a transaction on an SCL rising edge, MSB first. The ninth
            ' rising edge is the acknowledge bit, where a low SDA means ACK.
            If stat_start_stop = True AndAlso SCL_P = 0 AndAlso SCL_C = 1 Then    'SCLの立ち上がりの瞬間
                If bitCNT < 8 Then                                                'ビットが8つ未満
                    ' The first bit lands in bit 7; after eight edges, a line held high throughout
                    ' gives 255.
                    SendByte = SendByte Or (SDA_C << (7 - bitCNT))                '現在のＳＤＡの状態をビットシフトさせ代入
                    bitCNT = bitCNT + 1                                           'bitカウンタアップ
                ElseIf bitCNT = 8 Then
                    stat_SendByte = True
                    If SDA_C = 0 Then stat_ACKNACK = True
                End If
            ElseIf stat_SendByte = True AndAlso SCL_P = 1 AndAlso SCL_C = 0 Then
                'バイトの受信後、SCLの立ち下がりに
                'ACKなりNACKなりを表示
                If stat_RW = True Then
                    ' The first byte after a START is shown as its upper seven bits plus the
                    ' direction from bit 0. For example, 0xA1 is passed as 0x50 and marked (R).
                    rettext = rettext & BYTE2HEX(SendByte >> 1)                   'R/Wを除く
                    If CK_BIT(SendByte, 0) = 1 Then
                        rettext = rettext & "(R)"
                    Else
                        rettext = rettext & "(W)"
                    End If
                Else
                    rettext = rettext & BYTE2HEX(SendByte)
                End If
                If stat_ACKNACK = True Then
                    rettext = rettext & "(A) "
                Else
                    rettext = rettext & "(N) "
                End If
                'フラグのクリア
                stat_RW = False                                                   'フラグクリア
                bitCNT = 0                                                        'カウンタをクリア
                SendByte = 0                                                      's Byteをクリア
                stat_SendByte = False                                             'フラグクリア
                stat_ACKNACK = False                                              'フラグクリア

            ElseIf SCL_P = 1 AndAlso SCL_C = 1 Then
                If SDA_P = 1 AndAlso SDA_C = 0 Then
                    'Start condition
                    If rettext = "" Then
                        rettext = "I2C Analysis, SDA=" & CB_LOG_00.SelectedItem & ", SCL=" & CB_LOG_01.SelectedItem & vbCrLf
                        rettext = rettext & bytereadtime / 4 & vbTab
                    Else
                        rettext = rettext & vbCrLf & bytereadtime / 4 & vbTab
                    End If
                    rettext = rettext & "START "
                    stat_start_stop = True                                        '開始フラグ
                    ' After a START, the next byte is treated as the address byte.
                    stat_RW = True
                    bitCNT = 0                                                    'カウンタをクリア
                    SendByte = 0                                                  'データをクリア
                    stat_SendByte = False                                         'フラグクリア
                    stat_ACKNACK = False                                          'フラグクリア
                ElseIf SDA_P = 0 AndAlso SDA_C = 1 Then
                    'Stop condition
                    rettext = rettext & "STOP "
                    stat_start_stop = False                                       'StopなのでStartフラグを下ろす
                    stat_RW = False                                               'フラグクリア
                    bitCNT = 0                                                    'カウンタをクリア
                    SendByte = 0                                                  'データをクリア
                    stat_SendByte = False                                         'フラグクリア
                    stat_ACKNACK = False                                          'フラグクリア
                End If
            End If
            SDA_P = SDA_C
            SCL_P = SCL_C
        Next
        Return rettext & vbCrLf
    End Function

    Private Sub BTN_LOG_05_Click(sender As Object, e As EventArgs) Handles BTN_LOG_05.Click
        'テキストボックスに書き込み
        TB_LOG_02.AppendText(Trans_I2C(CB_LOG_00.SelectedIndex, CB_LOG_01.SelectedIndex, 100))
    End Sub

    Private Sub BTN_LOG_06_Click(sender As Object, e As EventArgs) Handles BTN_LOG_06.Click
        TB_LOG_02.Clear()
    End Sub
End Class
