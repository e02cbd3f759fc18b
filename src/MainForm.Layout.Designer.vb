Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following Forms subroutine is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer_ComPort = New System.Windows.Forms.Timer(Me.components)
        Me.ListBoxRx = New System.Windows.Forms.ListBox()
        Me.Label_COMasigns = New System.Windows.Forms.Label()
        Me.cboBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label_Baud = New System.Windows.Forms.Label()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.Label_Rx = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.tbTx = New System.Windows.Forms.TextBox()
        Me.tbRx = New System.Windows.Forms.TextBox()
        Me.ListBoxTx = New System.Windows.Forms.ListBox()
        Me.ButtonCom = New System.Windows.Forms.Button()
        Me.TextBoxDelayTx = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_saveCur = New System.Windows.Forms.Button()
        Me.Button_Recall = New System.Windows.Forms.Button()
        Me.CheckBox_SrcExt = New System.Windows.Forms.CheckBox()
        Me.lblFmin = New System.Windows.Forms.Label()
        Me.Button_FactoryRestore = New System.Windows.Forms.Button()
        Me.textBox_Frq = New System.Windows.Forms.TextBox()
        Me.Button_RstSynth = New System.Windows.Forms.Button()
        Me.CheckBox_NOVO_RestoreAddr = New System.Windows.Forms.CheckBox()
        Me.CheckBox_info = New System.Windows.Forms.CheckBox()
        Me.Button_SendSCPIcmd = New System.Windows.Forms.Button()
        Me.Button_send_FRQ = New System.Windows.Forms.Button()
        Me.CheckBox_SrcInt = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Help = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label_param_FrqStopNorm = New System.Windows.Forms.Label()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.txtStopFreqNorm = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label_PointsNorm = New System.Windows.Forms.Label()
        Me.Label_param_FrqStartNorm = New System.Windows.Forms.Label()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.txtStartFreqNorm = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.Label_param_FrqStepNorm = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.txtFreqStep = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_infiniteNorm = New System.Windows.Forms.RadioButton()
        Me.TextBox_numOfSweepsNorm = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_param_dwellTimeNorm = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TextBox_DwellTimeNorm = New System.Windows.Forms.TextBox()
        Me.GroupBoxListSet = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label_List = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button_sendList = New System.Windows.Forms.Button()
        Me.TextBox_Points = New System.Windows.Forms.TextBox()
        Me.GroupBox_DwellList = New System.Windows.Forms.GroupBox()
        Me.Label_param_dwellTimeList = New System.Windows.Forms.Label()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.TextBox_DwellTimeList = New System.Windows.Forms.TextBox()
        Me.GroupBox_SweepsList = New System.Windows.Forms.GroupBox()
        Me.RadioButton_infiniteList = New System.Windows.Forms.RadioButton()
        Me.TextBox_numOfLists = New System.Windows.Forms.TextBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.Label_param_FrqStopFast = New System.Windows.Forms.Label()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.txtStopFreqFast = New System.Windows.Forms.TextBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label_PointsFast = New System.Windows.Forms.Label()
        Me.Label_param_FrqStartFast = New System.Windows.Forms.Label()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.txtStartFreqFast = New System.Windows.Forms.TextBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.txtFreqPoints = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_cmd_Rx = New System.Windows.Forms.ComboBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_infiniteFast = New System.Windows.Forms.RadioButton()
        Me.TextBox_numOfSweepsFast = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label_param_dwellTimeFast = New System.Windows.Forms.Label()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.TextBox_DwellTimeFast = New System.Windows.Forms.TextBox()
        Me.ComboBox_cmd_Tx = New System.Windows.Forms.ComboBox()
        Me.ComboBox_cmdLog = New System.Windows.Forms.ComboBox()
        Me.CheckBox_ClearLog = New System.Windows.Forms.CheckBox()
        Me.GroupBox_BIN = New System.Windows.Forms.GroupBox()
        Me.Button_StopBIN = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox_BIN = New System.Windows.Forms.CheckBox()
        Me.ComboBox_BIN_Rx = New System.Windows.Forms.ComboBox()
        Me.CheckBox_Hex = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BIN_Show = New System.Windows.Forms.CheckBox()
        Me.Button_SendBin = New System.Windows.Forms.Button()
        Me.ComboBox_BIN_Tx = New System.Windows.Forms.ComboBox()
        Me.CheckBox_SPI_Tx = New System.Windows.Forms.CheckBox()
        Me.RadioButton_List = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Norm = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Fast = New System.Windows.Forms.RadioButton()
        Me.RadioButton_TrigSW = New System.Windows.Forms.RadioButton()
        Me.RadioButton_TrigHW = New System.Windows.Forms.RadioButton()
        Me.rdoSweepUp = New System.Windows.Forms.RadioButton()
        Me.rdoSweepDn = New System.Windows.Forms.RadioButton()
        Me.rdoSweepUpDown = New System.Windows.Forms.RadioButton()
        Me.rdoSweepDownUp = New System.Windows.Forms.RadioButton()
        Me.RadioButton_trigPoint = New System.Windows.Forms.RadioButton()
        Me.RadioButton_trigFull = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Run = New System.Windows.Forms.RadioButton()
        Me.Button_Stop = New System.Windows.Forms.Button()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.Button_Sweep = New System.Windows.Forms.Button()
        Me.TextBox_Sweeps = New System.Windows.Forms.TextBox()
        Me.GroupBox_listUpload = New System.Windows.Forms.GroupBox()
        Me.CheckBox_AutoCopy = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label_Load = New System.Windows.Forms.Label()
        Me.CheckBox_Edit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RAM2FLASH = New System.Windows.Forms.CheckBox()
        Me.CheckBox_saveRAM = New System.Windows.Forms.CheckBox()
        Me.CheckBox_saveFLASH = New System.Windows.Forms.CheckBox()
        Me.ComboBox_listEdit = New System.Windows.Forms.ComboBox()
        Me.CheckBox_FW_Download = New System.Windows.Forms.CheckBox()
        Me.Button_listProgManual = New System.Windows.Forms.Button()
        Me.TextBox_FrqList = New System.Windows.Forms.TextBox()
        Me.TextBox_ListSave = New System.Windows.Forms.TextBox()
        Me.CheckBox_Script = New System.Windows.Forms.CheckBox()
        Me.CheckBox_ScriptEdit = New System.Windows.Forms.CheckBox()
        Me.Lable__Script = New System.Windows.Forms.Label()
        Me.CheckBox_Idle = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Revert = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CheckBox_debug = New System.Windows.Forms.CheckBox()
        Me.TextBox_Script = New System.Windows.Forms.TextBox()
        Me.CheckBox_ScriptRecord = New System.Windows.Forms.CheckBox()
        Me.Button_REF = New System.Windows.Forms.Button()
        Me.Button_RF = New System.Windows.Forms.Button()
        Me.Button_ScriptDelete = New System.Windows.Forms.Button()
        Me.GroupBox_Sweep = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button_ScriptRead = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button_Script = New System.Windows.Forms.Button()
        Me.GroupBox_CTRL = New System.Windows.Forms.GroupBox()
        Me.Label_Script = New System.Windows.Forms.Label()
        Me.GroupBox_ListSave = New System.Windows.Forms.GroupBox()
        Me.Label_param_FrqSet = New System.Windows.Forms.Label()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label_points = New System.Windows.Forms.Label()
        Me.Label_msg = New System.Windows.Forms.Label()
        Me.GroupBox_SweepCtrl = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox_TrigType = New System.Windows.Forms.GroupBox()
        Me.grpSweepDir = New System.Windows.Forms.GroupBox()
        Me.GroupBox_TrigSrc = New System.Windows.Forms.GroupBox()
        Me.GroupBox_Mode = New System.Windows.Forms.GroupBox()
        Me.GroupBox_Tx = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button_Tx = New System.Windows.Forms.Button()
        Me.GroupBox_Fast = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox_List = New System.Windows.Forms.GroupBox()
        Me.GroupBox_Norm = New System.Windows.Forms.GroupBox()
        Me.lblNumberOfSweeps = New System.Windows.Forms.Label()
        Me.Label_FW_Upgrade = New System.Windows.Forms.Label()
        Me.ComboBox_NewLine = New System.Windows.Forms.ComboBox()
        Me.ListBoxRxIn = New System.Windows.Forms.ListBox()
        Me.Button_PortClose = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox_Auto_comPort_check = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Sfaffing_En = New System.Windows.Forms.CheckBox()
        Me.Button_Test = New System.Windows.Forms.Button()
        Me.GroupBox_Com = New System.Windows.Forms.GroupBox()
        Me.Label_New_FW = New System.Windows.Forms.Label()
        Me.Label_PowerOn = New System.Windows.Forms.Label()
        Me.Label_Model = New System.Windows.Forms.Label()
        Me.Label_FW = New System.Windows.Forms.Label()
        Me.Label_name = New System.Windows.Forms.Label()
        Me.Label_port = New System.Windows.Forms.Label()
        Me.Label_ZENMEVEL = New System.Windows.Forms.Label()
        Me.Label_SW = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label_App = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox_TestTx = New System.Windows.Forms.TextBox()
        Me.Timer_list = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Receive = New System.Windows.Forms.Label()
        Me.GroupBox_User = New System.Windows.Forms.GroupBox()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.label_cmd_Rx = New System.Windows.Forms.Label()
        Me.GroupBox_Info = New System.Windows.Forms.GroupBox()
        Me.Label_FileProg = New System.Windows.Forms.Label()
        Me.TextBox_PLL = New System.Windows.Forms.TextBox()
        Me.CheckBox_enToolTip = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblLockStatus = New System.Windows.Forms.Label()
        Me.txtFminMax = New System.Windows.Forms.TextBox()
        Me.TextBox_RdNovo = New System.Windows.Forms.TextBox()
        Me.TextBox_addr_NOVO = New System.Windows.Forms.TextBox()
        Me.lblPmax = New System.Windows.Forms.Label()
        Me.txtHealth = New System.Windows.Forms.TextBox()
        Me.lblHealth = New System.Windows.Forms.Label()
        Me.GroupBox_App = New System.Windows.Forms.GroupBox()
        Me.GroupBox_Frq = New System.Windows.Forms.GroupBox()
        Me.Label_Temp = New System.Windows.Forms.Label()
        Me.GroupBox_Basic = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Get = New System.Windows.Forms.CheckBox()
        Me.Label_TempLimit = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox_SCPI = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label_Frq = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer_Idle = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Code = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Script = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Upgrade = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox11.SuspendLayout
        Me.GroupBox13.SuspendLayout
        Me.GroupBox15.SuspendLayout
        Me.GroupBox16.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBoxListSet.SuspendLayout
        Me.GroupBox_DwellList.SuspendLayout
        Me.GroupBox_SweepsList.SuspendLayout
        Me.GroupBox25.SuspendLayout
        Me.GroupBox24.SuspendLayout
        Me.GroupBox23.SuspendLayout
        Me.GroupBox18.SuspendLayout
        Me.GroupBox17.SuspendLayout
        Me.GroupBox_BIN.SuspendLayout
        Me.GroupBox_listUpload.SuspendLayout
        Me.GroupBox_Sweep.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.GroupBox_CTRL.SuspendLayout
        Me.GroupBox_ListSave.SuspendLayout
        Me.GroupBox_SweepCtrl.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox_TrigType.SuspendLayout
        Me.grpSweepDir.SuspendLayout
        Me.GroupBox_TrigSrc.SuspendLayout
        Me.GroupBox_Mode.SuspendLayout
        Me.GroupBox_Tx.SuspendLayout
        Me.GroupBox_Fast.SuspendLayout
        Me.GroupBox_List.SuspendLayout
        Me.GroupBox_Norm.SuspendLayout
        Me.GroupBox_Com.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox1.SuspendLayout
        Me.GroupBox_User.SuspendLayout
        Me.GroupBox_Info.SuspendLayout
        Me.GroupBox_App.SuspendLayout
        Me.GroupBox_Frq.SuspendLayout
        Me.GroupBox_Basic.SuspendLayout
        Me.SuspendLayout
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 115200
        Me.SerialPort1.PortName = "COM2"
        Me.SerialPort1.ReadBufferSize = 10000
        '
        'Timer_ComPort
        '
        Me.Timer_ComPort.Enabled = true
        Me.Timer_ComPort.Interval = 50
        '
        'ListBoxRx
        '
        Me.ListBoxRx.FormattingEnabled = true
        Me.ListBoxRx.Location = New System.Drawing.Point(253, 19)
        Me.ListBoxRx.Name = "ListBoxRx"
        Me.ListBoxRx.Size = New System.Drawing.Size(238, 43)
        Me.ListBoxRx.TabIndex = 51
        '
        'Label_COMasigns
        '
        Me.Label_COMasigns.AutoSize = true
        Me.Label_COMasigns.Location = New System.Drawing.Point(289, 14)
        Me.Label_COMasigns.Name = "Label_COMasigns"
        Me.Label_COMasigns.Size = New System.Drawing.Size(27, 13)
        Me.Label_COMasigns.TabIndex = 43
        Me.Label_COMasigns.Text = "8N1"
        Me.Label_COMasigns.Visible = false
        '
        'cboBaudRate
        '
        Me.cboBaudRate.FormattingEnabled = true
        Me.cboBaudRate.Items.AddRange(New Object() {"9600", "38400", "115200", "250000"})
        Me.cboBaudRate.Location = New System.Drawing.Point(204, 12)
        Me.cboBaudRate.Name = "cboBaudRate"
        Me.cboBaudRate.Size = New System.Drawing.Size(79, 21)
        Me.cboBaudRate.TabIndex = 42
        Me.cboBaudRate.Text = "250000"
        Me.cboBaudRate.Visible = false
        '
        'Label_Baud
        '
        Me.Label_Baud.AutoSize = true
        Me.Label_Baud.Location = New System.Drawing.Point(166, 15)
        Me.Label_Baud.Name = "Label_Baud"
        Me.Label_Baud.Size = New System.Drawing.Size(32, 13)
        Me.Label_Baud.TabIndex = 41
        Me.Label_Baud.Text = "Baud"
        Me.Label_Baud.Visible = false
        '
        'cboComPort
        '
        Me.cboComPort.Enabled = false
        Me.cboComPort.FormattingEnabled = true
        Me.cboComPort.Location = New System.Drawing.Point(651, 27)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(60, 21)
        Me.cboComPort.TabIndex = 40
        Me.cboComPort.Text = "COM0"
        '
        'Label_Rx
        '
        Me.Label_Rx.AutoSize = true
        Me.Label_Rx.Location = New System.Drawing.Point(39, 75)
        Me.Label_Rx.Name = "Label_Rx"
        Me.Label_Rx.Size = New System.Drawing.Size(22, 13)
        Me.Label_Rx.TabIndex = 38
        Me.Label_Rx.Text = "RX"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(625, 71)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(48, 20)
        Me.btnClear.TabIndex = 37
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = true
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(630, 103)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(48, 20)
        Me.btnSend.TabIndex = 36
        Me.btnSend.Text = "send"
        Me.btnSend.UseVisualStyleBackColor = true
        '
        'tbTx
        '
        Me.tbTx.Font = New System.Drawing.Font("Courier New", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.tbTx.Location = New System.Drawing.Point(69, 101)
        Me.tbTx.Name = "tbTx"
        Me.tbTx.Size = New System.Drawing.Size(397, 26)
        Me.tbTx.TabIndex = 35
        '
        'tbRx
        '
        Me.tbRx.Font = New System.Drawing.Font("Courier New", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.tbRx.Location = New System.Drawing.Point(69, 69)
        Me.tbRx.Name = "tbRx"
        Me.tbRx.Size = New System.Drawing.Size(550, 26)
        Me.tbRx.TabIndex = 34
        '
        'ListBoxTx
        '
        Me.ListBoxTx.FormattingEnabled = true
        Me.ListBoxTx.Location = New System.Drawing.Point(497, 19)
        Me.ListBoxTx.Name = "ListBoxTx"
        Me.ListBoxTx.Size = New System.Drawing.Size(216, 43)
        Me.ListBoxTx.TabIndex = 52
        '
        'ButtonCom
        '
        Me.ButtonCom.BackColor = System.Drawing.Color.White
        Me.ButtonCom.Location = New System.Drawing.Point(715, 26)
        Me.ButtonCom.Name = "ButtonCom"
        Me.ButtonCom.Size = New System.Drawing.Size(21, 20)
        Me.ButtonCom.TabIndex = 53
        Me.ButtonCom.UseVisualStyleBackColor = false
        '
        'TextBoxDelayTx
        '
        Me.TextBoxDelayTx.Location = New System.Drawing.Point(675, 72)
        Me.TextBoxDelayTx.Name = "TextBoxDelayTx"
        Me.TextBoxDelayTx.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxDelayTx.TabIndex = 54
        Me.TextBoxDelayTx.Text = "100"
        Me.ToolTip1.SetToolTip(Me.TextBoxDelayTx, "msec")
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = false
        Me.ToolTip1.IsBalloon = true
        Me.ToolTip1.ShowAlways = true
        Me.ToolTip1.UseFading = false
        '
        'Button_saveCur
        '
        Me.Button_saveCur.Location = New System.Drawing.Point(6, 14)
        Me.Button_saveCur.Name = "Button_saveCur"
        Me.Button_saveCur.Size = New System.Drawing.Size(53, 19)
        Me.Button_saveCur.TabIndex = 78
        Me.Button_saveCur.Text = "Save"
        Me.Button_saveCur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button_saveCur, "Save current state in FLASH")
        Me.Button_saveCur.UseVisualStyleBackColor = true
        '
        'Button_Recall
        '
        Me.Button_Recall.Location = New System.Drawing.Point(6, 32)
        Me.Button_Recall.Name = "Button_Recall"
        Me.Button_Recall.Size = New System.Drawing.Size(53, 19)
        Me.Button_Recall.TabIndex = 80
        Me.Button_Recall.Text = "Recall"
        Me.Button_Recall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button_Recall, "Restore current state from FLASH")
        Me.Button_Recall.UseVisualStyleBackColor = true
        '
        'CheckBox_SrcExt
        '
        Me.CheckBox_SrcExt.AutoSize = true
        Me.CheckBox_SrcExt.Location = New System.Drawing.Point(184, 20)
        Me.CheckBox_SrcExt.Name = "CheckBox_SrcExt"
        Me.CheckBox_SrcExt.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_SrcExt.TabIndex = 142
        Me.CheckBox_SrcExt.Text = "Ext. Ref."
        Me.ToolTip1.SetToolTip(Me.CheckBox_SrcExt, "Select Ext. reference source")
        Me.CheckBox_SrcExt.UseVisualStyleBackColor = true
        '
        'lblFmin
        '
        Me.lblFmin.AutoSize = true
        Me.lblFmin.Location = New System.Drawing.Point(35, 17)
        Me.lblFmin.Name = "lblFmin"
        Me.lblFmin.Size = New System.Drawing.Size(74, 13)
        Me.lblFmin.TabIndex = 72
        Me.lblFmin.Text = "Min-Max Freq."
        Me.ToolTip1.SetToolTip(Me.lblFmin, "(MHz)")
        '
        'Button_FactoryRestore
        '
        Me.Button_FactoryRestore.Location = New System.Drawing.Point(6, 51)
        Me.Button_FactoryRestore.Name = "Button_FactoryRestore"
        Me.Button_FactoryRestore.Size = New System.Drawing.Size(93, 20)
        Me.Button_FactoryRestore.TabIndex = 155
        Me.Button_FactoryRestore.Text = "Factory Restore"
        Me.Button_FactoryRestore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button_FactoryRestore, "Factory Restore")
        Me.Button_FactoryRestore.UseVisualStyleBackColor = true
        '
        'textBox_Frq
        '
        Me.textBox_Frq.Location = New System.Drawing.Point(99, 12)
        Me.textBox_Frq.Name = "textBox_Frq"
        Me.textBox_Frq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.textBox_Frq.Size = New System.Drawing.Size(125, 20)
        Me.textBox_Frq.TabIndex = 114
        Me.textBox_Frq.Text = "12345.123456789"
        Me.ToolTip1.SetToolTip(Me.textBox_Frq, "Set Frq")
        '
        'Button_RstSynth
        '
        Me.Button_RstSynth.Location = New System.Drawing.Point(274, 10)
        Me.Button_RstSynth.Name = "Button_RstSynth"
        Me.Button_RstSynth.Size = New System.Drawing.Size(45, 47)
        Me.Button_RstSynth.TabIndex = 112
        Me.Button_RstSynth.Text = "Reset Synth."
        Me.ToolTip1.SetToolTip(Me.Button_RstSynth, "Reset Freq to 10GHz")
        Me.Button_RstSynth.UseVisualStyleBackColor = true
        '
        'CheckBox_NOVO_RestoreAddr
        '
        Me.CheckBox_NOVO_RestoreAddr.AutoSize = true
        Me.CheckBox_NOVO_RestoreAddr.Location = New System.Drawing.Point(115, 56)
        Me.CheckBox_NOVO_RestoreAddr.Name = "CheckBox_NOVO_RestoreAddr"
        Me.CheckBox_NOVO_RestoreAddr.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox_NOVO_RestoreAddr.TabIndex = 150
        Me.CheckBox_NOVO_RestoreAddr.Text = "CFG. Backup"
        Me.ToolTip1.SetToolTip(Me.CheckBox_NOVO_RestoreAddr, "Check CFG. Backup ")
        Me.CheckBox_NOVO_RestoreAddr.UseVisualStyleBackColor = true
        Me.CheckBox_NOVO_RestoreAddr.Visible = false
        '
        'CheckBox_info
        '
        Me.CheckBox_info.AutoSize = true
        Me.CheckBox_info.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox_info.Name = "CheckBox_info"
        Me.CheckBox_info.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_info.TabIndex = 143
        Me.CheckBox_info.Text = "Update Unit Info"
        Me.ToolTip1.SetToolTip(Me.CheckBox_info, "Update Unit Info")
        Me.CheckBox_info.UseVisualStyleBackColor = true
        '
        'Button_SendSCPIcmd
        '
        Me.Button_SendSCPIcmd.Location = New System.Drawing.Point(229, 35)
        Me.Button_SendSCPIcmd.Name = "Button_SendSCPIcmd"
        Me.Button_SendSCPIcmd.Size = New System.Drawing.Size(40, 23)
        Me.Button_SendSCPIcmd.TabIndex = 81
        Me.Button_SendSCPIcmd.Text = "Send Command"
        Me.ToolTip1.SetToolTip(Me.Button_SendSCPIcmd, "Set SCPI command")
        Me.Button_SendSCPIcmd.UseVisualStyleBackColor = true
        '
        'Button_send_FRQ
        '
        Me.Button_send_FRQ.Location = New System.Drawing.Point(229, 10)
        Me.Button_send_FRQ.Name = "Button_send_FRQ"
        Me.Button_send_FRQ.Size = New System.Drawing.Size(40, 23)
        Me.Button_send_FRQ.TabIndex = 151
        Me.Button_send_FRQ.Text = "Send Freq"
        Me.ToolTip1.SetToolTip(Me.Button_send_FRQ, "Set new Freq. ")
        Me.Button_send_FRQ.UseVisualStyleBackColor = true
        '
        'CheckBox_SrcInt
        '
        Me.CheckBox_SrcInt.AutoSize = true
        Me.CheckBox_SrcInt.Location = New System.Drawing.Point(184, 37)
        Me.CheckBox_SrcInt.Name = "CheckBox_SrcInt"
        Me.CheckBox_SrcInt.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox_SrcInt.TabIndex = 151
        Me.CheckBox_SrcInt.Text = "Int. Ref."
        Me.ToolTip1.SetToolTip(Me.CheckBox_SrcInt, "Select  Int. reference source")
        Me.CheckBox_SrcInt.UseVisualStyleBackColor = true
        '
        'CheckBox_Help
        '
        Me.CheckBox_Help.AutoSize = true
        Me.CheckBox_Help.Location = New System.Drawing.Point(219, 0)
        Me.CheckBox_Help.Name = "CheckBox_Help"
        Me.CheckBox_Help.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox_Help.TabIndex = 149
        Me.CheckBox_Help.Text = "Help"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Help, "open the help file ")
        Me.CheckBox_Help.UseVisualStyleBackColor = true
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(6, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 20)
        Me.Button1.TabIndex = 157
        Me.Button1.Text = "Erase Freq. Info"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button1, "Erase all frequency information from unit memory. (Use with Caution!)")
        Me.Button1.UseVisualStyleBackColor = true
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label_param_FrqStopNorm)
        Me.GroupBox11.Controls.Add(Me.RadioButton7)
        Me.GroupBox11.Controls.Add(Me.RadioButton4)
        Me.GroupBox11.Controls.Add(Me.RadioButton5)
        Me.GroupBox11.Controls.Add(Me.RadioButton6)
        Me.GroupBox11.Controls.Add(Me.txtStopFreqNorm)
        Me.GroupBox11.Location = New System.Drawing.Point(145, 18)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(151, 81)
        Me.GroupBox11.TabIndex = 114
        Me.GroupBox11.TabStop = false
        Me.GroupBox11.Text = "Frequency Stop"
        Me.ToolTip1.SetToolTip(Me.GroupBox11, "Select the frequencies that the sweep will End ")
        '
        'Label_param_FrqStopNorm
        '
        Me.Label_param_FrqStopNorm.AutoSize = true
        Me.Label_param_FrqStopNorm.Location = New System.Drawing.Point(85, 2)
        Me.Label_param_FrqStopNorm.Name = "Label_param_FrqStopNorm"
        Me.Label_param_FrqStopNorm.Size = New System.Drawing.Size(29, 13)
        Me.Label_param_FrqStopNorm.TabIndex = 154
        Me.Label_param_FrqStopNorm.Text = "MHz"
        Me.Label_param_FrqStopNorm.Visible = false
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = true
        Me.RadioButton7.Location = New System.Drawing.Point(104, 60)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton7.TabIndex = LIST_BLOCK
        Me.RadioButton7.Text = "GHz"
        Me.RadioButton7.UseVisualStyleBackColor = true
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = true
        Me.RadioButton4.Location = New System.Drawing.Point(104, 9)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton4.TabIndex = 55
        Me.RadioButton4.Text = "Hz"
        Me.RadioButton4.UseVisualStyleBackColor = true
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = true
        Me.RadioButton5.Location = New System.Drawing.Point(104, 26)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton5.TabIndex = 54
        Me.RadioButton5.Text = "kHz"
        Me.RadioButton5.UseVisualStyleBackColor = true
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = true
        Me.RadioButton6.Checked = true
        Me.RadioButton6.Location = New System.Drawing.Point(104, 43)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton6.TabIndex = 53
        Me.RadioButton6.TabStop = true
        Me.RadioButton6.Text = "MHz"
        Me.RadioButton6.UseVisualStyleBackColor = true
        '
        'txtStopFreqNorm
        '
        Me.txtStopFreqNorm.Location = New System.Drawing.Point(4, 31)
        Me.txtStopFreqNorm.Name = "txtStopFreqNorm"
        Me.txtStopFreqNorm.Size = New System.Drawing.Size(95, 20)
        Me.txtStopFreqNorm.TabIndex = 95
        Me.txtStopFreqNorm.Text = "20.999888777666"
        Me.txtStopFreqNorm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtStopFreqNorm, "Stop Freq.")
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label_PointsNorm)
        Me.GroupBox13.Controls.Add(Me.Label_param_FrqStartNorm)
        Me.GroupBox13.Controls.Add(Me.RadioButton8)
        Me.GroupBox13.Controls.Add(Me.RadioButton9)
        Me.GroupBox13.Controls.Add(Me.RadioButton10)
        Me.GroupBox13.Controls.Add(Me.RadioButton11)
        Me.GroupBox13.Controls.Add(Me.txtStartFreqNorm)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(139, 81)
        Me.GroupBox13.TabIndex = 115
        Me.GroupBox13.TabStop = false
        Me.GroupBox13.Text = "Frequency Start"
        Me.ToolTip1.SetToolTip(Me.GroupBox13, "Select the frequencies that the sweep will Start ")
        '
        'Label_PointsNorm
        '
        Me.Label_PointsNorm.AutoSize = true
        Me.Label_PointsNorm.Location = New System.Drawing.Point(11, 60)
        Me.Label_PointsNorm.Name = "Label_PointsNorm"
        Me.Label_PointsNorm.Size = New System.Drawing.Size(19, 13)
        Me.Label_PointsNorm.TabIndex = 157
        Me.Label_PointsNorm.Text = "00"
        Me.Label_PointsNorm.Visible = false
        '
        'Label_param_FrqStartNorm
        '
        Me.Label_param_FrqStartNorm.AutoSize = true
        Me.Label_param_FrqStartNorm.Location = New System.Drawing.Point(103, 0)
        Me.Label_param_FrqStartNorm.Name = "Label_param_FrqStartNorm"
        Me.Label_param_FrqStartNorm.Size = New System.Drawing.Size(29, 13)
        Me.Label_param_FrqStartNorm.TabIndex = 155
        Me.Label_param_FrqStartNorm.Text = "MHz"
        Me.Label_param_FrqStartNorm.Visible = false
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = true
        Me.RadioButton8.Location = New System.Drawing.Point(87, 59)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton8.TabIndex = LIST_BLOCK
        Me.RadioButton8.Text = "GHz"
        Me.RadioButton8.UseVisualStyleBackColor = true
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = true
        Me.RadioButton9.Location = New System.Drawing.Point(87, 8)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton9.TabIndex = 55
        Me.RadioButton9.Text = "Hz"
        Me.RadioButton9.UseVisualStyleBackColor = true
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = true
        Me.RadioButton10.Location = New System.Drawing.Point(87, 25)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton10.TabIndex = 54
        Me.RadioButton10.Text = "kHz"
        Me.RadioButton10.UseVisualStyleBackColor = true
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = true
        Me.RadioButton11.Checked = true
        Me.RadioButton11.Location = New System.Drawing.Point(87, 42)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton11.TabIndex = 53
        Me.RadioButton11.TabStop = true
        Me.RadioButton11.Text = "MHz"
        Me.RadioButton11.UseVisualStyleBackColor = true
        '
        'txtStartFreqNorm
        '
        Me.txtStartFreqNorm.Location = New System.Drawing.Point(6, 31)
        Me.txtStartFreqNorm.Name = "txtStartFreqNorm"
        Me.txtStartFreqNorm.Size = New System.Drawing.Size(77, 20)
        Me.txtStartFreqNorm.TabIndex = 93
        Me.txtStartFreqNorm.Text = "294.42147"
        Me.txtStartFreqNorm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtStartFreqNorm, "Start Freq.")
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton21)
        Me.GroupBox15.Controls.Add(Me.Label_param_FrqStepNorm)
        Me.GroupBox15.Controls.Add(Me.Label4)
        Me.GroupBox15.Controls.Add(Me.RadioButton12)
        Me.GroupBox15.Controls.Add(Me.RadioButton13)
        Me.GroupBox15.Controls.Add(Me.RadioButton14)
        Me.GroupBox15.Controls.Add(Me.RadioButton15)
        Me.GroupBox15.Controls.Add(Me.txtFreqStep)
        Me.GroupBox15.Location = New System.Drawing.Point(296, 18)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(135, 81)
        Me.GroupBox15.TabIndex = 116
        Me.GroupBox15.TabStop = false
        Me.GroupBox15.Text = "Frequency Steps"
        Me.ToolTip1.SetToolTip(Me.GroupBox15, "Select the frequency step between sweep points")
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = true
        Me.RadioButton21.Location = New System.Drawing.Point(34, 11)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton21.TabIndex = 154
        Me.RadioButton21.Text = "mlHz"
        Me.RadioButton21.UseVisualStyleBackColor = true
        '
        'Label_param_FrqStepNorm
        '
        Me.Label_param_FrqStepNorm.AutoSize = true
        Me.Label_param_FrqStepNorm.Location = New System.Drawing.Point(101, -2)
        Me.Label_param_FrqStepNorm.Name = "Label_param_FrqStepNorm"
        Me.Label_param_FrqStepNorm.Size = New System.Drawing.Size(29, 13)
        Me.Label_param_FrqStepNorm.TabIndex = 153
        Me.Label_param_FrqStepNorm.Text = "MHz"
        Me.Label_param_FrqStepNorm.Visible = false
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(3, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 146
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = true
        Me.RadioButton12.Location = New System.Drawing.Point(88, 60)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton12.TabIndex = LIST_BLOCK
        Me.RadioButton12.Text = "GHz"
        Me.RadioButton12.UseVisualStyleBackColor = true
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = true
        Me.RadioButton13.Location = New System.Drawing.Point(88, 9)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton13.TabIndex = 55
        Me.RadioButton13.Text = "Hz"
        Me.RadioButton13.UseVisualStyleBackColor = true
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = true
        Me.RadioButton14.Location = New System.Drawing.Point(88, 26)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton14.TabIndex = 54
        Me.RadioButton14.Text = "kHz"
        Me.RadioButton14.UseVisualStyleBackColor = true
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = true
        Me.RadioButton15.Checked = true
        Me.RadioButton15.Location = New System.Drawing.Point(88, 43)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton15.TabIndex = 53
        Me.RadioButton15.TabStop = true
        Me.RadioButton15.Text = "MHz"
        Me.RadioButton15.UseVisualStyleBackColor = true
        '
        'txtFreqStep
        '
        Me.txtFreqStep.Location = New System.Drawing.Point(6, 31)
        Me.txtFreqStep.Name = "txtFreqStep"
        Me.txtFreqStep.Size = New System.Drawing.Size(75, 20)
        Me.txtFreqStep.TabIndex = 97
        Me.txtFreqStep.Text = "631.9"
        Me.txtFreqStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFreqStep, "Step Freq.")
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton_infiniteNorm)
        Me.GroupBox16.Controls.Add(Me.TextBox_numOfSweepsNorm)
        Me.GroupBox16.Location = New System.Drawing.Point(537, 18)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(67, 81)
        Me.GroupBox16.TabIndex = 150
        Me.GroupBox16.TabStop = false
        Me.GroupBox16.Text = "Sweeps"
        Me.ToolTip1.SetToolTip(Me.GroupBox16, "The number of times a full sweep is executed.")
        '
        'RadioButton_infiniteNorm
        '
        Me.RadioButton_infiniteNorm.AutoSize = true
        Me.RadioButton_infiniteNorm.Location = New System.Drawing.Point(5, 18)
        Me.RadioButton_infiniteNorm.Name = "RadioButton_infiniteNorm"
        Me.RadioButton_infiniteNorm.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton_infiniteNorm.TabIndex = 56
        Me.RadioButton_infiniteNorm.Text = "Infinite "
        Me.ToolTip1.SetToolTip(Me.RadioButton_infiniteNorm, "Sweeps will continue until the Stop Sweep button is clicked ")
        Me.RadioButton_infiniteNorm.UseVisualStyleBackColor = true
        '
        'TextBox_numOfSweepsNorm
        '
        Me.TextBox_numOfSweepsNorm.Location = New System.Drawing.Point(6, 37)
        Me.TextBox_numOfSweepsNorm.Name = "TextBox_numOfSweepsNorm"
        Me.TextBox_numOfSweepsNorm.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_numOfSweepsNorm.TabIndex = 109
        Me.TextBox_numOfSweepsNorm.Text = "1"
        Me.TextBox_numOfSweepsNorm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_numOfSweepsNorm, "Number of Sweeps ")
        Me.TextBox_numOfSweepsNorm.Visible = false
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label_param_dwellTimeNorm)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.TextBox_DwellTimeNorm)
        Me.GroupBox3.Location = New System.Drawing.Point(431, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(106, 81)
        Me.GroupBox3.TabIndex = 149
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Point Dwell Time"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "The Dwell Time is the time that each point in the sweep will remain static befor"& _ 
        "e moving to the next point. ")
        '
        'Label_param_dwellTimeNorm
        '
        Me.Label_param_dwellTimeNorm.AutoSize = true
        Me.Label_param_dwellTimeNorm.Location = New System.Drawing.Point(88, 11)
        Me.Label_param_dwellTimeNorm.Name = "Label_param_dwellTimeNorm"
        Me.Label_param_dwellTimeNorm.Size = New System.Drawing.Size(12, 13)
        Me.Label_param_dwellTimeNorm.TabIndex = 152
        Me.Label_param_dwellTimeNorm.Text = "s"
        Me.Label_param_dwellTimeNorm.Visible = false
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = true
        Me.RadioButton1.Location = New System.Drawing.Point(60, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(32, 17)
        Me.RadioButton1.TabIndex = 55
        Me.RadioButton1.Text = "S"
        Me.RadioButton1.UseVisualStyleBackColor = true
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = true
        Me.RadioButton2.Checked = true
        Me.RadioButton2.Location = New System.Drawing.Point(60, 36)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(40, 17)
        Me.RadioButton2.TabIndex = 54
        Me.RadioButton2.TabStop = true
        Me.RadioButton2.Text = "mS"
        Me.RadioButton2.UseVisualStyleBackColor = true
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = true
        Me.RadioButton3.Location = New System.Drawing.Point(60, 53)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton3.TabIndex = 53
        Me.RadioButton3.Text = "uS"
        Me.RadioButton3.UseVisualStyleBackColor = true
        '
        'TextBox_DwellTimeNorm
        '
        Me.TextBox_DwellTimeNorm.Location = New System.Drawing.Point(6, 31)
        Me.TextBox_DwellTimeNorm.Name = "TextBox_DwellTimeNorm"
        Me.TextBox_DwellTimeNorm.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_DwellTimeNorm.TabIndex = 99
        Me.TextBox_DwellTimeNorm.Text = "500"
        Me.TextBox_DwellTimeNorm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_DwellTimeNorm, "The Dwell Time is the time that each point in the sweep will remain static befor"& _ 
        "e moving to the next point. ")
        '
        'GroupBoxListSet
        '
        Me.GroupBoxListSet.Controls.Add(Me.Label15)
        Me.GroupBoxListSet.Controls.Add(Me.Label_List)
        Me.GroupBoxListSet.Controls.Add(Me.Label3)
        Me.GroupBoxListSet.Controls.Add(Me.Button_sendList)
        Me.GroupBoxListSet.Controls.Add(Me.TextBox_Points)
        Me.GroupBoxListSet.Location = New System.Drawing.Point(6, 9)
        Me.GroupBoxListSet.Name = "GroupBoxListSet"
        Me.GroupBoxListSet.Size = New System.Drawing.Size(98, 85)
        Me.GroupBoxListSet.TabIndex = 147
        Me.GroupBoxListSet.TabStop = false
        Me.GroupBoxListSet.Text = "Freq. Recall"
        Me.ToolTip1.SetToolTip(Me.GroupBoxListSet, "Freq. Recall from List")
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Location = New System.Drawing.Point(6, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 157
        Me.Label15.Text = "Points:"
        '
        'Label_List
        '
        Me.Label_List.AutoSize = true
        Me.Label_List.Location = New System.Drawing.Point(44, 36)
        Me.Label_List.Name = "Label_List"
        Me.Label_List.Size = New System.Drawing.Size(23, 13)
        Me.Label_List.TabIndex = 156
        Me.Label_List.Text = "List"
        Me.ToolTip1.SetToolTip(Me.Label_List, "Max Points in List mode")
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "Point"
        '
        'Button_sendList
        '
        Me.Button_sendList.Location = New System.Drawing.Point(9, 56)
        Me.Button_sendList.Name = "Button_sendList"
        Me.Button_sendList.Size = New System.Drawing.Size(71, 23)
        Me.Button_sendList.TabIndex = 152
        Me.Button_sendList.Text = "Recall"
        Me.ToolTip1.SetToolTip(Me.Button_sendList, "Recall new Freq. from List ")
        Me.Button_sendList.UseVisualStyleBackColor = true
        '
        'TextBox_Points
        '
        Me.TextBox_Points.Location = New System.Drawing.Point(41, 13)
        Me.TextBox_Points.Name = "TextBox_Points"
        Me.TextBox_Points.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_Points.TabIndex = 143
        Me.TextBox_Points.Text = "1"
        Me.TextBox_Points.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_Points, "Freq. Point in List")
        '
        'GroupBox_DwellList
        '
        Me.GroupBox_DwellList.Controls.Add(Me.Label_param_dwellTimeList)
        Me.GroupBox_DwellList.Controls.Add(Me.RadioButton35)
        Me.GroupBox_DwellList.Controls.Add(Me.RadioButton36)
        Me.GroupBox_DwellList.Controls.Add(Me.RadioButton37)
        Me.GroupBox_DwellList.Controls.Add(Me.TextBox_DwellTimeList)
        Me.GroupBox_DwellList.Location = New System.Drawing.Point(104, 9)
        Me.GroupBox_DwellList.Name = "GroupBox_DwellList"
        Me.GroupBox_DwellList.Size = New System.Drawing.Size(115, 85)
        Me.GroupBox_DwellList.TabIndex = 113
        Me.GroupBox_DwellList.TabStop = false
        Me.GroupBox_DwellList.Text = "Point Dwell Time"
        Me.ToolTip1.SetToolTip(Me.GroupBox_DwellList, "The Dwell Time is the time that each point in the sweep will remain static befor"& _ 
        "e moving to the next point. ")
        '
        'Label_param_dwellTimeList
        '
        Me.Label_param_dwellTimeList.AutoSize = true
        Me.Label_param_dwellTimeList.Location = New System.Drawing.Point(95, 12)
        Me.Label_param_dwellTimeList.Name = "Label_param_dwellTimeList"
        Me.Label_param_dwellTimeList.Size = New System.Drawing.Size(12, 13)
        Me.Label_param_dwellTimeList.TabIndex = 152
        Me.Label_param_dwellTimeList.Text = "s"
        Me.Label_param_dwellTimeList.Visible = false
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = true
        Me.RadioButton35.Checked = true
        Me.RadioButton35.Location = New System.Drawing.Point(62, 17)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(32, 17)
        Me.RadioButton35.TabIndex = 55
        Me.RadioButton35.TabStop = true
        Me.RadioButton35.Text = "S"
        Me.RadioButton35.UseVisualStyleBackColor = true
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = true
        Me.RadioButton36.Location = New System.Drawing.Point(62, 34)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(40, 17)
        Me.RadioButton36.TabIndex = 54
        Me.RadioButton36.Text = "mS"
        Me.RadioButton36.UseVisualStyleBackColor = true
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = true
        Me.RadioButton37.Location = New System.Drawing.Point(62, 51)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton37.TabIndex = 53
        Me.RadioButton37.Text = "uS"
        Me.RadioButton37.UseVisualStyleBackColor = true
        '
        'TextBox_DwellTimeList
        '
        Me.TextBox_DwellTimeList.Location = New System.Drawing.Point(13, 31)
        Me.TextBox_DwellTimeList.Name = "TextBox_DwellTimeList"
        Me.TextBox_DwellTimeList.Size = New System.Drawing.Size(36, 20)
        Me.TextBox_DwellTimeList.TabIndex = 99
        Me.TextBox_DwellTimeList.Text = "0"
        Me.TextBox_DwellTimeList.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_DwellTimeList, "(*) set 0 to use Dwell time from CSV file")
        '
        'GroupBox_SweepsList
        '
        Me.GroupBox_SweepsList.Controls.Add(Me.RadioButton_infiniteList)
        Me.GroupBox_SweepsList.Controls.Add(Me.TextBox_numOfLists)
        Me.GroupBox_SweepsList.Location = New System.Drawing.Point(219, 9)
        Me.GroupBox_SweepsList.Name = "GroupBox_SweepsList"
        Me.GroupBox_SweepsList.Size = New System.Drawing.Size(65, 85)
        Me.GroupBox_SweepsList.TabIndex = 151
        Me.GroupBox_SweepsList.TabStop = false
        Me.GroupBox_SweepsList.Text = "Sweeps"
        Me.ToolTip1.SetToolTip(Me.GroupBox_SweepsList, "The number of times a full sweep is executed.")
        '
        'RadioButton_infiniteList
        '
        Me.RadioButton_infiniteList.AutoSize = true
        Me.RadioButton_infiniteList.Location = New System.Drawing.Point(4, 14)
        Me.RadioButton_infiniteList.Name = "RadioButton_infiniteList"
        Me.RadioButton_infiniteList.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton_infiniteList.TabIndex = 56
        Me.RadioButton_infiniteList.Text = "Infinite "
        Me.ToolTip1.SetToolTip(Me.RadioButton_infiniteList, "Sweeps will continue until the Stop Sweep button is clicked ")
        Me.RadioButton_infiniteList.UseVisualStyleBackColor = true
        '
        'TextBox_numOfLists
        '
        Me.TextBox_numOfLists.Location = New System.Drawing.Point(5, 33)
        Me.TextBox_numOfLists.Name = "TextBox_numOfLists"
        Me.TextBox_numOfLists.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_numOfLists.TabIndex = 109
        Me.TextBox_numOfLists.Text = "1"
        Me.TextBox_numOfLists.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_numOfLists, "Number of Sweeps ")
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton31)
        Me.GroupBox25.Controls.Add(Me.Label_param_FrqStopFast)
        Me.GroupBox25.Controls.Add(Me.RadioButton32)
        Me.GroupBox25.Controls.Add(Me.RadioButton33)
        Me.GroupBox25.Controls.Add(Me.RadioButton34)
        Me.GroupBox25.Controls.Add(Me.txtStopFreqFast)
        Me.GroupBox25.Location = New System.Drawing.Point(145, 16)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(151, 81)
        Me.GroupBox25.TabIndex = 114
        Me.GroupBox25.TabStop = false
        Me.GroupBox25.Text = "Frequency Stop"
        Me.ToolTip1.SetToolTip(Me.GroupBox25, "Select the frequencies that the sweep will End ")
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = true
        Me.RadioButton31.Checked = true
        Me.RadioButton31.Location = New System.Drawing.Point(104, 60)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton31.TabIndex = LIST_BLOCK
        Me.RadioButton31.TabStop = true
        Me.RadioButton31.Text = "GHz"
        Me.RadioButton31.UseVisualStyleBackColor = true
        '
        'Label_param_FrqStopFast
        '
        Me.Label_param_FrqStopFast.AutoSize = true
        Me.Label_param_FrqStopFast.Location = New System.Drawing.Point(85, 0)
        Me.Label_param_FrqStopFast.Name = "Label_param_FrqStopFast"
        Me.Label_param_FrqStopFast.Size = New System.Drawing.Size(28, 13)
        Me.Label_param_FrqStopFast.TabIndex = 156
        Me.Label_param_FrqStopFast.Text = "GHz"
        Me.Label_param_FrqStopFast.Visible = false
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = true
        Me.RadioButton32.Location = New System.Drawing.Point(104, 9)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton32.TabIndex = 55
        Me.RadioButton32.Text = "Hz"
        Me.RadioButton32.UseVisualStyleBackColor = true
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = true
        Me.RadioButton33.Location = New System.Drawing.Point(104, 26)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton33.TabIndex = 54
        Me.RadioButton33.Text = "kHz"
        Me.RadioButton33.UseVisualStyleBackColor = true
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = true
        Me.RadioButton34.Location = New System.Drawing.Point(104, 43)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton34.TabIndex = 53
        Me.RadioButton34.Text = "MHz"
        Me.RadioButton34.UseVisualStyleBackColor = true
        '
        'txtStopFreqFast
        '
        Me.txtStopFreqFast.Location = New System.Drawing.Point(3, 31)
        Me.txtStopFreqFast.Name = "txtStopFreqFast"
        Me.txtStopFreqFast.Size = New System.Drawing.Size(95, 20)
        Me.txtStopFreqFast.TabIndex = 95
        Me.txtStopFreqFast.Text = "10"
        Me.txtStopFreqFast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtStopFreqFast, "Stop Freq.")
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label_PointsFast)
        Me.GroupBox24.Controls.Add(Me.Label_param_FrqStartFast)
        Me.GroupBox24.Controls.Add(Me.RadioButton27)
        Me.GroupBox24.Controls.Add(Me.RadioButton28)
        Me.GroupBox24.Controls.Add(Me.RadioButton29)
        Me.GroupBox24.Controls.Add(Me.RadioButton30)
        Me.GroupBox24.Controls.Add(Me.txtStartFreqFast)
        Me.GroupBox24.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(139, 81)
        Me.GroupBox24.TabIndex = 115
        Me.GroupBox24.TabStop = false
        Me.GroupBox24.Text = "Frequency Start"
        Me.ToolTip1.SetToolTip(Me.GroupBox24, "Select the frequencies that the sweep will Start ")
        '
        'Label_PointsFast
        '
        Me.Label_PointsFast.AutoSize = true
        Me.Label_PointsFast.Location = New System.Drawing.Point(11, 59)
        Me.Label_PointsFast.Name = "Label_PointsFast"
        Me.Label_PointsFast.Size = New System.Drawing.Size(19, 13)
        Me.Label_PointsFast.TabIndex = 157
        Me.Label_PointsFast.Text = "00"
        Me.Label_PointsFast.Visible = false
        '
        'Label_param_FrqStartFast
        '
        Me.Label_param_FrqStartFast.AutoSize = true
        Me.Label_param_FrqStartFast.Location = New System.Drawing.Point(86, -4)
        Me.Label_param_FrqStartFast.Name = "Label_param_FrqStartFast"
        Me.Label_param_FrqStartFast.Size = New System.Drawing.Size(28, 13)
        Me.Label_param_FrqStartFast.TabIndex = 156
        Me.Label_param_FrqStartFast.Text = "GHz"
        Me.Label_param_FrqStartFast.Visible = false
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = true
        Me.RadioButton27.Checked = true
        Me.RadioButton27.Location = New System.Drawing.Point(87, 59)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton27.TabIndex = LIST_BLOCK
        Me.RadioButton27.TabStop = true
        Me.RadioButton27.Text = "GHz"
        Me.RadioButton27.UseVisualStyleBackColor = true
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = true
        Me.RadioButton28.Location = New System.Drawing.Point(87, 8)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton28.TabIndex = 55
        Me.RadioButton28.Text = "Hz"
        Me.RadioButton28.UseVisualStyleBackColor = true
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = true
        Me.RadioButton29.Location = New System.Drawing.Point(87, 25)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton29.TabIndex = 54
        Me.RadioButton29.Text = "kHz"
        Me.RadioButton29.UseVisualStyleBackColor = true
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = true
        Me.RadioButton30.Location = New System.Drawing.Point(87, 42)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton30.TabIndex = 53
        Me.RadioButton30.Text = "MHz"
        Me.RadioButton30.UseVisualStyleBackColor = true
        '
        'txtStartFreqFast
        '
        Me.txtStartFreqFast.Location = New System.Drawing.Point(6, 31)
        Me.txtStartFreqFast.Name = "txtStartFreqFast"
        Me.txtStartFreqFast.Size = New System.Drawing.Size(77, 20)
        Me.txtStartFreqFast.TabIndex = 93
        Me.txtStartFreqFast.Text = "1"
        Me.txtStartFreqFast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtStartFreqFast, "Start Freq.")
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.txtFreqPoints)
        Me.GroupBox23.Controls.Add(Me.Label2)
        Me.GroupBox23.Controls.Add(Me.ComboBox_cmd_Rx)
        Me.GroupBox23.Location = New System.Drawing.Point(296, 16)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(135, 81)
        Me.GroupBox23.TabIndex = 116
        Me.GroupBox23.TabStop = false
        Me.GroupBox23.Text = "Max Frequency Points"
        Me.ToolTip1.SetToolTip(Me.GroupBox23, "Select the maximum number of points to sweep")
        '
        'txtFreqPoints
        '
        Me.txtFreqPoints.Location = New System.Drawing.Point(6, 31)
        Me.txtFreqPoints.Name = "txtFreqPoints"
        Me.txtFreqPoints.Size = New System.Drawing.Size(75, 20)
        Me.txtFreqPoints.TabIndex = 130
        Me.txtFreqPoints.Text = "32767"
        Me.txtFreqPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFreqPoints, "Max Points ")
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(4, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 143
        '
        'ComboBox_cmd_Rx
        '
        Me.ComboBox_cmd_Rx.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_cmd_Rx.FormattingEnabled = true
        Me.ComboBox_cmd_Rx.Location = New System.Drawing.Point(2, 53)
        Me.ComboBox_cmd_Rx.Name = "ComboBox_cmd_Rx"
        Me.ComboBox_cmd_Rx.Size = New System.Drawing.Size(128, 23)
        Me.ComboBox_cmd_Rx.TabIndex = 144
        Me.ComboBox_cmd_Rx.Visible = false
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RadioButton_infiniteFast)
        Me.GroupBox18.Controls.Add(Me.TextBox_numOfSweepsFast)
        Me.GroupBox18.Location = New System.Drawing.Point(537, 16)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(67, 81)
        Me.GroupBox18.TabIndex = 154
        Me.GroupBox18.TabStop = false
        Me.GroupBox18.Text = "Sweeps"
        Me.ToolTip1.SetToolTip(Me.GroupBox18, "The number of times a full sweep is executed.")
        '
        'RadioButton_infiniteFast
        '
        Me.RadioButton_infiniteFast.AutoSize = true
        Me.RadioButton_infiniteFast.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton_infiniteFast.Name = "RadioButton_infiniteFast"
        Me.RadioButton_infiniteFast.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton_infiniteFast.TabIndex = 110
        Me.RadioButton_infiniteFast.Text = "Infinite "
        Me.ToolTip1.SetToolTip(Me.RadioButton_infiniteFast, "Sweeps will continue until the Stop Sweep button is clicked ")
        Me.RadioButton_infiniteFast.UseVisualStyleBackColor = true
        '
        'TextBox_numOfSweepsFast
        '
        Me.TextBox_numOfSweepsFast.Location = New System.Drawing.Point(6, 41)
        Me.TextBox_numOfSweepsFast.Name = "TextBox_numOfSweepsFast"
        Me.TextBox_numOfSweepsFast.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_numOfSweepsFast.TabIndex = 109
        Me.TextBox_numOfSweepsFast.Text = "0"
        Me.TextBox_numOfSweepsFast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_numOfSweepsFast, "Number of Sweeps ")
        Me.TextBox_numOfSweepsFast.Visible = false
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label_param_dwellTimeFast)
        Me.GroupBox17.Controls.Add(Me.RadioButton16)
        Me.GroupBox17.Controls.Add(Me.RadioButton17)
        Me.GroupBox17.Controls.Add(Me.RadioButton18)
        Me.GroupBox17.Controls.Add(Me.TextBox_DwellTimeFast)
        Me.GroupBox17.Location = New System.Drawing.Point(431, 16)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(106, 81)
        Me.GroupBox17.TabIndex = 153
        Me.GroupBox17.TabStop = false
        Me.GroupBox17.Text = "Point Dwell Time"
        Me.ToolTip1.SetToolTip(Me.GroupBox17, "The Dwell Time is the time that each point in the sweep will remain static befor"& _ 
        "e moving to the next point. ")
        '
        'Label_param_dwellTimeFast
        '
        Me.Label_param_dwellTimeFast.AutoSize = true
        Me.Label_param_dwellTimeFast.Location = New System.Drawing.Point(88, 14)
        Me.Label_param_dwellTimeFast.Name = "Label_param_dwellTimeFast"
        Me.Label_param_dwellTimeFast.Size = New System.Drawing.Size(12, 13)
        Me.Label_param_dwellTimeFast.TabIndex = 152
        Me.Label_param_dwellTimeFast.Text = "s"
        Me.Label_param_dwellTimeFast.Visible = false
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = true
        Me.RadioButton16.Location = New System.Drawing.Point(60, 19)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(32, 17)
        Me.RadioButton16.TabIndex = 55
        Me.RadioButton16.Text = "S"
        Me.RadioButton16.UseVisualStyleBackColor = true
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = true
        Me.RadioButton17.Location = New System.Drawing.Point(60, 36)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(40, 17)
        Me.RadioButton17.TabIndex = 54
        Me.RadioButton17.Text = "mS"
        Me.RadioButton17.UseVisualStyleBackColor = true
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = true
        Me.RadioButton18.Checked = true
        Me.RadioButton18.Location = New System.Drawing.Point(60, 53)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton18.TabIndex = 53
        Me.RadioButton18.TabStop = true
        Me.RadioButton18.Text = "uS"
        Me.RadioButton18.UseVisualStyleBackColor = true
        '
        'TextBox_DwellTimeFast
        '
        Me.TextBox_DwellTimeFast.Location = New System.Drawing.Point(6, 31)
        Me.TextBox_DwellTimeFast.Name = "TextBox_DwellTimeFast"
        Me.TextBox_DwellTimeFast.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_DwellTimeFast.TabIndex = 99
        Me.TextBox_DwellTimeFast.Text = "100"
        Me.TextBox_DwellTimeFast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_DwellTimeFast, "The Dwell Time is the time that each point in the sweep will remain static befor"& _ 
        "e moving to the next point. ")
        '
        'ComboBox_cmd_Tx
        '
        Me.ComboBox_cmd_Tx.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_cmd_Tx.FormattingEnabled = true
        Me.ComboBox_cmd_Tx.Location = New System.Drawing.Point(81, 7)
        Me.ComboBox_cmd_Tx.Name = "ComboBox_cmd_Tx"
        Me.ComboBox_cmd_Tx.Size = New System.Drawing.Size(376, 23)
        Me.ComboBox_cmd_Tx.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.ComboBox_cmd_Tx, "All Commands Log")
        '
        'ComboBox_cmdLog
        '
        Me.ComboBox_cmdLog.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_cmdLog.FormattingEnabled = true
        Me.ComboBox_cmdLog.Location = New System.Drawing.Point(81, 30)
        Me.ComboBox_cmdLog.Name = "ComboBox_cmdLog"
        Me.ComboBox_cmdLog.Size = New System.Drawing.Size(376, 23)
        Me.ComboBox_cmdLog.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.ComboBox_cmdLog, "Sweep Commands Log")
        '
        'CheckBox_ClearLog
        '
        Me.CheckBox_ClearLog.AutoSize = true
        Me.CheckBox_ClearLog.Location = New System.Drawing.Point(7, 35)
        Me.CheckBox_ClearLog.Name = "CheckBox_ClearLog"
        Me.CheckBox_ClearLog.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox_ClearLog.TabIndex = 170
        Me.CheckBox_ClearLog.Text = "Clear Log"
        Me.ToolTip1.SetToolTip(Me.CheckBox_ClearLog, "Save File in RAM")
        Me.CheckBox_ClearLog.UseVisualStyleBackColor = true
        '
        'GroupBox_BIN
        '
        Me.GroupBox_BIN.Controls.Add(Me.Button_StopBIN)
        Me.GroupBox_BIN.Controls.Add(Me.Label9)
        Me.GroupBox_BIN.Controls.Add(Me.CheckBox_BIN)
        Me.GroupBox_BIN.Controls.Add(Me.ComboBox_BIN_Rx)
        Me.GroupBox_BIN.Controls.Add(Me.CheckBox_Hex)
        Me.GroupBox_BIN.Controls.Add(Me.CheckBox_BIN_Show)
        Me.GroupBox_BIN.Controls.Add(Me.Button_SendBin)
        Me.GroupBox_BIN.Controls.Add(Me.ComboBox_BIN_Tx)
        Me.GroupBox_BIN.Location = New System.Drawing.Point(177, 394)
        Me.GroupBox_BIN.Name = "GroupBox_BIN"
        Me.GroupBox_BIN.Size = New System.Drawing.Size(521, 48)
        Me.GroupBox_BIN.TabIndex = 155
        Me.GroupBox_BIN.TabStop = false
        Me.ToolTip1.SetToolTip(Me.GroupBox_BIN, "The number of times a full sweep is executed.")
        Me.GroupBox_BIN.Visible = false
        '
        'Button_StopBIN
        '
        Me.Button_StopBIN.Location = New System.Drawing.Point(12, 19)
        Me.Button_StopBIN.Name = "Button_StopBIN"
        Me.Button_StopBIN.Size = New System.Drawing.Size(49, 23)
        Me.Button_StopBIN.TabIndex = 167
        Me.Button_StopBIN.Text = "Stop"
        Me.Button_StopBIN.UseVisualStyleBackColor = true
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(379, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 166
        Me.Label9.Text = "Receive Binary"
        '
        'CheckBox_BIN
        '
        Me.CheckBox_BIN.AutoSize = true
        Me.CheckBox_BIN.Location = New System.Drawing.Point(5, 0)
        Me.CheckBox_BIN.Name = "CheckBox_BIN"
        Me.CheckBox_BIN.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox_BIN.TabIndex = 165
        Me.CheckBox_BIN.Text = "Binary"
        Me.ToolTip1.SetToolTip(Me.CheckBox_BIN, "use Binary Protocol")
        Me.CheckBox_BIN.UseVisualStyleBackColor = true
        '
        'ComboBox_BIN_Rx
        '
        Me.ComboBox_BIN_Rx.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_BIN_Rx.FormattingEnabled = true
        Me.ComboBox_BIN_Rx.Location = New System.Drawing.Point(322, 24)
        Me.ComboBox_BIN_Rx.Name = "ComboBox_BIN_Rx"
        Me.ComboBox_BIN_Rx.Size = New System.Drawing.Size(182, 23)
        Me.ComboBox_BIN_Rx.TabIndex = 164
        '
        'CheckBox_Hex
        '
        Me.CheckBox_Hex.AutoSize = true
        Me.CheckBox_Hex.Checked = true
        Me.CheckBox_Hex.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Hex.Location = New System.Drawing.Point(68, 0)
        Me.CheckBox_Hex.Name = "CheckBox_Hex"
        Me.CheckBox_Hex.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox_Hex.TabIndex = 163
        Me.CheckBox_Hex.Text = "Hex-ASCII"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Hex, "Set HEX or ASCII format")
        Me.CheckBox_Hex.UseVisualStyleBackColor = true
        '
        'CheckBox_BIN_Show
        '
        Me.CheckBox_BIN_Show.AutoSize = true
        Me.CheckBox_BIN_Show.Location = New System.Drawing.Point(151, 0)
        Me.CheckBox_BIN_Show.Name = "CheckBox_BIN_Show"
        Me.CheckBox_BIN_Show.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox_BIN_Show.TabIndex = 159
        Me.CheckBox_BIN_Show.Text = "Show Binary Command"
        Me.CheckBox_BIN_Show.UseVisualStyleBackColor = true
        '
        'Button_SendBin
        '
        Me.Button_SendBin.Location = New System.Drawing.Point(63, 19)
        Me.Button_SendBin.Name = "Button_SendBin"
        Me.Button_SendBin.Size = New System.Drawing.Size(49, 23)
        Me.Button_SendBin.TabIndex = 160
        Me.Button_SendBin.Text = "Send"
        Me.Button_SendBin.UseVisualStyleBackColor = true
        '
        'ComboBox_BIN_Tx
        '
        Me.ComboBox_BIN_Tx.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_BIN_Tx.FormattingEnabled = true
        Me.ComboBox_BIN_Tx.Location = New System.Drawing.Point(117, 21)
        Me.ComboBox_BIN_Tx.Name = "ComboBox_BIN_Tx"
        Me.ComboBox_BIN_Tx.Size = New System.Drawing.Size(200, 23)
        Me.ComboBox_BIN_Tx.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.ComboBox_BIN_Tx, "Tx Binary")
        '
        'CheckBox_SPI_Tx
        '
        Me.CheckBox_SPI_Tx.AutoSize = true
        Me.CheckBox_SPI_Tx.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_SPI_Tx.Location = New System.Drawing.Point(36, 92)
        Me.CheckBox_SPI_Tx.Name = "CheckBox_SPI_Tx"
        Me.CheckBox_SPI_Tx.Size = New System.Drawing.Size(43, 17)
        Me.CheckBox_SPI_Tx.TabIndex = 67
        Me.CheckBox_SPI_Tx.Text = "SPI"
        Me.ToolTip1.SetToolTip(Me.CheckBox_SPI_Tx, "Use SPI interface ")
        Me.CheckBox_SPI_Tx.UseVisualStyleBackColor = false
        Me.CheckBox_SPI_Tx.Visible = false
        '
        'RadioButton_List
        '
        Me.RadioButton_List.AutoSize = true
        Me.RadioButton_List.Location = New System.Drawing.Point(6, 13)
        Me.RadioButton_List.Name = "RadioButton_List"
        Me.RadioButton_List.Size = New System.Drawing.Size(41, 17)
        Me.RadioButton_List.TabIndex = 55
        Me.RadioButton_List.Text = "List"
        Me.ToolTip1.SetToolTip(Me.RadioButton_List, "List Sweep Mode")
        Me.RadioButton_List.UseVisualStyleBackColor = true
        '
        'RadioButton_Norm
        '
        Me.RadioButton_Norm.AutoSize = true
        Me.RadioButton_Norm.Checked = true
        Me.RadioButton_Norm.Location = New System.Drawing.Point(6, 30)
        Me.RadioButton_Norm.Name = "RadioButton_Norm"
        Me.RadioButton_Norm.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton_Norm.TabIndex = 53
        Me.RadioButton_Norm.TabStop = true
        Me.RadioButton_Norm.Text = "Normal"
        Me.ToolTip1.SetToolTip(Me.RadioButton_Norm, "Normal Sweep Mode")
        Me.RadioButton_Norm.UseVisualStyleBackColor = true
        '
        'RadioButton_Fast
        '
        Me.RadioButton_Fast.AutoSize = true
        Me.RadioButton_Fast.Location = New System.Drawing.Point(6, 47)
        Me.RadioButton_Fast.Name = "RadioButton_Fast"
        Me.RadioButton_Fast.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton_Fast.TabIndex = 54
        Me.RadioButton_Fast.Text = "Fast"
        Me.ToolTip1.SetToolTip(Me.RadioButton_Fast, "Fast Sweep Mode")
        Me.RadioButton_Fast.UseVisualStyleBackColor = true
        '
        'RadioButton_TrigSW
        '
        Me.RadioButton_TrigSW.AutoSize = true
        Me.RadioButton_TrigSW.Checked = true
        Me.RadioButton_TrigSW.Location = New System.Drawing.Point(7, 19)
        Me.RadioButton_TrigSW.Name = "RadioButton_TrigSW"
        Me.RadioButton_TrigSW.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton_TrigSW.TabIndex = 55
        Me.RadioButton_TrigSW.TabStop = true
        Me.RadioButton_TrigSW.Text = "SW"
        Me.ToolTip1.SetToolTip(Me.RadioButton_TrigSW, "SW Sweep Trigger activates sweeps immediately after selecting the Sweep and Star"& _ 
        "t buttons ")
        Me.RadioButton_TrigSW.UseVisualStyleBackColor = true
        '
        'RadioButton_TrigHW
        '
        Me.RadioButton_TrigHW.AutoSize = true
        Me.RadioButton_TrigHW.Location = New System.Drawing.Point(48, 19)
        Me.RadioButton_TrigHW.Name = "RadioButton_TrigHW"
        Me.RadioButton_TrigHW.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton_TrigHW.TabIndex = 56
        Me.RadioButton_TrigHW.Text = "HW"
        Me.ToolTip1.SetToolTip(Me.RadioButton_TrigHW, "HW Sweep Trigger activates sweeps immediately after selecting the Sweep and Star"& _ 
        "t buttons ")
        Me.RadioButton_TrigHW.UseVisualStyleBackColor = true
        '
        'rdoSweepUp
        '
        Me.rdoSweepUp.AutoSize = true
        Me.rdoSweepUp.Checked = true
        Me.rdoSweepUp.Location = New System.Drawing.Point(7, 13)
        Me.rdoSweepUp.Name = "rdoSweepUp"
        Me.rdoSweepUp.Size = New System.Drawing.Size(39, 17)
        Me.rdoSweepUp.TabIndex = 53
        Me.rdoSweepUp.TabStop = true
        Me.rdoSweepUp.Text = "Up"
        Me.ToolTip1.SetToolTip(Me.rdoSweepUp, "Sweeps in ascending order")
        Me.rdoSweepUp.UseVisualStyleBackColor = true
        '
        'rdoSweepDn
        '
        Me.rdoSweepDn.AutoSize = true
        Me.rdoSweepDn.Location = New System.Drawing.Point(44, 13)
        Me.rdoSweepDn.Name = "rdoSweepDn"
        Me.rdoSweepDn.Size = New System.Drawing.Size(53, 17)
        Me.rdoSweepDn.TabIndex = 54
        Me.rdoSweepDn.Text = "Down"
        Me.ToolTip1.SetToolTip(Me.rdoSweepDn, "Sweeps in descending order.")
        Me.rdoSweepDn.UseVisualStyleBackColor = true
        '
        'rdoSweepUpDown
        '
        Me.rdoSweepUpDown.AutoSize = true
        Me.rdoSweepUpDown.Location = New System.Drawing.Point(7, 30)
        Me.rdoSweepUpDown.Name = "rdoSweepUpDown"
        Me.rdoSweepUpDown.Size = New System.Drawing.Size(72, 17)
        Me.rdoSweepUpDown.TabIndex = 55
        Me.rdoSweepUpDown.Text = "Up/Down"
        Me.ToolTip1.SetToolTip(Me.rdoSweepUpDown, "Sweeps in ascending and descending order")
        Me.rdoSweepUpDown.UseVisualStyleBackColor = true
        '
        'rdoSweepDownUp
        '
        Me.rdoSweepDownUp.AutoSize = true
        Me.rdoSweepDownUp.Location = New System.Drawing.Point(7, 47)
        Me.rdoSweepDownUp.Name = "rdoSweepDownUp"
        Me.rdoSweepDownUp.Size = New System.Drawing.Size(72, 17)
        Me.rdoSweepDownUp.TabIndex = 56
        Me.rdoSweepDownUp.Text = "Down/Up"
        Me.ToolTip1.SetToolTip(Me.rdoSweepDownUp, "Sweeps in descending  and ascending order")
        Me.rdoSweepDownUp.UseVisualStyleBackColor = true
        '
        'RadioButton_trigPoint
        '
        Me.RadioButton_trigPoint.AutoSize = true
        Me.RadioButton_trigPoint.Location = New System.Drawing.Point(48, 15)
        Me.RadioButton_trigPoint.Name = "RadioButton_trigPoint"
        Me.RadioButton_trigPoint.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton_trigPoint.TabIndex = 53
        Me.RadioButton_trigPoint.Text = "Point"
        Me.ToolTip1.SetToolTip(Me.RadioButton_trigPoint, "Point Sweep Trigger activates one sweep point (after selecting the Sweep and Star"& _ 
        "t buttons) upon each hardware (low to High) trigger is received")
        Me.RadioButton_trigPoint.UseVisualStyleBackColor = true
        '
        'RadioButton_trigFull
        '
        Me.RadioButton_trigFull.AutoSize = true
        Me.RadioButton_trigFull.Checked = true
        Me.RadioButton_trigFull.Location = New System.Drawing.Point(7, 15)
        Me.RadioButton_trigFull.Name = "RadioButton_trigFull"
        Me.RadioButton_trigFull.Size = New System.Drawing.Size(41, 17)
        Me.RadioButton_trigFull.TabIndex = 54
        Me.RadioButton_trigFull.TabStop = true
        Me.RadioButton_trigFull.Text = "Full"
        Me.ToolTip1.SetToolTip(Me.RadioButton_trigFull, "Full Sweep Trigger activates a full sweep (after selecting the Sweep and Start bu"& _ 
        "ttons) begins upon a hardware (low to High) trigger is detected")
        Me.RadioButton_trigFull.UseVisualStyleBackColor = true
        '
        'RadioButton_Run
        '
        Me.RadioButton_Run.AutoSize = true
        Me.RadioButton_Run.Checked = true
        Me.RadioButton_Run.Location = New System.Drawing.Point(52, 56)
        Me.RadioButton_Run.Name = "RadioButton_Run"
        Me.RadioButton_Run.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton_Run.TabIndex = 56
        Me.RadioButton_Run.TabStop = true
        Me.RadioButton_Run.Text = "Run"
        Me.ToolTip1.SetToolTip(Me.RadioButton_Run, "Run after Sweep command")
        Me.RadioButton_Run.UseVisualStyleBackColor = true
        '
        'Button_Stop
        '
        Me.Button_Stop.Location = New System.Drawing.Point(4, 55)
        Me.Button_Stop.Name = "Button_Stop"
        Me.Button_Stop.Size = New System.Drawing.Size(45, 20)
        Me.Button_Stop.TabIndex = 151
        Me.Button_Stop.Text = "Stop"
        Me.Button_Stop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button_Stop, "Stop Sweep ")
        Me.Button_Stop.UseVisualStyleBackColor = true
        '
        'Button_Start
        '
        Me.Button_Start.BackColor = System.Drawing.Color.Transparent
        Me.Button_Start.Enabled = false
        Me.Button_Start.Location = New System.Drawing.Point(4, 35)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(45, 20)
        Me.Button_Start.TabIndex = 150
        Me.Button_Start.Text = "Start"
        Me.Button_Start.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button_Start, "Start the last Sweep ")
        Me.Button_Start.UseVisualStyleBackColor = false
        '
        'Button_Sweep
        '
        Me.Button_Sweep.Location = New System.Drawing.Point(4, 15)
        Me.Button_Sweep.Name = "Button_Sweep"
        Me.Button_Sweep.Size = New System.Drawing.Size(88, 20)
        Me.Button_Sweep.TabIndex = 81
        Me.Button_Sweep.Text = "Sweep"
        Me.Button_Sweep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button_Sweep, "Start Sweep as configured (If Run is checked)")
        Me.Button_Sweep.UseVisualStyleBackColor = true
        '
        'TextBox_Sweeps
        '
        Me.TextBox_Sweeps.Enabled = false
        Me.TextBox_Sweeps.Location = New System.Drawing.Point(51, 35)
        Me.TextBox_Sweeps.Name = "TextBox_Sweeps"
        Me.TextBox_Sweeps.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_Sweeps.TabIndex = 111
        Me.TextBox_Sweeps.Text = "0001"
        Me.TextBox_Sweeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_Sweeps, "Number of Sweeps  for Start")
        '
        'GroupBox_listUpload
        '
        Me.GroupBox_listUpload.Controls.Add(Me.CheckBox_AutoCopy)
        Me.GroupBox_listUpload.Controls.Add(Me.Label7)
        Me.GroupBox_listUpload.Controls.Add(Me.Label_Load)
        Me.GroupBox_listUpload.Controls.Add(Me.CheckBox_Edit)
        Me.GroupBox_listUpload.Controls.Add(Me.CheckBox_RAM2FLASH)
        Me.GroupBox_listUpload.Controls.Add(Me.CheckBox_saveRAM)
        Me.GroupBox_listUpload.Controls.Add(Me.CheckBox_saveFLASH)
        Me.GroupBox_listUpload.Controls.Add(Me.ComboBox_listEdit)
        Me.GroupBox_listUpload.Enabled = false
        Me.GroupBox_listUpload.Location = New System.Drawing.Point(115, 10)
        Me.GroupBox_listUpload.Name = "GroupBox_listUpload"
        Me.GroupBox_listUpload.Size = New System.Drawing.Size(229, 101)
        Me.GroupBox_listUpload.TabIndex = 153
        Me.GroupBox_listUpload.TabStop = false
        Me.GroupBox_listUpload.Text = "Sweep-List"
        Me.ToolTip1.SetToolTip(Me.GroupBox_listUpload, "List")
        '
        'CheckBox_AutoCopy
        '
        Me.CheckBox_AutoCopy.AutoSize = true
        Me.CheckBox_AutoCopy.Location = New System.Drawing.Point(27, 77)
        Me.CheckBox_AutoCopy.Name = "CheckBox_AutoCopy"
        Me.CheckBox_AutoCopy.Size = New System.Drawing.Size(142, 17)
        Me.CheckBox_AutoCopy.TabIndex = 170
        Me.CheckBox_AutoCopy.Text = "Auto Copy Flash to RAM"
        Me.ToolTip1.SetToolTip(Me.CheckBox_AutoCopy, "Copy RAM to Flash")
        Me.CheckBox_AutoCopy.UseVisualStyleBackColor = true
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(6, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "to:"
        '
        'Label_Load
        '
        Me.Label_Load.AutoSize = true
        Me.Label_Load.Location = New System.Drawing.Point(139, 40)
        Me.Label_Load.Name = "Label_Load"
        Me.Label_Load.Size = New System.Drawing.Size(15, 13)
        Me.Label_Load.TabIndex = 168
        Me.Label_Load.Text = "%"
        Me.Label_Load.Visible = false
        '
        'CheckBox_Edit
        '
        Me.CheckBox_Edit.AutoSize = true
        Me.CheckBox_Edit.Enabled = false
        Me.CheckBox_Edit.Location = New System.Drawing.Point(144, 19)
        Me.CheckBox_Edit.Name = "CheckBox_Edit"
        Me.CheckBox_Edit.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_Edit.TabIndex = 167
        Me.CheckBox_Edit.Text = "Edit file"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Edit, "Edit list file")
        Me.CheckBox_Edit.UseVisualStyleBackColor = true
        '
        'CheckBox_RAM2FLASH
        '
        Me.CheckBox_RAM2FLASH.AutoSize = true
        Me.CheckBox_RAM2FLASH.Location = New System.Drawing.Point(27, 57)
        Me.CheckBox_RAM2FLASH.Name = "CheckBox_RAM2FLASH"
        Me.CheckBox_RAM2FLASH.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox_RAM2FLASH.TabIndex = 166
        Me.CheckBox_RAM2FLASH.Text = "RAM to FLASH"
        Me.ToolTip1.SetToolTip(Me.CheckBox_RAM2FLASH, "Copy RAM to Flash")
        Me.CheckBox_RAM2FLASH.UseVisualStyleBackColor = true
        '
        'CheckBox_saveRAM
        '
        Me.CheckBox_saveRAM.AutoSize = true
        Me.CheckBox_saveRAM.Enabled = false
        Me.CheckBox_saveRAM.Location = New System.Drawing.Point(87, 40)
        Me.CheckBox_saveRAM.Name = "CheckBox_saveRAM"
        Me.CheckBox_saveRAM.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_saveRAM.TabIndex = 163
        Me.CheckBox_saveRAM.Text = " RAM"
        Me.ToolTip1.SetToolTip(Me.CheckBox_saveRAM, "Save File in RAM")
        Me.CheckBox_saveRAM.UseVisualStyleBackColor = true
        '
        'CheckBox_saveFLASH
        '
        Me.CheckBox_saveFLASH.AutoSize = true
        Me.CheckBox_saveFLASH.Enabled = false
        Me.CheckBox_saveFLASH.Location = New System.Drawing.Point(27, 40)
        Me.CheckBox_saveFLASH.Name = "CheckBox_saveFLASH"
        Me.CheckBox_saveFLASH.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_saveFLASH.TabIndex = 161
        Me.CheckBox_saveFLASH.Text = "FLASH"
        Me.ToolTip1.SetToolTip(Me.CheckBox_saveFLASH, "Save File in Flash")
        Me.CheckBox_saveFLASH.UseVisualStyleBackColor = true
        '
        'ComboBox_listEdit
        '
        Me.ComboBox_listEdit.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_listEdit.FormattingEnabled = true
        Me.ComboBox_listEdit.Location = New System.Drawing.Point(5, 16)
        Me.ComboBox_listEdit.Name = "ComboBox_listEdit"
        Me.ComboBox_listEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox_listEdit.Size = New System.Drawing.Size(131, 23)
        Me.ComboBox_listEdit.TabIndex = 155
        '
        'CheckBox_FW_Download
        '
        Me.CheckBox_FW_Download.AutoSize = true
        Me.CheckBox_FW_Download.Location = New System.Drawing.Point(184, 54)
        Me.CheckBox_FW_Download.Name = "CheckBox_FW_Download"
        Me.CheckBox_FW_Download.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox_FW_Download.TabIndex = 170
        Me.CheckBox_FW_Download.Text = "FW Download"
        Me.ToolTip1.SetToolTip(Me.CheckBox_FW_Download, "Upgrade Firmware")
        Me.CheckBox_FW_Download.UseVisualStyleBackColor = true
        Me.CheckBox_FW_Download.Visible = false
        '
        'Button_listProgManual
        '
        Me.Button_listProgManual.Location = New System.Drawing.Point(244, 11)
        Me.Button_listProgManual.Name = "Button_listProgManual"
        Me.Button_listProgManual.Size = New System.Drawing.Size(59, 22)
        Me.Button_listProgManual.TabIndex = 129
        Me.Button_listProgManual.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.Button_listProgManual, "Prog single Freq")
        Me.Button_listProgManual.UseVisualStyleBackColor = true
        '
        'TextBox_FrqList
        '
        Me.TextBox_FrqList.Location = New System.Drawing.Point(319, 15)
        Me.TextBox_FrqList.Name = "TextBox_FrqList"
        Me.TextBox_FrqList.Size = New System.Drawing.Size(59, 20)
        Me.TextBox_FrqList.TabIndex = 93
        Me.TextBox_FrqList.Text = "1000"
        Me.TextBox_FrqList.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_FrqList, "Freq. Value")
        '
        'TextBox_ListSave
        '
        Me.TextBox_ListSave.Location = New System.Drawing.Point(12, 15)
        Me.TextBox_ListSave.Name = "TextBox_ListSave"
        Me.TextBox_ListSave.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_ListSave.TabIndex = 156
        Me.TextBox_ListSave.Text = "1"
        Me.TextBox_ListSave.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBox_ListSave, "Freq. Point in List")
        '
        'CheckBox_Script
        '
        Me.CheckBox_Script.AutoSize = true
        Me.CheckBox_Script.Location = New System.Drawing.Point(4, 46)
        Me.CheckBox_Script.Name = "CheckBox_Script"
        Me.CheckBox_Script.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox_Script.TabIndex = 171
        Me.CheckBox_Script.Text = "Run"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Script, "Fast Upload of the Script")
        Me.CheckBox_Script.UseVisualStyleBackColor = true
        '
        'CheckBox_ScriptEdit
        '
        Me.CheckBox_ScriptEdit.AutoSize = true
        Me.CheckBox_ScriptEdit.Location = New System.Drawing.Point(4, 29)
        Me.CheckBox_ScriptEdit.Name = "CheckBox_ScriptEdit"
        Me.CheckBox_ScriptEdit.Size = New System.Drawing.Size(44, 17)
        Me.CheckBox_ScriptEdit.TabIndex = 173
        Me.CheckBox_ScriptEdit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.CheckBox_ScriptEdit, "Fast Upload of the Script")
        Me.CheckBox_ScriptEdit.UseVisualStyleBackColor = true
        '
        'Lable__Script
        '
        Me.Lable__Script.AutoSize = true
        Me.Lable__Script.Location = New System.Drawing.Point(11, 13)
        Me.Lable__Script.Name = "Lable__Script"
        Me.Lable__Script.Size = New System.Drawing.Size(37, 13)
        Me.Lable__Script.TabIndex = 174
        Me.Lable__Script.Text = "Script:"
        Me.ToolTip1.SetToolTip(Me.Lable__Script, "Max Points in List mode")
        '
        'CheckBox_Idle
        '
        Me.CheckBox_Idle.AutoSize = true
        Me.CheckBox_Idle.Checked = true
        Me.CheckBox_Idle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Idle.Location = New System.Drawing.Point(6, 78)
        Me.CheckBox_Idle.Name = "CheckBox_Idle"
        Me.CheckBox_Idle.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox_Idle.TabIndex = 171
        Me.CheckBox_Idle.Text = "Idle timer"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Idle, "open the help file ")
        Me.CheckBox_Idle.UseVisualStyleBackColor = true
        Me.CheckBox_Idle.Visible = false
        '
        'CheckBox_Revert
        '
        Me.CheckBox_Revert.AutoSize = true
        Me.CheckBox_Revert.Location = New System.Drawing.Point(184, 71)
        Me.CheckBox_Revert.Name = "CheckBox_Revert"
        Me.CheckBox_Revert.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox_Revert.TabIndex = 176
        Me.CheckBox_Revert.Text = "FW Revert "
        Me.ToolTip1.SetToolTip(Me.CheckBox_Revert, "Revert Firmware")
        Me.CheckBox_Revert.UseVisualStyleBackColor = true
        Me.CheckBox_Revert.Visible = false
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(6, 72)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(93, 20)
        Me.Button4.TabIndex = 158
        Me.Button4.Text = "Soft Reset"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Button4, "Software Reset  of the SOLLATIX")
        Me.Button4.UseVisualStyleBackColor = true
        '
        'CheckBox_debug
        '
        Me.CheckBox_debug.AutoSize = true
        Me.CheckBox_debug.Location = New System.Drawing.Point(184, 88)
        Me.CheckBox_debug.Name = "CheckBox_debug"
        Me.CheckBox_debug.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox_debug.TabIndex = 178
        Me.CheckBox_debug.Text = "FW Debug"
        Me.ToolTip1.SetToolTip(Me.CheckBox_debug, "Revert Firmware")
        Me.CheckBox_debug.UseVisualStyleBackColor = true
        Me.CheckBox_debug.Visible = false
        '
        'TextBox_Script
        '
        Me.TextBox_Script.Location = New System.Drawing.Point(2, 16)
        Me.TextBox_Script.Multiline = true
        Me.TextBox_Script.Name = "TextBox_Script"
        Me.TextBox_Script.Size = New System.Drawing.Size(87, 20)
        Me.TextBox_Script.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.TextBox_Script, "Script")
        '
        'CheckBox_ScriptRecord
        '
        Me.CheckBox_ScriptRecord.AutoSize = true
        Me.CheckBox_ScriptRecord.Location = New System.Drawing.Point(5, 13)
        Me.CheckBox_ScriptRecord.Name = "CheckBox_ScriptRecord"
        Me.CheckBox_ScriptRecord.Size = New System.Drawing.Size(61, 17)
        Me.CheckBox_ScriptRecord.TabIndex = 177
        Me.CheckBox_ScriptRecord.Text = "Record"
        Me.ToolTip1.SetToolTip(Me.CheckBox_ScriptRecord, "Save File in RAM")
        Me.CheckBox_ScriptRecord.UseVisualStyleBackColor = true
        '
        'Button_REF
        '
        Me.Button_REF.Location = New System.Drawing.Point(138, 55)
        Me.Button_REF.Name = "Button_REF"
        Me.Button_REF.Size = New System.Drawing.Size(36, 18)
        Me.Button_REF.TabIndex = 172
        Me.Button_REF.Text = "REF"
        Me.ToolTip1.SetToolTip(Me.Button_REF, "Set new Freq. ")
        Me.Button_REF.UseVisualStyleBackColor = true
        '
        'Button_RF
        '
        Me.Button_RF.Location = New System.Drawing.Point(138, 73)
        Me.Button_RF.Name = "Button_RF"
        Me.Button_RF.Size = New System.Drawing.Size(36, 18)
        Me.Button_RF.TabIndex = 173
        Me.Button_RF.Text = "RF"
        Me.ToolTip1.SetToolTip(Me.Button_RF, "Set new Freq. ")
        Me.Button_RF.UseVisualStyleBackColor = true
        '
        'Button_ScriptDelete
        '
        Me.Button_ScriptDelete.Location = New System.Drawing.Point(5, 47)
        Me.Button_ScriptDelete.Name = "Button_ScriptDelete"
        Me.Button_ScriptDelete.Size = New System.Drawing.Size(49, 20)
        Me.Button_ScriptDelete.TabIndex = 177
        Me.Button_ScriptDelete.Text = "Delete"
        Me.Button_ScriptDelete.UseVisualStyleBackColor = true
        '
        'GroupBox_Sweep
        '
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox5)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox4)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_CTRL)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_ListSave)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_BIN)
        Me.GroupBox_Sweep.Controls.Add(Me.Label8)
        Me.GroupBox_Sweep.Controls.Add(Me.Label_points)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_listUpload)
        Me.GroupBox_Sweep.Controls.Add(Me.Label_msg)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_SweepCtrl)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_Tx)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_Fast)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_List)
        Me.GroupBox_Sweep.Controls.Add(Me.GroupBox_Norm)
        Me.GroupBox_Sweep.Location = New System.Drawing.Point(6, 127)
        Me.GroupBox_Sweep.Name = "GroupBox_Sweep"
        Me.GroupBox_Sweep.Size = New System.Drawing.Size(738, 448)
        Me.GroupBox_Sweep.TabIndex = 127
        Me.GroupBox_Sweep.TabStop = false
        Me.GroupBox_Sweep.Text = "Sweep"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button_ScriptRead)
        Me.GroupBox5.Controls.Add(Me.Button_ScriptDelete)
        Me.GroupBox5.Controls.Add(Me.CheckBox_ScriptRecord)
        Me.GroupBox5.Location = New System.Drawing.Point(662, 332)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(67, 73)
        Me.GroupBox5.TabIndex = 176
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Script"
        Me.GroupBox5.Visible = false
        '
        'Button_ScriptRead
        '
        Me.Button_ScriptRead.Location = New System.Drawing.Point(5, 27)
        Me.Button_ScriptRead.Name = "Button_ScriptRead"
        Me.Button_ScriptRead.Size = New System.Drawing.Size(49, 20)
        Me.Button_ScriptRead.TabIndex = 178
        Me.Button_ScriptRead.Text = "Read"
        Me.Button_ScriptRead.UseVisualStyleBackColor = true
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox_Script)
        Me.GroupBox4.Controls.Add(Me.Button_Script)
        Me.GroupBox4.Location = New System.Drawing.Point(562, 332)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(95, 58)
        Me.GroupBox4.TabIndex = 114
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Script Paste"
        Me.GroupBox4.Visible = false
        '
        'Button_Script
        '
        Me.Button_Script.Location = New System.Drawing.Point(2, 36)
        Me.Button_Script.Name = "Button_Script"
        Me.Button_Script.Size = New System.Drawing.Size(87, 20)
        Me.Button_Script.TabIndex = 173
        Me.Button_Script.Text = "Send"
        Me.Button_Script.UseVisualStyleBackColor = true
        '
        'GroupBox_CTRL
        '
        Me.GroupBox_CTRL.Controls.Add(Me.Lable__Script)
        Me.GroupBox_CTRL.Controls.Add(Me.CheckBox_ScriptEdit)
        Me.GroupBox_CTRL.Controls.Add(Me.Label_Script)
        Me.GroupBox_CTRL.Controls.Add(Me.CheckBox_Script)
        Me.GroupBox_CTRL.Controls.Add(Me.CheckBox_Idle)
        Me.GroupBox_CTRL.Location = New System.Drawing.Point(344, 10)
        Me.GroupBox_CTRL.Name = "GroupBox_CTRL"
        Me.GroupBox_CTRL.Size = New System.Drawing.Size(94, 101)
        Me.GroupBox_CTRL.TabIndex = 114
        Me.GroupBox_CTRL.TabStop = false
        Me.GroupBox_CTRL.Visible = false
        '
        'Label_Script
        '
        Me.Label_Script.AutoSize = true
        Me.Label_Script.Location = New System.Drawing.Point(65, 45)
        Me.Label_Script.Name = "Label_Script"
        Me.Label_Script.Size = New System.Drawing.Size(15, 13)
        Me.Label_Script.TabIndex = 172
        Me.Label_Script.Text = "%"
        Me.Label_Script.Visible = false
        '
        'GroupBox_ListSave
        '
        Me.GroupBox_ListSave.Controls.Add(Me.TextBox_ListSave)
        Me.GroupBox_ListSave.Controls.Add(Me.TextBox_FrqList)
        Me.GroupBox_ListSave.Controls.Add(Me.Label_param_FrqSet)
        Me.GroupBox_ListSave.Controls.Add(Me.Button_listProgManual)
        Me.GroupBox_ListSave.Controls.Add(Me.RadioButton23)
        Me.GroupBox_ListSave.Controls.Add(Me.RadioButton24)
        Me.GroupBox_ListSave.Controls.Add(Me.RadioButton25)
        Me.GroupBox_ListSave.Controls.Add(Me.RadioButton26)
        Me.GroupBox_ListSave.Enabled = false
        Me.GroupBox_ListSave.Location = New System.Drawing.Point(342, 396)
        Me.GroupBox_ListSave.Name = "GroupBox_ListSave"
        Me.GroupBox_ListSave.Size = New System.Drawing.Size(382, 41)
        Me.GroupBox_ListSave.TabIndex = 116
        Me.GroupBox_ListSave.TabStop = false
        Me.GroupBox_ListSave.Text = "Freq. Save"
        Me.GroupBox_ListSave.Visible = false
        '
        'Label_param_FrqSet
        '
        Me.Label_param_FrqSet.AutoSize = true
        Me.Label_param_FrqSet.Location = New System.Drawing.Point(63, 1)
        Me.Label_param_FrqSet.Name = "Label_param_FrqSet"
        Me.Label_param_FrqSet.Size = New System.Drawing.Size(29, 13)
        Me.Label_param_FrqSet.TabIndex = 155
        Me.Label_param_FrqSet.Text = "MHz"
        Me.Label_param_FrqSet.Visible = false
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = true
        Me.RadioButton23.Location = New System.Drawing.Point(196, 15)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton23.TabIndex = LIST_BLOCK
        Me.RadioButton23.Text = "GHz"
        Me.RadioButton23.UseVisualStyleBackColor = true
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = true
        Me.RadioButton24.Location = New System.Drawing.Point(62, 15)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(38, 17)
        Me.RadioButton24.TabIndex = 55
        Me.RadioButton24.Text = "Hz"
        Me.RadioButton24.UseVisualStyleBackColor = true
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = true
        Me.RadioButton25.Location = New System.Drawing.Point(109, 15)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton25.TabIndex = 54
        Me.RadioButton25.Text = "kHz"
        Me.RadioButton25.UseVisualStyleBackColor = true
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = true
        Me.RadioButton26.Checked = true
        Me.RadioButton26.Location = New System.Drawing.Point(154, 15)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton26.TabIndex = 53
        Me.RadioButton26.TabStop = true
        Me.RadioButton26.Text = "MHz"
        Me.RadioButton26.UseVisualStyleBackColor = true
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(600, 397)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 13)
        Me.Label8.TabIndex = 161
        Me.Label8.Visible = false
        '
        'Label_points
        '
        Me.Label_points.AutoSize = true
        Me.Label_points.Location = New System.Drawing.Point(4, 410)
        Me.Label_points.Name = "Label_points"
        Me.Label_points.Size = New System.Drawing.Size(16, 13)
        Me.Label_points.TabIndex = 157
        Me.Label_points.Text = "..."
        '
        'Label_msg
        '
        Me.Label_msg.AutoSize = true
        Me.Label_msg.Location = New System.Drawing.Point(4, 396)
        Me.Label_msg.Name = "Label_msg"
        Me.Label_msg.Size = New System.Drawing.Size(16, 13)
        Me.Label_msg.TabIndex = 156
        Me.Label_msg.Text = "..."
        '
        'GroupBox_SweepCtrl
        '
        Me.GroupBox_SweepCtrl.Controls.Add(Me.GroupBox2)
        Me.GroupBox_SweepCtrl.Controls.Add(Me.GroupBox_TrigType)
        Me.GroupBox_SweepCtrl.Controls.Add(Me.grpSweepDir)
        Me.GroupBox_SweepCtrl.Controls.Add(Me.GroupBox_TrigSrc)
        Me.GroupBox_SweepCtrl.Controls.Add(Me.GroupBox_Mode)
        Me.GroupBox_SweepCtrl.Enabled = false
        Me.GroupBox_SweepCtrl.Location = New System.Drawing.Point(3, 15)
        Me.GroupBox_SweepCtrl.Name = "GroupBox_SweepCtrl"
        Me.GroupBox_SweepCtrl.Size = New System.Drawing.Size(109, 316)
        Me.GroupBox_SweepCtrl.TabIndex = 81
        Me.GroupBox_SweepCtrl.TabStop = false
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_Sweeps)
        Me.GroupBox2.Controls.Add(Me.Button_Sweep)
        Me.GroupBox2.Controls.Add(Me.Button_Start)
        Me.GroupBox2.Controls.Add(Me.Button_Stop)
        Me.GroupBox2.Controls.Add(Me.RadioButton_Run)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 228)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(98, 82)
        Me.GroupBox2.TabIndex = 153
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Commands"
        '
        'GroupBox_TrigType
        '
        Me.GroupBox_TrigType.Controls.Add(Me.RadioButton_trigFull)
        Me.GroupBox_TrigType.Controls.Add(Me.RadioButton_trigPoint)
        Me.GroupBox_TrigType.Location = New System.Drawing.Point(5, 190)
        Me.GroupBox_TrigType.Name = "GroupBox_TrigType"
        Me.GroupBox_TrigType.Size = New System.Drawing.Size(LIST_BLOCK, 37)
        Me.GroupBox_TrigType.TabIndex = 113
        Me.GroupBox_TrigType.TabStop = false
        Me.GroupBox_TrigType.Text = "Trigger Type"
        '
        'grpSweepDir
        '
        Me.grpSweepDir.Controls.Add(Me.rdoSweepDownUp)
        Me.grpSweepDir.Controls.Add(Me.rdoSweepUpDown)
        Me.grpSweepDir.Controls.Add(Me.rdoSweepDn)
        Me.grpSweepDir.Controls.Add(Me.rdoSweepUp)
        Me.grpSweepDir.Location = New System.Drawing.Point(5, 80)
        Me.grpSweepDir.Name = "grpSweepDir"
        Me.grpSweepDir.Size = New System.Drawing.Size(LIST_BLOCK, 70)
        Me.grpSweepDir.TabIndex = 111
        Me.grpSweepDir.TabStop = false
        Me.grpSweepDir.Text = "Direction"
        '
        'GroupBox_TrigSrc
        '
        Me.GroupBox_TrigSrc.Controls.Add(Me.RadioButton_TrigHW)
        Me.GroupBox_TrigSrc.Controls.Add(Me.RadioButton_TrigSW)
        Me.GroupBox_TrigSrc.Location = New System.Drawing.Point(5, 150)
        Me.GroupBox_TrigSrc.Name = "GroupBox_TrigSrc"
        Me.GroupBox_TrigSrc.Size = New System.Drawing.Size(LIST_BLOCK, 40)
        Me.GroupBox_TrigSrc.TabIndex = 112
        Me.GroupBox_TrigSrc.TabStop = false
        Me.GroupBox_TrigSrc.Text = "Trigger Source"
        '
        'GroupBox_Mode
        '
        Me.GroupBox_Mode.Controls.Add(Me.RadioButton_Fast)
        Me.GroupBox_Mode.Controls.Add(Me.RadioButton_Norm)
        Me.GroupBox_Mode.Controls.Add(Me.RadioButton_List)
        Me.GroupBox_Mode.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox_Mode.Name = "GroupBox_Mode"
        Me.GroupBox_Mode.Size = New System.Drawing.Size(LIST_BLOCK, 70)
        Me.GroupBox_Mode.TabIndex = 113
        Me.GroupBox_Mode.TabStop = false
        Me.GroupBox_Mode.Text = "Mode"
        '
        'GroupBox_Tx
        '
        Me.GroupBox_Tx.Controls.Add(Me.Label16)
        Me.GroupBox_Tx.Controls.Add(Me.Label14)
        Me.GroupBox_Tx.Controls.Add(Me.CheckBox_ClearLog)
        Me.GroupBox_Tx.Controls.Add(Me.ComboBox_cmdLog)
        Me.GroupBox_Tx.Controls.Add(Me.Label5)
        Me.GroupBox_Tx.Controls.Add(Me.Button_Tx)
        Me.GroupBox_Tx.Controls.Add(Me.ComboBox_cmd_Tx)
        Me.GroupBox_Tx.Location = New System.Drawing.Point(3, 332)
        Me.GroupBox_Tx.Name = "GroupBox_Tx"
        Me.GroupBox_Tx.Size = New System.Drawing.Size(555, 58)
        Me.GroupBox_Tx.TabIndex = 144
        Me.GroupBox_Tx.TabStop = false
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Location = New System.Drawing.Point(464, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 172
        Me.Label16.Text = "Sweep Cmd Log"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Location = New System.Drawing.Point(464, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 171
        Me.Label14.Text = "All Cmd Log"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(4, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 143
        '
        'Button_Tx
        '
        Me.Button_Tx.Location = New System.Drawing.Point(6, 7)
        Me.Button_Tx.Name = "Button_Tx"
        Me.Button_Tx.Size = New System.Drawing.Size(60, 23)
        Me.Button_Tx.TabIndex = 147
        Me.Button_Tx.Text = "Send"
        Me.Button_Tx.UseVisualStyleBackColor = true
        '
        'GroupBox_Fast
        '
        Me.GroupBox_Fast.Controls.Add(Me.GroupBox17)
        Me.GroupBox_Fast.Controls.Add(Me.GroupBox18)
        Me.GroupBox_Fast.Controls.Add(Me.GroupBox23)
        Me.GroupBox_Fast.Controls.Add(Me.GroupBox24)
        Me.GroupBox_Fast.Controls.Add(Me.GroupBox25)
        Me.GroupBox_Fast.Controls.Add(Me.Label10)
        Me.GroupBox_Fast.Enabled = false
        Me.GroupBox_Fast.Location = New System.Drawing.Point(114, 223)
        Me.GroupBox_Fast.Name = "GroupBox_Fast"
        Me.GroupBox_Fast.Size = New System.Drawing.Size(614, 108)
        Me.GroupBox_Fast.TabIndex = 149
        Me.GroupBox_Fast.TabStop = false
        Me.GroupBox_Fast.Text = "Sweep-Fast (Points)"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(715, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 13)
        Me.Label10.TabIndex = 110
        '
        'GroupBox_List
        '
        Me.GroupBox_List.Controls.Add(Me.GroupBox_SweepsList)
        Me.GroupBox_List.Controls.Add(Me.GroupBox_DwellList)
        Me.GroupBox_List.Controls.Add(Me.GroupBoxListSet)
        Me.GroupBox_List.Enabled = false
        Me.GroupBox_List.Location = New System.Drawing.Point(438, 10)
        Me.GroupBox_List.Name = "GroupBox_List"
        Me.GroupBox_List.Size = New System.Drawing.Size(293, 101)
        Me.GroupBox_List.TabIndex = 134
        Me.GroupBox_List.TabStop = false
        '
        'GroupBox_Norm
        '
        Me.GroupBox_Norm.Controls.Add(Me.GroupBox3)
        Me.GroupBox_Norm.Controls.Add(Me.GroupBox16)
        Me.GroupBox_Norm.Controls.Add(Me.GroupBox15)
        Me.GroupBox_Norm.Controls.Add(Me.GroupBox13)
        Me.GroupBox_Norm.Controls.Add(Me.GroupBox11)
        Me.GroupBox_Norm.Controls.Add(Me.lblNumberOfSweeps)
        Me.GroupBox_Norm.Enabled = false
        Me.GroupBox_Norm.Location = New System.Drawing.Point(115, 117)
        Me.GroupBox_Norm.Name = "GroupBox_Norm"
        Me.GroupBox_Norm.Size = New System.Drawing.Size(614, 106)
        Me.GroupBox_Norm.TabIndex = 133
        Me.GroupBox_Norm.TabStop = false
        Me.GroupBox_Norm.Text = "Sweep-Normal (Step)"
        '
        'lblNumberOfSweeps
        '
        Me.lblNumberOfSweeps.AutoSize = true
        Me.lblNumberOfSweeps.Location = New System.Drawing.Point(715, 20)
        Me.lblNumberOfSweeps.Name = "lblNumberOfSweeps"
        Me.lblNumberOfSweeps.Size = New System.Drawing.Size(0, 13)
        Me.lblNumberOfSweeps.TabIndex = 110
        '
        'Label_FW_Upgrade
        '
        Me.Label_FW_Upgrade.AutoSize = true
        Me.Label_FW_Upgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 16!, System.Drawing.FontStyle.Bold)
        Me.Label_FW_Upgrade.ForeColor = System.Drawing.Color.Red
        Me.Label_FW_Upgrade.Location = New System.Drawing.Point(43, 50)
        Me.Label_FW_Upgrade.Name = "Label_FW_Upgrade"
        Me.Label_FW_Upgrade.Size = New System.Drawing.Size(33, 26)
        Me.Label_FW_Upgrade.TabIndex = 170
        Me.Label_FW_Upgrade.Text = "%"
        Me.Label_FW_Upgrade.Visible = false
        '
        'ComboBox_NewLine
        '
        Me.ComboBox_NewLine.FormattingEnabled = true
        Me.ComboBox_NewLine.Items.AddRange(New Object() {"vbCrLf", "vbLf"})
        Me.ComboBox_NewLine.Location = New System.Drawing.Point(386, 13)
        Me.ComboBox_NewLine.Name = "ComboBox_NewLine"
        Me.ComboBox_NewLine.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox_NewLine.TabIndex = 55
        Me.ComboBox_NewLine.Text = "vbCrLf"
        Me.ComboBox_NewLine.Visible = false
        '
        'ListBoxRxIn
        '
        Me.ListBoxRxIn.FormattingEnabled = true
        Me.ListBoxRxIn.Location = New System.Drawing.Point(37, 19)
        Me.ListBoxRxIn.Name = "ListBoxRxIn"
        Me.ListBoxRxIn.Size = New System.Drawing.Size(210, 43)
        Me.ListBoxRxIn.TabIndex = 56
        '
        'Button_PortClose
        '
        Me.Button_PortClose.Location = New System.Drawing.Point(322, 10)
        Me.Button_PortClose.Name = "Button_PortClose"
        Me.Button_PortClose.Size = New System.Drawing.Size(57, 23)
        Me.Button_PortClose.TabIndex = 57
        Me.Button_PortClose.Text = "close"
        Me.Button_PortClose.UseVisualStyleBackColor = true
        Me.Button_PortClose.Visible = false
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(467, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 23)
        Me.Button2.TabIndex = 58
        Me.Button2.Text = "delete comPort"
        Me.Button2.UseVisualStyleBackColor = true
        Me.Button2.Visible = false
        '
        'CheckBox_Auto_comPort_check
        '
        Me.CheckBox_Auto_comPort_check.AutoSize = true
        Me.CheckBox_Auto_comPort_check.Checked = true
        Me.CheckBox_Auto_comPort_check.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Auto_comPort_check.Location = New System.Drawing.Point(574, 14)
        Me.CheckBox_Auto_comPort_check.Name = "CheckBox_Auto_comPort_check"
        Me.CheckBox_Auto_comPort_check.Size = New System.Drawing.Size(123, 17)
        Me.CheckBox_Auto_comPort_check.TabIndex = 59
        Me.CheckBox_Auto_comPort_check.Text = "Auto comPort check"
        Me.CheckBox_Auto_comPort_check.UseVisualStyleBackColor = true
        Me.CheckBox_Auto_comPort_check.Visible = false
        '
        'CheckBox_Sfaffing_En
        '
        Me.CheckBox_Sfaffing_En.AutoSize = true
        Me.CheckBox_Sfaffing_En.Location = New System.Drawing.Point(592, 106)
        Me.CheckBox_Sfaffing_En.Name = "CheckBox_Sfaffing_En"
        Me.CheckBox_Sfaffing_En.Size = New System.Drawing.Size(39, 17)
        Me.CheckBox_Sfaffing_En.TabIndex = 62
        Me.CheckBox_Sfaffing_En.Text = "En"
        Me.CheckBox_Sfaffing_En.UseVisualStyleBackColor = true
        '
        'Button_Test
        '
        Me.Button_Test.Location = New System.Drawing.Point(537, 106)
        Me.Button_Test.Name = "Button_Test"
        Me.Button_Test.Size = New System.Drawing.Size(38, 20)
        Me.Button_Test.TabIndex = 63
        Me.Button_Test.Text = "Test"
        Me.Button_Test.UseVisualStyleBackColor = true
        '
        'GroupBox_Com
        '
        Me.GroupBox_Com.Controls.Add(Me.Label_New_FW)
        Me.GroupBox_Com.Controls.Add(Me.Label_PowerOn)
        Me.GroupBox_Com.Controls.Add(Me.Label_Model)
        Me.GroupBox_Com.Controls.Add(Me.Label_FW)
        Me.GroupBox_Com.Controls.Add(Me.Label_name)
        Me.GroupBox_Com.Controls.Add(Me.Label_port)
        Me.GroupBox_Com.Controls.Add(Me.cboComPort)
        Me.GroupBox_Com.Controls.Add(Me.Label_ZENMEVEL)
        Me.GroupBox_Com.Controls.Add(Me.ButtonCom)
        Me.GroupBox_Com.Controls.Add(Me.Label_SW)
        Me.GroupBox_Com.Controls.Add(Me.PictureBox1)
        Me.GroupBox_Com.Controls.Add(Me.Label_App)
        Me.GroupBox_Com.Controls.Add(Me.Label_Baud)
        Me.GroupBox_Com.Controls.Add(Me.CheckBox_Auto_comPort_check)
        Me.GroupBox_Com.Controls.Add(Me.cboBaudRate)
        Me.GroupBox_Com.Controls.Add(Me.Button2)
        Me.GroupBox_Com.Controls.Add(Me.Label_COMasigns)
        Me.GroupBox_Com.Controls.Add(Me.Button_PortClose)
        Me.GroupBox_Com.Controls.Add(Me.ComboBox_NewLine)
        Me.GroupBox_Com.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Com.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox_Com.Name = "GroupBox_Com"
        Me.GroupBox_Com.Size = New System.Drawing.Size(750, 68)
        Me.GroupBox_Com.TabIndex = 64
        Me.GroupBox_Com.TabStop = false
        '
        'Label_New_FW
        '
        Me.Label_New_FW.AutoSize = true
        Me.Label_New_FW.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_New_FW.Location = New System.Drawing.Point(535, 48)
        Me.Label_New_FW.Name = "Label_New_FW"
        Me.Label_New_FW.Size = New System.Drawing.Size(77, 13)
        Me.Label_New_FW.TabIndex = 173
        Me.Label_New_FW.Text = "FW:xxxxxxxxxx"
        Me.Label_New_FW.Visible = false
        '
        'Label_PowerOn
        '
        Me.Label_PowerOn.AutoSize = true
        Me.Label_PowerOn.Location = New System.Drawing.Point(648, 11)
        Me.Label_PowerOn.Name = "Label_PowerOn"
        Me.Label_PowerOn.Size = New System.Drawing.Size(94, 13)
        Me.Label_PowerOn.TabIndex = 172
        Me.Label_PowerOn.Text = "Click for PowerON"
        Me.Label_PowerOn.Visible = false
        '
        'Label_Model
        '
        Me.Label_Model.AutoSize = true
        Me.Label_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_Model.Location = New System.Drawing.Point(240, 43)
        Me.Label_Model.Name = "Label_Model"
        Me.Label_Model.Size = New System.Drawing.Size(57, 20)
        Me.Label_Model.TabIndex = 165
        Me.Label_Model.Text = "Model"
        '
        'Label_FW
        '
        Me.Label_FW.AutoSize = true
        Me.Label_FW.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_FW.Location = New System.Drawing.Point(535, 34)
        Me.Label_FW.Name = "Label_FW"
        Me.Label_FW.Size = New System.Drawing.Size(77, 13)
        Me.Label_FW.TabIndex = 164
        Me.Label_FW.Text = "FW:xxxxxxxxxx"
        '
        'Label_name
        '
        Me.Label_name.AutoSize = true
        Me.Label_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_name.Location = New System.Drawing.Point(58, 50)
        Me.Label_name.Name = "Label_name"
        Me.Label_name.Size = New System.Drawing.Size(85, 13)
        Me.Label_name.TabIndex = 163
        Me.Label_name.Text = "By:J. Rowan"
        Me.Label_name.Visible = false
        '
        'Label_port
        '
        Me.Label_port.AutoSize = true
        Me.Label_port.Location = New System.Drawing.Point(619, 35)
        Me.Label_port.Name = "Label_port"
        Me.Label_port.Size = New System.Drawing.Size(32, 13)
        Me.Label_port.TabIndex = 33
        Me.Label_port.Text = "Port :"
        Me.Label_port.Visible = false
        '
        'Label_ZENMEVEL
        '
        Me.Label_ZENMEVEL.AutoSize = true
        Me.Label_ZENMEVEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_ZENMEVEL.Location = New System.Drawing.Point(55, 18)
        Me.Label_ZENMEVEL.Name = "Label_ZENMEVEL"
        Me.Label_ZENMEVEL.Size = New System.Drawing.Size(114, 34)
        Me.Label_ZENMEVEL.TabIndex = 160
        Me.Label_ZENMEVEL.Text = "GalviLix "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Wireless, Inc."
        '
        'Label_SW
        '
        Me.Label_SW.AutoSize = true
        Me.Label_SW.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_SW.Location = New System.Drawing.Point(535, 20)
        Me.Label_SW.Name = "Label_SW"
        Me.Label_SW.Size = New System.Drawing.Size(88, 13)
        Me.Label_SW.TabIndex = 155
        Me.Label_SW.Text = "SW:2019051315"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(43, 44)
        Me.PictureBox1.TabIndex = 159
        Me.PictureBox1.TabStop = false
        '
        'Label_App
        '
        Me.Label_App.AutoSize = true
        Me.Label_App.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_App.Location = New System.Drawing.Point(220, 12)
        Me.Label_App.Name = "Label_App"
        Me.Label_App.Size = New System.Drawing.Size(293, 31)
        Me.Label_App.TabIndex = 156
        Me.Label_App.Text = "SOLLATIX User Interface "
        Me.Label_App.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.TextBox_TestTx)
        Me.GroupBox1.Controls.Add(Me.ListBoxRxIn)
        Me.GroupBox1.Controls.Add(Me.tbRx)
        Me.GroupBox1.Controls.Add(Me.Button_Test)
        Me.GroupBox1.Controls.Add(Me.tbTx)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Sfaffing_En)
        Me.GroupBox1.Controls.Add(Me.btnSend)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.Label_Rx)
        Me.GroupBox1.Controls.Add(Me.TextBoxDelayTx)
        Me.GroupBox1.Controls.Add(Me.ListBoxTx)
        Me.GroupBox1.Controls.Add(Me.ListBoxRx)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 649)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(750, 24)
        Me.GroupBox1.TabIndex = 65
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Visible = false
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(28, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(38, 20)
        Me.Button3.TabIndex = 65
        Me.Button3.Text = "Tx"
        Me.Button3.UseVisualStyleBackColor = true
        '
        'TextBox_TestTx
        '
        Me.TextBox_TestTx.Font = New System.Drawing.Font("Courier New", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.TextBox_TestTx.Location = New System.Drawing.Point(476, 103)
        Me.TextBox_TestTx.Name = "TextBox_TestTx"
        Me.TextBox_TestTx.Size = New System.Drawing.Size(55, 26)
        Me.TextBox_TestTx.TabIndex = 64
        Me.TextBox_TestTx.Text = "R0"
        '
        'Timer_list
        '
        Me.Timer_list.Interval = 1
        '
        'Label_Receive
        '
        Me.Label_Receive.AutoSize = true
        Me.Label_Receive.Location = New System.Drawing.Point(8, 61)
        Me.Label_Receive.Name = "Label_Receive"
        Me.Label_Receive.Size = New System.Drawing.Size(50, 13)
        Me.Label_Receive.TabIndex = 154
        Me.Label_Receive.Text = "Receive:"
        '
        'GroupBox_User
        '
        Me.GroupBox_User.Controls.Add(Me.Button4)
        Me.GroupBox_User.Controls.Add(Me.Button1)
        Me.GroupBox_User.Controls.Add(Me.Button_FactoryRestore)
        Me.GroupBox_User.Controls.Add(Me.RadioButton20)
        Me.GroupBox_User.Controls.Add(Me.RadioButton19)
        Me.GroupBox_User.Controls.Add(Me.Button_Recall)
        Me.GroupBox_User.Controls.Add(Me.Button_saveCur)
        Me.GroupBox_User.Location = New System.Drawing.Point(281, 9)
        Me.GroupBox_User.Name = "GroupBox_User"
        Me.GroupBox_User.Size = New System.Drawing.Size(109, 112)
        Me.GroupBox_User.TabIndex = 55
        Me.GroupBox_User.TabStop = false
        Me.GroupBox_User.Text = "User Cfg. Defaults"
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = true
        Me.RadioButton20.Checked = true
        Me.RadioButton20.Location = New System.Drawing.Point(65, 35)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton20.TabIndex = 156
        Me.RadioButton20.TabStop = true
        Me.RadioButton20.Text = "2"
        Me.RadioButton20.UseVisualStyleBackColor = true
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = true
        Me.RadioButton19.Checked = true
        Me.RadioButton19.Location = New System.Drawing.Point(65, 20)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton19.TabIndex = 155
        Me.RadioButton19.TabStop = true
        Me.RadioButton19.Text = "1"
        Me.RadioButton19.UseVisualStyleBackColor = true
        '
        'label_cmd_Rx
        '
        Me.label_cmd_Rx.AutoSize = true
        Me.label_cmd_Rx.Location = New System.Drawing.Point(61, 61)
        Me.label_cmd_Rx.Name = "label_cmd_Rx"
        Me.label_cmd_Rx.Size = New System.Drawing.Size(16, 13)
        Me.label_cmd_Rx.TabIndex = 64
        Me.label_cmd_Rx.Text = "..."
        '
        'GroupBox_Info
        '
        Me.GroupBox_Info.Controls.Add(Me.Button_RF)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_debug)
        Me.GroupBox_Info.Controls.Add(Me.Button_REF)
        Me.GroupBox_Info.Controls.Add(Me.Label_FileProg)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_Revert)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_SrcInt)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_SPI_Tx)
        Me.GroupBox_Info.Controls.Add(Me.TextBox_PLL)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_enToolTip)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_FW_Download)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_Help)
        Me.GroupBox_Info.Controls.Add(Me.Label13)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_info)
        Me.GroupBox_Info.Controls.Add(Me.Label6)
        Me.GroupBox_Info.Controls.Add(Me.CheckBox_SrcExt)
        Me.GroupBox_Info.Controls.Add(Me.lblLockStatus)
        Me.GroupBox_Info.Controls.Add(Me.txtFminMax)
        Me.GroupBox_Info.Controls.Add(Me.lblFmin)
        Me.GroupBox_Info.Controls.Add(Me.TextBox_RdNovo)
        Me.GroupBox_Info.Controls.Add(Me.TextBox_addr_NOVO)
        Me.GroupBox_Info.Controls.Add(Me.lblPmax)
        Me.GroupBox_Info.Controls.Add(Me.txtHealth)
        Me.GroupBox_Info.Controls.Add(Me.lblHealth)
        Me.GroupBox_Info.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox_Info.Name = "GroupBox_Info"
        Me.GroupBox_Info.Size = New System.Drawing.Size(275, 112)
        Me.GroupBox_Info.TabIndex = 135
        Me.GroupBox_Info.TabStop = false
        '
        'Label_FileProg
        '
        Me.Label_FileProg.AutoSize = true
        Me.Label_FileProg.Location = New System.Drawing.Point(5, 93)
        Me.Label_FileProg.Name = "Label_FileProg"
        Me.Label_FileProg.Size = New System.Drawing.Size(23, 13)
        Me.Label_FileProg.TabIndex = 172
        Me.Label_FileProg.Text = "File"
        Me.Label_FileProg.Visible = false
        '
        'TextBox_PLL
        '
        Me.TextBox_PLL.Location = New System.Drawing.Point(104, 32)
        Me.TextBox_PLL.Name = "TextBox_PLL"
        Me.TextBox_PLL.ReadOnly = true
        Me.TextBox_PLL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBox_PLL.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_PLL.TabIndex = 150
        Me.TextBox_PLL.Text = "Locked"
        Me.TextBox_PLL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox_enToolTip
        '
        Me.CheckBox_enToolTip.AutoSize = true
        Me.CheckBox_enToolTip.Location = New System.Drawing.Point(113, 0)
        Me.CheckBox_enToolTip.Name = "CheckBox_enToolTip"
        Me.CheckBox_enToolTip.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox_enToolTip.TabIndex = 148
        Me.CheckBox_enToolTip.Text = "Enable Tool Tips"
        Me.CheckBox_enToolTip.UseVisualStyleBackColor = true
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(LIST_BLOCK, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 148
        Me.Label13.Text = "Addr."
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(20, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "Memory Data"
        '
        'lblLockStatus
        '
        Me.lblLockStatus.AutoSize = true
        Me.lblLockStatus.Location = New System.Drawing.Point(106, 18)
        Me.lblLockStatus.Name = "lblLockStatus"
        Me.lblLockStatus.Size = New System.Drawing.Size(70, 13)
        Me.lblLockStatus.TabIndex = 83
        Me.lblLockStatus.Text = "PLL Ext. Ref."
        '
        'txtFminMax
        '
        Me.txtFminMax.Location = New System.Drawing.Point(35, 32)
        Me.txtFminMax.Name = "txtFminMax"
        Me.txtFminMax.ReadOnly = true
        Me.txtFminMax.Size = New System.Drawing.Size(69, 20)
        Me.txtFminMax.TabIndex = 70
        Me.txtFminMax.Text = "50-2100"
        Me.txtFminMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RdNovo
        '
        Me.TextBox_RdNovo.Location = New System.Drawing.Point(3, 70)
        Me.TextBox_RdNovo.Name = "TextBox_RdNovo"
        Me.TextBox_RdNovo.ReadOnly = true
        Me.TextBox_RdNovo.Size = New System.Drawing.Size(96, 20)
        Me.TextBox_RdNovo.TabIndex = 145
        Me.TextBox_RdNovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_addr_NOVO
        '
        Me.TextBox_addr_NOVO.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_addr_NOVO.Location = New System.Drawing.Point(99, 70)
        Me.TextBox_addr_NOVO.Name = "TextBox_addr_NOVO"
        Me.TextBox_addr_NOVO.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBox_addr_NOVO.Size = New System.Drawing.Size(25, 20)
        Me.TextBox_addr_NOVO.TabIndex = 144
        Me.TextBox_addr_NOVO.Text = "00"
        Me.TextBox_addr_NOVO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPmax
        '
        Me.lblPmax.AutoSize = true
        Me.lblPmax.Location = New System.Drawing.Point(470, 58)
        Me.lblPmax.Name = "lblPmax"
        Me.lblPmax.Size = New System.Drawing.Size(0, 13)
        Me.lblPmax.TabIndex = 89
        '
        'txtHealth
        '
        Me.txtHealth.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtHealth.Location = New System.Drawing.Point(2, 32)
        Me.txtHealth.Name = "txtHealth"
        Me.txtHealth.ReadOnly = true
        Me.txtHealth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtHealth.Size = New System.Drawing.Size(33, 20)
        Me.txtHealth.TabIndex = 76
        Me.txtHealth.Text = "Pass"
        Me.txtHealth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHealth
        '
        Me.lblHealth.AutoSize = true
        Me.lblHealth.Location = New System.Drawing.Point(8, 17)
        Me.lblHealth.Name = "lblHealth"
        Me.lblHealth.Size = New System.Drawing.Size(27, 13)
        Me.lblHealth.TabIndex = 79
        Me.lblHealth.Text = "S.T."
        '
        'GroupBox_App
        '
        Me.GroupBox_App.Controls.Add(Me.GroupBox_Sweep)
        Me.GroupBox_App.Controls.Add(Me.GroupBox_Info)
        Me.GroupBox_App.Controls.Add(Me.GroupBox_User)
        Me.GroupBox_App.Controls.Add(Me.GroupBox_Frq)
        Me.GroupBox_App.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_App.Location = New System.Drawing.Point(0, 68)
        Me.GroupBox_App.Name = "GroupBox_App"
        Me.GroupBox_App.Size = New System.Drawing.Size(750, 581)
        Me.GroupBox_App.TabIndex = 66
        Me.GroupBox_App.TabStop = false
        '
        'GroupBox_Frq
        '
        Me.GroupBox_Frq.Controls.Add(Me.Label_Temp)
        Me.GroupBox_Frq.Controls.Add(Me.GroupBox_Basic)
        Me.GroupBox_Frq.Controls.Add(Me.Label_FW_Upgrade)
        Me.GroupBox_Frq.Controls.Add(Me.Label_Frq)
        Me.GroupBox_Frq.Controls.Add(Me.Label1)
        Me.GroupBox_Frq.Location = New System.Drawing.Point(390, 9)
        Me.GroupBox_Frq.Name = "GroupBox_Frq"
        Me.GroupBox_Frq.Size = New System.Drawing.Size(354, 112)
        Me.GroupBox_Frq.TabIndex = 134
        Me.GroupBox_Frq.TabStop = false
        '
        'Label_Temp
        '
        Me.Label_Temp.AutoSize = true
        Me.Label_Temp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_Temp.ForeColor = System.Drawing.Color.Red
        Me.Label_Temp.Location = New System.Drawing.Point(262, 10)
        Me.Label_Temp.Name = "Label_Temp"
        Me.Label_Temp.Size = New System.Drawing.Size(70, 24)
        Me.Label_Temp.TabIndex = 155
        Me.Label_Temp.Text = "Temp."
        '
        'GroupBox_Basic
        '
        Me.GroupBox_Basic.Controls.Add(Me.CheckBox_Get)
        Me.GroupBox_Basic.Controls.Add(Me.CheckBox_NOVO_RestoreAddr)
        Me.GroupBox_Basic.Controls.Add(Me.Label_TempLimit)
        Me.GroupBox_Basic.Controls.Add(Me.Label12)
        Me.GroupBox_Basic.Controls.Add(Me.label_cmd_Rx)
        Me.GroupBox_Basic.Controls.Add(Me.Button_RstSynth)
        Me.GroupBox_Basic.Controls.Add(Me.textBox_Frq)
        Me.GroupBox_Basic.Controls.Add(Me.Label_Receive)
        Me.GroupBox_Basic.Controls.Add(Me.ComboBox_SCPI)
        Me.GroupBox_Basic.Controls.Add(Me.Button_SendSCPIcmd)
        Me.GroupBox_Basic.Controls.Add(Me.Label11)
        Me.GroupBox_Basic.Controls.Add(Me.Button_send_FRQ)
        Me.GroupBox_Basic.Location = New System.Drawing.Point(9, 30)
        Me.GroupBox_Basic.Name = "GroupBox_Basic"
        Me.GroupBox_Basic.Size = New System.Drawing.Size(331, 80)
        Me.GroupBox_Basic.TabIndex = 171
        Me.GroupBox_Basic.TabStop = false
        '
        'CheckBox_Get
        '
        Me.CheckBox_Get.AutoSize = true
        Me.CheckBox_Get.Checked = true
        Me.CheckBox_Get.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Get.Location = New System.Drawing.Point(213, 59)
        Me.CheckBox_Get.Name = "CheckBox_Get"
        Me.CheckBox_Get.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox_Get.TabIndex = 171
        Me.CheckBox_Get.Text = "Read"
        Me.CheckBox_Get.UseVisualStyleBackColor = true
        Me.CheckBox_Get.Visible = false
        '
        'Label_TempLimit
        '
        Me.Label_TempLimit.AutoSize = true
        Me.Label_TempLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold)
        Me.Label_TempLimit.ForeColor = System.Drawing.Color.Red
        Me.Label_TempLimit.Location = New System.Drawing.Point(266, 58)
        Me.Label_TempLimit.Name = "Label_TempLimit"
        Me.Label_TempLimit.Size = New System.Drawing.Size(53, 17)
        Me.Label_TempLimit.TabIndex = 156
        Me.Label_TempLimit.Text = "Temp."
        Me.Label_TempLimit.Visible = false
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Location = New System.Drawing.Point(6, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 13)
        Me.Label12.TabIndex = 153
        Me.Label12.Text = "Set Frequency"
        '
        'ComboBox_SCPI
        '
        Me.ComboBox_SCPI.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ComboBox_SCPI.FormattingEnabled = true
        Me.ComboBox_SCPI.Items.AddRange(New Object() {"POWERON", "POWEROFF", "CRON", "CROFF", "OUTP:STAT ON", "OUTP:STAT OFF", "OUTP:STAT ?", "?", "FREQ 2.3GHz", "FREQ 12.123456789123GHz", "FREQ 13123.456789123MHz", "FREQ 14123456.789123kHz", "FREQ 15123456789.123Hz", "FREQ 16123456789123mlHz", "FREQ ?", "*RST", "ROSC:SOUR EXT", "ROSC:SOUR INT", "ROSC:SOUR ?", "DIAG:CAL:REF:DAC 3000", "DIAG:CAL:REF:DAC ?", "*SAV 2", "*RCL 2", "*IDN?", "STAT?", "DIAG:MEAS? ", "LIST:PVEC:SIZE?", "LIST:PVEC: GET?", "LIST:ERAS", "LIST:ERAS:FLASH"})
        Me.ComboBox_SCPI.Location = New System.Drawing.Point(99, 32)
        Me.ComboBox_SCPI.Name = "ComboBox_SCPI"
        Me.ComboBox_SCPI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox_SCPI.Size = New System.Drawing.Size(125, 23)
        Me.ComboBox_SCPI.TabIndex = 121
        Me.ComboBox_SCPI.Text = "FREQ 12.123456GHz"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(6, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 152
        Me.Label11.Text = "Basic Commands"
        '
        'Label_Frq
        '
        Me.Label_Frq.AutoSize = true
        Me.Label_Frq.Font = New System.Drawing.Font("Microsoft Sans Serif", 16!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.Label_Frq.ForeColor = System.Drawing.Color.Red
        Me.Label_Frq.Location = New System.Drawing.Point(4, 8)
        Me.Label_Frq.Name = "Label_Frq"
        Me.Label_Frq.Size = New System.Drawing.Size(249, 26)
        Me.Label_Frq.TabIndex = 155
        Me.Label_Frq.Text = "12345.123456789MHz"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 150
        '
        'Timer_Idle
        '
        Me.Timer_Idle.Interval = 500
        '
        'Timer_Code
        '
        Me.Timer_Code.Interval = 1
        '
        'Timer_Script
        '
        Me.Timer_Script.Interval = 1
        '
        'Timer_Upgrade
        '
        Me.Timer_Upgrade.Enabled = true
        Me.Timer_Upgrade.Interval = 1000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 673)
        Me.Controls.Add(Me.GroupBox_App)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox_Com)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "SOLLATIX User Interface"
        Me.GroupBox11.ResumeLayout(false)
        Me.GroupBox11.PerformLayout
        Me.GroupBox13.ResumeLayout(false)
        Me.GroupBox13.PerformLayout
        Me.GroupBox15.ResumeLayout(false)
        Me.GroupBox15.PerformLayout
        Me.GroupBox16.ResumeLayout(false)
        Me.GroupBox16.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBoxListSet.ResumeLayout(false)
        Me.GroupBoxListSet.PerformLayout
        Me.GroupBox_DwellList.ResumeLayout(false)
        Me.GroupBox_DwellList.PerformLayout
        Me.GroupBox_SweepsList.ResumeLayout(false)
        Me.GroupBox_SweepsList.PerformLayout
        Me.GroupBox25.ResumeLayout(false)
        Me.GroupBox25.PerformLayout
        Me.GroupBox24.ResumeLayout(false)
        Me.GroupBox24.PerformLayout
        Me.GroupBox23.ResumeLayout(false)
        Me.GroupBox23.PerformLayout
        Me.GroupBox18.ResumeLayout(false)
        Me.GroupBox18.PerformLayout
        Me.GroupBox17.ResumeLayout(false)
        Me.GroupBox17.PerformLayout
        Me.GroupBox_BIN.ResumeLayout(false)
        Me.GroupBox_BIN.PerformLayout
        Me.GroupBox_listUpload.ResumeLayout(false)
        Me.GroupBox_listUpload.PerformLayout
        Me.GroupBox_Sweep.ResumeLayout(false)
        Me.GroupBox_Sweep.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.GroupBox_CTRL.ResumeLayout(false)
        Me.GroupBox_CTRL.PerformLayout
        Me.GroupBox_ListSave.ResumeLayout(false)
        Me.GroupBox_ListSave.PerformLayout
        Me.GroupBox_SweepCtrl.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox_TrigType.ResumeLayout(false)
        Me.GroupBox_TrigType.PerformLayout
        Me.grpSweepDir.ResumeLayout(false)
        Me.grpSweepDir.PerformLayout
        Me.GroupBox_TrigSrc.ResumeLayout(false)
        Me.GroupBox_TrigSrc.PerformLayout
        Me.GroupBox_Mode.ResumeLayout(false)
        Me.GroupBox_Mode.PerformLayout
        Me.GroupBox_Tx.ResumeLayout(false)
        Me.GroupBox_Tx.PerformLayout
        Me.GroupBox_Fast.ResumeLayout(false)
        Me.GroupBox_Fast.PerformLayout
        Me.GroupBox_List.ResumeLayout(false)
        Me.GroupBox_Norm.ResumeLayout(false)
        Me.GroupBox_Norm.PerformLayout
        Me.GroupBox_Com.ResumeLayout(false)
        Me.GroupBox_Com.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox_User.ResumeLayout(false)
        Me.GroupBox_User.PerformLayout
        Me.GroupBox_Info.ResumeLayout(false)
        Me.GroupBox_Info.PerformLayout
        Me.GroupBox_App.ResumeLayout(false)
        Me.GroupBox_Frq.ResumeLayout(false)
        Me.GroupBox_Frq.PerformLayout
        Me.GroupBox_Basic.ResumeLayout(false)
        Me.GroupBox_Basic.PerformLayout
        Me.ResumeLayout(false)

    End Sub

End Class
