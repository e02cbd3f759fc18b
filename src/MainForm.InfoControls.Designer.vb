Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents tbRx As System.Windows.Forms.TextBox
    Private WithEvents Label_App As System.Windows.Forms.Label
    Private WithEvents label_cmd_Rx As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents txtFminMax As System.Windows.Forms.TextBox
    Private WithEvents lblPmax As System.Windows.Forms.Label
    Private WithEvents lblFmin As System.Windows.Forms.Label
    Private WithEvents txtHealth As System.Windows.Forms.TextBox
    Private WithEvents lblHealth As System.Windows.Forms.Label
    Private WithEvents Label_Receive As System.Windows.Forms.Label
    Private WithEvents Label_SW As System.Windows.Forms.Label
    Private WithEvents Label_ZENMEVEL As System.Windows.Forms.Label
    Private WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Private WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Private WithEvents Label_name As System.Windows.Forms.Label
    Private WithEvents Button_FactoryRestore As System.Windows.Forms.Button
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Button_RstSynth As System.Windows.Forms.Button
End Class
