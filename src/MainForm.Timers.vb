' Runs the form's background jobs on Windows Forms timers: uploading a CSV list to the instrument,
' replaying a script file, downloading firmware from S-record lines, and idle polling of
' frequency, temperature and sweep state. Each job first loads its lines into a shared array
' (arrayListFile, arrayScript or arrayCode) with a shared cursor (listIndex or indexLine) and
' length. A timer tick then sends a batch and advances the cursor, and at the end a stop routine
' switches its timer off. Timer_Idle is switched off while a job runs or BIN mode is on.
' Timer_Idle_delay and sweepsMode carry state between idle ticks and the download and sweep
' handlers.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Partial Public Class MainForm
    Inherits Form


    ''' <summary>
    ''' Appends "START &lt;times&gt;" or "STOP " to str and sends it. For example, str "X " with
    ''' strTimes "5" and a checked sender sends "X START 5". Under point trigger the times are
    ''' dropped, giving "START ". Checked is read late-bound, so a sender without it throws inside
    ''' the Try and the START text is kept.
    ''' </summary>
    Sub txStartStop(sender As Object, str As String, strTimes As String)
        Dim StartStop As String = ""
        If RadioButton_trigPoint.Checked = True Then
            strTimes = ""
        End If
        StartStop = "START " + strTimes
        Try

            If sender.checked = False Then
                StartStop = "STOP "
            End If
        Catch ex As Exception

        End Try
        str = str + StartStop
        txCmd(str)
    End Sub

    Sub Tx_ListRun()
        ' Only the exact text "0" is raised to 1. Any other text, including an empty box, is sent
        ' as it stands.
        If TextBox_Points.Text = "0" Then
            TextBox_Points.Text = "1"
        End If
        Dim strRun As String = "LIST:PVEC:RUN " + TextBox_Points.Text
        txCmd(strRun)
    End Sub

    ''' <summary>
    ''' A click on the points text box also sends the run command.
    ''' </summary>
    Private Sub Button_sendList_Click(sender As Object, e As EventArgs) Handles Button_sendList.Click, TextBox_Points.Click
        Tx_ListRun()
    End Sub

    ''' <summary>
    ''' Sends the list line at listIndex and advances the cursor. A True return means the timer was
    ''' re-armed and this tick's batch is done. A False return tells Timer_list_Tick to send the
    ''' next line at once.
    ''' </summary>
    Function setListCmd(fast As Boolean) As Boolean
        Timer_list.Enabled = False
        Dim ArrayCSV As String() = Split(arrayListFile(listIndex), ",")
        ' Field 0 stands alone, while fields 1 with 2 and 3 with 4 are joined with no comma
        ' between them. The line "1,2,3,4,5" becomes "LIST:PVEC 1,23,0,45". A line with fewer than
        ' five fields throws here, and Timer_list_Tick catches it.
        Dim strCmd As String = "LIST:PVEC " + ArrayCSV(0) + "," + ArrayCSV(1) + ArrayCSV(2) + ",0," + ArrayCSV(3) + ArrayCSV(4)
        If CheckBox_saveFLASH.Checked Then
            strCmd = strCmd + ",_,_,F"
        End If
        setTxData(strCmd)

        listIndex += 1
        ' Reduces to listIndex / listLength * 100. With listLength 200 and listIndex 50 this gives
        ' 25, shown as "25%".
        Dim barIndex As Byte = CByte((listLength - (listLength - listIndex)) / listLength * 100)
        Label_Load.Text = barIndex.ToString("0#") + "% List:" + ArrayCSV(0)
        Label_Load.Visible = True

        ' Completion is tested after the increment, so the line at index listLength is also sent
        ' before the upload ends.
        If listIndex > listLength Then
            Label_Load.Text = "100% List:" + ArrayCSV(0)
            save_RAM2FLASH()
            Return stopListUpload()
        Else
            If fast = False Then
                Timer_list.Enabled = True
                Return True
            Else
                ' In fast mode lines go out back to back until listIndex reaches a multiple of
                ' LIST_BLOCK. That ends the tick's batch and re-arms the timer for the next one.
                If listIndex Mod LIST_BLOCK > 0 Then
                    Return False
                Else
                    Timer_list.Enabled = True
                    Return True
                End If
            End If
        End If
    End Function

    Sub checkCSVFile(str As String)
        If File.Exists(str) = False Then
            Directory.CreateDirectory(SOLLATIX_FOLDER)
            Try
                ' Seeds a missing list file from the LIST_FILE template. If the copy fails, an
                ' empty file is created instead, and its stream is closed at once so the file
                ' isn't held open.
                File.Copy(LIST_FILE, str)

            Catch ex As Exception
                File.Create(str).Close()
            End Try
        End If
    End Sub
    Private Sub Timer_list_Tick(sender As Object, e As EventArgs) Handles Timer_list.Tick
        Try
            GroupBox_listUpload.Enabled = False
            ' Timer_list is disabled inside setListCmd and re-enabled only on a True return. A line
            ' that can't be sent ends the upload below with the controls given back and a message.
            Do Until setListCmd(True) = True
                ' Disabling GroupBox_App elsewhere cancels an upload that is in the middle of a
                ' batch.
                If GroupBox_App.Enabled = False Then
                    stopListUpload()
                    Exit Sub
                End If
                Thread.Sleep(1)
            Loop
        Catch ex As Exception
            stopListUpload()
            GroupBox_listUpload.Enabled = True
            MsgBox("List line " + (listIndex + 1).ToString() + " was not sent: " + ex.Message)
        End Try
    End Sub

    Private Sub CheckBox_Edit_Click(sender As Object, e As EventArgs) Handles CheckBox_Edit.Click
        CheckBox_Edit.Checked = False
        Try
            Process.Start(SOLLATIX_FOLDER + ComboBox_listEdit.Text)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' A click while an upload is running only cancels it by stopping Timer_list. Otherwise it
    ''' reads the selected list file and starts the upload.
    ''' </summary>
    Sub saveFile()
        If Timer_list.Enabled = True Then
            Timer_list.Enabled = False
            Exit Sub
        End If
        TextBox_Points.Text = ""
        Label_List.Text = ""
        Timer_Idle.Enabled = False
        GroupBox_SweepCtrl.Enabled = False

        Dim filePath As String = SOLLATIX_FOLDER + ComboBox_listEdit.Text

        If filePath = "" Then
            Exit Sub
        End If
        Dim tr As StreamReader
        Dim str As String
        Try
            tr = File.OpenText(filePath)
            str = tr.ReadToEnd()
            tr.Close()
            setListCmds(str)
            Timer_list.Enabled = True
        Catch ex As Exception
            ' Any read failure is reported this way, for example when the file is locked by an
            ' editor, and idle polling and the sweep controls come back.
            stopListUpload()
            MsgBox(filePath + " is Open! Please Save and close the file")
        End Try

    End Sub

    ''' <summary>
    ''' Both save buttons start the same upload. Only the FLASH checkbox decides the ",_,_,F" suffix
    ''' in setListCmd and the listCmdSave in save_RAM2FLASH.
    ''' </summary>
    Private Sub CheckBox_saveFLASH_Click(sender As Object, e As EventArgs) Handles CheckBox_saveRAM.Click, CheckBox_saveFLASH.Click
        saveFile()
    End Sub

    Sub clr_List()
        Label_Frq.Text = ""
        Label_List.Text = "0"
        TextBox_Points.Text = "0"
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The message goes up before the erase, which can take a while on a large list.
        setMsg("Expect some delay for a large List!", Drawing.Color.Red)
        listCmdErase()
        setSweepStop_GUI()
        clr_List()

    End Sub

    Private Sub CheckBox_ScriptEdit_Click(sender As Object, e As EventArgs) Handles CheckBox_ScriptEdit.Click
        ' The checkbox acts as a push button: it is unchecked at once and the script file opens in
        ' its associated application. A failure is ignored.
        sender.Checked = False
        Try
            Process.Start(fileScript)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox_Script_Click(sender As Object, e As EventArgs) Handles CheckBox_Script.Click
        ' Runs only when the click left the box checked.
        If sender.Checked = False Then
            Exit Sub
        End If
        sender.Checked = False
        clrLog()
        If File.Exists(fileScript) Then
            Timer_Idle.Enabled = False
            ' The tick handler runs on the UI thread, so it can't fire until parsing below has
            ' finished.
            Timer_Script.Enabled = True
            Dim str As String = File.ReadAllText(fileScript)
            arrayScript = Split(str, vbCrLf)
            LengthLines = arrayScript.Length
            Dim newLengthLines As Integer = 0
            Dim index As Integer
            ' Keeps only lines that contain "):" after position 0 and don't start with "/". The
            ' kept text starts three characters past "):", so "(1): FREQ 10" keeps "FREQ 10". Kept
            ' lines are packed to the front of arrayScript. An empty line throws in Substring and
            ' is skipped.
            For i = 0 To LengthLines - 1
                str = arrayScript(i)
                Try
                    index = str.IndexOf("):")
                    If str.Substring(0, 1) = "/" Then
                        index = 0
                    End If
                    If index > 0 Then
                        arrayScript(newLengthLines) = str.Substring(index + 3)
                        newLengthLines = newLengthLines + 1
                    End If
                Catch ex As Exception
                End Try
            Next
            LengthLines = newLengthLines
            indexLine = 0
            sweepsMode = True

        End If

    End Sub

    Private Sub Timer_Script_Tick(sender As Object, e As EventArgs) Handles Timer_Script.Tick
        Dim str As String
        ' The timer is switched off on the tick that sends index LengthLines-1, so the last kept
        ' line is still sent. With no kept line nothing is sent.
        If indexLine >= LengthLines - 1 Then
            Timer_Script.Enabled = False
            Timer_Idle.Enabled = True
        End If
        If indexLine >= LengthLines Then Exit Sub
        str = arrayScript(indexLine)
        setTxData(str)
        ComboBox_cmdLog.Items.Add(str)
        indexLine += 1
        ' Progress is the share of lines already sent. With 4 kept lines, it shows 50% after the
        ' second send.
        txScript()
    End Sub

    Function check_new_FW_ver() As Boolean
        ' Reads the firmware label from its fourth character on as an integer and compares it with
        ' the fixed threshold. Non-numeric text makes CInt throw to the caller.
        If CInt(Label_FW.Text.Substring(3)) >= 2019050000 Then
            Return True
        End If
        Return False
    End Function
    Function addPrCmd(strCmd As String) As String
        If check_new_FW_ver() = False Then
            Return strCmd
        End If
        ' On newer firmware the command is doubled around "Pr", so ">" becomes ">Pr>". Older
        ' firmware gets it unchanged.
        strCmd = strCmd + "Pr" + strCmd
        Return strCmd
    End Function

    Sub get_FileRun()
        Label_FileProg.Text = txCmdRet("R98")
    End Sub

    Sub enableFrqDisplay(en As Boolean)
        Label_FW_Upgrade.Visible = Not en
        Label_Frq.Visible = en
        GroupBox_Basic.Visible = en
    End Sub

    Sub stop_Timer_Code()
        strCode = ""
        Timer_Code.Enabled = False
        ' A delay of 2 makes the next two idle ticks blink the upgrade label. The first of those
        ' ticks brings back the frequency display.
        Timer_Idle_delay = 2
        Timer_Idle.Enabled = True
        CheckBox_FW_Download.Checked = False
        Label_FW_Upgrade.Text = "FW Upgrade completed !"
    End Sub
    Sub txScript()
        Label_Script.Visible = True
        Dim barIndex As Byte = CByte((LengthLines - (LengthLines - indexLine)) / LengthLines * 100)
        Label_Script.Text = barIndex.ToString("0#") + "%"
        Label_Script.Visible = True
    End Sub
    Sub updateProgStatus()
        ' Same percentage as txScript, computed over the firmware lines. It is taken before each
        ' batch, so it reflects lines sent by earlier ticks.
        Dim barIndex As Byte = CByte((LengthLines - (LengthLines - indexLine)) / LengthLines * 100)
        Label_FW_Upgrade.Text = "F/W Upgrade " + barIndex.ToString("0#") + "%"
        Label_FW_Upgrade.ForeColor = Drawing.Color.Green
    End Sub
    Function txCodeLine(strLine As String) As Boolean
        ' strLine carries a leading "=", so characters 5 to 12 are the eight hex digits after the
        ' record type and count. In an S3 record these are its 32-bit address. A line shorter than
        ' 13 characters throws, which ends the download in Timer_Code_Tick.
        Dim strAdd As String = strLine.Substring(5, 8)
        Dim indexAddLine As Integer = "&H" + strAdd
        setTxData(strLine)
        Return False

    End Function
    Private Sub Timer_Code_Tick(sender As Object, e As EventArgs) Handles Timer_Code.Tick

        Dim strLine As String = ""
        Const BLOCK As Integer = 1000
        Timer_Idle_delay = 1
        Try
            updateProgStatus()
            ' The bounds are inclusive, so each tick sends BLOCK + 1 = 1001 lines. The first empty
            ' line, such as the one Split leaves after a final CRLF, ends the download. Running
            ' past the array end also throws into the Catch, which ends it.
            For index = 0 To BLOCK
                strLine = arrayCode(indexLine)
                If strLine = "" Then
                    stop_Timer_Code()
                    Exit Sub
                End If
                txCodeLine("=" + strLine)
                indexLine += 1
            Next
        Catch ex As Exception
            stop_Timer_Code()

        End Try

    End Sub

    Sub startDownload(strFile As String)
        If File.Exists(strFile) Then
            ' The whole form stays disabled for the download. Idle polling is off and Timer_Code
            ' drives the transfer.
            Me.Enabled = False
            setTxData("*" + getDateStr())

            Timer_Idle.Enabled = False
            Timer_Code.Enabled = True
            enableFrqDisplay(False)
            strCode = File.ReadAllText(strFile)
            ' The file is read before these deletes, so its content is already in memory even if
            ' strFile is one of the deleted paths.
            deleteFile("C:\SOLLATIX\FILE0001.srec")
            deleteFile("C:\SOLLATIX\FILE0002.srec")
            arrayCode = Split(strCode, vbCrLf)
            LengthLines = arrayCode.Length

            indexLine = 0
        End If

    End Sub
    Private Sub CheckBox_FW_Download_Click(sender As Object, e As EventArgs) Handles CheckBox_FW_Download.Click
        If sender.Checked = True Then
            startDownload(splitSrecFile())
        End If
    End Sub

    Private Sub CheckBox_Revert_Click(sender As Object, e As EventArgs) Handles CheckBox_Revert.Click
        setTxData(addPrCmd(">"))
        deleteFile(FILE_ZIP_APP)
    End Sub

    Private Sub CheckBox_debug_Click(sender As Object, e As EventArgs) Handles CheckBox_debug.Click
        setTxData(addPrCmd("^"))
        ' Revert can't be used while debug mode is checked.
        CheckBox_Revert.Enabled = Not CheckBox_debug.Checked
    End Sub

    Private Sub txtStopFreqNorm_TextChanged(sender As Object, e As EventArgs) Handles txtStopFreqNorm.TextChanged, txtStartFreqNorm.TextChanged, txtStopFreqFast.TextChanged, txtStartFreqFast.TextChanged, txtFreqStep.TextChanged
    End Sub

    Private Sub txtFreqPoints_TextChanged(sender As Object, e As EventArgs) Handles txtFreqPoints.TextChanged
        If sender.text Is Nothing = False Then
            Try
                ' Text at or above MAX_POINTS is replaced by 32767. Non-numeric text is left as it
                ' is.
                If CInt(txtFreqPoints.Text) >= MAX_POINTS Then
                    txtFreqPoints.Text = (32767).ToString()
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Sub updateMsg()
        updateTrigColor()
    End Sub
    Sub save_RAM2FLASH()
        ' The point count is set to listLength so that Tx_ListRun runs the whole uploaded list.
        Label_List.Text = listLength.ToString
        TextBox_Points.Text = Label_List.Text

        If CheckBox_saveFLASH.Checked = True Then
            ' These sleeps block the UI thread for one second each: once before the FLASH save and
            ' once before the run command.
            Thread.Sleep(1000)
            listCmdSave()
        End If
        CheckBox_saveFLASH.Checked = False
        CheckBox_saveRAM.Checked = False
        GroupBox_listUpload.Enabled = True
        Thread.Sleep(1000)
        Tx_ListRun()
    End Sub
    Sub updateMemCopy()
        If ComboBox_listEdit.Text = "" Then
            CheckBox_Edit.Enabled = False
        Else
            CheckBox_Edit.Enabled = True
        End If
        CheckBox_saveFLASH.Enabled = CheckBox_Edit.Enabled
        CheckBox_saveRAM.Enabled = CheckBox_Edit.Enabled
    End Sub

    Sub sweepModeRunMode()
        ' Software trigger with point trigger leaves these controls as they are. Any other
        ' combination disables the sweep count and Start while Run is selected.
        If RadioButton_TrigSW.Checked = True And RadioButton_trigPoint.Checked = True Then
        Else

            TextBox_Sweeps.Enabled = Not RadioButton_Run.Checked
            Button_Start.Enabled = Not RadioButton_Run.Checked
        End If
    End Sub
    Sub sweepModePowerOn(run As Boolean)
        ' In sweep mode every settings group and the connection button are locked. Outside sweep
        ' mode nothing changes.
        If sweepsMode = True Then
            ButtonCom.Enabled = False
            RadioButton_Run.Enabled = False
            GroupBox_listUpload.Enabled = False
            GroupBox_List.Enabled = False
            GroupBox_Fast.Enabled = False
            GroupBox_Norm.Enabled = False
            CheckBox_info.Enabled = False
            GroupBox_Basic.Enabled = False
            GroupBox_Frq.Enabled = False
            GroupBox_Mode.Enabled = False
            grpSweepDir.Enabled = False
            GroupBox_TrigSrc.Enabled = False
            GroupBox_TrigType.Enabled = False
            CheckBox_SrcExt.Enabled = False
            CheckBox_SrcInt.Enabled = False
            GroupBox_Tx.Enabled = False
        End If

    End Sub


    Sub sweepMode(run As Boolean)
        ' With run True, each control is enabled only outside sweep mode. Start stays enabled
        ' under software and point trigger so that points can be stepped by hand. The fast, list
        ' and upload groups are only disabled here, never re-enabled. With run False nothing
        ' changes.
        If run = True Then
            ButtonCom.Enabled = Not sweepsMode
            RadioButton_Run.Enabled = Not sweepsMode
            CheckBox_info.Enabled = Not sweepsMode
            CheckBox_SrcExt.Enabled = Not sweepsMode
            CheckBox_SrcInt.Enabled = Not sweepsMode

            GroupBox_User.Enabled = Not sweepsMode

            GroupBox_Basic.Enabled = Not sweepsMode
            GroupBox_Mode.Enabled = Not sweepsMode
            grpSweepDir.Enabled = Not sweepsMode
            GroupBox_TrigSrc.Enabled = Not sweepsMode
            GroupBox_TrigType.Enabled = Not sweepsMode
            GroupBox_Norm.Enabled = Not sweepsMode
            GroupBox_Tx.Enabled = Not sweepsMode
            Button_Start.Enabled = Not sweepsMode
            If RadioButton_TrigSW.Checked = True And RadioButton_trigPoint.Checked = True Then
                Button_Start.Enabled = True
            End If
            TextBox_Sweeps.Enabled = Not sweepsMode
            If sweepsMode = True Then
                GroupBox_Fast.Enabled = Not sweepsMode
                GroupBox_listUpload.Enabled = Not sweepsMode
                GroupBox_List.Enabled = Not sweepsMode
            End If
        End If
    End Sub
    ''' <summary>
    ''' A True return means this idle tick was spent blinking the sweep status, and Timer_Idle_Tick
    ''' stops there.
    ''' </summary>
    Function updateSweepHwPoint() As Boolean
        If sweepsMode = False Then
            Return False
        End If

        If RadioButton_TrigSW.Checked = True And RadioButton_trigPoint.Checked = True Then
            Return False
        End If

        ' On the first blink after the temperature showed, the status text is rebuilt from the
        ' checked trigger buttons. With HW and Full checked it reads " <HW> <Full> <sweep button
        ' text> Mode".
        If Label_Temp.Visible = True Then
            Label_Temp.Visible = False
            Label_Frq.Text = ""
            If RadioButton_TrigSW.Checked = True Then
                Label_Frq.Text += " " + RadioButton_TrigSW.Text
            End If
            If RadioButton_TrigHW.Checked = True Then
                Label_Frq.Text += " " + RadioButton_TrigHW.Text
            End If
            If RadioButton_trigFull.Checked = True Then
                Label_Frq.Text += " " + RadioButton_trigFull.Text
            End If
            If RadioButton_trigPoint.Checked = True Then
                Label_Frq.Text += " " + RadioButton_trigPoint.Text
            End If
            Label_Frq.Text += " " + Button_Sweep.Text + " Mode"
        End If

        ' Toggling on every call makes the status and sweep button blink at the idle rate.
        Label_Frq.Visible = Not Label_Frq.Visible
        Button_Sweep.Visible = Label_Frq.Visible
        Return True
    End Function
    Private Sub Timer_Idle_Tick(sender As Object, e As EventArgs) Handles Timer_Idle.Tick
        Dim str As String = ""
        ' Idle polling pauses while the script button shows YellowGreen or while idle is
        ' unchecked.
        If Button_Script.BackColor = Drawing.Color.YellowGreen Then
            Exit Sub
        End If
        If CheckBox_Idle.Checked = False Then
            Exit Sub
        End If
        ' Countdown after a firmware download. Starting from 2, the first tick blinks the label
        ' and restores the frequency display, the second tick only blinks, and the third polls as
        ' normal.
        If Timer_Idle_delay > 0 Then
            Label_FW_Upgrade.Visible = Not Label_FW_Upgrade.Visible
            Timer_Idle_delay -= 1
            If Timer_Idle_delay = 1 Then
                enableFrqDisplay(True)
            End If
        Else

            If updateSweepHwPoint() = True Then
                Exit Sub
            End If
            If ButtonCom_flag = True Then
            Else
                ButtonCom.Visible = Not ButtonCom.Visible
            End If

            str = getFrq()
            getTemp()
            newZip()
            ' An empty frequency, from power off or a non-numeric reply, skips the state refresh
            ' below.
            If str = "" Then
                Exit Sub
            End If

            If Label_Temp.ForeColor = Drawing.Color.Red Then
                Label_Temp.Visible = Not Label_Temp.Visible
            End If

            Try


                ' Outside sweep mode the whole GUI is resynced from the device and the stall
                ' counter is cleared. In sweep mode only the stall check runs. Exceptions from
                ' either path are swallowed.
                If sweepsMode = False Then
                    getAckState()
                    cfgInit()
                    updateSweep()
                    updateMemCopy()
                    checkSrc("")
                    sweepModeRunMode()
                    countSweepStart = 0
                Else
                    checkSweepMode(str)

                End If
            Catch
            End Try
        End If
    End Sub

    Function presentFrqNormal(frq As String) As String
        If IsNumeric(frq) = False Then
            Return ""
        End If
        ' The format gives nine or ten decimals and drops a leading zero. "100.5" shows as
        ' "100.500000000MHz" and "0.5" as ".500000000MHz".
        Label_Frq.Text = CDbl(frq).ToString(".000000000#") + "MHz"
        Label_Frq.ForeColor = Drawing.Color.Green
        Return frq
    End Function

    Function getFrq() As String
        ' Keeps the last good reading between calls so the device is queried only when needed.
        Static lastFrq As String = ""
        If strPower = "POWEROFF" Then
            Label_Frq.Text = "RF Module OFF"
            Return ""

        Else
            ' The device is queried only when the label is empty or the form's own ForeColor isn't
            ' green. presentFrqNormal colors only the label.
            If (Label_Frq.Text = "") Or Me.ForeColor <> Drawing.Color.Green Then
                lastFrq = presentFrqNormal(txCmdRet("R16"))
            End If
        End If
        Return lastFrq

    End Function
    Function getSweepBusy() As String
        Return txCmdRet("SWE:BUSY?")

    End Function
    Function checkSweepMode(str As String) As Boolean
        ' Point trigger, full trigger and BIN display skip the stall check.
        If RadioButton_trigPoint.Checked = True Or RadioButton_trigFull.Checked = True Or CheckBox_BIN_Show.Checked = True Then
            Return True
        End If

        Static lastFrq As String = ""
        ' Counts idle readings where the frequency text has not changed. The counter isn't reset
        ' when the frequency changes, so the tenth matching reading, which need not be
        ' consecutive, triggers a busy query. Sweep mode ends only if the device answers
        ' "SWE:BUSY:NO".
        If lastFrq = str Then
            countSweepStart += 1
            If countSweepStart < 10 Then
                Return True
            End If

            countSweepStart = 0

            If getSweepBusy() = "SWE:BUSY:NO" Then
                sweepsMode = setSweepStop()
            End If
        End If
        lastFrq = str
        Return True
    End Function

    Private Sub CheckBox_Hex_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Hex.CheckedChanged
        CheckBox_Hex.Text = "HEX-"

        If CheckBox_Hex.Checked = True Then
            CheckBox_Hex.Text += "ASCII"
        Else
            CheckBox_Hex.Text += "Binary"
        End If
    End Sub

    Private Sub CheckBox_BIN_Show_Click(sender As Object, e As EventArgs) Handles CheckBox_BIN_Show.Click
        ComboBox_BIN_Tx.Text = ""

        If CheckBox_BIN_Show.Checked = True Then
            setTxData("DIAG:BIN:YES")
        End If
    End Sub

    Function checkRdCmd(str As String) As String
        If CheckBox_SPI_Tx.Checked = False Then
            Return ""
        End If
        Dim len As Integer = 0
        ' Read commands only work in SPI mode. The first two characters choose how many reply
        ' bytes to reserve, and any other prefix returns "" so the caller sends the command
        ' directly.
        Select Case str.Substring(0, 2)
            Case "01"
                len = 11
            Case "02"
                len = 1
            Case "04"
                len = 6
            Case "07"
                len = 1
            Case "10"
                len = 1
            Case Else
                Return ""
        End Select
        ' The command is padded with "#" and cut to (len + 1) * 2 characters. For example, "04"
        ' with six reply bytes becomes "04" followed by twelve "#".
        str += "################################"
        len += 1
        str = str.Substring(0, len * 2)
        Return str
    End Function

    Function getRxFile() As String
        If File.Exists(Rx_FILE) = False Then
            Return ""
        End If

        ' The reply file is deleted after reading, so each reply is returned only once.
        Dim ret As String = File.ReadAllText(Rx_FILE)
        File.Delete(Rx_FILE)
        Return ret

    End Function
    Sub setBIN(setVal As Boolean)
        CheckBox_BIN.Checked = setVal
        ' Idle polling is paused while BIN mode is on so that polls don't interleave with binary
        ' traffic.
        Timer_Idle.Enabled = Not CheckBox_BIN.Checked
    End Sub
    Private Sub Button_StopBIN_Click(sender As Object, e As EventArgs) Handles Button_StopBIN.Click
        ' In SPI mode BIN mode stays on. Otherwise it is cleared and idle polling resumes.
        If CheckBox_SPI_Tx.Checked = False Then
            setBIN(False)
        End If
        ComboBox_BIN_Tx.Text = "20"
        txCmd(ComboBox_BIN_Tx.Text)
    End Sub

    Sub updateBIN_Tx(cmd As String)
        Static lastBinTx As String = ""

        ' A send is added to the history only when it differs from the previous one. Repeats that
        ' are not in a row are added again.
        If lastBinTx <> ComboBox_BIN_Tx.Text Then
            ComboBox_BIN_Tx.Items.Add(ComboBox_BIN_Tx.Text)

        End If
        lastBinTx = ComboBox_BIN_Tx.Text
    End Sub

    Private Sub Button_SendBin_Click(sender As Object, e As EventArgs) Handles Button_SendBin.Click

        Dim cmd As String
        Try
            setBIN(True)
            ComboBox_BIN_Rx.Text = ""
            cmd = ComboBox_BIN_Tx.Text
            updateBIN_Tx(cmd)
            Dim cmdRet As String = checkRdCmd(cmd)
            If cmdRet <> "" Then
                ' Read commands are sent twice, half a second apart, before the reply file is
                ' read. The first two reply characters are dropped. An empty reply throws in
                ' Substring and leaves the Rx box empty. BIN mode is left on until Button_StopBIN
                ' is used.
                txCmd(cmdRet)
                Thread.Sleep(500)
                txCmd(cmdRet)
                Thread.Sleep(500)
                cmdRet = getRxFile()

                ComboBox_BIN_Rx.Text = cmdRet.Substring(2)
            Else
                ComboBox_BIN_Rx.Text = txCmdRet(cmd)
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
