' Holds the form's control fields: per-feature arrays grouping the I2C, GPIO, SPI, clock and UART
' controls, a shared clock base value, and controls declared for the designer.
Imports System
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arrays declared this way are Nothing until assigned, so indexing one before it is filled
    ''' raises a NullReferenceException.
    ''' </summary>
    Dim i2cTB() As TextBox
    Dim i2cBTN() As Button

    Dim i2c2TB() As TextBox
    Dim i2c2BTN() As Button
    Dim i2c2RB() As RadioButton

    Dim gpodBTN() As Button


    Dim gpioCB1() As CheckBox
    Dim gpioCB2() As CheckBox

    Dim gpiBTN() As Button
    Dim GpoButtons() As Button
    Dim gpoNUD() As NumericUpDown

    Dim spiBTN() As Button
    Dim spiCB() As ComboBox
    Dim SpiTextBoxes() As TextBox

    Dim ClockNumericUpDowns() As NumericUpDown
    Dim ClockLabels() As Label

    Dim uartBTN() As Button
    Dim uartCB() As ComboBox
    Dim uartTB() As TextBox

    ''' <summary>
    ''' A Dim at class level is Private, and this Double stays 0.0 until assigned.
    ''' </summary>
    Dim CLK_base As Double

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents TB_GPI_00 As TextBox
    Friend WithEvents RB_I2C2_01 As RadioButton


    Friend WithEvents L_CLK_04 As Label
    Friend WithEvents L_CLK_03 As Label
    Friend WithEvents L_CLK_02 As Label
    Friend WithEvents L_CLK_01 As Label
    Friend WithEvents L_CLK_00 As Label
    Friend WithEvents CB_GPIO_01 As CheckBox
    Friend WithEvents CB_GPIO_03 As CheckBox
    Friend WithEvents CB_GPIO_00 As CheckBox
    Friend WithEvents CB_GPIO_02 As CheckBox

End Class
