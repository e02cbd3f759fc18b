Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Private WithEvents Label_param_FrqStopNorm As System.Windows.Forms.Label
    Private WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Private WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Private WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Private WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Private WithEvents txtStopFreqNorm As System.Windows.Forms.TextBox
    Private WithEvents lblNumberOfSweeps As System.Windows.Forms.Label
    Private WithEvents Label_TempLimit As System.Windows.Forms.Label
    Private WithEvents Label_FW_Upgrade As System.Windows.Forms.Label
    Private WithEvents Label_PowerOn As System.Windows.Forms.Label
    Private WithEvents Label_Script As System.Windows.Forms.Label
    Private WithEvents Lable__Script As System.Windows.Forms.Label
    Private WithEvents GroupBox_CTRL As System.Windows.Forms.GroupBox
    Private WithEvents Label_FileProg As System.Windows.Forms.Label
    Private WithEvents Label_New_FW As System.Windows.Forms.Label
    Private WithEvents Button4 As System.Windows.Forms.Button
    Private WithEvents Button_Script As System.Windows.Forms.Button
    Private WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents Button_ScriptDelete As System.Windows.Forms.Button
    Private WithEvents Button_ScriptRead As System.Windows.Forms.Button
End Class
