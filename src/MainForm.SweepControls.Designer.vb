Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents RadioButton_Run As RadioButton
    Private WithEvents GroupBox_TrigType As GroupBox
    Private WithEvents RadioButton_trigFull As RadioButton
    Private WithEvents RadioButton_trigPoint As RadioButton
    Private WithEvents grpSweepDir As GroupBox
    Private WithEvents rdoSweepDownUp As RadioButton
    Private WithEvents rdoSweepUpDown As RadioButton
    Private WithEvents rdoSweepDn As RadioButton
    Private WithEvents rdoSweepUp As RadioButton
    Private WithEvents GroupBox_TrigSrc As GroupBox
    Private WithEvents RadioButton_TrigHW As RadioButton
    Private WithEvents RadioButton_TrigSW As RadioButton
    Private WithEvents GroupBox_Mode As GroupBox
    Private WithEvents RadioButton_Fast As RadioButton
    Private WithEvents RadioButton_Norm As RadioButton
    Private WithEvents RadioButton_List As RadioButton
    Private WithEvents GroupBox_Tx As GroupBox
    Private WithEvents Label16 As Label
    Private WithEvents Label14 As Label
    Private WithEvents Label5 As Label
    Private WithEvents Button_Tx As Button
    Private WithEvents GroupBox17 As GroupBox
    Private WithEvents Label_param_dwellTimeFast As Label
    Private WithEvents RadioButton16 As RadioButton
    Private WithEvents RadioButton17 As RadioButton
    Private WithEvents RadioButton18 As RadioButton
    Private WithEvents TextBox_DwellTimeFast As TextBox
    Private WithEvents GroupBox18 As GroupBox
    Private WithEvents RadioButton_infiniteFast As RadioButton
    Private WithEvents TextBox_numOfSweepsFast As TextBox
    Private WithEvents GroupBox23 As GroupBox
    Private WithEvents txtFreqPoints As TextBox
    Private WithEvents Label2 As Label
    Private WithEvents GroupBox24 As GroupBox
    Private WithEvents Label_PointsFast As Label
    Private WithEvents Label_param_FrqStartFast As Label
    Private WithEvents RadioButton27 As RadioButton
    Private WithEvents RadioButton28 As RadioButton
    Private WithEvents RadioButton29 As RadioButton
    Private WithEvents RadioButton30 As RadioButton
    Private WithEvents txtStartFreqFast As TextBox
    Private WithEvents GroupBox25 As GroupBox
End Class
