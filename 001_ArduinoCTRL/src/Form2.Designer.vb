<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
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
        CType(Me.CT_LOG_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CT_LOG_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CT_LOG_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CT_LOG_03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_LOG_00
        '
        Me.BTN_LOG_00.Location = New System.Drawing.Point(12, 12)
        Me.BTN_LOG_00.Name = "BTN_LOG_00"
        Me.BTN_LOG_00.Size = New System.Drawing.Size(240, 23)
        Me.BTN_LOG_00.TabIndex = 0
        Me.BTN_LOG_00.Text = "Start Logging"
        Me.BTN_LOG_00.UseVisualStyleBackColor = True
        '
        'L_LOG_00
        '
        Me.L_LOG_00.AutoSize = True
        Me.L_LOG_00.Location = New System.Drawing.Point(258, 17)
        Me.L_LOG_00.Name = "L_LOG_00"
        Me.L_LOG_00.Size = New System.Drawing.Size(24, 13)
        Me.L_LOG_00.TabIndex = 1
        Me.L_LOG_00.Text = "Idle"
        '
        'CT_LOG_00
        '
        Me.CT_LOG_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.CT_LOG_00.Location = New System.Drawing.Point(12, 299)
        Me.CT_LOG_00.Name = "CT_LOG_00"
        Me.CT_LOG_00.Size = New System.Drawing.Size(1200, 80)
        Me.CT_LOG_00.TabIndex = 2
        Me.CT_LOG_00.Text = "Chart1"
        '
        'CT_LOG_01
        '
        Me.CT_LOG_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.CT_LOG_01.Location = New System.Drawing.Point(12, 213)
        Me.CT_LOG_01.Name = "CT_LOG_01"
        Me.CT_LOG_01.Size = New System.Drawing.Size(1200, 80)
        Me.CT_LOG_01.TabIndex = 3
        Me.CT_LOG_01.Text = "Chart1"
        '
        'CT_LOG_02
        '
        Me.CT_LOG_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.CT_LOG_02.Location = New System.Drawing.Point(12, 127)
        Me.CT_LOG_02.Name = "CT_LOG_02"
        Me.CT_LOG_02.Size = New System.Drawing.Size(1200, 80)
        Me.CT_LOG_02.TabIndex = 4
        Me.CT_LOG_02.Text = "Chart2"
        '
        'CT_LOG_03
        '
        Me.CT_LOG_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.CT_LOG_03.Location = New System.Drawing.Point(12, 41)
        Me.CT_LOG_03.Name = "CT_LOG_03"
        Me.CT_LOG_03.Size = New System.Drawing.Size(1200, 80)
        Me.CT_LOG_03.TabIndex = 5
        Me.CT_LOG_03.Text = "Chart3"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(486, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Start time"
        '
        'TB_LOG_00
        '
        Me.TB_LOG_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_LOG_00.Location = New System.Drawing.Point(543, 12)
        Me.TB_LOG_00.Name = "TB_LOG_00"
        Me.TB_LOG_00.Size = New System.Drawing.Size(120, 20)
        Me.TB_LOG_00.TabIndex = 7
        Me.TB_LOG_00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(669, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "us"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(895, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "us"
        '
        'TB_LOG_01
        '
        Me.TB_LOG_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_LOG_01.Location = New System.Drawing.Point(769, 13)
        Me.TB_LOG_01.Name = "TB_LOG_01"
        Me.TB_LOG_01.Size = New System.Drawing.Size(120, 20)
        Me.TB_LOG_01.TabIndex = 10
        Me.TB_LOG_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(712, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "End time"
        '
        'BTN_LOG_01
        '
        Me.BTN_LOG_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_01.Location = New System.Drawing.Point(966, 11)
        Me.BTN_LOG_01.Name = "BTN_LOG_01"
        Me.BTN_LOG_01.Size = New System.Drawing.Size(120, 23)
        Me.BTN_LOG_01.TabIndex = 12
        Me.BTN_LOG_01.Text = "Set Scale"
        Me.BTN_LOG_01.UseVisualStyleBackColor = True
        '
        'BTN_LOG_02
        '
        Me.BTN_LOG_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_02.Location = New System.Drawing.Point(1092, 11)
        Me.BTN_LOG_02.Name = "BTN_LOG_02"
        Me.BTN_LOG_02.Size = New System.Drawing.Size(120, 23)
        Me.BTN_LOG_02.TabIndex = 13
        Me.BTN_LOG_02.Text = "Fit Scale"
        Me.BTN_LOG_02.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(561, 382)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Time [us]"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "L3"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "L2"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 245)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "L1"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 336)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "L0"
        '
        'BTN_LOG_04
        '
        Me.BTN_LOG_04.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_04.Location = New System.Drawing.Point(1092, 401)
        Me.BTN_LOG_04.Name = "BTN_LOG_04"
        Me.BTN_LOG_04.Size = New System.Drawing.Size(120, 23)
        Me.BTN_LOG_04.TabIndex = 19
        Me.BTN_LOG_04.Text = "Save to CSV"
        Me.BTN_LOG_04.UseVisualStyleBackColor = True
        '
        'BTN_LOG_03
        '
        Me.BTN_LOG_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_03.Location = New System.Drawing.Point(966, 401)
        Me.BTN_LOG_03.Name = "BTN_LOG_03"
        Me.BTN_LOG_03.Size = New System.Drawing.Size(120, 23)
        Me.BTN_LOG_03.TabIndex = 20
        Me.BTN_LOG_03.Text = "Load from CSV"
        Me.BTN_LOG_03.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1232, 436)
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
End Class
