' Turns operator actions on the form into instrument commands and routes them to one of two
' transports: the serial port, or an SPI path that writes commands through writeFile while an
' external terminal program runs. txCmd is the main entry point. It sends queries through
' txCmdRet, which polls RxProc for a reply. It sends plain commands through setTxData and then
' updateCmd, which records them in the history box or the BIN view. The rest of the code reads
' radio-button and text-box choices and builds sweep and list setup strings from them. Every send
' blocks the UI thread with Thread.Sleep while it waits.
Imports System.Threading

Partial Public Class MainForm
    Inherits Form

    Public Sub SPI_start()
        ' If the external SPI terminal fails to launch, the SPI checkbox is hidden and hex display
        ' is forced on, so the user stays on the serial path.
        Try
            Process.Start("C:\SOLLATIX\SPI\MCP2210_SPI_Terminal.exe")
        Catch ex As Exception
            CheckBox_SPI_Tx.Visible = False
            CheckBox_Hex.Checked = True
            CheckBox_Hex.Visible = False
        End Try
    End Sub
    Private Sub CheckBox_SPI_Tx_Click(sender As Object, e As EventArgs) Handles CheckBox_SPI_Tx.Click
        ' Checking the SPI box turns off the COM-port and idle timers, hides the port selector and
        ' forces BIN mode. Unchecking it reverses all of this.
        Timer_ComPort.Enabled = Not CheckBox_SPI_Tx.Checked
        Timer_Idle.Enabled = Not CheckBox_SPI_Tx.Checked
        cboComPort.Visible = Not CheckBox_SPI_Tx.Checked
        CheckBox_BIN.Checked = CheckBox_SPI_Tx.Checked

        Try
            If CheckBox_SPI_Tx.Checked Then
                closePort()
                SPI_start()
            Else
                SPI_end()
            End If
            setBINmode()

        Catch ex As Exception

        End Try

    End Sub
    Public Function setTxData(strTx As String) As String

        ' Returns the input unchanged when it is empty or only spaces. On any exception it returns
        ' "", which updateCmd then skips because filterCmd rejects strings shorter than 4
        ' characters.
        If strTx = "" Then
            Return strTx
        End If

        Try
            ' All spaces are removed before sending, so "F 1000" goes out as "F1000".
            strTx = strTx.Replace(" ", "")
            If strTx = "" Then
                Return strTx
            End If
            If CheckBox_SPI_Tx.Checked Then
                writeFile(strTx)
            Else
                ' Serial commands set Com_Tx, are logged with recordCmd, and end with a carriage
                ' return.
                Com_Tx = True
                recordCmd(strTx)
                SerialPort1.Write(strTx + vbCr)
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return strTx
    End Function
    Public Function filterCmd(cmd As String) As Boolean

        ' Returns True for commands that should not go into the history: anything under 4
        ' characters, anything with "?" after the first character, and the two DIAG:BIN toggles.
        If cmd.Length < 4 Then Return True
        If cmd.IndexOf("?") > 0 Then Return True
        If cmd = "DIAG:BIN:NO" Then Return True
        If cmd = "DIAG:BIN:YES" Then Return True

        Return False
    End Function
    Public Function updateCmd(cmd As String) As Boolean
        If filterCmd(cmd) Then Return True
        If Not CheckBox_BIN.Checked Then
            ComboBox_cmd_Tx.Text = cmd
            ComboBox_cmd_Tx.Items.Add(cmd)
        Else
            updateBIN_Tx(cmd)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends cmd and expects a reply that starts with "#". Every "#" is removed and the rest is
    ''' encoded into the BIN combo. An empty reply makes Substring throw, and the Catch absorbs it,
    ''' so the function still returns True.
    ''' </summary>
    Public Function getBinCmd(cmd As String) As Boolean
        Try
            cmd = txCmdRet(cmd)
            If cmd.Substring(0, 1) <> "#" Then
                Return True
            End If
            cmd = cmd.Replace("#", "")
            ComboBox_BIN_Tx.Text = encodeBinCmd(cmd)
            updateBIN_Tx(ComboBox_BIN_Tx.Text)
            Thread.Sleep(10)
        Catch ex As Exception

        End Try
        Return True
    End Function
    Public Function getMsgRet(cmd As String) As Boolean
        label_cmd_Rx.Text = txCmdRet(cmd)
        label_cmd_Rx.Visible = True
        Return True
    End Function
    Public Function QueryCmd(cmd As String) As Boolean

        ' Classifies a command as a query by its first letter, in any case. For example "st"
        ' becomes "ST" and counts as a query, while "F1000" does not. cmd must be non-empty; txCmd
        ' checks this before calling.
        cmd = cmd.ToUpper
        If cmd.Substring(0, 1) = "?" Then Return True
        If cmd.Substring(0, 1) = "R" Then Return True
        If cmd.Substring(0, 1) = "V" Then Return True
        If cmd.Substring(0, 1) = "T" Then Return True
        If cmd.Substring(0, 1) = "M" Then Return True
        If cmd.Substring(0, 1) = "S" Then Return True
        Return False

    End Function

    Public Function txCmd(cmd As String) As Boolean

        If cmd = "" Then Return True
        Label_Frq.ForeColor = Color.LightSeaGreen
        ' CheckBox_BIN_Show works once: it is cleared here and this single command takes the BIN
        ' path.
        If CheckBox_BIN_Show.Checked Then
            CheckBox_BIN_Show.Checked = False
            Return getBinCmd(cmd)
        End If

        ' "*RST" has no "?" and starts with "*", so it skips this branch and is sent and recorded.
        ' "FREQ?" matches and its reply is shown in label_cmd_Rx.
        If cmd.IndexOf("?") > 0 Or QueryCmd(cmd) Then
            Return getMsgRet(cmd)
        End If
        Return updateCmd(setTxData(cmd))
    End Function

    Public Function txCmdRet(cmd As String) As String
        Try
            Dim ret As String = ""
            Thread.Sleep(1)
            Dim cntr As Integer = 10
            ' ListBoxRxIn.Text is cleared first, so RxProc does not return an earlier reply as the
            ' answer to this command.
            ListBoxRxIn.Text = ""
            updateCmd(setTxData(cmd))
            If CheckBox_SPI_Tx.Checked Then
                ' In SPI mode a string of 16 "#" is written 50 ms after the command, with another
                ' 50 ms wait before polling starts.
                Thread.Sleep(50)
                setTxData("################")
                Thread.Sleep(50)
            End If

            ' The loop ends at the first non-empty RxProc result. Otherwise it stops after 12
            ' calls, about 120 ms of sleeps, and returns "".
            cntr = 0
            While ret = ""
                Thread.Sleep(10)
                ret = RxProc()
                If cntr > 10 Then Exit While
                cntr = cntr + 1
            End While
            Return ret
        Catch ex As Exception

        End Try
        Return ""
    End Function

    ''' <summary>
    ''' No return type is declared, so the result is an Object: a reply string for commands with "?"
    ''' after the first character, and a Boolean otherwise.
    ''' </summary>
    Public Function TxCmdStr(str As String)
        If str.IndexOf("?") > 0 Then Return txCmdRet(str)
        Return txCmd(str)
    End Function

    Private Sub Button_RstSynth_Click(sender As Object, e As EventArgs) Handles Button_RstSynth.Click
        txCmd("*RST")
    End Sub
    Public Sub setNewFrq()
        textBox_Frq.BackColor = Color.White
        ' Sends "F" plus the box text only when the text is numeric; "1000" becomes "F1000". Any
        ' other text turns the box red and nothing is sent.
        If IsNumeric(textBox_Frq.Text) Then
            txCmd("F" & textBox_Frq.Text)
        Else
            textBox_Frq.BackColor = Color.Red
        End If
    End Sub
    Public Sub setFrq()
        setNewFrq()
        ' The "?" status query runs even when setNewFrq sent nothing. Its reply goes to
        ' lockStatus.
        lockStatus(txCmdRet("?"))

    End Sub
    ''' <summary>
    ''' Also handles textBox_Frq.Click, so a click inside the frequency box sends the frequency too.
    ''' </summary>
    Private Sub Button_send_FRQ_Click(sender As Object, e As EventArgs) Handles textBox_Frq.Click, Button_send_FRQ.Click
        setFrq()
    End Sub

    Private Sub textBox_Frq_Click(sender As Object, e As EventArgs) Handles textBox_Frq.Click

    End Sub

    Private Sub ComboBox_SCPI_Click(sender As Object, e As EventArgs) Handles ComboBox_SCPI.Click
        label_cmd_Rx.Visible = True
    End Sub

    Private Sub Button_SendSCPIcmd_Click(sender As Object, e As EventArgs) Handles Button_SendSCPIcmd.Click
        ' The current frequency is sent and the lock status queried before the SCPI command. Power
        ' state is set to off before a POWEROFF command is sent and to on after a POWERON command.
        setFrq()
        label_cmd_Rx.Text = ""
        If ComboBox_SCPI.Text.IndexOf("POWEROFF") >= 0 Then setPowerState(False)
        txCmd(ComboBox_SCPI.Text)
        If ComboBox_SCPI.Text.IndexOf("POWERON") >= 0 Then setPowerState(True)
        If ComboBox_SCPI.Text = "ST" Then updateRdNovo()

    End Sub

    Public Sub clrSender(sender As Object)

        ' Uses a late-bound BackColor. If the control will not accept a transparent background and
        ' throws, white is used instead.
        Try
            sender.BackColor = Color.Transparent
        Catch ex As Exception
            sender.BackColor = Color.White
        End Try


    End Sub

    Public Function updateSender(sender As Object) As Boolean
        ' Toggles between GreenYellow and Transparent and returns True when the control ends up
        ' highlighted.
        If CType(sender.BackColor, Color) = Color.GreenYellow Then
            sender.BackColor = Color.Transparent
            Return False
        End If
        sender.BackColor = Color.GreenYellow
        Return True
    End Function
    Public Sub updateSenderColor(sender As Object)
        If CType(sender.ForeColor, Color) = Color.Green Then
            sender.ForeColor = Color.Black
        Else
            sender.ForeColor = Color.Green
        End If
    End Sub

    Private Sub Button_Reset_Click(sender As Object, e As EventArgs)
        txCmd("0E")
    End Sub

    Private Sub Button_AdjIntRef_Click(sender As Object, e As EventArgs)
        txCmd("1B")
    End Sub
    Public Function getUserDef() As String
        ' Selects the save/recall slot. When neither button is checked it uses "0", the same slot
        ' the factory-restore button recalls.
        If RadioButton19.Checked = True Then
            Return "1"
        ElseIf RadioButton20.Checked = True Then
            Return "2"
        End If
        Return "0"
    End Function

    Private Sub Button_saveCur_Click(sender As Object, e As EventArgs) Handles Button_saveCur.Click
        txCmd("*SAV " + getUserDef)
    End Sub

    Private Sub Button_Recall_Click(sender As Object, e As EventArgs) Handles Button_Recall.Click
        txCmd("*RCL " + getUserDef)
        updateSrcRef()
    End Sub

    Private Sub Button_FactoryRestore_Click(sender As Object, e As EventArgs) Handles Button_FactoryRestore.Click
        txCmd("*RCL 0")
    End Sub
    Public Function dwellTimeList()
        ' The argument is ignored by the update functions. Each wrapper returns the dwell value
        ' with its unit appended.
        Return updateDwellTimeList(vbNull)
    End Function
    Public Function dwellTimeNorm()
        Return updateDwellTimeNorm(vbNull)
    End Function

    Public Function dwellTimeFast()
        Return updateDwellTimeFast(vbNull)
    End Function

    Public Function SweepDirection()
        ' Maps direction to a code: up 0, down 1, up-down 2, down-up 3. If no button is checked
        ' the default is "2".
        If rdoSweepUp.Checked = True Then
            Return "0"
        Else
            If rdoSweepDn.Checked = True Then
                Return "1"
            Else
                If rdoSweepUpDown.Checked = True Then
                    Return "2"
                Else
                    If rdoSweepDownUp.Checked = True Then
                        Return "3"
                    Else
                        Return "2"
                    End If
                End If
            End If
        End If
    End Function
    Public Sub setMsg(str As String, color As Color)
        Label_msg.Text = str
        Label_msg.BackColor = color
    End Sub
    Public Sub updateTrigColor()
        Dim str As String = ""

        ' With hardware trigger selected, a yellow reminder to connect the external trigger is
        ' shown. If neither Full nor Point is checked, that reminder is the whole message in
        ' hardware mode, and the message is empty in software mode.
        If RadioButton_TrigHW.Checked Then

            If RadioButton_trigFull.Checked Then str = "Full Trigger is selected, next trigger is active when sweep is finished."
            If RadioButton_trigPoint.Checked Then str = "Point Trigger is selected, next frequency is set upon each trigger."

            str = str & " Make sure the Ext. trigger is connected!"
            setMsg(str, Color.Yellow)
        Else
            If RadioButton_trigFull.Checked Then str = "Full Trigger is selected, next trigger is active when sweep is finished."
            If RadioButton_trigPoint.Checked Then str = "Point Trigger is selected, next frequency is set upon each trigger."
            setMsg(str, Color.Transparent)
        End If
    End Sub

    Public Function SweepTrigger()
        ' Trigger codes: software Full 0, software Point 3, hardware Full 1, hardware Point 2. Any
        ' other combination gives "0".
        If RadioButton_TrigSW.Checked Then
            If RadioButton_trigFull.Checked Then Return "0"
            If RadioButton_trigPoint.Checked Then Return "3"
        End If
        If RadioButton_TrigHW.Checked Then
            If RadioButton_trigFull.Checked Then Return "1"
            If RadioButton_trigPoint.Checked Then Return "2"
        End If
        Return "0"
    End Function


    Public Function params(dwellTime As String, numOfSweeps As String) As String

        ' With dwell "5S", 3 sweeps, software Full trigger and sweep up, the result is "5S, 3, 0,
        ' 0". A sweep count of 0 sets infinit. Non-numeric sweep text makes CInt throw to the
        ' caller.
        params = dwellTime + ", " + numOfSweeps + ", " + SweepTrigger() + ", " + SweepDirection()
        If CInt(numOfSweeps) = 0 Then infinit = True Else infinit = False
    End Function
    Public Function txListMode() As String
        RadioButton_List.Checked = True
        ' Selecting List mode is a side effect. The parameters are appended straight after
        ' "SETUP".
        Return "LIST: SETUP" + params(dwellTimeList(), TextBox_numOfLists.Text)
    End Function
    Public Function updateSweepTimes(sender) As String
        ' Pads the number to at least five digits, so "123" becomes "00123". Non-numeric text
        ' throws.
        sender.Text = CInt(sender.Text).ToString("0000#")
        Return sender.Text
    End Function

    Public Function txSweepMode(mode As String, type As String)
        Dim Cmd As String = "SWE:" & mode & ":FREQ : SETUP"
        ' Both modes append start, stop and the "0" field, followed by params. NORM also appends a
        ' step with a unit, while FAST appends a point count. Each value except the point count
        ' carries its unit label. Any other mode returns only the prefix.
        If mode = "NORM" Then
            RadioButton_Norm.Checked = True
            Cmd += txtStartFreqNorm.Text + Label_param_FrqStartNorm.Text + "," + txtStopFreqNorm.Text + Label_param_FrqStopNorm.Text + "," + txtFreqStep.Text + Label_param_FrqStepNorm.Text + ",0," + params(dwellTimeNorm(), TextBox_numOfSweepsNorm.Text)
        End If
        If mode = "FAST" Then
            RadioButton_Fast.Checked = True
            Cmd += txtStartFreqFast.Text + Label_param_FrqStartFast.Text + "," + txtStopFreqFast.Text + Label_param_FrqStopFast.Text + "," + txtFreqPoints.Text + ",0," + params(dwellTimeFast(), TextBox_numOfSweepsFast.Text)
        End If
        Return Cmd
    End Function
    Public Sub update_cmd(sender As Object, str As String)

    End Sub

    Public Sub clrComboBox(sender As Object)
        sender.Text = ""
        sender.Items.Clear()
    End Sub
    Private Sub Button_Tx_Click(sender As Object, e As EventArgs) Handles Button_Tx.Click
        txCmd(ComboBox_cmd_Tx.Text)
        updateCmd(ComboBox_cmd_Tx.Text)
    End Sub
    Public Sub readCfg(sender As Object)
        Try
            Dim Cmd = TextBox_addr_NOVO.Text
            ' With the restore option, address "19" is read as "R919" instead of "R19".
            If CheckBox_NOVO_RestoreAddr.Checked Then Cmd = "9" & Cmd
            Cmd = txCmdRet("R" & Cmd)
            TextBox_RdNovo.Text = Cmd
            ' The reply is shown before the address is parsed. A non-numeric address then throws
            ' and is silently absorbed. Address 19's reply is also copied to Label_List.
            If CInt(TextBox_addr_NOVO.Text) = 19 Then Label_List.Text = Cmd
        Catch ex As Exception

        End Try

    End Sub
    Private Sub TextBox_addr_NOVO_MouseWheel(sender As Object, e As MouseEventArgs) Handles TextBox_addr_NOVO.MouseWheel
        ' checkVal adjusts the address by the wheel delta. Assigning Text also raises TextChanged,
        ' whose handler reads the register as well.
        sender.text = checkVal(e.Delta, sender.text).ToString
        readCfg(sender)
    End Sub


    Private Sub TextBox_addr_NOVO_TextChanged(sender As Object, e As EventArgs) Handles TextBox_addr_NOVO.TextChanged, TextBox_addr_NOVO.DoubleClick
        readCfg(sender)
    End Sub

    Private Sub Button_Script_Click(sender As Object, e As EventArgs) Handles Button_Script.Click
        Timer_Idle.Enabled = False
        ' Each script line is sent through txCmd in order, and txCmd skips blank lines. Timer_Idle
        ' stays disabled afterwards.
        Dim str = Split(TextBox_Script.Text, vbCrLf)
        For i = 0 To str.Length - 1
            txCmd(str(i))
        Next
        TextBox_Script.Clear()
    End Sub

    Public Function checkParamTime(sender, sender1) As Boolean
        Try
            sender.ForeColor = Color.Black
            ' Returns False only when the option is checked and the value is above 1. Non-numeric
            ' text ends in the Catch and returns True.
            If (sender1.Checked = True And CInt(sender.Text) > 1) Then Return False
        Catch ex As Exception

        End Try
        Return True
    End Function
    Public Sub checkParam()
    End Sub

    Public Sub paramInit()
        Label_param_dwellTimeList.Text = "S"
        Label_param_dwellTimeNorm.Text = "S"
        Label_param_dwellTimeFast.Text = "S"

        updateInfinite(RadioButton_infiniteList, TextBox_numOfLists)
        updateInfinite(RadioButton_infiniteNorm, TextBox_numOfSweepsNorm)
        updateInfinite(RadioButton_infiniteFast, TextBox_numOfSweepsFast)

    End Sub
    Public Function updateDwellTimeList(sender As Object)
        Dim str As String = ""
        ' When more than one button is checked, the last checked one sets the unit. The return
        ' value is the dwell text plus that unit.
        If RadioButton35.Checked Then str = RadioButton35.Text
        If RadioButton36.Checked Then str = RadioButton36.Text
        If RadioButton37.Checked Then str = RadioButton37.Text
        Label_param_dwellTimeList.Text = str
        Return TextBox_DwellTimeList.Text + str
    End Function
    Public Function updateDwellTimeNorm(sender As Object)
        Dim str As String = ""
        If RadioButton1.Checked Then str = RadioButton1.Text
        If RadioButton2.Checked Then str = RadioButton2.Text
        If RadioButton3.Checked Then str = RadioButton3.Text
        Label_param_dwellTimeNorm.Text = str
        Return TextBox_DwellTimeNorm.Text + str
    End Function
    Public Function updateDwellTimeFast(sender As Object)
        Dim str As String = ""
        If RadioButton16.Checked Then str = RadioButton16.Text
        If RadioButton17.Checked Then str = RadioButton17.Text
        If RadioButton18.Checked Then str = RadioButton18.Text
        Label_param_dwellTimeFast.Text = str
        Return TextBox_DwellTimeFast.Text + str
    End Function
    Private Sub RadioButton_DwellList(sender As Object, e As EventArgs) Handles RadioButton35.Click, RadioButton36.Click, RadioButton37.Click
        ' Clearing every button in the group and then checking the sender keeps exactly one
        ' selected, whatever container the buttons sit in. Every change of this kind calls
        ' setSweepStop.
        RadioButton35.Checked = False
        RadioButton36.Checked = False
        RadioButton37.Checked = False
        sender.Checked = True
            updateDwellTimeList(sender)
            setSweepStop()
    End Sub

    Private Sub RadioButton_DwellNorm(sender As Object, e As EventArgs) Handles RadioButton1.Click, RadioButton2.Click, RadioButton3.Click
        sender.Checked = True
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        sender.Checked = True
            updateDwellTimeNorm(sender)
            setSweepStop()
    End Sub
    Private Sub RadioButton_DwellFast(sender As Object, e As EventArgs) Handles RadioButton16.Click, RadioButton17.Click, RadioButton18.Click
        RadioButton16.Checked = False
        RadioButton17.Checked = False
        RadioButton18.Checked = False
        sender.Checked = True
            updateDwellTimeFast(sender)
            setSweepStop()
    End Sub
    Private Sub RadioButton_FrqStepNorm(sender As Object, e As EventArgs) Handles RadioButton21.Click, RadioButton12.Click, RadioButton13.Click, RadioButton14.Click, RadioButton15.Click
        RadioButton21.Checked = False
        RadioButton13.Checked = False
        RadioButton14.Checked = False
        RadioButton15.Checked = False
        RadioButton12.Checked = False
        sender.Checked = True
        ' The clicked button's caption becomes the step unit, which txSweepMode appends after
        ' txtFreqStep.
        Label_param_FrqStepNorm.Text = sender.text
        setSweepStop()
    End Sub
    Private Sub RadioButton_FrqStopNorm(sender As Object, e As EventArgs) Handles RadioButton7.Click, RadioButton4.Click, RadioButton5.Click, RadioButton6.Click
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        RadioButton7.Checked = False
        sender.Checked = True
        Label_param_FrqStopNorm.Text = sender.text
        setSweepStop()
    End Sub

    Private Sub RadioButton_FrqSet(sender As Object, e As EventArgs) Handles RadioButton23.Click, RadioButton24.Click, RadioButton25.Click, RadioButton26.Click
        RadioButton24.Checked = False
        RadioButton25.Checked = False
        RadioButton26.Checked = False
        RadioButton23.Checked = False
        sender.Checked = True
        Label_param_FrqSet.Text = sender.text
        setSweepStop()
    End Sub

    Private Sub RadioButton_FrqStopFast(sender As Object, e As EventArgs) Handles RadioButton31.Click, RadioButton32.Click, RadioButton33.Click, RadioButton34.Click
        RadioButton32.Checked = False
        RadioButton33.Checked = False
        RadioButton34.Checked = False
        RadioButton31.Checked = False
        sender.Checked = True
        Label_param_FrqStopFast.Text = sender.text
        setSweepStop()
    End Sub

    Private Sub RadioButton_FrqStartNorm(sender As Object, e As EventArgs) Handles RadioButton8.Click, RadioButton9.Click, RadioButton10.Click, RadioButton11.Click
        RadioButton9.Checked = False
        RadioButton10.Checked = False
        RadioButton11.Checked = False
        RadioButton8.Checked = False
        sender.Checked = True
        Label_param_FrqStartNorm.Text = sender.text
        setSweepStop()

    End Sub

    Private Sub RadioButton_FrqStartFast(sender As Object, e As EventArgs) Handles RadioButton27.Click, RadioButton28.Click, RadioButton29.Click, RadioButton30.Click
        RadioButton28.Checked = False
        RadioButton29.Checked = False
        RadioButton30.Checked = False
        RadioButton27.Checked = False
        sender.Checked = True
        Label_param_FrqStartFast.Text = sender.text
        setSweepStop()
    End Sub
    Public Sub runList(sender As Object)
        txStartStop(sender, "LIST:", TextBox_numOfLists.Text)
    End Sub
    Public Sub runNorm(sender As Object)
        Dim mode As String = "SWE:"
        ' "NORM:FREQ:" is added for point trigger or when the sender is checked. Otherwise
        ' txStartStop receives only "SWE:".
        If RadioButton_trigPoint.Checked Then
            mode += "NORM:FREQ:"
        Else
            If sender.Checked = True Then mode += "NORM:FREQ:"
        End If
        txStartStop(sender, mode, TextBox_numOfSweepsNorm.Text)
    End Sub

    Public Sub runFast(sender As Object)
        Dim mode As String = "SWE:"
        If RadioButton_trigPoint.Checked Then
            mode += "FAST:FREQ:"
        Else
            If sender.Checked = True Then mode += "FAST:FREQ:"
        End If
        txStartStop(sender, mode, TextBox_numOfSweepsFast.Text)
    End Sub
    Public Sub updateSweepModes()
        ' Does nothing while sweepsMode is set. With CheckBox_enToolTip checked all three groups
        ' stay enabled. Otherwise only the selected mode's group is enabled, and the list-upload
        ' group follows the List group.
        If sweepsMode Then Exit Sub
        If CheckBox_enToolTip.Checked Then
            GroupBox_List.Enabled = True
            GroupBox_Norm.Enabled = True
            GroupBox_Fast.Enabled = True
        Else
            GroupBox_List.Enabled = RadioButton_List.Checked
            GroupBox_Norm.Enabled = RadioButton_Norm.Checked
            GroupBox_Fast.Enabled = RadioButton_Fast.Checked
        End If
        GroupBox_listUpload.Enabled = GroupBox_List.Enabled
    End Sub


End Class
