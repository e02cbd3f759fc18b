Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents Label1 As Label
    Private WithEvents textBox_Frq As TextBox
    Private WithEvents Label_Frq As Label
    Private WithEvents Label_Temp As Label
    Private WithEvents Label_FW As Label
    Private WithEvents Label_Model As Label
    Private WithEvents lblLockStatus As Label
    Private WithEvents TextBox_RdNovo As TextBox
    Private WithEvents TextBox_addr_NOVO As TextBox
    Private WithEvents Label13 As Label
    Private WithEvents TextBox_PLL As TextBox
    Private WithEvents Button1 As Button
    Private WithEvents GroupBox_ListSave As GroupBox
    Private WithEvents TextBox_ListSave As TextBox
    Private WithEvents TextBox_FrqList As TextBox
    Private WithEvents Label_param_FrqSet As Label
    Private WithEvents Button_listProgManual As Button
    Private WithEvents RadioButton23 As RadioButton
    Private WithEvents RadioButton24 As RadioButton
    Private WithEvents RadioButton25 As RadioButton
    Private WithEvents RadioButton26 As RadioButton
    Private WithEvents GroupBox_BIN As GroupBox
    Private WithEvents Button_StopBIN As Button
    Private WithEvents Label9 As Label
    Private WithEvents Button_SendBin As Button
    Private WithEvents Label8 As Label
    Private WithEvents Label_points As Label
    Private WithEvents GroupBox_listUpload As GroupBox
    Private WithEvents Label7 As Label
    Private WithEvents Label_Load As Label
    Private WithEvents Label_msg As Label
    Private WithEvents GroupBox2 As GroupBox
    Private WithEvents TextBox_Sweeps As TextBox
End Class
