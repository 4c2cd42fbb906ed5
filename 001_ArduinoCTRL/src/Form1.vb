' Declares the state of a Windows Forms window: private arrays that hold references to groups of
' text boxes, buttons, check boxes, radio buttons, combo boxes, numeric up-down controls and
' labels, one floating-point value, a component container, and individually named controls
' including a tab control with five tab pages, a serial port and a data grid. Being Partial lets
' other declarations of Form1 add to this same class. Every field starts as Nothing, or zero for
' the Double, so code that indexes an array or uses a control must run after it has been assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control array is declared without a size, so it stays Nothing until an array is
    ''' assigned to it, and indexing it before then throws a NullReferenceException. Holding
    ''' same-prefix controls such as i2cTB and i2cBTN in arrays allows access by index rather than
    ''' by field name.
    ''' </summary>
    Private i2cTB() As System.Windows.Forms.TextBox
    Private i2cBTN() As System.Windows.Forms.Button
    Private i2c2TB() As System.Windows.Forms.TextBox
    Private i2c2BTN() As System.Windows.Forms.Button
    Private i2c2RB() As System.Windows.Forms.RadioButton
    Private gpodBTN() As System.Windows.Forms.Button
    Private gpioCB1() As System.Windows.Forms.CheckBox
    Private gpioCB2() As System.Windows.Forms.CheckBox
    Private gpiBTN() As System.Windows.Forms.Button
    Private gpoBTN() As System.Windows.Forms.Button
    Private gpoNUD() As System.Windows.Forms.NumericUpDown
    Private spiBTN() As System.Windows.Forms.Button
    Private spiCB() As System.Windows.Forms.ComboBox
    Private spiTB() As System.Windows.Forms.TextBox
    Private clkNUD() As System.Windows.Forms.NumericUpDown
    Private clkL() As System.Windows.Forms.Label
    Private uartBTN() As System.Windows.Forms.Button
    Private uartCB() As System.Windows.Forms.ComboBox
    Private uartTB() As System.Windows.Forms.TextBox
    Private cfgTB() As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A Double field defaults to 0, so dividing by CLK_base before it is set gives Infinity or NaN
    ''' rather than raising an exception.
    ''' </summary>
    Private CLK_base As Double

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, methods that name these fields in a Handles clause get their events. Each
    ''' time a new object is assigned to a field, its handlers are detached from the old object and
    ''' attached to the new one.
    ''' </summary>
    Friend WithEvents BTN000 As System.Windows.Forms.Button
    Friend WithEvents L000 As System.Windows.Forms.Label
    Friend WithEvents TB000 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl0 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' SerialPort1 is a component, not a visible control. Its DataReceived event is raised on a
    ''' secondary thread, so a handler must marshal back to the UI thread, for example with Invoke,
    ''' before touching any control declared here.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_I2C_00 As System.Windows.Forms.TextBox
    Friend WithEvents TB_I2C_01 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_I2C_01 As System.Windows.Forms.Button
    Friend WithEvents BTN_I2C_00 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BTN_GPO_D04 As System.Windows.Forms.Button
    Friend WithEvents BTN_GPO_D03 As System.Windows.Forms.Button
    Friend WithEvents BTN_GPO_D02 As System.Windows.Forms.Button
    Friend WithEvents BTN_GPO_D01 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BTN_GPO_D00 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BTN_I2C_02 As System.Windows.Forms.Button
    Friend WithEvents BTN_I2C_03 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_I2C_02 As System.Windows.Forms.TextBox
    Friend WithEvents TB_I2C_03 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_I2C_04 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TB_GPO_00 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents L_GPIOM_0 As System.Windows.Forms.Label
    Friend WithEvents BTN_GPO_00 As System.Windows.Forms.Button
    Friend WithEvents BTN_GPO_01 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so values from NUD_GPO_00 and the gpoNUD and clkNUD arrays
    ''' need an explicit conversion before being combined with the Double CLK_base.
    ''' </summary>
    Friend WithEvents NUD_GPO_00 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DGV_GPO_00 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents BTN_SPI_00 As System.Windows.Forms.Button
    Friend WithEvents BTN_SPI_01 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_SPI_00 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SPI_01 As System.Windows.Forms.TextBox
    Friend WithEvents CB_SPI_02 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CB_SPI_01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CB_SPI_00 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BTN_GPI_01 As System.Windows.Forms.Button

End Class
