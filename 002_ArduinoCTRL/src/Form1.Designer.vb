Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BTN000 = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.PortTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl0 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BTN_I2C_00 = New System.Windows.Forms.Button()
        Me.BTN_I2C_01 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_I2C_00 = New System.Windows.Forms.TextBox()
        Me.I2cOutput = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BTN_I2C_04 = New System.Windows.Forms.Button()
        Me.BTN_I2C_02 = New System.Windows.Forms.Button()
        Me.BTN_I2C_03 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_I2C_02 = New System.Windows.Forms.TextBox()
        Me.TB_I2C_03 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.BTN_I2C2_03 = New System.Windows.Forms.Button()
        Me.BTN_I2C2_02 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.I2c2OutputBox = New System.Windows.Forms.TextBox()
        Me.BTN_I2C2_01 = New System.Windows.Forms.Button()
        Me.BTN_I2C2_00 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.I2c2ReadLengthNumeric = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.I2c2DataBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RB_I2C2_01 = New System.Windows.Forms.RadioButton()
        Me.I2c2WriteRadio = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.I2c2AddressBox = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.BTN_GPI_05 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.BTN_GPI_04 = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.BTN_GPI_03 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.BTN_GPI_02 = New System.Windows.Forms.Button()
        Me.CB_GPIO_01 = New System.Windows.Forms.CheckBox()
        Me.CB_GPIO_03 = New System.Windows.Forms.CheckBox()
        Me.CB_GPIO_00 = New System.Windows.Forms.CheckBox()
        Me.CB_GPIO_02 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BTN_GPO_D05 = New System.Windows.Forms.Button()
        Me.BTN_GPI_07_1 = New System.Windows.Forms.Button()
        Me.BTN_GPI_06_1 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TB_GPI_00 = New System.Windows.Forms.TextBox()
        Me.BTN_GPI_07 = New System.Windows.Forms.Button()
        Me.BTN_GPI_06 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BTN_GPI_01 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BTN_GPI_00 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BTN_GPO_D04 = New System.Windows.Forms.Button()
        Me.BTN_GPO_D03 = New System.Windows.Forms.Button()
        Me.BTN_GPO_D02 = New System.Windows.Forms.Button()
        Me.BTN_GPO_D01 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BTN_GPO_D00 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GpoRepeatNumeric = New System.Windows.Forms.NumericUpDown()
        Me.BTN_GPO_02 = New System.Windows.Forms.Button()
        Me.GpoTable = New System.Windows.Forms.DataGridView()
        Me.GpoBitWidthNumeric = New System.Windows.Forms.NumericUpDown()
        Me.L_GPIOM_0 = New System.Windows.Forms.Label()
        Me.BTN_GPO_00 = New System.Windows.Forms.Button()
        Me.BTN_GPO_01 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GpoHexInput = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SpiModeOption = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.SpiClockOption = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SpiBitOrderOption = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BTN_SPI_00 = New System.Windows.Forms.Button()
        Me.BTN_SPI_01 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.SpiCommandInput = New System.Windows.Forms.TextBox()
        Me.SpiResponseOutput = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.BTN_CLK_00 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.L_CLK_04 = New System.Windows.Forms.Label()
        Me.L_CLK_03 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.L_CLK_02 = New System.Windows.Forms.Label()
        Me.L_CLK_01 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.L_CLK_00 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ClockHighWidthNumeric = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ClockPeriodNumeric = New System.Windows.Forms.NumericUpDown()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Tab_UART = New System.Windows.Forms.TabPage()
        Me.BTN_UART_00 = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TB_UART_00 = New System.Windows.Forms.TextBox()
        Me.TB_UART_01 = New System.Windows.Forms.TextBox()
        Me.BTN_UART_01 = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.NUD_UART_00 = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.CB_UART_01 = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CB_UART_00 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Tab_LOG = New System.Windows.Forms.TabPage()
        Me.BTN_LOG_00 = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_UART_02 = New System.Windows.Forms.ComboBox()
        Me.TabControl0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.I2c2ReadLengthNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.GpoRepeatNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GpoTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GpoBitWidthNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.ClockHighWidthNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClockPeriodNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_UART.SuspendLayout()
        CType(Me.NUD_UART_00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_LOG.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'BTN000
        Me.BTN000.Location = New System.Drawing.Point(9, 10)
        Me.BTN000.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN000.Name = "BTN000"
        Me.BTN000.Size = New System.Drawing.Size(96, 23)
        Me.BTN000.TabIndex = 0
        Me.BTN000.Text = "Start"
        Me.BTN000.UseVisualStyleBackColor = True
        'StatusLabel
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusLabel.Location = New System.Drawing.Point(137, 16)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(43, 13)
        Me.StatusLabel.TabIndex = 1
        Me.StatusLabel.Text = "Arduino"
        'PortTextBox
        Me.PortTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PortTextBox.Location = New System.Drawing.Point(417, 13)
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.Size = New System.Drawing.Size(95, 19)
        Me.PortTextBox.TabIndex = 2
        Me.PortTextBox.Text = "Auto detection"
        Me.PortTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(395, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "at"
        'TabControl0
        Me.TabControl0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl0.Controls.Add(Me.TabPage1)
        Me.TabControl0.Controls.Add(Me.TabPage3)
        Me.TabControl0.Controls.Add(Me.TabPage7)
        Me.TabControl0.Controls.Add(Me.TabPage2)
        Me.TabControl0.Controls.Add(Me.TabPage4)
        Me.TabControl0.Controls.Add(Me.TabPage5)
        Me.TabControl0.Controls.Add(Me.TabPage8)
        Me.TabControl0.Controls.Add(Me.Tab_UART)
        Me.TabControl0.Controls.Add(Me.Tab_LOG)
        Me.TabControl0.Controls.Add(Me.TabPage10)
        Me.TabControl0.Location = New System.Drawing.Point(0, 38)
        Me.TabControl0.Name = "TabControl0"
        Me.TabControl0.SelectedIndex = 0
        Me.TabControl0.Size = New System.Drawing.Size(522, 322)
        Me.TabControl0.TabIndex = 4
        'TabPage1
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.BTN_I2C_00)
        Me.TabPage1.Controls.Add(Me.BTN_I2C_01)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TB_I2C_00)
        Me.TabPage1.Controls.Add(Me.I2cOutput)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(514, 296)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CMD"
        'BTN_I2C_00
        Me.BTN_I2C_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_00.Location = New System.Drawing.Point(432, 6)
        Me.BTN_I2C_00.Name = "BTN_I2C_00"
        Me.BTN_I2C_00.Size = New System.Drawing.Size(75, 21)
        Me.BTN_I2C_00.TabIndex = 5
        Me.BTN_I2C_00.Text = "Clear"
        Me.BTN_I2C_00.UseVisualStyleBackColor = True
        'BTN_I2C_01
        Me.BTN_I2C_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_01.Location = New System.Drawing.Point(432, 56)
        Me.BTN_I2C_01.Name = "BTN_I2C_01"
        Me.BTN_I2C_01.Size = New System.Drawing.Size(75, 21)
        Me.BTN_I2C_01.TabIndex = 4
        Me.BTN_I2C_01.Text = "Clear"
        Me.BTN_I2C_01.UseVisualStyleBackColor = True
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Output"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Command Input (Send by Enter Key)"
        'TB_I2C_00
        Me.TB_I2C_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_00.Location = New System.Drawing.Point(6, 32)
        Me.TB_I2C_00.Name = "TB_I2C_00"
        Me.TB_I2C_00.Size = New System.Drawing.Size(501, 19)
        Me.TB_I2C_00.TabIndex = 1
        'I2cOutput
        Me.I2cOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I2cOutput.Location = New System.Drawing.Point(6, 83)
        Me.I2cOutput.Multiline = True
        Me.I2cOutput.Name = "I2cOutput"
        Me.I2cOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.I2cOutput.Size = New System.Drawing.Size(501, 209)
        Me.I2cOutput.TabIndex = 0
        'TabPage3
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.BTN_I2C_04)
        Me.TabPage3.Controls.Add(Me.BTN_I2C_02)
        Me.TabPage3.Controls.Add(Me.BTN_I2C_03)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.TB_I2C_02)
        Me.TabPage3.Controls.Add(Me.TB_I2C_03)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(514, 296)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "CMD_Multi"
        'BTN_I2C_04
        Me.BTN_I2C_04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_04.Location = New System.Drawing.Point(353, 7)
        Me.BTN_I2C_04.Name = "BTN_I2C_04"
        Me.BTN_I2C_04.Size = New System.Drawing.Size(75, 21)
        Me.BTN_I2C_04.TabIndex = 12
        Me.BTN_I2C_04.Text = "Start"
        Me.BTN_I2C_04.UseVisualStyleBackColor = True
        'BTN_I2C_02
        Me.BTN_I2C_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_02.Location = New System.Drawing.Point(434, 8)
        Me.BTN_I2C_02.Name = "BTN_I2C_02"
        Me.BTN_I2C_02.Size = New System.Drawing.Size(75, 21)
        Me.BTN_I2C_02.TabIndex = 11
        Me.BTN_I2C_02.Text = "Clear"
        Me.BTN_I2C_02.UseVisualStyleBackColor = True
        'BTN_I2C_03
        Me.BTN_I2C_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_03.Location = New System.Drawing.Point(434, 152)
        Me.BTN_I2C_03.Name = "BTN_I2C_03"
        Me.BTN_I2C_03.Size = New System.Drawing.Size(75, 21)
        Me.BTN_I2C_03.TabIndex = 10
        Me.BTN_I2C_03.Text = "Clear"
        Me.BTN_I2C_03.UseVisualStyleBackColor = True
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 12)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Output"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Command Input"
        'TB_I2C_02
        Me.TB_I2C_02.AllowDrop = True
        Me.TB_I2C_02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_02.Location = New System.Drawing.Point(8, 34)
        Me.TB_I2C_02.Multiline = True
        Me.TB_I2C_02.Name = "TB_I2C_02"
        Me.TB_I2C_02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_I2C_02.Size = New System.Drawing.Size(501, 113)
        Me.TB_I2C_02.TabIndex = 7
        'TB_I2C_03
        Me.TB_I2C_03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_03.Location = New System.Drawing.Point(5, 179)
        Me.TB_I2C_03.Multiline = True
        Me.TB_I2C_03.Name = "TB_I2C_03"
        Me.TB_I2C_03.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_I2C_03.Size = New System.Drawing.Size(504, 113)
        Me.TB_I2C_03.TabIndex = 6
        'TabPage7
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.BTN_I2C2_03)
        Me.TabPage7.Controls.Add(Me.BTN_I2C2_02)
        Me.TabPage7.Controls.Add(Me.Label65)
        Me.TabPage7.Controls.Add(Me.Label37)
        Me.TabPage7.Controls.Add(Me.I2c2OutputBox)
        Me.TabPage7.Controls.Add(Me.BTN_I2C2_01)
        Me.TabPage7.Controls.Add(Me.BTN_I2C2_00)
        Me.TabPage7.Controls.Add(Me.Label36)
        Me.TabPage7.Controls.Add(Me.I2c2ReadLengthNumeric)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Controls.Add(Me.I2c2DataBox)
        Me.TabPage7.Controls.Add(Me.Label34)
        Me.TabPage7.Controls.Add(Me.RB_I2C2_01)
        Me.TabPage7.Controls.Add(Me.I2c2WriteRadio)
        Me.TabPage7.Controls.Add(Me.Label33)
        Me.TabPage7.Controls.Add(Me.I2c2AddressBox)
        Me.TabPage7.Controls.Add(Me.Label32)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Size = New System.Drawing.Size(514, 296)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "I2C"
        'BTN_I2C2_03
        Me.BTN_I2C2_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C2_03.Location = New System.Drawing.Point(245, 271)
        Me.BTN_I2C2_03.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_I2C2_03.Name = "BTN_I2C2_03"
        Me.BTN_I2C2_03.Size = New System.Drawing.Size(160, 21)
        Me.BTN_I2C2_03.TabIndex = 16
        Me.BTN_I2C2_03.Text = "Bus Clear"
        Me.BTN_I2C2_03.UseVisualStyleBackColor = True
        'BTN_I2C2_02
        Me.BTN_I2C2_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C2_02.Location = New System.Drawing.Point(81, 271)
        Me.BTN_I2C2_02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_I2C2_02.Name = "BTN_I2C2_02"
        Me.BTN_I2C2_02.Size = New System.Drawing.Size(160, 21)
        Me.BTN_I2C2_02.TabIndex = 15
        Me.BTN_I2C2_02.Text = "Search (0x08 to 0x77)"
        Me.BTN_I2C2_02.UseVisualStyleBackColor = True
        'Label65
        Me.Label65.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(4, 275)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(73, 12)
        Me.Label65.TabIndex = 14
        Me.Label65.Text = "Special CMD:"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(172, 70)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 12)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "(1 to 255)"
        'I2c2OutputBox
        Me.I2c2OutputBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I2c2OutputBox.Location = New System.Drawing.Point(5, 114)
        Me.I2c2OutputBox.Margin = New System.Windows.Forms.Padding(2)
        Me.I2c2OutputBox.Multiline = True
        Me.I2c2OutputBox.Name = "I2c2OutputBox"
        Me.I2c2OutputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.I2c2OutputBox.Size = New System.Drawing.Size(505, 153)
        Me.I2c2OutputBox.TabIndex = 12
        'BTN_I2C2_01
        Me.BTN_I2C2_01.Location = New System.Drawing.Point(65, 90)
        Me.BTN_I2C2_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_I2C2_01.Name = "BTN_I2C2_01"
        Me.BTN_I2C2_01.Size = New System.Drawing.Size(56, 21)
        Me.BTN_I2C2_01.TabIndex = 11
        Me.BTN_I2C2_01.Text = "Clear"
        Me.BTN_I2C2_01.UseVisualStyleBackColor = True
        'BTN_I2C2_00
        Me.BTN_I2C2_00.Location = New System.Drawing.Point(4, 90)
        Me.BTN_I2C2_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_I2C2_00.Name = "BTN_I2C2_00"
        Me.BTN_I2C2_00.Size = New System.Drawing.Size(56, 21)
        Me.BTN_I2C2_00.TabIndex = 10
        Me.BTN_I2C2_00.Text = "Start"
        Me.BTN_I2C2_00.UseVisualStyleBackColor = True
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 70)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(97, 12)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Read Data Length"
        'I2c2ReadLengthNumeric
        Me.I2c2ReadLengthNumeric.Location = New System.Drawing.Point(116, 68)
        Me.I2c2ReadLengthNumeric.Margin = New System.Windows.Forms.Padding(2)
        Me.I2c2ReadLengthNumeric.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.I2c2ReadLengthNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.I2c2ReadLengthNumeric.Name = "I2c2ReadLengthNumeric"
        Me.I2c2ReadLengthNumeric.Size = New System.Drawing.Size(51, 19)
        Me.I2c2ReadLengthNumeric.TabIndex = 8
        Me.I2c2ReadLengthNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 49)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 12)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "REG Adr/Data"
        'I2c2DataBox
        Me.I2c2DataBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.I2c2DataBox.Location = New System.Drawing.Point(116, 46)
        Me.I2c2DataBox.Margin = New System.Windows.Forms.Padding(2)
        Me.I2c2DataBox.Name = "I2c2DataBox"
        Me.I2c2DataBox.Size = New System.Drawing.Size(394, 19)
        Me.I2c2DataBox.TabIndex = 6
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 28)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 12)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Mode"
        'RB_I2C2_01
        Me.RB_I2C2_01.AutoSize = True
        Me.RB_I2C2_01.Location = New System.Drawing.Point(169, 26)
        Me.RB_I2C2_01.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_I2C2_01.Name = "RB_I2C2_01"
        Me.RB_I2C2_01.Size = New System.Drawing.Size(49, 16)
        Me.RB_I2C2_01.TabIndex = 4
        Me.RB_I2C2_01.TabStop = True
        Me.RB_I2C2_01.Text = "Read"
        Me.RB_I2C2_01.UseVisualStyleBackColor = True
        'I2c2WriteRadio
        Me.I2c2WriteRadio.AutoSize = True
        Me.I2c2WriteRadio.Location = New System.Drawing.Point(116, 26)
        Me.I2c2WriteRadio.Margin = New System.Windows.Forms.Padding(2)
        Me.I2c2WriteRadio.Name = "I2c2WriteRadio"
        Me.I2c2WriteRadio.Size = New System.Drawing.Size(49, 16)
        Me.I2c2WriteRadio.TabIndex = 3
        Me.I2c2WriteRadio.Text = "Write"
        Me.I2c2WriteRadio.UseVisualStyleBackColor = True
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(172, 6)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 12)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "(HEX: 00 to 7F)"
        'I2c2AddressBox
        Me.I2c2AddressBox.Location = New System.Drawing.Point(116, 3)
        Me.I2c2AddressBox.Margin = New System.Windows.Forms.Padding(2)
        Me.I2c2AddressBox.Name = "I2c2AddressBox"
        Me.I2c2AddressBox.Size = New System.Drawing.Size(52, 19)
        Me.I2c2AddressBox.TabIndex = 1
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 6)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 12)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "7-bit Slave Address"
        'TabPage2
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_05)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_04)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_03)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_02)
        Me.TabPage2.Controls.Add(Me.CB_GPIO_01)
        Me.TabPage2.Controls.Add(Me.CB_GPIO_03)
        Me.TabPage2.Controls.Add(Me.CB_GPIO_00)
        Me.TabPage2.Controls.Add(Me.CB_GPIO_02)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.BTN_GPO_D05)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_07_1)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_06_1)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.TB_GPI_00)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_07)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_06)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_01)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.BTN_GPI_00)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.BTN_GPO_D04)
        Me.TabPage2.Controls.Add(Me.BTN_GPO_D03)
        Me.TabPage2.Controls.Add(Me.BTN_GPO_D02)
        Me.TabPage2.Controls.Add(Me.BTN_GPO_D01)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.BTN_GPO_D00)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(514, 296)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "GPIO"
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(328, 121)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 12)
        Me.Label50.TabIndex = 39
        Me.Label50.Text = "D7"
        'BTN_GPI_05
        Me.BTN_GPI_05.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_05.Enabled = False
        Me.BTN_GPI_05.Location = New System.Drawing.Point(330, 136)
        Me.BTN_GPI_05.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_05.Name = "BTN_GPI_05"
        Me.BTN_GPI_05.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_05.TabIndex = 38
        Me.BTN_GPI_05.Text = "LOW"
        Me.BTN_GPI_05.UseVisualStyleBackColor = False
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(263, 121)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 12)
        Me.Label54.TabIndex = 37
        Me.Label54.Text = "D6"
        'BTN_GPI_04
        Me.BTN_GPI_04.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_04.Enabled = False
        Me.BTN_GPI_04.Location = New System.Drawing.Point(266, 136)
        Me.BTN_GPI_04.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_04.Name = "BTN_GPI_04"
        Me.BTN_GPI_04.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_04.TabIndex = 36
        Me.BTN_GPI_04.Text = "LOW"
        Me.BTN_GPI_04.UseVisualStyleBackColor = False
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(200, 121)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 12)
        Me.Label46.TabIndex = 35
        Me.Label46.Text = "D5"
        'BTN_GPI_03
        Me.BTN_GPI_03.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_03.Enabled = False
        Me.BTN_GPI_03.Location = New System.Drawing.Point(202, 136)
        Me.BTN_GPI_03.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_03.Name = "BTN_GPI_03"
        Me.BTN_GPI_03.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_03.TabIndex = 34
        Me.BTN_GPI_03.Text = "LOW"
        Me.BTN_GPI_03.UseVisualStyleBackColor = False
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(135, 121)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 12)
        Me.Label49.TabIndex = 33
        Me.Label49.Text = "D4"
        'BTN_GPI_02
        Me.BTN_GPI_02.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_02.Enabled = False
        Me.BTN_GPI_02.Location = New System.Drawing.Point(137, 136)
        Me.BTN_GPI_02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_02.Name = "BTN_GPI_02"
        Me.BTN_GPI_02.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_02.TabIndex = 32
        Me.BTN_GPI_02.Text = "LOW"
        Me.BTN_GPI_02.UseVisualStyleBackColor = False
        'CB_GPIO_01
        Me.CB_GPIO_01.AutoSize = True
        Me.CB_GPIO_01.Location = New System.Drawing.Point(330, 71)
        Me.CB_GPIO_01.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_01.Name = "CB_GPIO_01"
        Me.CB_GPIO_01.Size = New System.Drawing.Size(61, 16)
        Me.CB_GPIO_01.TabIndex = 31
        Me.CB_GPIO_01.Text = "Pull-up"
        Me.CB_GPIO_01.UseVisualStyleBackColor = True
        'CB_GPIO_03
        Me.CB_GPIO_03.AutoSize = True
        Me.CB_GPIO_03.Location = New System.Drawing.Point(330, 91)
        Me.CB_GPIO_03.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_03.Name = "CB_GPIO_03"
        Me.CB_GPIO_03.Size = New System.Drawing.Size(58, 16)
        Me.CB_GPIO_03.TabIndex = 30
        Me.CB_GPIO_03.Text = "Output"
        Me.CB_GPIO_03.UseVisualStyleBackColor = True
        'CB_GPIO_00
        Me.CB_GPIO_00.AutoSize = True
        Me.CB_GPIO_00.Location = New System.Drawing.Point(266, 71)
        Me.CB_GPIO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_00.Name = "CB_GPIO_00"
        Me.CB_GPIO_00.Size = New System.Drawing.Size(61, 16)
        Me.CB_GPIO_00.TabIndex = 29
        Me.CB_GPIO_00.Text = "Pull-up"
        Me.CB_GPIO_00.UseVisualStyleBackColor = True
        'CB_GPIO_02
        Me.CB_GPIO_02.AutoSize = True
        Me.CB_GPIO_02.Location = New System.Drawing.Point(266, 91)
        Me.CB_GPIO_02.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_02.Name = "CB_GPIO_02"
        Me.CB_GPIO_02.Size = New System.Drawing.Size(58, 16)
        Me.CB_GPIO_02.TabIndex = 28
        Me.CB_GPIO_02.Text = "Output"
        Me.CB_GPIO_02.UseVisualStyleBackColor = True
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(328, 29)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 12)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "D7"
        'BTN_GPO_D05
        Me.BTN_GPO_D05.Location = New System.Drawing.Point(330, 43)
        Me.BTN_GPO_D05.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D05.Name = "BTN_GPO_D05"
        Me.BTN_GPO_D05.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPO_D05.TabIndex = 26
        Me.BTN_GPO_D05.Text = "Input"
        Me.BTN_GPO_D05.UseVisualStyleBackColor = True
        'BTN_GPI_07_1
        Me.BTN_GPI_07_1.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_07_1.Enabled = False
        Me.BTN_GPI_07_1.Location = New System.Drawing.Point(72, 210)
        Me.BTN_GPI_07_1.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_07_1.Name = "BTN_GPI_07_1"
        Me.BTN_GPI_07_1.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_07_1.TabIndex = 25
        Me.BTN_GPI_07_1.Text = "0"
        Me.BTN_GPI_07_1.UseVisualStyleBackColor = False
        'BTN_GPI_06_1
        Me.BTN_GPI_06_1.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_06_1.Enabled = False
        Me.BTN_GPI_06_1.Location = New System.Drawing.Point(8, 210)
        Me.BTN_GPI_06_1.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_06_1.Name = "BTN_GPI_06_1"
        Me.BTN_GPI_06_1.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_06_1.TabIndex = 24
        Me.BTN_GPI_06_1.Text = "0"
        Me.BTN_GPI_06_1.UseVisualStyleBackColor = False
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(134, 167)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 12)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "Ref [Voltage: V]"
        'TB_GPI_00
        Me.TB_GPI_00.Location = New System.Drawing.Point(136, 214)
        Me.TB_GPI_00.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_GPI_00.Name = "TB_GPI_00"
        Me.TB_GPI_00.Size = New System.Drawing.Size(61, 19)
        Me.TB_GPI_00.TabIndex = 22
        Me.TB_GPI_00.Text = "5.0"
        Me.TB_GPI_00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'BTN_GPI_07
        Me.BTN_GPI_07.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_07.Enabled = False
        Me.BTN_GPI_07.Location = New System.Drawing.Point(72, 182)
        Me.BTN_GPI_07.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_07.Name = "BTN_GPI_07"
        Me.BTN_GPI_07.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_07.TabIndex = 21
        Me.BTN_GPI_07.Text = "0"
        Me.BTN_GPI_07.UseVisualStyleBackColor = False
        'BTN_GPI_06
        Me.BTN_GPI_06.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_06.Enabled = False
        Me.BTN_GPI_06.Location = New System.Drawing.Point(8, 182)
        Me.BTN_GPI_06.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_06.Name = "BTN_GPI_06"
        Me.BTN_GPI_06.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_06.TabIndex = 20
        Me.BTN_GPI_06.Text = "0"
        Me.BTN_GPI_06.UseVisualStyleBackColor = False
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 108)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(129, 12)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Read Value (Read Only)"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(70, 167)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "A1"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 167)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "A0"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(70, 121)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 12)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "D3"
        'BTN_GPI_01
        Me.BTN_GPI_01.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_01.Enabled = False
        Me.BTN_GPI_01.Location = New System.Drawing.Point(72, 136)
        Me.BTN_GPI_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_01.Name = "BTN_GPI_01"
        Me.BTN_GPI_01.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_01.TabIndex = 15
        Me.BTN_GPI_01.Text = "LOW"
        Me.BTN_GPI_01.UseVisualStyleBackColor = False
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 121)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 12)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "D2"
        'BTN_GPI_00
        Me.BTN_GPI_00.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_00.Enabled = False
        Me.BTN_GPI_00.Location = New System.Drawing.Point(8, 136)
        Me.BTN_GPI_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_00.Name = "BTN_GPI_00"
        Me.BTN_GPI_00.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPI_00.TabIndex = 13
        Me.BTN_GPI_00.Text = "LOW"
        Me.BTN_GPI_00.UseVisualStyleBackColor = False
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 16)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 12)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Output Control"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(263, 29)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "D6"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(199, 29)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "D5"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(134, 29)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "D4"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(70, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "D3"
        'BTN_GPO_D04
        Me.BTN_GPO_D04.Location = New System.Drawing.Point(266, 43)
        Me.BTN_GPO_D04.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D04.Name = "BTN_GPO_D04"
        Me.BTN_GPO_D04.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPO_D04.TabIndex = 5
        Me.BTN_GPO_D04.Text = "Input"
        Me.BTN_GPO_D04.UseVisualStyleBackColor = True
        'BTN_GPO_D03
        Me.BTN_GPO_D03.Location = New System.Drawing.Point(201, 43)
        Me.BTN_GPO_D03.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D03.Name = "BTN_GPO_D03"
        Me.BTN_GPO_D03.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPO_D03.TabIndex = 4
        Me.BTN_GPO_D03.Text = "LOW"
        Me.BTN_GPO_D03.UseVisualStyleBackColor = True
        'BTN_GPO_D02
        Me.BTN_GPO_D02.Location = New System.Drawing.Point(136, 43)
        Me.BTN_GPO_D02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D02.Name = "BTN_GPO_D02"
        Me.BTN_GPO_D02.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPO_D02.TabIndex = 3
        Me.BTN_GPO_D02.Text = "LOW"
        Me.BTN_GPO_D02.UseVisualStyleBackColor = True
        'BTN_GPO_D01
        Me.BTN_GPO_D01.Location = New System.Drawing.Point(72, 43)
        Me.BTN_GPO_D01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D01.Name = "BTN_GPO_D01"
        Me.BTN_GPO_D01.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPO_D01.TabIndex = 2
        Me.BTN_GPO_D01.Text = "LOW"
        Me.BTN_GPO_D01.UseVisualStyleBackColor = True
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 29)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "D2"
        'BTN_GPO_D00
        Me.BTN_GPO_D00.Location = New System.Drawing.Point(8, 43)
        Me.BTN_GPO_D00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D00.Name = "BTN_GPO_D00"
        Me.BTN_GPO_D00.Size = New System.Drawing.Size(60, 24)
        Me.BTN_GPO_D00.TabIndex = 0
        Me.BTN_GPO_D00.Text = "LOW"
        Me.BTN_GPO_D00.UseVisualStyleBackColor = True
        'TabPage4
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.GpoRepeatNumeric)
        Me.TabPage4.Controls.Add(Me.BTN_GPO_02)
        Me.TabPage4.Controls.Add(Me.GpoTable)
        Me.TabPage4.Controls.Add(Me.GpoBitWidthNumeric)
        Me.TabPage4.Controls.Add(Me.L_GPIOM_0)
        Me.TabPage4.Controls.Add(Me.BTN_GPO_00)
        Me.TabPage4.Controls.Add(Me.BTN_GPO_01)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.GpoHexInput)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Size = New System.Drawing.Size(514, 296)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "GPIO_Multi"
        'Label42
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(176, 278)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(135, 12)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "cycle(s) (0 = Continuous)"
        'Label8
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 278)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 12)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Repeat GPO Output"
        'GpoRepeatNumeric
        Me.GpoRepeatNumeric.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GpoRepeatNumeric.Location = New System.Drawing.Point(114, 276)
        Me.GpoRepeatNumeric.Margin = New System.Windows.Forms.Padding(2)
        Me.GpoRepeatNumeric.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.GpoRepeatNumeric.Name = "GpoRepeatNumeric"
        Me.GpoRepeatNumeric.Size = New System.Drawing.Size(58, 19)
        Me.GpoRepeatNumeric.TabIndex = 16
        'BTN_GPO_02
        Me.BTN_GPO_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_GPO_02.Location = New System.Drawing.Point(454, 273)
        Me.BTN_GPO_02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_02.Name = "BTN_GPO_02"
        Me.BTN_GPO_02.Size = New System.Drawing.Size(56, 21)
        Me.BTN_GPO_02.TabIndex = 15
        Me.BTN_GPO_02.Text = "OFF"
        Me.BTN_GPO_02.UseVisualStyleBackColor = True
        'GpoTable
        Me.GpoTable.AllowUserToAddRows = False
        Me.GpoTable.AllowUserToDeleteRows = False
        Me.GpoTable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GpoTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GpoTable.Location = New System.Drawing.Point(4, 76)
        Me.GpoTable.Margin = New System.Windows.Forms.Padding(2)
        Me.GpoTable.Name = "GpoTable"
        Me.GpoTable.RowHeadersWidth = 51
        Me.GpoTable.RowTemplate.Height = 24
        Me.GpoTable.Size = New System.Drawing.Size(506, 193)
        Me.GpoTable.TabIndex = 14
        'GpoBitWidthNumeric
        Me.GpoBitWidthNumeric.Location = New System.Drawing.Point(57, 6)
        Me.GpoBitWidthNumeric.Margin = New System.Windows.Forms.Padding(2)
        Me.GpoBitWidthNumeric.Maximum = New Decimal(New Integer() {1023, 0, 0, 0})
        Me.GpoBitWidthNumeric.Name = "GpoBitWidthNumeric"
        Me.GpoBitWidthNumeric.Size = New System.Drawing.Size(58, 19)
        Me.GpoBitWidthNumeric.TabIndex = 13
        Me.GpoBitWidthNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'L_GPIOM_0
        Me.L_GPIOM_0.AutoSize = True
        Me.L_GPIOM_0.Location = New System.Drawing.Point(119, 6)
        Me.L_GPIOM_0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_GPIOM_0.Name = "L_GPIOM_0"
        Me.L_GPIOM_0.Size = New System.Drawing.Size(92, 12)
        Me.L_GPIOM_0.TabIndex = 12
        Me.L_GPIOM_0.Text = "msec (0 to 1023)"
        'BTN_GPO_00
        Me.BTN_GPO_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_GPO_00.Location = New System.Drawing.Point(454, 5)
        Me.BTN_GPO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_00.Name = "BTN_GPO_00"
        Me.BTN_GPO_00.Size = New System.Drawing.Size(56, 21)
        Me.BTN_GPO_00.TabIndex = 11
        Me.BTN_GPO_00.Text = "Clear"
        Me.BTN_GPO_00.UseVisualStyleBackColor = True
        'BTN_GPO_01
        Me.BTN_GPO_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_GPO_01.Location = New System.Drawing.Point(394, 5)
        Me.BTN_GPO_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_01.Name = "BTN_GPO_01"
        Me.BTN_GPO_01.Size = New System.Drawing.Size(56, 21)
        Me.BTN_GPO_01.TabIndex = 10
        Me.BTN_GPO_01.Text = "Start"
        Me.BTN_GPO_01.UseVisualStyleBackColor = True
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 6)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Bit Width"
        'GpoHexInput
        Me.GpoHexInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GpoHexInput.Location = New System.Drawing.Point(4, 41)
        Me.GpoHexInput.Margin = New System.Windows.Forms.Padding(2)
        Me.GpoHexInput.Name = "GpoHexInput"
        Me.GpoHexInput.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.GpoHexInput.Size = New System.Drawing.Size(506, 19)
        Me.GpoHexInput.TabIndex = 6
        Me.GpoHexInput.Text = "00 00 00"
        Me.GpoHexInput.WordWrap = False
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(2, 62)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(391, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "View and Edit (0: Low, 1: High, Z: Input, P: Input+Pull-up, Z/P only for D7/6)"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 27)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(157, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Input (HEX, divided by Space)"
        'TabPage5
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.SpiModeOption)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Controls.Add(Me.SpiClockOption)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.SpiBitOrderOption)
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.BTN_SPI_00)
        Me.TabPage5.Controls.Add(Me.BTN_SPI_01)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.SpiCommandInput)
        Me.TabPage5.Controls.Add(Me.SpiResponseOutput)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(514, 296)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "SPI"
        'SpiModeOption
        Me.SpiModeOption.FormattingEnabled = True
        Me.SpiModeOption.Items.AddRange(New Object() {"Mode 0", "Mode 1", "Mode 2", "Mode 3"})
        Me.SpiModeOption.Location = New System.Drawing.Point(88, 54)
        Me.SpiModeOption.Margin = New System.Windows.Forms.Padding(2)
        Me.SpiModeOption.Name = "SpiModeOption"
        Me.SpiModeOption.Size = New System.Drawing.Size(74, 20)
        Me.SpiModeOption.TabIndex = 11
        Me.SpiModeOption.Text = "Mode 0"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "SPI Mode"
        'SpiClockOption
        Me.SpiClockOption.FormattingEnabled = True
        Me.SpiClockOption.Location = New System.Drawing.Point(88, 32)
        Me.SpiClockOption.Margin = New System.Windows.Forms.Padding(2)
        Me.SpiClockOption.Name = "SpiClockOption"
        Me.SpiClockOption.Size = New System.Drawing.Size(74, 20)
        Me.SpiClockOption.TabIndex = 9
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Clock"
        'SpiBitOrderOption
        Me.SpiBitOrderOption.FormattingEnabled = True
        Me.SpiBitOrderOption.Items.AddRange(New Object() {"MSB First", "LSB First"})
        Me.SpiBitOrderOption.Location = New System.Drawing.Point(88, 10)
        Me.SpiBitOrderOption.Margin = New System.Windows.Forms.Padding(2)
        Me.SpiBitOrderOption.Name = "SpiBitOrderOption"
        Me.SpiBitOrderOption.Size = New System.Drawing.Size(74, 20)
        Me.SpiBitOrderOption.TabIndex = 7
        Me.SpiBitOrderOption.Text = "MSB First"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Bit Order"
        'BTN_SPI_00
        Me.BTN_SPI_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_SPI_00.Location = New System.Drawing.Point(433, 90)
        Me.BTN_SPI_00.Name = "BTN_SPI_00"
        Me.BTN_SPI_00.Size = New System.Drawing.Size(75, 21)
        Me.BTN_SPI_00.TabIndex = 5
        Me.BTN_SPI_00.Text = "Clear"
        Me.BTN_SPI_00.UseVisualStyleBackColor = True
        'BTN_SPI_01
        Me.BTN_SPI_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_SPI_01.Location = New System.Drawing.Point(433, 142)
        Me.BTN_SPI_01.Name = "BTN_SPI_01"
        Me.BTN_SPI_01.Size = New System.Drawing.Size(75, 21)
        Me.BTN_SPI_01.TabIndex = 4
        Me.BTN_SPI_01.Text = "Clear"
        Me.BTN_SPI_01.UseVisualStyleBackColor = True
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Output"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(191, 12)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Command Input (Send by Enter Key)"
        'SpiCommandInput
        Me.SpiCommandInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SpiCommandInput.Location = New System.Drawing.Point(6, 117)
        Me.SpiCommandInput.Name = "SpiCommandInput"
        Me.SpiCommandInput.Size = New System.Drawing.Size(502, 19)
        Me.SpiCommandInput.TabIndex = 1
        'SpiResponseOutput
        Me.SpiResponseOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SpiResponseOutput.Location = New System.Drawing.Point(6, 166)
        Me.SpiResponseOutput.Multiline = True
        Me.SpiResponseOutput.Name = "SpiResponseOutput"
        Me.SpiResponseOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SpiResponseOutput.Size = New System.Drawing.Size(502, 126)
        Me.SpiResponseOutput.TabIndex = 0
        'TabPage8
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.BTN_CLK_00)
        Me.TabPage8.Controls.Add(Me.Label53)
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.Label45)
        Me.TabPage8.Controls.Add(Me.L_CLK_04)
        Me.TabPage8.Controls.Add(Me.L_CLK_03)
        Me.TabPage8.Controls.Add(Me.Label48)
        Me.TabPage8.Controls.Add(Me.Label47)
        Me.TabPage8.Controls.Add(Me.L_CLK_02)
        Me.TabPage8.Controls.Add(Me.L_CLK_01)
        Me.TabPage8.Controls.Add(Me.Label44)
        Me.TabPage8.Controls.Add(Me.Label43)
        Me.TabPage8.Controls.Add(Me.L_CLK_00)
        Me.TabPage8.Controls.Add(Me.Label41)
        Me.TabPage8.Controls.Add(Me.Label40)
        Me.TabPage8.Controls.Add(Me.ClockHighWidthNumeric)
        Me.TabPage8.Controls.Add(Me.Label39)
        Me.TabPage8.Controls.Add(Me.ClockPeriodNumeric)
        Me.TabPage8.Controls.Add(Me.Label38)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Size = New System.Drawing.Size(514, 296)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Clock"
        'BTN_CLK_00
        Me.BTN_CLK_00.Location = New System.Drawing.Point(4, 4)
        Me.BTN_CLK_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_CLK_00.Name = "BTN_CLK_00"
        Me.BTN_CLK_00.Size = New System.Drawing.Size(60, 24)
        Me.BTN_CLK_00.TabIndex = 27
        Me.BTN_CLK_00.Text = "OFF"
        Me.BTN_CLK_00.UseVisualStyleBackColor = True
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(240, 40)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 12)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "MHz"
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(273, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(23, 31)
        Me.Label52.TabIndex = 25
        Me.Label52.Text = ")"
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(183, 40)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 31)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "("
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(210, 61)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 12)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "Clock"
        'L_CLK_04
        Me.L_CLK_04.AutoSize = True
        Me.L_CLK_04.Location = New System.Drawing.Point(318, 102)
        Me.L_CLK_04.Name = "L_CLK_04"
        Me.L_CLK_04.Size = New System.Drawing.Size(17, 12)
        Me.L_CLK_04.TabIndex = 22
        Me.L_CLK_04.Text = "xx"
        'L_CLK_03
        Me.L_CLK_03.AutoSize = True
        Me.L_CLK_03.Location = New System.Drawing.Point(318, 82)
        Me.L_CLK_03.Name = "L_CLK_03"
        Me.L_CLK_03.Size = New System.Drawing.Size(40, 12)
        Me.L_CLK_03.TabIndex = 21
        Me.L_CLK_03.Text = "xx kHz"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(5, 102)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(31, 12)
        Me.Label48.TabIndex = 20
        Me.Label48.Text = "Duty:"
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(5, 82)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 12)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "Freq:"
        'L_CLK_02
        Me.L_CLK_02.AutoSize = True
        Me.L_CLK_02.Location = New System.Drawing.Point(318, 61)
        Me.L_CLK_02.Name = "L_CLK_02"
        Me.L_CLK_02.Size = New System.Drawing.Size(33, 12)
        Me.L_CLK_02.TabIndex = 17
        Me.L_CLK_02.Text = "xx us"
        'L_CLK_01
        Me.L_CLK_01.AutoSize = True
        Me.L_CLK_01.Location = New System.Drawing.Point(318, 40)
        Me.L_CLK_01.Name = "L_CLK_01"
        Me.L_CLK_01.Size = New System.Drawing.Size(33, 12)
        Me.L_CLK_01.TabIndex = 16
        Me.L_CLK_01.Text = "xx us"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(300, 61)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(11, 12)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "="
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(300, 40)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(11, 12)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "="
        'L_CLK_00
        Me.L_CLK_00.AutoSize = True
        Me.L_CLK_00.Location = New System.Drawing.Point(210, 40)
        Me.L_CLK_00.Name = "L_CLK_00"
        Me.L_CLK_00.Size = New System.Drawing.Size(29, 12)
        Me.L_CLK_00.TabIndex = 13
        Me.L_CLK_00.Text = "xxxx"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(166, 61)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "x"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(166, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "x"
        'ClockHighWidthNumeric
        Me.ClockHighWidthNumeric.Location = New System.Drawing.Point(71, 59)
        Me.ClockHighWidthNumeric.Margin = New System.Windows.Forms.Padding(2)
        Me.ClockHighWidthNumeric.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.ClockHighWidthNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClockHighWidthNumeric.Name = "ClockHighWidthNumeric"
        Me.ClockHighWidthNumeric.Size = New System.Drawing.Size(90, 19)
        Me.ClockHighWidthNumeric.TabIndex = 10
        Me.ClockHighWidthNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(5, 61)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 12)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "High Width:"
        'ClockPeriodNumeric
        Me.ClockPeriodNumeric.Location = New System.Drawing.Point(71, 38)
        Me.ClockPeriodNumeric.Margin = New System.Windows.Forms.Padding(2)
        Me.ClockPeriodNumeric.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.ClockPeriodNumeric.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ClockPeriodNumeric.Name = "ClockPeriodNumeric"
        Me.ClockPeriodNumeric.Size = New System.Drawing.Size(90, 19)
        Me.ClockPeriodNumeric.TabIndex = 8
        Me.ClockPeriodNumeric.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 12)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "Period:"
        'Tab_UART
        Me.Tab_UART.BackColor = System.Drawing.SystemColors.Control
        Me.Tab_UART.Controls.Add(Me.CB_UART_02)
        Me.Tab_UART.Controls.Add(Me.Label29)
        Me.Tab_UART.Controls.Add(Me.BTN_UART_00)
        Me.Tab_UART.Controls.Add(Me.Label63)
        Me.Tab_UART.Controls.Add(Me.Label64)
        Me.Tab_UART.Controls.Add(Me.TB_UART_00)
        Me.Tab_UART.Controls.Add(Me.TB_UART_01)
        Me.Tab_UART.Controls.Add(Me.BTN_UART_01)
        Me.Tab_UART.Controls.Add(Me.Label61)
        Me.Tab_UART.Controls.Add(Me.Label62)
        Me.Tab_UART.Controls.Add(Me.NUD_UART_00)
        Me.Tab_UART.Controls.Add(Me.Label60)
        Me.Tab_UART.Controls.Add(Me.CB_UART_01)
        Me.Tab_UART.Controls.Add(Me.Label57)
        Me.Tab_UART.Controls.Add(Me.CB_UART_00)
        Me.Tab_UART.Controls.Add(Me.Label58)
        Me.Tab_UART.Controls.Add(Me.Label59)
        Me.Tab_UART.Location = New System.Drawing.Point(4, 22)
        Me.Tab_UART.Name = "Tab_UART"
        Me.Tab_UART.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_UART.Size = New System.Drawing.Size(514, 296)
        Me.Tab_UART.TabIndex = 8
        Me.Tab_UART.Text = "UART"
        'BTN_UART_00
        Me.BTN_UART_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_UART_00.Location = New System.Drawing.Point(433, 101)
        Me.BTN_UART_00.Name = "BTN_UART_00"
        Me.BTN_UART_00.Size = New System.Drawing.Size(75, 21)
        Me.BTN_UART_00.TabIndex = 28
        Me.BTN_UART_00.Text = "Clear"
        Me.BTN_UART_00.UseVisualStyleBackColor = True
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 155)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(39, 12)
        Me.Label63.TabIndex = 27
        Me.Label63.Text = "Output"
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 105)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(191, 12)
        Me.Label64.TabIndex = 26
        Me.Label64.Text = "Command Input (Send by Enter Key)"
        'TB_UART_00
        Me.TB_UART_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_UART_00.Location = New System.Drawing.Point(6, 128)
        Me.TB_UART_00.Name = "TB_UART_00"
        Me.TB_UART_00.Size = New System.Drawing.Size(501, 19)
        Me.TB_UART_00.TabIndex = 25
        'TB_UART_01
        Me.TB_UART_01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_UART_01.Location = New System.Drawing.Point(5, 176)
        Me.TB_UART_01.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_UART_01.Multiline = True
        Me.TB_UART_01.Name = "TB_UART_01"
        Me.TB_UART_01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_UART_01.Size = New System.Drawing.Size(503, 120)
        Me.TB_UART_01.TabIndex = 24
        'BTN_UART_01
        Me.BTN_UART_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_UART_01.Location = New System.Drawing.Point(434, 151)
        Me.BTN_UART_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_UART_01.Name = "BTN_UART_01"
        Me.BTN_UART_01.Size = New System.Drawing.Size(75, 21)
        Me.BTN_UART_01.TabIndex = 23
        Me.BTN_UART_01.Text = "Clear"
        Me.BTN_UART_01.UseVisualStyleBackColor = True
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(182, 79)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(55, 12)
        Me.Label61.TabIndex = 21
        Me.Label61.Text = "(0 to 255)"
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(5, 79)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(97, 12)
        Me.Label62.TabIndex = 20
        Me.Label62.Text = "Read Data Length"
        'NUD_UART_00
        Me.NUD_UART_00.Location = New System.Drawing.Point(127, 78)
        Me.NUD_UART_00.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_UART_00.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_UART_00.Name = "NUD_UART_00"
        Me.NUD_UART_00.Size = New System.Drawing.Size(51, 19)
        Me.NUD_UART_00.TabIndex = 19
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(124, 12)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(28, 12)
        Me.Label60.TabIndex = 18
        Me.Label60.Text = "8 bit"
        'CB_UART_01
        Me.CB_UART_01.FormattingEnabled = True
        Me.CB_UART_01.Items.AddRange(New Object() {"Even Parity", "Odd Parity", "None"})
        Me.CB_UART_01.Location = New System.Drawing.Point(127, 54)
        Me.CB_UART_01.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_UART_01.Name = "CB_UART_01"
        Me.CB_UART_01.Size = New System.Drawing.Size(120, 20)
        Me.CB_UART_01.TabIndex = 17
        Me.CB_UART_01.Text = "Even Parity"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 57)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 12)
        Me.Label57.TabIndex = 16
        Me.Label57.Text = "Parity"
        'CB_UART_00
        Me.CB_UART_00.FormattingEnabled = True
        Me.CB_UART_00.Items.AddRange(New Object() {"1 bit", "2 bit"})
        Me.CB_UART_00.Location = New System.Drawing.Point(127, 32)
        Me.CB_UART_00.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_UART_00.Name = "CB_UART_00"
        Me.CB_UART_00.Size = New System.Drawing.Size(120, 20)
        Me.CB_UART_00.TabIndex = 15
        Me.CB_UART_00.Text = "1 bit"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 35)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(45, 12)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "Stop bit"
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 12)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(46, 12)
        Me.Label59.TabIndex = 12
        Me.Label59.Text = "Data bit"
        'Tab_LOG
        Me.Tab_LOG.BackColor = System.Drawing.SystemColors.Control
        Me.Tab_LOG.Controls.Add(Me.BTN_LOG_00)
        Me.Tab_LOG.Location = New System.Drawing.Point(4, 22)
        Me.Tab_LOG.Name = "Tab_LOG"
        Me.Tab_LOG.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_LOG.Size = New System.Drawing.Size(514, 296)
        Me.Tab_LOG.TabIndex = 10
        Me.Tab_LOG.Text = "Logger"
        'BTN_LOG_00
        Me.BTN_LOG_00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_00.Location = New System.Drawing.Point(201, 130)
        Me.BTN_LOG_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_LOG_00.MaximumSize = New System.Drawing.Size(121, 21)
        Me.BTN_LOG_00.MinimumSize = New System.Drawing.Size(121, 21)
        Me.BTN_LOG_00.Name = "BTN_LOG_00"
        Me.BTN_LOG_00.Size = New System.Drawing.Size(121, 21)
        Me.BTN_LOG_00.TabIndex = 23
        Me.BTN_LOG_00.Text = "Start Logger"
        Me.BTN_LOG_00.UseVisualStyleBackColor = True
        'TabPage10
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage10.Controls.Add(Me.PictureBox4)
        Me.TabPage10.Controls.Add(Me.Label28)
        Me.TabPage10.Controls.Add(Me.LinkLabel1)
        Me.TabPage10.Controls.Add(Me.PictureBox3)
        Me.TabPage10.Controls.Add(Me.Label56)
        Me.TabPage10.Controls.Add(Me.PictureBox2)
        Me.TabPage10.Controls.Add(Me.Label55)
        Me.TabPage10.Controls.Add(Me.Label18)
        Me.TabPage10.Controls.Add(Me.PictureBox1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(514, 296)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Help"
        'PictureBox4
        Me.PictureBox4.Image = My.Resources.Resources.pinout_max
        Me.PictureBox4.Location = New System.Drawing.Point(6, 1268)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(485, 200)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 8
        Me.PictureBox4.TabStop = False
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 1253)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 12)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "MAX32625PICO"
        'LinkLabel1
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 22)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(159, 12)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Online User Guide (Web page)"
        'PictureBox3
        Me.PictureBox3.Image = My.Resources.Resources.pinout_pico_r44
        Me.PictureBox3.Location = New System.Drawing.Point(6, 826)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(485, 408)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 811)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(97, 12)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "Raspberry Pi Pico"
        'PictureBox2
        Me.PictureBox2.Image = My.Resources.Resources.pinout_t40
        Me.PictureBox2.Location = New System.Drawing.Point(6, 494)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(485, 292)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 479)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 12)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "Teensy 4.0"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 12)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Arduino Nano"
        'PictureBox1
        Me.PictureBox1.Image = My.Resources.Resources.pinout_nano_r11
        Me.PictureBox1.Location = New System.Drawing.Point(6, 78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(485, 382)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        'SerialPort1
        Me.SerialPort1.BaudRate = 115200
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(269, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 12)
        Me.Label29.TabIndex = 29
        Me.Label29.Text = "Baud Rate"
        'CB_UART_02
        Me.CB_UART_02.FormattingEnabled = True
        Me.CB_UART_02.Items.AddRange(New Object() {"115200 bps", "19200 bps", "9600 bps", "4800 bps"})
        Me.CB_UART_02.Location = New System.Drawing.Point(355, 9)
        Me.CB_UART_02.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_UART_02.Name = "CB_UART_02"
        Me.CB_UART_02.Size = New System.Drawing.Size(120, 20)
        Me.CB_UART_02.TabIndex = 30
        Me.CB_UART_02.Text = "115200 bps"
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 361)
        Me.Controls.Add(Me.TabControl0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PortTextBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.BTN000)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "A Controller ver. 0.82"
        Me.TabControl0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.I2c2ReadLengthNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.GpoRepeatNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GpoTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GpoBitWidthNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.ClockHighWidthNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClockPeriodNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_UART.ResumeLayout(False)
        Me.Tab_UART.PerformLayout()
        CType(Me.NUD_UART_00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_LOG.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
