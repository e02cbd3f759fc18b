<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private Const SOLLATIX_FOLDER As String = "C:\SOLLATIX\"
    Private Const LIST_FILE As String = "List.csv"
    Private Const CSV_FILE As String = "C:\SOLLATIX\List.csv"
    Private Const FILE_HELP_CMD As String = "SOLLATIX_HELP.pdf"
    Private Const SPI_APP As String = "MCP2210_SPI_Terminal"
    Private Const SOLLATIX_APP As String = "SOLLATIX"
    Private Const SOLLATIX_CFG As String = "E:\SOLLATIX\SOLLATIX-0520\src\config.h"
    Private Const SOLLATIX_VER As String = "C:\SOLLATIX\FW.txt"
    Private Const FOLDER_DBG As String = "E:\SOLLATIX\SOLLATIX-0520\Debug\"
    Private Const FILE_SREC As String = "E:\SOLLATIX\SOLLATIX-0520\Debug\SOLLATIX-0520.srec"
    Private Const FILE_SREC0 As String = "E:\SOLLATIX\SOLLATIX-0520\Debug\FILE0000.srec"
    Private Const FILE_SREC1 As String = "E:\SOLLATIX\SOLLATIX-0520\Debug\FILE0001.srec"
    Private Const FILE_SREC2 As String = "E:\SOLLATIX\SOLLATIX-0520\Debug\FILE0002.srec"
    Private Const FILE_ZIP As String = "FILE0000.srec.gz"
    Private Const FILE_ZIP_DBG As String = "E:\SOLLATIX\SOLLATIX-0520\Debug\FILE0000.srec.gz"
    Private Const FILE_ZIP_APP As String = "C:\SOLLATIX\FILE0000.srec.gz"
    Private frqMin As String
    Private frqMax As String
    Private Const MAX_POINTS As Integer = 32768
    Private RxText As Object
    Private listIndex As Integer
    Private listLength As Integer
    Private arrayListFile As String()
    Private Const LIST_BLOCK As Integer = 100
    Private arrayCode As String()
    Private arrayScript As String()

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents Timer_ComPort As Timer
    Friend WithEvents ListBoxRx As ListBox
    Friend WithEvents Label_COMasigns As Label
    Friend WithEvents cboBaudRate As ComboBox
    Friend WithEvents Label_Baud As Label
    Friend WithEvents cboComPort As ComboBox
    Friend WithEvents Label_Rx As Label
    Friend WithEvents btnClear As Button
    Friend WithEvents btnSend As Button
    Friend WithEvents tbTx As TextBox
    Friend WithEvents ListBoxTx As ListBox
    Friend WithEvents ButtonCom As Button
    Friend WithEvents TextBoxDelayTx As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ComboBox_NewLine As ComboBox
    Friend WithEvents ListBoxRxIn As ListBox
    Friend WithEvents Button_PortClose As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents CheckBox_Auto_comPort_check As CheckBox
    Friend WithEvents CheckBox_Sfaffing_En As CheckBox
    Friend WithEvents Button_Test As Button
    Friend WithEvents GroupBox_Com As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox_TestTx As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Timer_list As Timer
    Friend WithEvents ListBox_Cmd As ListBox
    Friend WithEvents CheckBox_SrcExt As CheckBox
    Friend WithEvents GroupBox_User As GroupBox
    Friend WithEvents Button_Recall As Button
    Friend WithEvents Button_saveCur As Button
    Friend WithEvents GroupBox_Info As GroupBox
    Friend WithEvents CheckBox_info As CheckBox
    Friend WithEvents GroupBox_App As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents CheckBox_enToolTip As CheckBox
    Friend WithEvents Label_port As Label
    Friend WithEvents CheckBox_Help As CheckBox
    Friend WithEvents Timer_Idle As Timer
    Friend WithEvents CheckBox_NOVO_RestoreAddr As CheckBox
    Friend WithEvents GroupBox_Frq As GroupBox
    Friend WithEvents Button_send_FRQ As Button
    Friend WithEvents Button_SendSCPIcmd As Button
    Friend WithEvents ComboBox_SCPI As ComboBox
    Friend WithEvents GroupBox_Basic As GroupBox
    Friend WithEvents Timer_Code As Timer
    Friend WithEvents CheckBox_SrcInt As CheckBox
    Friend WithEvents GroupBox_Sweep As GroupBox
    Friend WithEvents CheckBox_BIN As CheckBox
    Friend WithEvents ComboBox_BIN_Rx As ComboBox
    Friend WithEvents CheckBox_SPI_Tx As CheckBox
    Friend WithEvents CheckBox_Hex As CheckBox
    Friend WithEvents CheckBox_BIN_Show As CheckBox
    Friend WithEvents ComboBox_BIN_Tx As ComboBox
    Friend WithEvents CheckBox_Edit As CheckBox
    Friend WithEvents CheckBox_RAM2FLASH As CheckBox
    Friend WithEvents CheckBox_saveRAM As CheckBox
    Friend WithEvents CheckBox_saveFLASH As CheckBox
    Friend WithEvents ComboBox_listEdit As ComboBox
    Friend WithEvents GroupBox_SweepCtrl As GroupBox
    Friend WithEvents Button_Sweep As Button
    Friend WithEvents Button_Start As Button
    Friend WithEvents Button_Stop As Button
    Friend WithEvents CheckBox_ClearLog As CheckBox
    Friend WithEvents ComboBox_cmdLog As ComboBox
    Friend WithEvents ComboBox_cmd_Tx As ComboBox
    Friend WithEvents GroupBox_Fast As GroupBox
    Friend WithEvents ComboBox_cmd_Rx As ComboBox
    Friend WithEvents GroupBox_List As GroupBox
    Friend WithEvents Button_sendList As Button
    Friend WithEvents GroupBox_Norm As GroupBox
    Friend WithEvents CheckBox_FW_Download As CheckBox
    Friend WithEvents CheckBox_Get As CheckBox
    Friend WithEvents CheckBox_Script As CheckBox
    Friend WithEvents Timer_Script As Timer
    Friend WithEvents CheckBox_ScriptEdit As CheckBox
    Friend WithEvents CheckBox_Idle As CheckBox
    Friend WithEvents CheckBox_Revert As CheckBox
    Friend WithEvents Timer_Upgrade As Timer
    Friend WithEvents CheckBox_debug As CheckBox
    Friend WithEvents TextBox_Script As TextBox
    Friend WithEvents CheckBox_AutoCopy As CheckBox
    Friend WithEvents CheckBox_ScriptRecord As CheckBox
    Friend WithEvents Button_RF As Button
    Friend WithEvents Button_REF As Button
End Class
