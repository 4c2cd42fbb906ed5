Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CB_GPIO_00 As CheckBox
    Friend WithEvents CB_GPIO_02 As CheckBox
    Friend WithEvents Tab_UART As TabPage
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents Label18 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label55 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label56 As Label
    Friend WithEvents TB_UART_01 As TextBox
    Friend WithEvents BTN_UART_01 As Button
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents NUD_UART_00 As NumericUpDown
    Friend WithEvents Label60 As Label
    Friend WithEvents CB_UART_01 As ComboBox
    Friend WithEvents Label57 As Label
    Friend WithEvents CB_UART_00 As ComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Tab_LOG As TabPage
    Friend WithEvents BTN_LOG_00 As Button
    Friend WithEvents BTN_UART_00 As Button
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TB_UART_00 As TextBox
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
