<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.BTN_LOG_00 = New System.Windows.Forms.Button()
        Me.L_LOG_00 = New System.Windows.Forms.Label()
        Me.CT_LOG_00 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CT_LOG_01 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CT_LOG_02 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CT_LOG_03 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_LOG_00 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_LOG_01 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BTN_LOG_01 = New System.Windows.Forms.Button()
        Me.BTN_LOG_02 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BTN_LOG_04 = New System.Windows.Forms.Button()
        Me.BTN_LOG_03 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_LOG_00 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_LOG_01 = New System.Windows.Forms.ComboBox()
        Me.TB_LOG_02 = New System.Windows.Forms.TextBox()
        Me.BTN_LOG_05 = New System.Windows.Forms.Button()
        Me.BTN_LOG_06 = New System.Windows.Forms.Button()
        CType(Me.CT_LOG_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CT_LOG_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CT_LOG_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CT_LOG_03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_LOG_00
        '
        Me.BTN_LOG_00.Location = New System.Drawing.Point(12, 11)
        Me.BTN_LOG_00.Name = "BTN_LOG_00"
        Me.BTN_LOG_00.Size = New System.Drawing.Size(240, 21)
        Me.BTN_LOG_00.TabIndex = 0
        Me.BTN_LOG_00.Text = "Start Logging"
        Me.BTN_LOG_00.UseVisualStyleBackColor = True
        '
        'L_LOG_00
        '
        Me.L_LOG_00.AutoSize = True
        Me.L_LOG_00.Location = New System.Drawing.Point(258, 16)
        Me.L_LOG_00.Name = "L_LOG_00"
        Me.L_LOG_00.Size = New System.Drawing.Size(23, 12)
        Me.L_LOG_00.TabIndex = 1
        Me.L_LOG_00.Text = "Idle"
        '
        'CT_LOG_00
        '
        Me.CT_LOG_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisY.LabelStyle.Enabled = False
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.Maximum = 1.2R
        ChartArea1.AxisY.Minimum = -0.2R
        ChartArea1.BorderColor = System.Drawing.Color.Gray
        ChartArea1.Name = "ChartArea1"
        Me.CT_LOG_00.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.CT_LOG_00.Legends.Add(Legend1)
        Me.CT_LOG_00.Location = New System.Drawing.Point(12, 276)
        Me.CT_LOG_00.Name = "CT_LOG_00"
        Me.CT_LOG_00.Size = New System.Drawing.Size(1200, 74)
        Me.CT_LOG_00.TabIndex = 2
        Me.CT_LOG_00.Text = "Chart1"
        '
        'CT_LOG_01
        '
        Me.CT_LOG_01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.AxisX.MajorGrid.Enabled = False
        ChartArea2.AxisY.LabelStyle.Enabled = False
        ChartArea2.AxisY.MajorGrid.Enabled = False
        ChartArea2.AxisY.MajorTickMark.Enabled = False
        ChartArea2.AxisY.Maximum = 1.2R
        ChartArea2.AxisY.Minimum = -0.2R
        ChartArea2.BorderColor = System.Drawing.Color.Gray
        ChartArea2.Name = "ChartArea1"
        Me.CT_LOG_01.ChartAreas.Add(ChartArea2)
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Me.CT_LOG_01.Legends.Add(Legend2)
        Me.CT_LOG_01.Location = New System.Drawing.Point(12, 197)
        Me.CT_LOG_01.Name = "CT_LOG_01"
        Me.CT_LOG_01.Size = New System.Drawing.Size(1200, 74)
        Me.CT_LOG_01.TabIndex = 3
        Me.CT_LOG_01.Text = "Chart1"
        '
        'CT_LOG_02
        '
        Me.CT_LOG_02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisY.LabelStyle.Enabled = False
        ChartArea3.AxisY.MajorGrid.Enabled = False
        ChartArea3.AxisY.MajorTickMark.Enabled = False
        ChartArea3.AxisY.Maximum = 1.2R
        ChartArea3.AxisY.Minimum = -0.2R
        ChartArea3.BorderColor = System.Drawing.Color.Gray
        ChartArea3.Name = "ChartArea1"
        Me.CT_LOG_02.ChartAreas.Add(ChartArea3)
        Legend3.Enabled = False
        Legend3.Name = "Legend1"
        Me.CT_LOG_02.Legends.Add(Legend3)
        Me.CT_LOG_02.Location = New System.Drawing.Point(12, 117)
        Me.CT_LOG_02.Name = "CT_LOG_02"
        Me.CT_LOG_02.Size = New System.Drawing.Size(1200, 74)
        Me.CT_LOG_02.TabIndex = 4
        Me.CT_LOG_02.Text = "Chart2"
        '
        'CT_LOG_03
        '
        Me.CT_LOG_03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea4.AxisX.MajorGrid.Enabled = False
        ChartArea4.AxisY.LabelStyle.Enabled = False
        ChartArea4.AxisY.MajorGrid.Enabled = False
        ChartArea4.AxisY.MajorTickMark.Enabled = False
        ChartArea4.AxisY.Maximum = 1.2R
        ChartArea4.AxisY.Minimum = -0.2R
        ChartArea4.BorderColor = System.Drawing.Color.Gray
        ChartArea4.Name = "ChartArea1"
        Me.CT_LOG_03.ChartAreas.Add(ChartArea4)
        Legend4.Enabled = False
        Legend4.Name = "Legend1"
        Me.CT_LOG_03.Legends.Add(Legend4)
        Me.CT_LOG_03.Location = New System.Drawing.Point(12, 38)
        Me.CT_LOG_03.Name = "CT_LOG_03"
        Me.CT_LOG_03.Size = New System.Drawing.Size(1200, 74)
        Me.CT_LOG_03.TabIndex = 5
        Me.CT_LOG_03.Text = "Chart3"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(486, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Start time"
        '
        'TB_LOG_00
        '
        Me.TB_LOG_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_LOG_00.Location = New System.Drawing.Point(543, 11)
        Me.TB_LOG_00.Name = "TB_LOG_00"
        Me.TB_LOG_00.Size = New System.Drawing.Size(120, 19)
        Me.TB_LOG_00.TabIndex = 7
        Me.TB_LOG_00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(669, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "us"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(895, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "us"
        '
        'TB_LOG_01
        '
        Me.TB_LOG_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_LOG_01.Location = New System.Drawing.Point(769, 12)
        Me.TB_LOG_01.Name = "TB_LOG_01"
        Me.TB_LOG_01.Size = New System.Drawing.Size(120, 19)
        Me.TB_LOG_01.TabIndex = 10
        Me.TB_LOG_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(712, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "End time"
        '
        'BTN_LOG_01
        '
        Me.BTN_LOG_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_01.Location = New System.Drawing.Point(966, 10)
        Me.BTN_LOG_01.Name = "BTN_LOG_01"
        Me.BTN_LOG_01.Size = New System.Drawing.Size(120, 21)
        Me.BTN_LOG_01.TabIndex = 12
        Me.BTN_LOG_01.Text = "Set Scale"
        Me.BTN_LOG_01.UseVisualStyleBackColor = True
        '
        'BTN_LOG_02
        '
        Me.BTN_LOG_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_02.Location = New System.Drawing.Point(1092, 10)
        Me.BTN_LOG_02.Name = "BTN_LOG_02"
        Me.BTN_LOG_02.Size = New System.Drawing.Size(120, 21)
        Me.BTN_LOG_02.TabIndex = 13
        Me.BTN_LOG_02.Text = "Fit Scale"
        Me.BTN_LOG_02.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(561, 353)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Time [us]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "L3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "L2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "L1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "L0"
        '
        'BTN_LOG_04
        '
        Me.BTN_LOG_04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_04.Location = New System.Drawing.Point(1092, 356)
        Me.BTN_LOG_04.Name = "BTN_LOG_04"
        Me.BTN_LOG_04.Size = New System.Drawing.Size(120, 21)
        Me.BTN_LOG_04.TabIndex = 19
        Me.BTN_LOG_04.Text = "Save to CSV"
        Me.BTN_LOG_04.UseVisualStyleBackColor = True
        '
        'BTN_LOG_03
        '
        Me.BTN_LOG_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_03.Location = New System.Drawing.Point(966, 356)
        Me.BTN_LOG_03.Name = "BTN_LOG_03"
        Me.BTN_LOG_03.Size = New System.Drawing.Size(120, 21)
        Me.BTN_LOG_03.TabIndex = 20
        Me.BTN_LOG_03.Text = "Load from CSV"
        Me.BTN_LOG_03.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 12)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "I2C Analysis"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(150, 392)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "SDA"
        '
        'CB_LOG_00
        '
        Me.CB_LOG_00.FormattingEnabled = True
        Me.CB_LOG_00.Items.AddRange(New Object() {"L0", "L1", "L2", "L3"})
        Me.CB_LOG_00.Location = New System.Drawing.Point(184, 389)
        Me.CB_LOG_00.Name = "CB_LOG_00"
        Me.CB_LOG_00.Size = New System.Drawing.Size(80, 20)
        Me.CB_LOG_00.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(306, 392)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "SCL"
        '
        'CB_LOG_01
        '
        Me.CB_LOG_01.FormattingEnabled = True
        Me.CB_LOG_01.Items.AddRange(New Object() {"L0", "L1", "L2", "L3"})
        Me.CB_LOG_01.Location = New System.Drawing.Point(340, 389)
        Me.CB_LOG_01.Name = "CB_LOG_01"
        Me.CB_LOG_01.Size = New System.Drawing.Size(80, 20)
        Me.CB_LOG_01.TabIndex = 25
        '
        'TB_LOG_02
        '
        Me.TB_LOG_02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_LOG_02.Location = New System.Drawing.Point(12, 415)
        Me.TB_LOG_02.Multiline = True
        Me.TB_LOG_02.Name = "TB_LOG_02"
        Me.TB_LOG_02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_LOG_02.Size = New System.Drawing.Size(1200, 147)
        Me.TB_LOG_02.TabIndex = 26
        '
        'BTN_LOG_05
        '
        Me.BTN_LOG_05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_05.Location = New System.Drawing.Point(473, 388)
        Me.BTN_LOG_05.Name = "BTN_LOG_05"
        Me.BTN_LOG_05.Size = New System.Drawing.Size(120, 21)
        Me.BTN_LOG_05.TabIndex = 27
        Me.BTN_LOG_05.Text = "Exec Analysis"
        Me.BTN_LOG_05.UseVisualStyleBackColor = True
        '
        'BTN_LOG_06
        '
        Me.BTN_LOG_06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_06.Location = New System.Drawing.Point(599, 388)
        Me.BTN_LOG_06.Name = "BTN_LOG_06"
        Me.BTN_LOG_06.Size = New System.Drawing.Size(120, 21)
        Me.BTN_LOG_06.TabIndex = 28
        Me.BTN_LOG_06.Text = "Clear"
        Me.BTN_LOG_06.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1232, 574)
        Me.Controls.Add(Me.BTN_LOG_06)
        Me.Controls.Add(Me.BTN_LOG_05)
        Me.Controls.Add(Me.TB_LOG_02)
        Me.Controls.Add(Me.CB_LOG_01)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_LOG_00)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.BTN_LOG_03)
        Me.Controls.Add(Me.BTN_LOG_04)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BTN_LOG_02)
        Me.Controls.Add(Me.BTN_LOG_01)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TB_LOG_01)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_LOG_00)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CT_LOG_03)
        Me.Controls.Add(Me.CT_LOG_02)
        Me.Controls.Add(Me.CT_LOG_01)
        Me.Controls.Add(Me.CT_LOG_00)
        Me.Controls.Add(Me.L_LOG_00)
        Me.Controls.Add(Me.BTN_LOG_00)
        Me.Name = "Form2"
        Me.Text = "Logger by A Controller"
        CType(Me.CT_LOG_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CT_LOG_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CT_LOG_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CT_LOG_03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTN_LOG_00 As System.Windows.Forms.Button
    Friend WithEvents L_LOG_00 As System.Windows.Forms.Label
    Friend WithEvents CT_LOG_00 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CT_LOG_01 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CT_LOG_02 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CT_LOG_03 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_LOG_00 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_LOG_01 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BTN_LOG_01 As System.Windows.Forms.Button
    Friend WithEvents BTN_LOG_02 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BTN_LOG_04 As System.Windows.Forms.Button
    Friend WithEvents BTN_LOG_03 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CB_LOG_00 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_LOG_01 As System.Windows.Forms.ComboBox
    Friend WithEvents TB_LOG_02 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_LOG_05 As System.Windows.Forms.Button
    Friend WithEvents BTN_LOG_06 As System.Windows.Forms.Button
End Class
