Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BTN000 = New System.Windows.Forms.Button()
        Me.L000 = New System.Windows.Forms.Label()
        Me.TB000 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl0 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BTN_I2C_00 = New System.Windows.Forms.Button()
        Me.BTN_I2C_01 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_I2C_00 = New System.Windows.Forms.TextBox()
        Me.TB_I2C_01 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BTN_I2C_04 = New System.Windows.Forms.Button()
        Me.BTN_I2C_02 = New System.Windows.Forms.Button()
        Me.BTN_I2C_03 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_I2C_02 = New System.Windows.Forms.TextBox()
        Me.TB_I2C_03 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TB_I2C2_02 = New System.Windows.Forms.TextBox()
        Me.BTN_I2C2_01 = New System.Windows.Forms.Button()
        Me.BTN_I2C2_00 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.NUD_I2C2_00 = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TB_I2C2_01 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RB_I2C2_01 = New System.Windows.Forms.RadioButton()
        Me.RB_I2C2_00 = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TB_I2C2_00 = New System.Windows.Forms.TextBox()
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
        Me.NUD_GPO_01 = New System.Windows.Forms.NumericUpDown()
        Me.BTN_GPO_02 = New System.Windows.Forms.Button()
        Me.DGV_GPO_00 = New System.Windows.Forms.DataGridView()
        Me.NUD_GPO_00 = New System.Windows.Forms.NumericUpDown()
        Me.L_GPIOM_0 = New System.Windows.Forms.Label()
        Me.BTN_GPO_00 = New System.Windows.Forms.Button()
        Me.BTN_GPO_01 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_GPO_00 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CB_SPI_02 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CB_SPI_01 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CB_SPI_00 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BTN_SPI_00 = New System.Windows.Forms.Button()
        Me.BTN_SPI_01 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB_SPI_00 = New System.Windows.Forms.TextBox()
        Me.TB_SPI_01 = New System.Windows.Forms.TextBox()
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
        Me.NUD_CLK_01 = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NUD_CLK_00 = New System.Windows.Forms.NumericUpDown()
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
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TB_CFG_01 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TB_CFG_00 = New System.Windows.Forms.TextBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TabControl0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.NUD_I2C2_00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.NUD_GPO_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_GPO_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_GPO_00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.NUD_CLK_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_CLK_00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_UART.SuspendLayout()
        CType(Me.NUD_UART_00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_LOG.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN000
        '
        Me.BTN000.Location = New System.Drawing.Point(9, 11)
        Me.BTN000.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN000.Name = "BTN000"
        Me.BTN000.Size = New System.Drawing.Size(96, 25)
        Me.BTN000.TabIndex = 0
        Me.BTN000.Text = "Start"
        Me.BTN000.UseVisualStyleBackColor = True
        '
        'L000
        '
        Me.L000.AutoSize = True
        Me.L000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L000.Location = New System.Drawing.Point(137, 17)
        Me.L000.Name = "L000"
        Me.L000.Size = New System.Drawing.Size(43, 13)
        Me.L000.TabIndex = 1
        Me.L000.Text = "Arduino"
        '
        'TB000
        '
        Me.TB000.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB000.Location = New System.Drawing.Point(443, 14)
        Me.TB000.Name = "TB000"
        Me.TB000.Size = New System.Drawing.Size(95, 20)
        Me.TB000.TabIndex = 2
        Me.TB000.Text = "Auto detection"
        Me.TB000.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(421, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "at"
        '
        'TabControl0
        '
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
        Me.TabControl0.Controls.Add(Me.TabPage6)
        Me.TabControl0.Controls.Add(Me.TabPage10)
        Me.TabControl0.Location = New System.Drawing.Point(-1, 41)
        Me.TabControl0.Name = "TabControl0"
        Me.TabControl0.SelectedIndex = 0
        Me.TabControl0.Size = New System.Drawing.Size(550, 340)
        Me.TabControl0.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.BTN_I2C_00)
        Me.TabPage1.Controls.Add(Me.BTN_I2C_01)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TB_I2C_00)
        Me.TabPage1.Controls.Add(Me.TB_I2C_01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(542, 314)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CMD"
        '
        'BTN_I2C_00
        '
        Me.BTN_I2C_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_00.Location = New System.Drawing.Point(460, 6)
        Me.BTN_I2C_00.Name = "BTN_I2C_00"
        Me.BTN_I2C_00.Size = New System.Drawing.Size(75, 23)
        Me.BTN_I2C_00.TabIndex = 5
        Me.BTN_I2C_00.Text = "Clear"
        Me.BTN_I2C_00.UseVisualStyleBackColor = True
        '
        'BTN_I2C_01
        '
        Me.BTN_I2C_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_01.Location = New System.Drawing.Point(460, 61)
        Me.BTN_I2C_01.Name = "BTN_I2C_01"
        Me.BTN_I2C_01.Size = New System.Drawing.Size(75, 23)
        Me.BTN_I2C_01.TabIndex = 4
        Me.BTN_I2C_01.Text = "Clear"
        Me.BTN_I2C_01.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Output"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(178, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Command Input (Send by Enter Key)"
        '
        'TB_I2C_00
        '
        Me.TB_I2C_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_00.Location = New System.Drawing.Point(6, 35)
        Me.TB_I2C_00.Name = "TB_I2C_00"
        Me.TB_I2C_00.Size = New System.Drawing.Size(529, 20)
        Me.TB_I2C_00.TabIndex = 1
        '
        'TB_I2C_01
        '
        Me.TB_I2C_01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_01.Location = New System.Drawing.Point(6, 90)
        Me.TB_I2C_01.Multiline = True
        Me.TB_I2C_01.Name = "TB_I2C_01"
        Me.TB_I2C_01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_I2C_01.Size = New System.Drawing.Size(529, 217)
        Me.TB_I2C_01.TabIndex = 0
        '
        'TabPage3
        '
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
        Me.TabPage3.Size = New System.Drawing.Size(542, 314)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "CMD_Multi"
        '
        'BTN_I2C_04
        '
        Me.BTN_I2C_04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_04.Location = New System.Drawing.Point(379, 8)
        Me.BTN_I2C_04.Name = "BTN_I2C_04"
        Me.BTN_I2C_04.Size = New System.Drawing.Size(75, 23)
        Me.BTN_I2C_04.TabIndex = 12
        Me.BTN_I2C_04.Text = "Start"
        Me.BTN_I2C_04.UseVisualStyleBackColor = True
        '
        'BTN_I2C_02
        '
        Me.BTN_I2C_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_02.Location = New System.Drawing.Point(460, 8)
        Me.BTN_I2C_02.Name = "BTN_I2C_02"
        Me.BTN_I2C_02.Size = New System.Drawing.Size(75, 23)
        Me.BTN_I2C_02.TabIndex = 11
        Me.BTN_I2C_02.Text = "Clear"
        Me.BTN_I2C_02.UseVisualStyleBackColor = True
        '
        'BTN_I2C_03
        '
        Me.BTN_I2C_03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_I2C_03.Location = New System.Drawing.Point(460, 165)
        Me.BTN_I2C_03.Name = "BTN_I2C_03"
        Me.BTN_I2C_03.Size = New System.Drawing.Size(75, 23)
        Me.BTN_I2C_03.TabIndex = 10
        Me.BTN_I2C_03.Text = "Clear"
        Me.BTN_I2C_03.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Output"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Command Input"
        '
        'TB_I2C_02
        '
        Me.TB_I2C_02.AllowDrop = True
        Me.TB_I2C_02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_02.Location = New System.Drawing.Point(8, 37)
        Me.TB_I2C_02.Multiline = True
        Me.TB_I2C_02.Name = "TB_I2C_02"
        Me.TB_I2C_02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_I2C_02.Size = New System.Drawing.Size(527, 122)
        Me.TB_I2C_02.TabIndex = 7
        '
        'TB_I2C_03
        '
        Me.TB_I2C_03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C_03.Location = New System.Drawing.Point(5, 194)
        Me.TB_I2C_03.Multiline = True
        Me.TB_I2C_03.Name = "TB_I2C_03"
        Me.TB_I2C_03.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_I2C_03.Size = New System.Drawing.Size(530, 113)
        Me.TB_I2C_03.TabIndex = 6
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.Label37)
        Me.TabPage7.Controls.Add(Me.TB_I2C2_02)
        Me.TabPage7.Controls.Add(Me.BTN_I2C2_01)
        Me.TabPage7.Controls.Add(Me.BTN_I2C2_00)
        Me.TabPage7.Controls.Add(Me.Label36)
        Me.TabPage7.Controls.Add(Me.NUD_I2C2_00)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Controls.Add(Me.TB_I2C2_01)
        Me.TabPage7.Controls.Add(Me.Label34)
        Me.TabPage7.Controls.Add(Me.RB_I2C2_01)
        Me.TabPage7.Controls.Add(Me.RB_I2C2_00)
        Me.TabPage7.Controls.Add(Me.Label33)
        Me.TabPage7.Controls.Add(Me.TB_I2C2_00)
        Me.TabPage7.Controls.Add(Me.Label32)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Size = New System.Drawing.Size(542, 314)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "I2C"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(163, 76)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 13)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "(1 to 255)"
        '
        'TB_I2C2_02
        '
        Me.TB_I2C2_02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C2_02.Location = New System.Drawing.Point(5, 124)
        Me.TB_I2C2_02.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_I2C2_02.Multiline = True
        Me.TB_I2C2_02.Name = "TB_I2C2_02"
        Me.TB_I2C2_02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_I2C2_02.Size = New System.Drawing.Size(530, 184)
        Me.TB_I2C2_02.TabIndex = 12
        '
        'BTN_I2C2_01
        '
        Me.BTN_I2C2_01.Location = New System.Drawing.Point(65, 97)
        Me.BTN_I2C2_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_I2C2_01.Name = "BTN_I2C2_01"
        Me.BTN_I2C2_01.Size = New System.Drawing.Size(56, 23)
        Me.BTN_I2C2_01.TabIndex = 11
        Me.BTN_I2C2_01.Text = "Clear"
        Me.BTN_I2C2_01.UseVisualStyleBackColor = True
        '
        'BTN_I2C2_00
        '
        Me.BTN_I2C2_00.Location = New System.Drawing.Point(4, 97)
        Me.BTN_I2C2_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_I2C2_00.Name = "BTN_I2C2_00"
        Me.BTN_I2C2_00.Size = New System.Drawing.Size(56, 23)
        Me.BTN_I2C2_00.TabIndex = 10
        Me.BTN_I2C2_00.Text = "Start"
        Me.BTN_I2C2_00.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 76)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(95, 13)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Read Data Length"
        '
        'NUD_I2C2_00
        '
        Me.NUD_I2C2_00.Location = New System.Drawing.Point(107, 74)
        Me.NUD_I2C2_00.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_I2C2_00.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_I2C2_00.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_I2C2_00.Name = "NUD_I2C2_00"
        Me.NUD_I2C2_00.Size = New System.Drawing.Size(51, 20)
        Me.NUD_I2C2_00.TabIndex = 8
        Me.NUD_I2C2_00.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 53)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "REG Adr/Data"
        '
        'TB_I2C2_01
        '
        Me.TB_I2C2_01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_I2C2_01.Location = New System.Drawing.Point(107, 50)
        Me.TB_I2C2_01.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_I2C2_01.Name = "TB_I2C2_01"
        Me.TB_I2C2_01.Size = New System.Drawing.Size(428, 20)
        Me.TB_I2C2_01.TabIndex = 6
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 30)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(34, 13)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Mode"
        '
        'RB_I2C2_01
        '
        Me.RB_I2C2_01.AutoSize = True
        Me.RB_I2C2_01.Location = New System.Drawing.Point(158, 28)
        Me.RB_I2C2_01.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_I2C2_01.Name = "RB_I2C2_01"
        Me.RB_I2C2_01.Size = New System.Drawing.Size(51, 17)
        Me.RB_I2C2_01.TabIndex = 4
        Me.RB_I2C2_01.TabStop = True
        Me.RB_I2C2_01.Text = "Read"
        Me.RB_I2C2_01.UseVisualStyleBackColor = True
        '
        'RB_I2C2_00
        '
        Me.RB_I2C2_00.AutoSize = True
        Me.RB_I2C2_00.Location = New System.Drawing.Point(107, 28)
        Me.RB_I2C2_00.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_I2C2_00.Name = "RB_I2C2_00"
        Me.RB_I2C2_00.Size = New System.Drawing.Size(50, 17)
        Me.RB_I2C2_00.TabIndex = 3
        Me.RB_I2C2_00.Text = "Write"
        Me.RB_I2C2_00.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(163, 7)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "(HEX: 00 to 7F)"
        '
        'TB_I2C2_00
        '
        Me.TB_I2C2_00.Location = New System.Drawing.Point(107, 5)
        Me.TB_I2C2_00.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_I2C2_00.Name = "TB_I2C2_00"
        Me.TB_I2C2_00.Size = New System.Drawing.Size(52, 20)
        Me.TB_I2C2_00.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 7)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(98, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "7-bit Slave Address"
        '
        'TabPage2
        '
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
        Me.TabPage2.Size = New System.Drawing.Size(542, 314)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "GPIO"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(328, 131)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(21, 13)
        Me.Label50.TabIndex = 39
        Me.Label50.Text = "D7"
        '
        'BTN_GPI_05
        '
        Me.BTN_GPI_05.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_05.Enabled = False
        Me.BTN_GPI_05.Location = New System.Drawing.Point(330, 147)
        Me.BTN_GPI_05.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_05.Name = "BTN_GPI_05"
        Me.BTN_GPI_05.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_05.TabIndex = 38
        Me.BTN_GPI_05.Text = "LOW"
        Me.BTN_GPI_05.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(263, 131)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(21, 13)
        Me.Label54.TabIndex = 37
        Me.Label54.Text = "D6"
        '
        'BTN_GPI_04
        '
        Me.BTN_GPI_04.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_04.Enabled = False
        Me.BTN_GPI_04.Location = New System.Drawing.Point(266, 147)
        Me.BTN_GPI_04.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_04.Name = "BTN_GPI_04"
        Me.BTN_GPI_04.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_04.TabIndex = 36
        Me.BTN_GPI_04.Text = "LOW"
        Me.BTN_GPI_04.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(200, 131)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(21, 13)
        Me.Label46.TabIndex = 35
        Me.Label46.Text = "D5"
        '
        'BTN_GPI_03
        '
        Me.BTN_GPI_03.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_03.Enabled = False
        Me.BTN_GPI_03.Location = New System.Drawing.Point(202, 147)
        Me.BTN_GPI_03.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_03.Name = "BTN_GPI_03"
        Me.BTN_GPI_03.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_03.TabIndex = 34
        Me.BTN_GPI_03.Text = "LOW"
        Me.BTN_GPI_03.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(135, 131)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(21, 13)
        Me.Label49.TabIndex = 33
        Me.Label49.Text = "D4"
        '
        'BTN_GPI_02
        '
        Me.BTN_GPI_02.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_02.Enabled = False
        Me.BTN_GPI_02.Location = New System.Drawing.Point(137, 147)
        Me.BTN_GPI_02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_02.Name = "BTN_GPI_02"
        Me.BTN_GPI_02.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_02.TabIndex = 32
        Me.BTN_GPI_02.Text = "LOW"
        Me.BTN_GPI_02.UseVisualStyleBackColor = False
        '
        'CB_GPIO_01
        '
        Me.CB_GPIO_01.AutoSize = True
        Me.CB_GPIO_01.Location = New System.Drawing.Point(330, 77)
        Me.CB_GPIO_01.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_01.Name = "CB_GPIO_01"
        Me.CB_GPIO_01.Size = New System.Drawing.Size(58, 17)
        Me.CB_GPIO_01.TabIndex = 31
        Me.CB_GPIO_01.Text = "Pull-up"
        Me.CB_GPIO_01.UseVisualStyleBackColor = True
        '
        'CB_GPIO_03
        '
        Me.CB_GPIO_03.AutoSize = True
        Me.CB_GPIO_03.Location = New System.Drawing.Point(330, 99)
        Me.CB_GPIO_03.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_03.Name = "CB_GPIO_03"
        Me.CB_GPIO_03.Size = New System.Drawing.Size(58, 17)
        Me.CB_GPIO_03.TabIndex = 30
        Me.CB_GPIO_03.Text = "Output"
        Me.CB_GPIO_03.UseVisualStyleBackColor = True
        '
        'CB_GPIO_00
        '
        Me.CB_GPIO_00.AutoSize = True
        Me.CB_GPIO_00.Location = New System.Drawing.Point(266, 77)
        Me.CB_GPIO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_00.Name = "CB_GPIO_00"
        Me.CB_GPIO_00.Size = New System.Drawing.Size(58, 17)
        Me.CB_GPIO_00.TabIndex = 29
        Me.CB_GPIO_00.Text = "Pull-up"
        Me.CB_GPIO_00.UseVisualStyleBackColor = True
        '
        'CB_GPIO_02
        '
        Me.CB_GPIO_02.AutoSize = True
        Me.CB_GPIO_02.Location = New System.Drawing.Point(266, 99)
        Me.CB_GPIO_02.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_GPIO_02.Name = "CB_GPIO_02"
        Me.CB_GPIO_02.Size = New System.Drawing.Size(58, 17)
        Me.CB_GPIO_02.TabIndex = 28
        Me.CB_GPIO_02.Text = "Output"
        Me.CB_GPIO_02.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(328, 31)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 13)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "D7"
        '
        'BTN_GPO_D05
        '
        Me.BTN_GPO_D05.Location = New System.Drawing.Point(330, 47)
        Me.BTN_GPO_D05.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D05.Name = "BTN_GPO_D05"
        Me.BTN_GPO_D05.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPO_D05.TabIndex = 26
        Me.BTN_GPO_D05.Text = "Input"
        Me.BTN_GPO_D05.UseVisualStyleBackColor = True
        '
        'BTN_GPI_07_1
        '
        Me.BTN_GPI_07_1.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_07_1.Enabled = False
        Me.BTN_GPI_07_1.Location = New System.Drawing.Point(72, 227)
        Me.BTN_GPI_07_1.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_07_1.Name = "BTN_GPI_07_1"
        Me.BTN_GPI_07_1.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_07_1.TabIndex = 25
        Me.BTN_GPI_07_1.Text = "0"
        Me.BTN_GPI_07_1.UseVisualStyleBackColor = False
        '
        'BTN_GPI_06_1
        '
        Me.BTN_GPI_06_1.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_06_1.Enabled = False
        Me.BTN_GPI_06_1.Location = New System.Drawing.Point(8, 227)
        Me.BTN_GPI_06_1.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_06_1.Name = "BTN_GPI_06_1"
        Me.BTN_GPI_06_1.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_06_1.TabIndex = 24
        Me.BTN_GPI_06_1.Text = "0"
        Me.BTN_GPI_06_1.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(134, 181)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 13)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "Ref [Voltage: V]"
        '
        'TB_GPI_00
        '
        Me.TB_GPI_00.Location = New System.Drawing.Point(136, 232)
        Me.TB_GPI_00.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_GPI_00.Name = "TB_GPI_00"
        Me.TB_GPI_00.Size = New System.Drawing.Size(61, 20)
        Me.TB_GPI_00.TabIndex = 22
        Me.TB_GPI_00.Text = "5.0"
        Me.TB_GPI_00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BTN_GPI_07
        '
        Me.BTN_GPI_07.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_07.Enabled = False
        Me.BTN_GPI_07.Location = New System.Drawing.Point(72, 197)
        Me.BTN_GPI_07.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_07.Name = "BTN_GPI_07"
        Me.BTN_GPI_07.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_07.TabIndex = 21
        Me.BTN_GPI_07.Text = "0"
        Me.BTN_GPI_07.UseVisualStyleBackColor = False
        '
        'BTN_GPI_06
        '
        Me.BTN_GPI_06.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_06.Enabled = False
        Me.BTN_GPI_06.Location = New System.Drawing.Point(8, 197)
        Me.BTN_GPI_06.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_06.Name = "BTN_GPI_06"
        Me.BTN_GPI_06.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_06.TabIndex = 20
        Me.BTN_GPI_06.Text = "0"
        Me.BTN_GPI_06.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 117)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(122, 13)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Read Value (Read Only)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(70, 181)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "A1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 181)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "A0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(70, 131)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "D3"
        '
        'BTN_GPI_01
        '
        Me.BTN_GPI_01.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_01.Enabled = False
        Me.BTN_GPI_01.Location = New System.Drawing.Point(72, 147)
        Me.BTN_GPI_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_01.Name = "BTN_GPI_01"
        Me.BTN_GPI_01.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_01.TabIndex = 15
        Me.BTN_GPI_01.Text = "LOW"
        Me.BTN_GPI_01.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 131)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 13)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "D2"
        '
        'BTN_GPI_00
        '
        Me.BTN_GPI_00.BackColor = System.Drawing.Color.White
        Me.BTN_GPI_00.Enabled = False
        Me.BTN_GPI_00.Location = New System.Drawing.Point(8, 147)
        Me.BTN_GPI_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPI_00.Name = "BTN_GPI_00"
        Me.BTN_GPI_00.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPI_00.TabIndex = 13
        Me.BTN_GPI_00.Text = "LOW"
        Me.BTN_GPI_00.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 17)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Output Control"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(263, 31)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "D6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(199, 31)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "D5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(134, 31)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "D4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(70, 31)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "D3"
        '
        'BTN_GPO_D04
        '
        Me.BTN_GPO_D04.Location = New System.Drawing.Point(266, 47)
        Me.BTN_GPO_D04.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D04.Name = "BTN_GPO_D04"
        Me.BTN_GPO_D04.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPO_D04.TabIndex = 5
        Me.BTN_GPO_D04.Text = "Input"
        Me.BTN_GPO_D04.UseVisualStyleBackColor = True
        '
        'BTN_GPO_D03
        '
        Me.BTN_GPO_D03.Location = New System.Drawing.Point(201, 47)
        Me.BTN_GPO_D03.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D03.Name = "BTN_GPO_D03"
        Me.BTN_GPO_D03.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPO_D03.TabIndex = 4
        Me.BTN_GPO_D03.Text = "LOW"
        Me.BTN_GPO_D03.UseVisualStyleBackColor = True
        '
        'BTN_GPO_D02
        '
        Me.BTN_GPO_D02.Location = New System.Drawing.Point(136, 47)
        Me.BTN_GPO_D02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D02.Name = "BTN_GPO_D02"
        Me.BTN_GPO_D02.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPO_D02.TabIndex = 3
        Me.BTN_GPO_D02.Text = "LOW"
        Me.BTN_GPO_D02.UseVisualStyleBackColor = True
        '
        'BTN_GPO_D01
        '
        Me.BTN_GPO_D01.Location = New System.Drawing.Point(72, 47)
        Me.BTN_GPO_D01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D01.Name = "BTN_GPO_D01"
        Me.BTN_GPO_D01.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPO_D01.TabIndex = 2
        Me.BTN_GPO_D01.Text = "LOW"
        Me.BTN_GPO_D01.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 31)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "D2"
        '
        'BTN_GPO_D00
        '
        Me.BTN_GPO_D00.Location = New System.Drawing.Point(8, 47)
        Me.BTN_GPO_D00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_D00.Name = "BTN_GPO_D00"
        Me.BTN_GPO_D00.Size = New System.Drawing.Size(60, 26)
        Me.BTN_GPO_D00.TabIndex = 0
        Me.BTN_GPO_D00.Text = "LOW"
        Me.BTN_GPO_D00.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.NUD_GPO_01)
        Me.TabPage4.Controls.Add(Me.BTN_GPO_02)
        Me.TabPage4.Controls.Add(Me.DGV_GPO_00)
        Me.TabPage4.Controls.Add(Me.NUD_GPO_00)
        Me.TabPage4.Controls.Add(Me.L_GPIOM_0)
        Me.TabPage4.Controls.Add(Me.BTN_GPO_00)
        Me.TabPage4.Controls.Add(Me.BTN_GPO_01)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.TB_GPO_00)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Size = New System.Drawing.Size(542, 314)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "GPIO_Multi"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(176, 292)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(123, 13)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "cycle(s) (0 = Continuous)"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 292)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Repeat GPO Output"
        '
        'NUD_GPO_01
        '
        Me.NUD_GPO_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NUD_GPO_01.Location = New System.Drawing.Point(114, 290)
        Me.NUD_GPO_01.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_GPO_01.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_GPO_01.Name = "NUD_GPO_01"
        Me.NUD_GPO_01.Size = New System.Drawing.Size(58, 20)
        Me.NUD_GPO_01.TabIndex = 16
        '
        'BTN_GPO_02
        '
        Me.BTN_GPO_02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_GPO_02.Location = New System.Drawing.Point(479, 287)
        Me.BTN_GPO_02.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_02.Name = "BTN_GPO_02"
        Me.BTN_GPO_02.Size = New System.Drawing.Size(56, 23)
        Me.BTN_GPO_02.TabIndex = 15
        Me.BTN_GPO_02.Text = "OFF"
        Me.BTN_GPO_02.UseVisualStyleBackColor = True
        '
        'DGV_GPO_00
        '
        Me.DGV_GPO_00.AllowUserToAddRows = False
        Me.DGV_GPO_00.AllowUserToDeleteRows = False
        Me.DGV_GPO_00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_GPO_00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_GPO_00.Location = New System.Drawing.Point(4, 80)
        Me.DGV_GPO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.DGV_GPO_00.Name = "DGV_GPO_00"
        Me.DGV_GPO_00.RowHeadersWidth = 51
        Me.DGV_GPO_00.RowTemplate.Height = 24
        Me.DGV_GPO_00.Size = New System.Drawing.Size(531, 203)
        Me.DGV_GPO_00.TabIndex = 14
        '
        'NUD_GPO_00
        '
        Me.NUD_GPO_00.Location = New System.Drawing.Point(57, 6)
        Me.NUD_GPO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_GPO_00.Maximum = New Decimal(New Integer() {1023, 0, 0, 0})
        Me.NUD_GPO_00.Name = "NUD_GPO_00"
        Me.NUD_GPO_00.Size = New System.Drawing.Size(58, 20)
        Me.NUD_GPO_00.TabIndex = 13
        Me.NUD_GPO_00.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'L_GPIOM_0
        '
        Me.L_GPIOM_0.AutoSize = True
        Me.L_GPIOM_0.Location = New System.Drawing.Point(119, 7)
        Me.L_GPIOM_0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_GPIOM_0.Name = "L_GPIOM_0"
        Me.L_GPIOM_0.Size = New System.Drawing.Size(86, 13)
        Me.L_GPIOM_0.TabIndex = 12
        Me.L_GPIOM_0.Text = "msec (0 to 1023)"
        '
        'BTN_GPO_00
        '
        Me.BTN_GPO_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_GPO_00.Location = New System.Drawing.Point(479, 5)
        Me.BTN_GPO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_00.Name = "BTN_GPO_00"
        Me.BTN_GPO_00.Size = New System.Drawing.Size(56, 23)
        Me.BTN_GPO_00.TabIndex = 11
        Me.BTN_GPO_00.Text = "Clear"
        Me.BTN_GPO_00.UseVisualStyleBackColor = True
        '
        'BTN_GPO_01
        '
        Me.BTN_GPO_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_GPO_01.Location = New System.Drawing.Point(419, 5)
        Me.BTN_GPO_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_GPO_01.Name = "BTN_GPO_01"
        Me.BTN_GPO_01.Size = New System.Drawing.Size(56, 23)
        Me.BTN_GPO_01.TabIndex = 10
        Me.BTN_GPO_01.Text = "Start"
        Me.BTN_GPO_01.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 7)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Bit Width"
        '
        'TB_GPO_00
        '
        Me.TB_GPO_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_GPO_00.Location = New System.Drawing.Point(4, 43)
        Me.TB_GPO_00.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_GPO_00.Name = "TB_GPO_00"
        Me.TB_GPO_00.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TB_GPO_00.Size = New System.Drawing.Size(531, 20)
        Me.TB_GPO_00.TabIndex = 6
        Me.TB_GPO_00.Text = "00 00 00"
        Me.TB_GPO_00.WordWrap = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 63)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(367, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "View and Edit (0: Low, 1: High, Z: Input, P: Input+Pull-up, Z/P only for D7/6)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 27)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Input (HEX, divided by Space)"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.CB_SPI_02)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Controls.Add(Me.CB_SPI_01)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.CB_SPI_00)
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.BTN_SPI_00)
        Me.TabPage5.Controls.Add(Me.BTN_SPI_01)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.TB_SPI_00)
        Me.TabPage5.Controls.Add(Me.TB_SPI_01)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(542, 314)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "SPI"
        '
        'CB_SPI_02
        '
        Me.CB_SPI_02.FormattingEnabled = True
        Me.CB_SPI_02.Items.AddRange(New Object() {"Mode 0", "Mode 1", "Mode 2", "Mode 3"})
        Me.CB_SPI_02.Location = New System.Drawing.Point(88, 59)
        Me.CB_SPI_02.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_SPI_02.Name = "CB_SPI_02"
        Me.CB_SPI_02.Size = New System.Drawing.Size(74, 21)
        Me.CB_SPI_02.TabIndex = 11
        Me.CB_SPI_02.Text = "Mode 0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "SPI Mode"
        '
        'CB_SPI_01
        '
        Me.CB_SPI_01.FormattingEnabled = True
        Me.CB_SPI_01.Location = New System.Drawing.Point(88, 35)
        Me.CB_SPI_01.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_SPI_01.Name = "CB_SPI_01"
        Me.CB_SPI_01.Size = New System.Drawing.Size(74, 21)
        Me.CB_SPI_01.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Clock"
        '
        'CB_SPI_00
        '
        Me.CB_SPI_00.FormattingEnabled = True
        Me.CB_SPI_00.Items.AddRange(New Object() {"MSB First", "LSB First"})
        Me.CB_SPI_00.Location = New System.Drawing.Point(88, 11)
        Me.CB_SPI_00.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_SPI_00.Name = "CB_SPI_00"
        Me.CB_SPI_00.Size = New System.Drawing.Size(74, 21)
        Me.CB_SPI_00.TabIndex = 7
        Me.CB_SPI_00.Text = "MSB First"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Bit Order"
        '
        'BTN_SPI_00
        '
        Me.BTN_SPI_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_SPI_00.Location = New System.Drawing.Point(460, 97)
        Me.BTN_SPI_00.Name = "BTN_SPI_00"
        Me.BTN_SPI_00.Size = New System.Drawing.Size(75, 23)
        Me.BTN_SPI_00.TabIndex = 5
        Me.BTN_SPI_00.Text = "Clear"
        Me.BTN_SPI_00.UseVisualStyleBackColor = True
        '
        'BTN_SPI_01
        '
        Me.BTN_SPI_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_SPI_01.Location = New System.Drawing.Point(460, 151)
        Me.BTN_SPI_01.Name = "BTN_SPI_01"
        Me.BTN_SPI_01.Size = New System.Drawing.Size(75, 23)
        Me.BTN_SPI_01.TabIndex = 4
        Me.BTN_SPI_01.Text = "Clear"
        Me.BTN_SPI_01.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Output"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 102)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(178, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Command Input (Send by Enter Key)"
        '
        'TB_SPI_00
        '
        Me.TB_SPI_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_SPI_00.Location = New System.Drawing.Point(6, 127)
        Me.TB_SPI_00.Name = "TB_SPI_00"
        Me.TB_SPI_00.Size = New System.Drawing.Size(529, 20)
        Me.TB_SPI_00.TabIndex = 1
        '
        'TB_SPI_01
        '
        Me.TB_SPI_01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_SPI_01.Location = New System.Drawing.Point(6, 180)
        Me.TB_SPI_01.Multiline = True
        Me.TB_SPI_01.Name = "TB_SPI_01"
        Me.TB_SPI_01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_SPI_01.Size = New System.Drawing.Size(529, 127)
        Me.TB_SPI_01.TabIndex = 0
        '
        'TabPage8
        '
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
        Me.TabPage8.Controls.Add(Me.NUD_CLK_01)
        Me.TabPage8.Controls.Add(Me.Label39)
        Me.TabPage8.Controls.Add(Me.NUD_CLK_00)
        Me.TabPage8.Controls.Add(Me.Label38)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Size = New System.Drawing.Size(542, 314)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Clock"
        '
        'BTN_CLK_00
        '
        Me.BTN_CLK_00.Location = New System.Drawing.Point(4, 4)
        Me.BTN_CLK_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_CLK_00.Name = "BTN_CLK_00"
        Me.BTN_CLK_00.Size = New System.Drawing.Size(60, 26)
        Me.BTN_CLK_00.TabIndex = 27
        Me.BTN_CLK_00.Text = "OFF"
        Me.BTN_CLK_00.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(240, 43)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 13)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "MHz"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(273, 43)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(23, 31)
        Me.Label52.TabIndex = 25
        Me.Label52.Text = ")"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(183, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 31)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "("
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(210, 66)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 13)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "Clock"
        '
        'L_CLK_04
        '
        Me.L_CLK_04.AutoSize = True
        Me.L_CLK_04.Location = New System.Drawing.Point(318, 111)
        Me.L_CLK_04.Name = "L_CLK_04"
        Me.L_CLK_04.Size = New System.Drawing.Size(17, 13)
        Me.L_CLK_04.TabIndex = 22
        Me.L_CLK_04.Text = "xx"
        '
        'L_CLK_03
        '
        Me.L_CLK_03.AutoSize = True
        Me.L_CLK_03.Location = New System.Drawing.Point(318, 89)
        Me.L_CLK_03.Name = "L_CLK_03"
        Me.L_CLK_03.Size = New System.Drawing.Size(39, 13)
        Me.L_CLK_03.TabIndex = 21
        Me.L_CLK_03.Text = "xx kHz"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(5, 111)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(32, 13)
        Me.Label48.TabIndex = 20
        Me.Label48.Text = "Duty:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(5, 89)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 13)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "Freq:"
        '
        'L_CLK_02
        '
        Me.L_CLK_02.AutoSize = True
        Me.L_CLK_02.Location = New System.Drawing.Point(318, 66)
        Me.L_CLK_02.Name = "L_CLK_02"
        Me.L_CLK_02.Size = New System.Drawing.Size(31, 13)
        Me.L_CLK_02.TabIndex = 17
        Me.L_CLK_02.Text = "xx us"
        '
        'L_CLK_01
        '
        Me.L_CLK_01.AutoSize = True
        Me.L_CLK_01.Location = New System.Drawing.Point(318, 43)
        Me.L_CLK_01.Name = "L_CLK_01"
        Me.L_CLK_01.Size = New System.Drawing.Size(31, 13)
        Me.L_CLK_01.TabIndex = 16
        Me.L_CLK_01.Text = "xx us"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(300, 66)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "="
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(300, 43)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "="
        '
        'L_CLK_00
        '
        Me.L_CLK_00.AutoSize = True
        Me.L_CLK_00.Location = New System.Drawing.Point(210, 43)
        Me.L_CLK_00.Name = "L_CLK_00"
        Me.L_CLK_00.Size = New System.Drawing.Size(27, 13)
        Me.L_CLK_00.TabIndex = 13
        Me.L_CLK_00.Text = "xxxx"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(166, 66)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(12, 13)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "x"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(166, 43)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(12, 13)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "x"
        '
        'NUD_CLK_01
        '
        Me.NUD_CLK_01.Location = New System.Drawing.Point(71, 64)
        Me.NUD_CLK_01.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_CLK_01.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NUD_CLK_01.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_CLK_01.Name = "NUD_CLK_01"
        Me.NUD_CLK_01.Size = New System.Drawing.Size(90, 20)
        Me.NUD_CLK_01.TabIndex = 10
        Me.NUD_CLK_01.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(5, 66)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(63, 13)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "High Width:"
        '
        'NUD_CLK_00
        '
        Me.NUD_CLK_00.Location = New System.Drawing.Point(71, 41)
        Me.NUD_CLK_00.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_CLK_00.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NUD_CLK_00.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_CLK_00.Name = "NUD_CLK_00"
        Me.NUD_CLK_00.Size = New System.Drawing.Size(90, 20)
        Me.NUD_CLK_00.TabIndex = 8
        Me.NUD_CLK_00.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 43)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 13)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "Period:"
        '
        'Tab_UART
        '
        Me.Tab_UART.BackColor = System.Drawing.SystemColors.Control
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
        Me.Tab_UART.Size = New System.Drawing.Size(542, 314)
        Me.Tab_UART.TabIndex = 8
        Me.Tab_UART.Text = "UART"
        '
        'BTN_UART_00
        '
        Me.BTN_UART_00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_UART_00.Location = New System.Drawing.Point(460, 109)
        Me.BTN_UART_00.Name = "BTN_UART_00"
        Me.BTN_UART_00.Size = New System.Drawing.Size(75, 23)
        Me.BTN_UART_00.TabIndex = 28
        Me.BTN_UART_00.Text = "Clear"
        Me.BTN_UART_00.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 168)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(39, 13)
        Me.Label63.TabIndex = 27
        Me.Label63.Text = "Output"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 114)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(178, 13)
        Me.Label64.TabIndex = 26
        Me.Label64.Text = "Command Input (Send by Enter Key)"
        '
        'TB_UART_00
        '
        Me.TB_UART_00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_UART_00.Location = New System.Drawing.Point(6, 139)
        Me.TB_UART_00.Name = "TB_UART_00"
        Me.TB_UART_00.Size = New System.Drawing.Size(529, 20)
        Me.TB_UART_00.TabIndex = 25
        '
        'TB_UART_01
        '
        Me.TB_UART_01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_UART_01.Location = New System.Drawing.Point(5, 191)
        Me.TB_UART_01.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_UART_01.Multiline = True
        Me.TB_UART_01.Name = "TB_UART_01"
        Me.TB_UART_01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_UART_01.Size = New System.Drawing.Size(530, 121)
        Me.TB_UART_01.TabIndex = 24
        '
        'BTN_UART_01
        '
        Me.BTN_UART_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_UART_01.Location = New System.Drawing.Point(460, 164)
        Me.BTN_UART_01.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_UART_01.Name = "BTN_UART_01"
        Me.BTN_UART_01.Size = New System.Drawing.Size(75, 23)
        Me.BTN_UART_01.TabIndex = 23
        Me.BTN_UART_01.Text = "Clear"
        Me.BTN_UART_01.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(182, 86)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 13)
        Me.Label61.TabIndex = 21
        Me.Label61.Text = "(0 to 255)"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(5, 86)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(95, 13)
        Me.Label62.TabIndex = 20
        Me.Label62.Text = "Read Data Length"
        '
        'NUD_UART_00
        '
        Me.NUD_UART_00.Location = New System.Drawing.Point(127, 84)
        Me.NUD_UART_00.Margin = New System.Windows.Forms.Padding(2)
        Me.NUD_UART_00.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_UART_00.Name = "NUD_UART_00"
        Me.NUD_UART_00.Size = New System.Drawing.Size(51, 20)
        Me.NUD_UART_00.TabIndex = 19
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(124, 13)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(27, 13)
        Me.Label60.TabIndex = 18
        Me.Label60.Text = "8-bit"
        '
        'CB_UART_01
        '
        Me.CB_UART_01.FormattingEnabled = True
        Me.CB_UART_01.Items.AddRange(New Object() {"Even Parity", "Odd Parity", "None"})
        Me.CB_UART_01.Location = New System.Drawing.Point(127, 59)
        Me.CB_UART_01.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_UART_01.Name = "CB_UART_01"
        Me.CB_UART_01.Size = New System.Drawing.Size(120, 21)
        Me.CB_UART_01.TabIndex = 17
        Me.CB_UART_01.Text = "Even Parity"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 62)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(33, 13)
        Me.Label57.TabIndex = 16
        Me.Label57.Text = "Parity"
        '
        'CB_UART_00
        '
        Me.CB_UART_00.FormattingEnabled = True
        Me.CB_UART_00.Items.AddRange(New Object() {"1-bit", "2-bit"})
        Me.CB_UART_00.Location = New System.Drawing.Point(127, 35)
        Me.CB_UART_00.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_UART_00.Name = "CB_UART_00"
        Me.CB_UART_00.Size = New System.Drawing.Size(120, 21)
        Me.CB_UART_00.TabIndex = 15
        Me.CB_UART_00.Text = "1-bit"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 38)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 13)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "Stop bit"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 13)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(44, 13)
        Me.Label59.TabIndex = 12
        Me.Label59.Text = "Data bit"
        '
        'Tab_LOG
        '
        Me.Tab_LOG.BackColor = System.Drawing.SystemColors.Control
        Me.Tab_LOG.Controls.Add(Me.BTN_LOG_00)
        Me.Tab_LOG.Location = New System.Drawing.Point(4, 22)
        Me.Tab_LOG.Name = "Tab_LOG"
        Me.Tab_LOG.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_LOG.Size = New System.Drawing.Size(542, 314)
        Me.Tab_LOG.TabIndex = 10
        Me.Tab_LOG.Text = "Logger"
        '
        'BTN_LOG_00
        '
        Me.BTN_LOG_00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_LOG_00.Location = New System.Drawing.Point(201, 141)
        Me.BTN_LOG_00.Margin = New System.Windows.Forms.Padding(2)
        Me.BTN_LOG_00.MaximumSize = New System.Drawing.Size(121, 23)
        Me.BTN_LOG_00.MinimumSize = New System.Drawing.Size(121, 23)
        Me.BTN_LOG_00.Name = "BTN_LOG_00"
        Me.BTN_LOG_00.Size = New System.Drawing.Size(121, 23)
        Me.BTN_LOG_00.TabIndex = 23
        Me.BTN_LOG_00.Text = "Start Logger"
        Me.BTN_LOG_00.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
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
        Me.TabPage10.Size = New System.Drawing.Size(542, 314)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Help"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resources.pinout_pico
        Me.PictureBox3.Location = New System.Drawing.Point(6, 681)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(421, 361)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 665)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(91, 13)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "Raspberry Pi Pico"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.Resources.pinout_t40
        Me.PictureBox2.Location = New System.Drawing.Point(6, 382)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(421, 252)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 366)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 13)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "Teensy 4.0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Arduino Nano"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.pinout_nano_r11
        Me.PictureBox1.Location = New System.Drawing.Point(6, 84)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(421, 252)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.Label29)
        Me.TabPage6.Controls.Add(Me.TB_CFG_01)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.TB_CFG_00)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Size = New System.Drawing.Size(542, 314)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Config"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(344, 119)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "MHz"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 72)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(341, 39)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = resources.GetString("Label29.Text")
        '
        'TB_CFG_01
        '
        Me.TB_CFG_01.Location = New System.Drawing.Point(7, 116)
        Me.TB_CFG_01.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_CFG_01.Name = "TB_CFG_01"
        Me.TB_CFG_01.Size = New System.Drawing.Size(333, 20)
        Me.TB_CFG_01.TabIndex = 2
        Me.TB_CFG_01.Text = "16"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 11)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(363, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Keyword to find COM port where Arduino is connected to, or, type ""COMxx"""
        '
        'TB_CFG_00
        '
        Me.TB_CFG_00.Location = New System.Drawing.Point(7, 27)
        Me.TB_CFG_00.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_CFG_00.Name = "TB_CFG_00"
        Me.TB_CFG_00.Size = New System.Drawing.Size(333, 20)
        Me.TB_CFG_00.TabIndex = 0
        Me.TB_CFG_00.Text = "usb serial"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 24)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(152, 13)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Online User Guide (Web page)"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 382)
        Me.Controls.Add(Me.TabControl0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB000)
        Me.Controls.Add(Me.L000)
        Me.Controls.Add(Me.BTN000)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "A Controller ver. 0.61"
        Me.TabControl0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.NUD_I2C2_00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.NUD_GPO_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_GPO_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_GPO_00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.NUD_CLK_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_CLK_00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_UART.ResumeLayout(False)
        Me.Tab_UART.PerformLayout()
        CType(Me.NUD_UART_00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_LOG.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
