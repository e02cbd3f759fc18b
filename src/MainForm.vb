' Runs a serial-port console for one device. A timer scans COM port numbers one per tick until a
' port opens and answers an "R0" query. After that, each tick checks the link and polls received
' data. The other routines send text commands through txCmdRet and show the replies in form
' controls. The form-level strings strRx and strPower carry received text and the power state
' between calls. cfgInit fills only empty fields, so cfgInit_Clr must run first to force a fresh
' read.
Imports System.IO.Ports
Imports System.Threading
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Text
Imports System.IO


Partial Public Class MainForm

    Inherits Form
    Public Sub New()

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

    End Sub
    ''' <summary>
    ''' recordCmd joins Tx_SCRIPT onto SOLLATIX_FOLDER, and writeFile joins Tx_ASCII and Tx_HEX onto
    ''' IO_APP.
    ''' </summary>
    Public IO_APP As String = "C:\App\IO\"
    Public Tx_ASCII As String = "Tx_ASCII.txt"
    Public Tx_SCRIPT As String = "Tx_Script.txt"
    Public Tx_HEX As String = "Tx_HEX.txt"
    ''' <summary>
    ''' Field initialisers run once, in order, when the form is constructed, so changing IO_APP
    ''' later does not move Rx_FILE.
    ''' </summary>
    Public Rx_FILE As String = IO_APP & "Rx.txt"

    ''' <summary>
    ''' getAckState queries the device status only while this is True, and resets it to False before
    ''' doing so.
    ''' </summary>
    Public Com_Tx As Boolean = False
    Public ButtonCom_flag As Boolean = False
    ''' <summary>
    ''' RxProc resets this and passes it to Protocol.RxData; RxUpdate then splits it into lines for
    ''' ListBoxRx.
    ''' </summary>
    Public strRxIn As String = ""
    Public strRx As String = ""
    Dim Timer_Idle_delay As Integer = 0
    ''' <summary>
    ''' powerCtrl flips this between "POWERON" and "POWEROFF" and sends the new value unchanged as a
    ''' command.
    ''' </summary>
    Dim strPower As String = "POWERON"
    Public comPort As Integer = 20
    Dim infinit As Boolean = False
    Dim sweepsMode As Boolean = False

    Dim fileScript As String = "C:\SOLLATIX\SCRIPT.txt"
    Dim strCode As String = ""
    Dim LengthLines As Integer = 0
    Dim indexLine As Integer = 0
    Dim countSweepStart As Integer = 0
    ''' <summary>
    ''' The port list must be filled before the timer starts scanning, and the configuration fields
    ''' are cleared so that the first cfgInit reads every value from the device.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Normal
        setPortParam()
        cfgInit_Clr()
        paramInit()
        checkCSVFile(CSV_FILE)
        updateFiles(ComboBox_listEdit, ".csv")
        setStopColor()
    End Sub

    ''' <summary>
    ''' Ends any running SPI_APP processes before releasing the serial port.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SPI_end()
        closePort()
    End Sub

    ''' <summary>
    ''' Uses a red Label_port as the only sign of a missing connection; any other colour counts as
    ''' connected.
    ''' </summary>
    Public Function comStatus() As Boolean
        If (Label_port.BackColor = Color.Red) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The invariant format has its separators replaced by spaces, so the split gives month, day,
    ''' year, hour, minute and second. These are reordered into a 14-character yyyyMMddHHmmss
    ''' string, with each non-year part padded to two digits.
    ''' </summary>
    Public Function getDateStr() As String
        Dim timeStr() As String = Split(DateTime.Now.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture).Replace("/", " ").Replace("\", " ").Replace(":", " "), " ")
        Dim str As String = timeStr(2) + CInt(timeStr(0)).ToString("0#") + CInt(timeStr(1)).ToString("0#") + CInt(timeStr(3)).ToString("0#") + CInt(timeStr(4)).ToString("0#") + CInt(timeStr(5)).ToString("0#")
        Return str
    End Function

    ''' <summary>
    ''' A positive sign adds 1, a negative sign subtracts 1 and zero adds nothing. A negative result
    ''' falls back to valIn. For example, sign -1 with valIn 0 gives -1, so 0 is returned. CInt
    ''' rounds halves to even, so sign 0 with valIn 2.5 returns 2.
    ''' </summary>
    Public Function checkVal(sign As Integer, valIn As Double) As Integer
        Dim val As Double = valIn
        If (sign > 0) Then
            val += 1
        End If
        If (sign < 0) Then
            val -= 1
        End If
        If (val < 0) Then
            val = valIn
        End If
        Return CInt(val)
    End Function


    Public Shared Function RemoveSpecialCharacters(ByVal input As String) As String

        ' Keeps letters, digits, dot, underscore, ampersand, greater-than and space. For example,
        ' "a-b#c 1" becomes "abc 1".
        input = System.Text.RegularExpressions.Regex.Replace(input, "[^a-zA-Z0-9._&> ]", "")

        Return input

    End Function

    'COM PORT Functions
    Public Function closeSerialPort(ByRef comOpen As Boolean) As Boolean
        ' The form is closed, the ByRef flag is cleared and False is returned whether or not a
        ' port was open.
        If comOpen Then
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
        Else
            MsgBox("There are no Com Ports detected!")
        End If
        comOpen = False
        Me.Close()
        Return False
    End Function
    Public Function setPortParam() As Boolean
        ' Each call appends the names again, so a second call would list every port twice.
        Dim PortNames() As String = SerialPort.GetPortNames()
        cboComPort.Items.AddRange(PortNames)
        Return True
    End Function

    ''' <summary>
    ''' A non-numeric baud text makes CInt throw; the outer Catch turns that into False. A port that
    ''' fails to open returns False from the inner Catch.
    ''' </summary>
    Public Function openPort(PortNameStr As String, PortBaudRateStr As String) As Boolean
        Try
            With SerialPort1
                .PortName = PortNameStr
                .BaudRate = CInt(PortBaudRateStr)
                Try
                    SerialPort1.Open()
                    Return SerialPort1.IsOpen
                Catch ex As Exception
                    Return False
                End Try
            End With
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Always returns False, so callers can assign the result straight into "open" or "enabled"
    ''' flags. Errors from a port that is already closed are ignored.
    ''' </summary>
    Public Function closePort() As Boolean
        Try
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' comFlag True locks the baud rate and enables Send. The combo box shows the port that
    ''' answered.
    ''' </summary>
    Public Function setPort(comFlag As Boolean, Port As Integer) As Boolean
        cboBaudRate.Enabled = Not comFlag
        btnSend.Enabled = comFlag
        cboComPort.Text = "COM" & Port.ToString()
        cboComPort.Visible = True
        Return True
    End Function

    Public Function checkPort() As Boolean
        Try
            Dim val As String
            ' The reply must start with SOLLATIX_APP. A reply shorter than SOLLATIX_APP makes
            ' Substring throw, and the catch then skips the second try and returns False.
            Threading.Thread.Sleep(500)
            val = txCmdRet("R0")
            If val.Substring(0, SOLLATIX_APP.Length) = SOLLATIX_APP Then
                Return True
            End If
            Threading.Thread.Sleep(500)
            val = txCmdRet("R0")
            If val.Substring(0, SOLLATIX_APP.Length) = SOLLATIX_APP Then
                Return True
            End If
        Catch ex As Exception
        End Try

        Return False
    End Function


    ''' <summary>
    ''' INIT_PORT is Static, so each call tries one port and the next call continues from where this
    ''' one stopped. With portMax 30, COM3 to COM29 are tried. A failed open at COM29 raises
    ''' INIT_PORT to 30, which resets it to 3. The result is True only when the opened port passes
    ''' checkPort.
    ''' </summary>
    Public Function startPort(portMax As Integer) As Boolean
        Static INIT_PORT As Integer = 3
        Dim comFlag As Boolean = False
        comFlag = openPort("COM" & INIT_PORT.ToString, cboBaudRate.Text)

        cboComPort.Visible = True
        cboComPort.Text = "COM" & INIT_PORT.ToString
        If (comFlag = False) Then
            INIT_PORT += 1
            If (INIT_PORT >= portMax) Then
                comFlag = closePort()
                INIT_PORT = 3
            End If
            Return False
        End If
        If (checkPort() = True) Then
            Return setPort(comFlag, INIT_PORT)
        End If
        ' A port that opens but does not answer is closed again, and the next call tries the next
        ' port.
        comFlag = closePort()
        INIT_PORT += 1
        Return False
    End Function

    ''' <summary>
    ''' Does nothing while the form itself is disabled.
    ''' </summary>
    Public Sub comPort_init(ByVal en As Boolean)

        If (Me.Enabled = True) Then
            GroupBox_App.Enabled = en
            GroupBox_SweepCtrl.Enabled = en
            cboComPort.Visible = en
        End If
    End Sub
    Public Sub comPortOFF()
        ButtonCom.BackColor = Color.Red
    End Sub
    Public Sub comPortON(en As Boolean)
        comPort_init(en)
        ButtonCom.BackColor = Color.YellowGreen
        ButtonCom.Visible = True
    End Sub

    ''' <summary>
    ''' Two Static flags form a small state machine. timerActive says whether a port is in use, and
    ''' timerFlag holds its value from the previous tick. Until connected, each tick blinks
    ''' ButtonCom and tries one port. Once connected, each tick checks the port and polls received
    ''' data. The whole tick is skipped while firmware download is checked.
    ''' </summary>
    Private Sub Timer_ComPort_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_ComPort.Tick
        Static timerActive As Boolean = False
        Static timerFlag As Boolean = False
        If (CheckBox_FW_Download.Checked = False) Then
            Try
                If (timerActive = False) Then
                    ButtonCom.Visible = Not ButtonCom.Visible

                    cfgInit_Clr()
                    comPortOFF()
                    timerActive = startPort(30)
                    If (timerActive) Then
                        ' True only on the tick where the connection goes from absent to present,
                        ' so comPortON runs once per connection. Setting CheckBox_info asks
                        ' cfgInit for a fresh read.
                        If ((timerFlag = timerActive) = False And timerActive = True) Then
                            comPortON(True)
                        End If
                        timerFlag = timerActive
                        CheckBox_info.Checked = True
                        ButtonCom.Enabled = timerActive
                    End If
                Else
                    timerActive = checkPortActive()
                    ' True only on the tick where a working port is lost, so the groups are
                    ' disabled and the fields cleared once.
                    If ((timerFlag = timerActive) = False And timerActive = False) Then
                        comPort_init(False)
                        cfgInit_Clr()
                    End If

                    Dim Rx As String = ""
                    Rx = RxProc()
                    If Not (Rx = "") Then
                        ComboBox_cmd_Rx.Items.Add(Rx)
                    End If
                    timerFlag = timerActive
                End If
            Catch ex As Exception
            End Try
            ' The idle timer runs only while a port is connected.
            Timer_Idle.Enabled = timerActive
        End If
    End Sub

    ''' <summary>
    ''' Each line goes through Protocol.setRxData before it is listed. An exception returns False,
    ''' but lines already added stay in the list.
    ''' </summary>
    Public Function updateListBox(ByVal array() As String) As Boolean
        strRx = ""
        Try
            ' Every element of the split is listed, so "A" CR LF "B" adds both.
            For i As Integer = 0 To array.Length - 1
                Dim str As String = array(i)
                ListBoxRx.Items.Add(Protocol.setRxData(str))
            Next
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Has the EventHandler signature so that RxProc can run it on the UI thread through Me.Invoke.
    ''' Each CR is dropped and each LF becomes CR LF, so "A" CR LF "B" ends as "A" CR LF "B" and
    ''' splits into "A" and "B".
    ''' </summary>
    Public Sub RxUpdate(ByVal sender As Object, ByVal e As EventArgs)
        strRx = strRx.Replace(vbCr, "").Replace(ControlChars.Lf, vbNewLine).Replace(vbNullChar, "")
        Dim rxLines As String() = Split(strRx, vbNewLine)
        If (rxLines.Length > 0) Then
            updateListBox(rxLines)
        End If
    End Sub
    ''' <summary>
    ''' Up to three "#"-separated parts are added. A reply such as "A#B" adds A and B; reading
    ''' rxCmd(2) then throws, and the exception is swallowed after those adds.
    ''' </summary>
    Public Sub updateRxData(str As String)
        Try
            Dim rxCmd() As String = Split(str, "#")
            If Not (rxCmd(0) = "") Then
                update_cmd(ComboBox_cmd_Rx, rxCmd(0))
            End If
            If Not (rxCmd(1) = "") Then
                update_cmd(ComboBox_cmd_Rx, rxCmd(1))
            End If
            If Not (rxCmd(2) = "") Then
                update_cmd(ComboBox_cmd_Rx, rxCmd(2))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function checkPortActive() As Boolean
        Try
            ' Only asks how much is waiting and reads nothing, so that RxProc still gets it. It
            ' returns False only when that throws, for example when the port has been closed.
            Dim waiting As Integer = SerialPort1.BytesToRead
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Reads pairs of hex digits, so "4142" gives "AB". A trailing odd digit is ignored because the
    ''' loop stops at Length - 2. A non-hex pair makes Convert.ToByte throw.
    ''' </summary>
    Public Function HexToString(ByVal hex As String) As String
        Dim sb As New StringBuilder(hex.Length \ 2)
        For i As Integer = 0 To hex.Length - 2 Step 2
            sb.Append(Chr(Convert.ToByte(hex.Substring(i, 2), 16)))
        Next

        Return sb.ToString()

    End Function
    ''' <summary>
    ''' A missing file or bad hex text throws here; RxProc catches it and returns "".
    ''' </summary>
    Public Function Rx_SPI() As String
        Dim str As String = File.ReadAllText(Rx_FILE)

        Return HexToString(str)
    End Function
    ''' <summary>
    ''' In SPI mode the reply comes from Rx_FILE instead of the port. Otherwise Protocol.RxData is
    ''' given the text just read. A positive count discards the rest of the input buffer and returns
    ''' strRx without CR. A zero count lists any non-empty strRx through RxUpdate. Any exception
    ''' returns "".
    ''' </summary>
    Public Function RxProc() As String

        strRx = ""
        Try
            If (CheckBox_SPI_Tx.Checked = True) Then
                Return Rx_SPI()
            End If

            Dim str As String = SerialPort1.ReadExisting()
            Dim n As Integer = Protocol.RxData(str, strRx)
            If (n > 0) Then
                SerialPort1.DiscardInBuffer()
                strRx = strRx.Replace(vbCr, "")
                ListBoxRxIn.Text = strRx
                Return strRx
            Else
                If strRx.Length > 0 Then
                    Me.Invoke(New EventHandler(AddressOf RxUpdate))
                End If
                Return strRx
            End If
        Catch ex As Exception
        End Try

        Return ""
    End Function
    ''' <summary>
    ''' Empty or non-numeric text falls back to LIST_BLOCK. CInt rounds numeric text, so "12.6"
    ''' gives 13.
    ''' </summary>
    Public Function getTxDelay() As Integer

        Try
            Return CInt(TextBoxDelayTx.Text)
        Catch ex As Exception
            Return LIST_BLOCK

        End Try

    End Function

    ''' <summary>
    ''' False stores "POWEROFF", clears the configuration fields and turns ButtonCom red. cfgInit
    ''' then refuses to run unless SPI mode is on. True restores "POWERON" and green.
    ''' </summary>
    Public Sub setPowerState(state As Boolean)
        If (state = False) Then
            strPower = "POWEROFF"
            cfgInit_Clr()

            ButtonCom.BackColor = Color.Red
        Else
            strPower = "POWERON"
            ButtonCom.BackColor = Color.YellowGreen
        End If
        CheckBox_info.Checked = GroupBox_App.Enabled
        Label_Temp.ForeColor = Color.Green
        Label_PowerOn.Visible = Not state
        Label_msg.Visible = state
        Label_points.Visible = state
    End Sub
    ''' <summary>
    ''' Sends the new state, so a click while on sends "POWEROFF".
    ''' </summary>
    Public Sub powerCtrl()
        If (strPower = "POWERON") Then
            setPowerState(False)
        Else
            setPowerState(True)
        End If
        setTxData(strPower)
    End Sub

    Private Sub ButtonCom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCom.Click
        powerCtrl()
    End Sub
    ''' <summary>
    ''' Forces the button visible so it stays clickable while the port timer is blinking it.
    ''' </summary>
    Private Sub ButtonCom_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCom.MouseEnter
        ButtonCom_flag = True
        ButtonCom.Visible = True
    End Sub
    Private Sub ButtonCom_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCom.MouseLeave
        ButtonCom_flag = False
    End Sub
    Public Sub clrAll()
        tbRx.Text = String.Empty
        ListBoxRxIn.Items.Clear()
        ListBoxRx.Items.Clear()
        ListBoxTx.Items.Clear()
    End Sub

    Private Sub Button_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        clrAll()
    End Sub

    Private Sub button_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If Not (tbTx.Text = "") Then
            setTxData(tbTx.Text)
        End If
    End Sub

    ''' <summary>
    ''' A click on any of the three lists clears all of them and tbRx.
    ''' </summary>
    Private Sub ListBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxRx.Click, ListBoxTx.Click, ListBoxRxIn.Click
        clrAll()
    End Sub

    ''' <summary>
    ''' closePort returns False, so the timer stops scanning and the button turns red.
    ''' </summary>
    Private Sub Button_PortClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PortClose.Click
        Timer_ComPort.Enabled = closePort()
        If (Timer_ComPort.Enabled = False) Then Button_PortClose.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' The text box is replaced by whatever setTxData returns for its current text.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        tbTx.Text = setTxData(tbTx.Text)
    End Sub
    ''' <summary>
    ''' Offset and length count bytes, and each byte is two hex characters. For example,
    ''' getBin("0A0B0C", 1, 2) returns "0B0C ".
    ''' </summary>
    Public Function getBin(cmd As String, substring As Integer, len As Integer) As String
        substring = substring * 2
        Dim str As String = cmd.Substring(substring, len * 2) + " "
        Return str
    End Function
    ''' <summary>
    ''' The first two characters are the command ID; the rest is split into space-separated byte
    ''' groups according to the ID. For example, "15AABBCC" gives "15 AABB CC ". Input shorter than
    ''' two characters throws before the Try. A payload too short for its layout leaves only the ID
    ''' and a space.
    ''' </summary>
    Public Function encodeBinCmd(cmd As String) As String
        Dim cmdB As String = cmd
        Dim cmdID As String = cmd.Substring(0, 2)
        Try
            cmd = cmd.Substring(2)
            cmdB = cmdID + " "
            Select Case cmdID
                Case "4A"
                    ' This layout is 4 bytes, 6 bytes, then two raw 2-byte fields taken at
                    ' character offsets 20 and 24.
                    cmdB += getBin(cmd, 0, 4) + " " + getBin(cmd, 4, 6) + cmd.Substring(20, 4) + " " + cmd.Substring(24, 4)
                Case "15"
                    cmdB += getBin(cmd, 0, 2) + getBin(cmd, 2, 1)
                Case "17"
                    cmdB += getBin(cmd, 0, 6) + getBin(cmd, 6, 6) + getBin(cmd, 12, 2) + getBin(cmd, 14, 2) + getBin(cmd, 16, 4) + getBin(cmd, 20, 2) + getBin(cmd, 22, 1)

                Case "1C"
                    cmdB += getBin(cmd, 0, 6) + getBin(cmd, 6, 6) + getBin(cmd, 12, 6) + getBin(cmd, 18, 2) + getBin(cmd, 20, 4) + getBin(cmd, 24, 2) + getBin(cmd, 26, 1)
                Case Else
                    cmdB += cmd
            End Select
        Catch ex As Exception
        End Try
        Return cmdB
    End Function
    ''' <summary>
    ''' The check box acts as a push button and is unchecked again after the help file is opened. A
    ''' failed launch is ignored.
    ''' </summary>
    Private Sub CheckBox_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Help.Click
        Try
            System.Diagnostics.Process.Start(FILE_HELP_CMD)
        Catch ex As Exception

        End Try
        CheckBox_Help.Checked = False
    End Sub

    ''' <summary>
    ''' sender is late-bound, so any control with an Items collection works.
    ''' </summary>
    Public Sub updateFiles(sender As Object, fileType As String)
        Try
            sender.Items.Clear()
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(SOLLATIX_FOLDER)
                ' Matches the extension anywhere after the first character, so names like
                ' "x.csv.bak" are listed too. Only the name is kept, whatever form of the folder's
                ' path the listing gives.
                If foundFile.IndexOf(fileType) > 0 Then
                    foundFile = Path.GetFileName(foundFile).Replace(SOLLATIX_FOLDER, "")
                    sender.Items.Add(foundFile)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Characters 6 and 7 of the reply are lock flags. "11" means locked. Otherwise a "0" at
    ''' character 7 turns REF red and a "0" at character 6 turns RF red. For example, "xxxxxx10"
    ''' gives UnLocked with REF red. A reply shorter than 8 characters is shown raw, and the colours
    ''' are left unchanged.
    ''' </summary>
    Public Sub lockStatus(ByVal str As String)
        TextBox_PLL.Text = str
        Dim val As String = ""
        Try
            val = str.Substring(6, 2)
        Catch ex As Exception
            Return
        End Try
        Button_REF.BackColor = Color.YellowGreen
        Button_RF.BackColor = Color.YellowGreen
        If (val = "11") Then
            TextBox_PLL.Text = "Locked"
        Else
            TextBox_PLL.Text = "UnLocked"

            If (str.Substring(7, 1) = "0") Then
                Button_REF.BackColor = Color.Red
            End If
            If (str.Substring(6, 1) = "0") Then
                Button_RF.BackColor = Color.Red
            End If
        End If
        val = str.Substring(0, 1)


    End Sub
    ''' <summary>
    ''' Emptying these fields is what makes cfgInit read them from the device again, because cfgInit
    ''' fills only fields that are empty.
    ''' </summary>
    Public Sub cfgInit_Clr()
        Label_Temp.Text = ""
        Label_FW.Text = ""
        Label_Model.Text = ""
        txtFminMax.Text = ""
        txtHealth.Text = ""
        TextBox_PLL.Text = ""
        TextBox_RdNovo.Text = ""
        txtStartFreqNorm.Text = ""
        txtStopFreqNorm.Text = ""
        txtFreqStep.Text = ""
        Label_List.Text = ""
        Label_FileProg.Text = ""
        TextBox_addr_NOVO.Text = ""
        Label_Temp.ForeColor = Color.Green
        CheckBox_Revert.Checked = False
        Label_FileProg.Visible = False
        txtHealth.ForeColor = Color.Black
        TextBox_RdNovo.ForeColor = Color.Black
        clr_List()
    End Sub
    ''' <summary>
    ''' Checking the box clears the fields; cfgInit runs only while the box is checked and unchecks
    ''' it itself.
    ''' </summary>
    Private Sub CheckBox_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_info.Click
        If (CheckBox_info.Checked = True) Then
            cfgInit_Clr()

        End If
    End Sub

    ''' <summary>
    ''' A reply starting with "?" means no model, and the serial number is then not read. An empty
    ''' reply makes Substring throw to the caller.
    ''' </summary>
    Public Function getModule() As String
        Dim strModel As String = ""
        Dim strSN As String = ""


        strModel = txCmdRet("R00")
        If (strModel.Substring(0, 1) = "?") Then
            Return ""
        End If
        strSN = txCmdRet("R01")
        Label_Model.Text = "Model:" + strModel + " SN:" + strSN
        Return Label_Model.Text
    End Function
    Public Sub getAckState()
        If (Com_Tx = True) Then
            ButtonCom.BackColor = Color.GreenYellow
            Com_Tx = False
            Dim str As String = txCmdRet("STAT?")
            ' The reply is parsed as hex, so "FF" gives 255. Non-hex text throws, and Com_Tx has
            ' already been cleared by then.
            Dim decVal As UInteger = CUInt("&H" & str)
            ' n is non-zero exactly when bit 7 (&H80) of the status is set.
            Dim n As Byte = CByte(decVal And &H80)
            If (n > 0) Then
                ButtonCom.BackColor = Color.Yellow
            Else
                ButtonCom.BackColor = Color.YellowGreen
            End If
        End If


    End Sub

    Public Function getState() As Boolean
        Dim str As String = txCmdRet("STAT?")
        ' Parsed the same way as in getAckState, so "40" gives 64, which has bit 6 set.
        Dim decVal As UInteger = CUInt("&H" & str)
        Dim n As Byte


        ' Sweep mode is taken when bit 6 (&H40) of the status is set. sweepsMode is only ever set
        ' here, never cleared.
        n = CByte(decVal And &H40)
        If (n > 0) Then
            sweepsMode = True
            sweepModePowerOn(True)
            Button_Sweep.BackColor = Color.GreenYellow
        End If
        Return sweepsMode
    End Function
    ''' <summary>
    ''' The address is sent after an "R", so "13" sends "R13".
    ''' </summary>
    Public Function updateNOVO_info(addr As String) As String


        TextBox_addr_NOVO.Text = addr
        TextBox_RdNovo.Text = txCmdRet("R" + addr)
        Return TextBox_RdNovo.Text
    End Function

    ''' <summary>
    ''' Replies longer than four characters lose their first four. Label_FW is set only while empty.
    ''' Label_New_FW shows fw3 when it differs from fw1, else fw2 when that differs. The suffix is
    ''' removed before it is appended, so it appears once.
    ''' </summary>
    Public Sub get_Fw()
        Dim fw1 As String = txCmdRet("R12")
        Dim fw2 As String = txCmdRet("R95")
        Dim fw3 As String = txCmdRet("R96")
        If (fw1.Length > 4) Then
            fw1 = fw1.Substring(4)
        End If
        If (fw2.Length > 4) Then
            fw2 = fw2.Substring(4)
        End If
        If (fw3.Length > 4) Then
            fw3 = fw3.Substring(4)
        End If
        If (Label_FW.Text = "") Then
            Label_FW.Text = "FW:" + fw1
        End If
        If Not (fw1 = fw2) Then
            Label_New_FW.Text = "FW:" + fw2
        End If
        If Not (fw1 = fw3) Then
            Label_New_FW.Text = "FW:" + fw3
        End If
        Label_New_FW.Text = Label_New_FW.Text.Replace(" (2nd Ver.)", "") & " (2nd Ver.)"
        Label_FW.Visible = True
        Label_New_FW.Visible = True

    End Sub
    ''' <summary>
    ''' Anything other than the exact text "Pass" colours the health box red.
    ''' </summary>
    Public Sub updateRdNovo()
        txtHealth.Text = txCmdRet("R15")
        If Not (txtHealth.Text = "Pass") Then
            txtHealth.BackColor = Color.Red
        Else
            txtHealth.BackColor = Color.WhiteSmoke
        End If

        TextBox_addr_NOVO.Text = "13"
        TextBox_RdNovo.Text = txCmdRet("R" & TextBox_addr_NOVO.Text)

    End Sub

    ''' <summary>
    ''' Returns False without reading anything when the port button is red outside SPI mode, or when
    ''' no refresh was requested through CheckBox_info. Unchecking the box makes each request run
    ''' once. A health value other than "Pass" returns True before the later reads. After those
    ''' reads, any required field still empty gives False.
    ''' </summary>
    Public Function cfgInit() As Boolean
        Me.Enabled = True
        If (CheckBox_SPI_Tx.Checked = False And ButtonCom.BackColor = Color.Red) Then
            Return False
        End If

        If (CheckBox_info.Checked = False) Then
            Return False
        End If

        CheckBox_info.Checked = False
        getModule()
        get_Fw()
        updateRdNovo()

        If (TextBox_PLL.Text = "") Then
            lockStatus(txCmdRet("?"))
        End If

        If (txtStartFreqNorm.Text = "") Then
            txtStartFreqNorm.Text = txCmdRet("R3")
        End If
        If (txtStopFreqNorm.Text = "") Then
            txtStopFreqNorm.Text = txCmdRet("R4")
        End If
        If (txtFreqStep.Text = "") Then
            txtFreqStep.Text = "50"
        End If
        If (txtFminMax.Text = "") Then
            ' Start "100" and stop "200" give "100-200".
            txtFminMax.Text = txtStartFreqNorm.Text & "-" & txtStopFreqNorm.Text
        End If
        If Not (txtHealth.Text = "Pass") Then
            Return True
        End If

        get_FileRun()
        getTemp()

        updateAutoCopy()
        checkSrc("")
        TextBox_addr_NOVO.Text = "19"
        TextBox_RdNovo.Text = txCmdRet("R" & TextBox_addr_NOVO.Text)
        If (Label_Model.Text = "") Then
            Return False
        End If
        If (Label_FW.Text = "") Then
            Return False
        End If
        If (txtFminMax.Text = "") Then
            Return False
        End If
        If (txtHealth.Text = "") Then
            Return False
        End If

        If (TextBox_PLL.Text = "") Then
            Return False
        End If
        If (Label_Temp.Text = "") Then
            Return False
        End If
        getCurrentAddr()


        ' Debug controls are shown only when SOLLATIX_CFG exists.
        CheckBox_debug.Visible = System.IO.File.Exists(SOLLATIX_CFG)
        If (CheckBox_debug.Visible = True) Then
            CheckBox_FW_Download.Visible = True
            CheckBox_Revert.Visible = True
        End If
        CheckBox_Idle.Visible = CheckBox_debug.Visible
        CheckBox_Revert.Enabled = Not CheckBox_debug.Checked
        Return True
    End Function
    Public Sub setBINmode()
        Timer_Idle.Enabled = Not (CheckBox_SPI_Tx.Checked)
    End Sub
    ''' <summary>
    ''' Polling queries are left out, so the recorded script holds only the other commands, one per
    ''' CR LF line.
    ''' </summary>
    Public Sub recordCmd(str As String)
        If (CheckBox_ScriptRecord.Checked) Then
            If Not (str = "R16" Or str = "STAT?" Or str = "ROSC:SOUR?" Or str = "T") Then
                File.AppendAllText(SOLLATIX_FOLDER + Tx_SCRIPT, str + vbCrLf)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A checked CheckBox_Hex selects the Tx_ASCII file and an unchecked one selects Tx_HEX. The
    ''' text is returned unchanged.
    ''' </summary>
    Public Function writeFile(str As String) As String
        Dim filename As String = IO_APP
        If (CheckBox_Hex.Checked = True) Then
            filename &= Tx_ASCII
        Else
            filename &= Tx_HEX
        End If
        If (File.Exists(filename)) Then
            File.Delete(filename)
        End If
        File.WriteAllText(filename, str)
        Return str
    End Function
    ''' <summary>
    ''' Kills every running process whose name matches SOLLATIX_APP; GetProcessesByName matches
    ''' names without the extension.
    ''' </summary>
    Public Sub SOLLATIX_end()
        Dim ClosingProcesses As System.Diagnostics.Process()
        ClosingProcesses = System.Diagnostics.Process.GetProcessesByName(SOLLATIX_APP)
        For Each FoundProcess As System.Diagnostics.Process In ClosingProcesses
            FoundProcess.Kill()
        Next
    End Sub
    ''' <summary>
    ''' Same as SOLLATIX_end but for SPI_APP; called when the form closes.
    ''' </summary>
    Public Sub SPI_end()
        Dim ClosingProcesses As System.Diagnostics.Process()
        ClosingProcesses = System.Diagnostics.Process.GetProcessesByName(SPI_APP)
        For Each FoundProcess As System.Diagnostics.Process In ClosingProcesses
            FoundProcess.Kill()
        Next
    End Sub
End Class
