' Drives the sweep controls of the instrument form. It builds List, Normal or Fast sweep commands
' from the selected mode and sends them through txCmd. It keeps buttons, labels and the command
' log in step with whether a sweep is running. It also checks frequency and point settings,
' changes numeric fields with the mouse wheel, polls temperature and reference source, and runs
' list erase, save and copy commands. A sweep counts as stopped when Button_Sweep and Button_Start
' are both Transparent, and the sweepsMode flag decides whether the sweep button label may change.
' Start handlers call setStopColor and updateSender before sending anything.
Imports System.IO

Imports System.Threading
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The label is only rebuilt while no sweep is running. It appends every enabled group's name,
    ''' so two enabled groups would give something like "Sweep ListNormal".
    ''' </summary>
    Public Sub setSweepMode()
        If sweepsMode = False Then
            Button_Sweep.Text = "Sweep "
            If GroupBox_List.Enabled = True Then Button_Sweep.Text += "List"
            If GroupBox_Norm.Enabled = True Then Button_Sweep.Text += "Normal"
            If GroupBox_Fast.Enabled = True Then Button_Sweep.Text += "Fast"
            ' A sweep count has no use under point triggering, so the box is hidden then.
            TextBox_Sweeps.Visible = Not RadioButton_trigPoint.Checked
        End If
    End Sub
    ''' <summary>
    ''' Builds the command for the selected mode, shows it in the log box and refreshes the related
    ''' controls. The static str keeps the last command between calls. When the command changes, the
    ''' log text switches between green and black so the change is visible. For example, a first
    ''' call returning "X" differs from "" and toggles the colour, while a repeat call with "X"
    ''' returns early and leaves the colour alone.
    ''' </summary>
    Public Function updateSweep() As String
        Static str As String = ""
        Dim strTemp = ""
        If RadioButton_List.Checked Then strTemp = txListMode()
        If RadioButton_Norm.Checked Then strTemp = txSweepMode("NORM", txtFreqStep.Text)
        If RadioButton_Fast.Checked Then strTemp = txSweepMode("FAST", txtFreqPoints.Text)
        ComboBox_cmdLog.Text = strTemp
        updateSweepModes()
        setSweepMode()
        checkValidSweep()
        updateMsg()
        If str = strTemp Then
            Return strTemp
        End If
        If ComboBox_cmdLog.ForeColor = Color.Green Then
            ComboBox_cmdLog.ForeColor = Color.Black
        Else
            ComboBox_cmdLog.ForeColor = Color.Green
        End If
        str = strTemp
        Return strTemp
    End Function
    ''' <summary>
    ''' Transparent on both buttons is the stopped marker that setSweepStop and Button_Sweep_Click
    ''' test.
    ''' </summary>
    Public Sub setStopColor()
        Button_Sweep.BackColor = Color.Transparent
        Button_Start.BackColor = Color.Transparent
        Button_Sweep.BackColor = Color.Transparent
    End Sub
    Public Sub setSweepModeRun(ByVal en As Boolean)
        sweepsMode = en
    End Sub
    Public Sub setSweepStop_GUI()
        setStopColor()
        sweepsMode = False
        sweepMode(True)
        Label_Frq.Text = ""
        Label_Frq.Visible = True
        Label_Temp.Visible = True
        Button_Sweep.Visible = True
    End Sub

    ''' <summary>
    ''' Sends LIST:STOP whatever mode is selected, then resets the GUI and list upload state. It
    ''' returns False in every case.
    ''' </summary>
    Public Function SweepStop() As Boolean
        txCmd("LIST:STOP")
        setSweepStop_GUI()
        stopListUpload()
        Return False
    End Function

    Public Function setSweepStop() As Boolean
        ' If nothing is running, no stop command is sent.
        If Button_Sweep.BackColor = Color.Transparent And Button_Start.BackColor = Color.Transparent Then Return False
        Return SweepStop()
    End Function
    ''' <summary>
    ''' sweepsMode is set first, so setSweepMode leaves the button label alone while the sweep runs.
    ''' </summary>
    Public Sub setSweepInit()
        sweepsMode = True
        ListBoxRxIn.Text = ""
        TxSweep(ComboBox_cmdLog.Text)
        ComboBox_cmdLog.Items.Add(ComboBox_cmd_Tx.Text)
    End Sub
    ''' <summary>
    ''' Any change of trigger, direction or mode stops the current sweep first. Choosing List also
    ''' asks the device to copy the list from flash to RAM.
    ''' </summary>
    Private Sub RadioButton_SweepStop(sender As Object, e As EventArgs) Handles Button_Stop.Click, RadioButton_trigFull.Click, RadioButton_trigPoint.CheckedChanged, rdoSweepDownUp.Click, rdoSweepUpDown.Click, rdoSweepDn.Click, rdoSweepUp.Click, RadioButton_TrigHW.Click, RadioButton_TrigSW.Click, RadioButton_Fast.Click, RadioButton_Norm.Click, RadioButton_List.Click
        SweepStop()
        If sender.name = "RadioButton_List" Then flash2RAM()
    End Sub

    Private Sub Button_Sweep_Click(sender As Object, e As EventArgs) Handles Button_Sweep.Click
        ' A non-transparent button means a sweep is already active, so repeat clicks are ignored.
        If Button_Sweep.BackColor <> Color.Transparent Then Exit Sub
        setStopColor()
        updateSender(sender)
        setSweepInit()
        sweepMode(RadioButton_Run.Checked)
    End Sub

    Private Sub Button_Start_Click(sender As Object, e As EventArgs) Handles Button_Start.Click
        setStopColor()
        updateSender(sender)
        startRun()
        sweepsMode = True
        sweepMode(True)
    End Sub
    Public Sub startRun()
        Dim str As String = ""
        If RadioButton_List.Checked Then str = "LIST:START "
        If RadioButton_Norm.Checked Then str = "SWE:NORM:FREQ:START "
        If RadioButton_Fast.Checked Then str = "SWE:FAST:FREQ:START "
        ' Pads the count to at least four digits, so "7" becomes "0007" and "12345" stays as it
        ' is. Non-numeric text makes CInt throw here.
        TextBox_Sweeps.Text = CInt(TextBox_Sweeps.Text).ToString("000#")
        txCmd(str + TextBox_Sweeps.Text)
    End Sub
    Public Sub update_SWTrig(sender As Object)
        If RadioButton_List.Checked Then runList(sender)
        If RadioButton_Norm.Checked Then runNorm(sender)
        If RadioButton_Fast.Checked Then runFast(sender)
    End Sub

    ''' <summary>
    ''' Clamps a list point to the count shown in Label_List. For example, "150" with a label of 100
    ''' gives "100".
    ''' </summary>
    Public Function checkValidListPoint(ByVal strList As String) As String
        If (CInt(strList) > CInt(Label_List.Text)) Then Return Label_List.Text
        Return strList
    End Function

    ''' <summary>
    ''' Applies the wheel delta to the control's numeric text. A result of "0" is raised to "1", and
    ''' text that cannot be parsed is reset to "1".
    ''' </summary>
    Public Sub updateText_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            sender.text = (checkVal(e.Delta, CDbl(sender.text))).ToString()
            If sender.text = "0" Then sender.text = "1"
        Catch ex As Exception
            sender.text = "1"
        End Try
    End Sub
    ''' <summary>
    ''' Turning the wheel over the send button edits the point box and keeps it within the list
    ''' length.
    ''' </summary>
    Private Sub Button_sendList_MouseWheel(sender As Object, e As MouseEventArgs) Handles Button_sendList.MouseWheel
        updateText_MouseWheel(TextBox_Points, e)
        TextBox_Points.Text = checkValidListPoint(TextBox_Points.Text)
    End Sub
    Private Sub TextBox_Points_MouseWheel(sender As Object, e As MouseEventArgs) Handles TextBox_Points.MouseWheel
        updateText_MouseWheel(sender, e)
        sender.Text = checkValidListPoint(sender.Text)

    End Sub

    Private Sub textBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles TextBox_ListSave.MouseWheel, TextBox_DwellTimeFast.MouseWheel, TextBox_numOfSweepsFast.MouseWheel, txtFreqPoints.MouseWheel, TextBox_numOfLists.MouseWheel, TextBox_DwellTimeList.MouseWheel, TextBox_DwellTimeNorm.MouseWheel, TextBox_numOfSweepsNorm.MouseWheel
        updateText_MouseWheel(sender, e)
    End Sub

    Private Sub textBox_freq_MouseWheel(sender As Object, e As MouseEventArgs) Handles textBox_Frq.MouseWheel, TextBox_FrqList.MouseWheel, txtStartFreqFast.MouseWheel, txtStopFreqFast.MouseWheel, txtFreqStep.MouseWheel, txtStartFreqNorm.MouseWheel, txtStopFreqNorm.MouseWheel
        updateText_MouseWheel(sender, e)
    End Sub


    ''' <summary>
    ''' Scales a value by its unit label, with "mlHz" as factor 1 and each larger unit worth 1000
    ''' times the one before. For example, "2.5" with "MHz" gives 2.5e9. An unknown label or
    ''' unparsable text returns 0.
    ''' </summary>
    Public Function getSelectedFrq(ByVal frqType As String, ByVal frqVal As String) As Double
        Dim fr = 0.0
        Try
            Select Case frqType
                Case "mlHz"
                    fr = CDbl(frqVal) * 1
                Case "Hz"
                    fr = CDbl(frqVal) * 1000
                Case "kHz"
                    fr = CDbl(frqVal) * 1000000
                Case "KHz"
                    fr = CDbl(frqVal) * 1000000
                Case "MHz"
                    fr = CDbl(frqVal) * 1000000000
                Case "GHz"
                    fr = CDbl(frqVal) * 1000000000000
            End Select
        Catch ex As Exception

        End Try
        Return fr
    End Function
    Public Sub checkValidSweep_Norm()
        Dim frqStart = getSelectedFrq(Label_param_FrqStartNorm.Text, txtStartFreqNorm.Text)
        Dim frqStop = getSelectedFrq(Label_param_FrqStopNorm.Text, txtStopFreqNorm.Text)
        Dim frqStep = getSelectedFrq(Label_param_FrqStepNorm.Text, txtFreqStep.Text)
        Dim ret As Double = 0
        ' The point count is the span divided by the step, rounded. For example, 1000 to 2000 MHz
        ' in 10 MHz steps gives 100. A zero or invalid step leaves 0, which is shown as an error.
        If frqStep > 0 Then ret = (frqStop - frqStart) / frqStep
        ret = Math.Round(ret)
        If ret < 1 Or ret > MAX_POINTS Then
            Label_points.Text = "Attention!Error in Freq. Settings=" + ret.ToString()
            Label_points.BackColor = Color.Red
        Else
            Label_points.Text = "Max Points are in OK " + ret.ToString()
            Label_points.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' This only turns the box red. checkValidSweep sets it back to WhiteSmoke before each check.
    ''' </summary>
    Public Sub checkValidSweep_Fast()
        Label_points.Text = ""
        Try
            If (CInt(txtFreqPoints.Text) > MAX_POINTS) Then
                txtFreqPoints.BackColor = Color.Red
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub checkValidSweep()
        txtFreqPoints.BackColor = Color.WhiteSmoke
        If RadioButton_Norm.Checked Then checkValidSweep_Norm()
        If RadioButton_Fast.Checked Then checkValidSweep_Fast()
    End Sub

    ''' <summary>
    ''' The static flag is set from the button state on the first click and then flips on every
    ''' click. This makes the radio button work as an on/off toggle.
    ''' </summary>
    Private Sub RadioButton_Run_Click(sender As Object, e As EventArgs) Handles RadioButton_Run.Click
        Static flg As Boolean = Not RadioButton_Run.Checked
        sender.checked = flg
        flg = Not flg
    End Sub

    Private Sub RadioButton_infiniteList_CheckedChanged(sender As Object, e As EventArgs)
        sender.checked = Not sender.checked
    End Sub
    ''' <summary>
    ''' Clears the infinite option and shows the count box with a count of 1.
    ''' </summary>
    Public Sub updateInfTrig(ByVal sender1 As Object, ByVal sender2 As Object)
        sender1.checked = False
        sender2.visible = True
        sender2.Text = "1"
    End Sub

    ''' <summary>
    ''' Stops any sweep, then switches between infinite and single. For example, a count of "3"
    ''' becomes "0" with the option checked and the box hidden, while "0" becomes "1" with it
    ''' unchecked. A non-numeric count throws.
    ''' </summary>
    Public Sub updateInfinite(ByVal sender1 As Object, ByVal sender2 As Object)
        setSweepStop()
        If CInt(sender2.Text) > 0 Then
            sender2.Text = "0"
            sender1.checked = True
        Else
            sender2.Text = "1"
            sender1.checked = False
        End If
        sender2.visible = Not sender1.checked
    End Sub
    Private Sub RadioButton_infiniteList_Click(sender As Object, e As EventArgs) Handles RadioButton_infiniteList.Click
        updateInfinite(RadioButton_infiniteList, TextBox_numOfLists)
    End Sub
    Private Sub RadioButton_infiniteNorm_Click(sender As Object, e As EventArgs) Handles RadioButton_infiniteNorm.Click
        updateInfinite(RadioButton_infiniteNorm, TextBox_numOfSweepsNorm)
    End Sub

    Private Sub RadioButton_infiniteFast_Click(sender As Object, e As EventArgs) Handles RadioButton_infiniteFast.Click
        updateInfinite(RadioButton_infiniteFast, TextBox_numOfSweepsFast)
    End Sub
    ''' <summary>
    ''' Line2Read is zero-based. TotalLine comes from the caller and is not checked against the
    ''' file, which is read in full on every call.
    ''' </summary>
    Public Function ReadALine(ByVal File_Path As String, ByVal TotalLine As Integer, ByVal Line2Read As Integer) As String
        If TotalLine <= Line2Read Then Return "No Such Line"
        Return File.ReadAllLines(File_Path)(Line2Read)
    End Function
    Public Sub clrLog()
        ComboBox_cmd_Tx.Items.Clear()
        ComboBox_cmd_Rx.Items.Clear()
        ComboBox_cmdLog.Items.Clear()
        ComboBox_cmd_Tx.Text = ""
        ComboBox_cmd_Rx.Text = ""
        ComboBox_cmdLog.Text = ""
        ComboBox_BIN_Tx.Text = ""
        ComboBox_BIN_Rx.Text = ""
    End Sub
    Private Sub CheckBox_ClearLog_Click(sender As Object, e As EventArgs) Handles CheckBox_ClearLog.Click
        ' The checkbox works as a one-shot button and is unticked straight after clearing.
        If CheckBox_ClearLog.Checked Then clrLog()
        CheckBox_ClearLog.Checked = False
    End Sub
    Private Sub CheckBox_enToolTip_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_enToolTip.CheckedChanged
        ToolTip1.Active = CheckBox_enToolTip.Checked
    End Sub

    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        Label_name.Visible = True
    End Sub
    ''' <summary>
    ''' Called repeatedly as a poll. Once a temperature is shown, only every tenth call reaches the
    ''' device. The limit from "R61" is read once and cached, but a returned 0 makes it be asked for
    ''' again next time. Any error is ignored.
    ''' </summary>
    Public Sub getTemp()
        Try
            If CheckBox_Get.Checked = False Then Exit Sub
            Static tempLimit As Integer = 0
            Static ss As Integer = 0
            If Label_Temp.Text <> "" Then
                ss += 1
                If ss < 10 Then Exit Sub
                ss = 0
            End If
            If tempLimit = 0 Then
                tempLimit = CInt(txCmdRet("R61"))
                Label_TempLimit.Text = tempLimit.ToString()
            End If

            Dim str As String = txCmdRet("T")
            ' Only a signed reply is shown as the temperature.
            If (str.Substring(0, 1) = "+") Or (str.Substring(0, 1) = "-") Then Label_Temp.Text = str
            lockStatus(txCmdRet("?"))

            Static val As Integer = 0
            Try
                ' Reads the two digits after the sign. With a limit of 60, "+58" makes the label
                ' red and hides or shows it on each poll, so it blinks.
                val = CInt(str.Substring(1, 2))
                If val >= tempLimit - 2 Then
                    Label_Temp.ForeColor = Color.Red
                    Label_Temp.Visible = Not Label_Temp.Visible
                Else
                    Label_Temp.ForeColor = Color.Green
                    Label_Temp.Visible = True
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
    End Sub
    Public Sub updateSrcRef()
        TextBox_addr_NOVO.Text = "52"
        readCfg(TextBox_addr_NOVO)
        lockStatus(txCmdRet("?"))
    End Sub
    Public Sub clrSrcRef()
        CheckBox_SrcInt.Checked = False
        CheckBox_SrcExt.Checked = False
    End Sub

    ''' <summary>
    ''' A non-empty str sends the new source and sets the counter to 4, so the increment below
    ''' reaches 5 and the source is read back in the same call. Otherwise it is read every fifth
    ''' call. A reply other than INT or EXT leaves both boxes unticked.
    ''' </summary>
    Public Sub checkSrc(ByVal str As String)
        If CheckBox_Get.Checked = False Then Exit Sub
        Static i As Integer = 0
        If str <> "" Then
            TxCmdStr("ROSC:SOUR " + str)
            i = 4
        End If
        i += 1
        If i < 5 Then Exit Sub
        i = 0
        str = TxCmdStr("ROSC:SOUR ?")
        clrSrcRef()
        If str = "INT" Then CheckBox_SrcInt.Checked = True
        If str = "EXT" Then CheckBox_SrcExt.Checked = True
    End Sub
    Private Sub CheckBox_SrcExt_Click(sender As Object, e As EventArgs) Handles CheckBox_SrcExt.Click
        ' Ticking one source unticks the other, so the two boxes behave as an exclusive pair, and
        ' unticking does nothing.
        If sender.Checked = False Then Exit Sub
        CheckBox_SrcInt.Checked = False
        checkSrc("Ext")
        updateSrcRef()
    End Sub

    Private Sub CheckBox_SrcInt_Click(sender As Object, e As EventArgs) Handles CheckBox_SrcInt.Click
        If sender.Checked = False Then Exit Sub
        CheckBox_SrcExt.Checked = False
        checkSrc("Int")
        updateSrcRef()
    End Sub
    ''' <summary>
    ''' Converts the list frequency to MHz before comparing it with frqMin and frqMax. For example,
    ''' "1.5" in GHz becomes 1500. GHz values are compared only with frqMax, and an unknown unit
    ''' passes.
    ''' </summary>
    Public Function checkValidFrq(ByVal param As String) As Boolean
        Try
            If TextBox_FrqList.Text = "" Then Return False
            Dim frq = CDbl(TextBox_FrqList.Text)
            Select Case param
                Case "GHz"
                    frq *= 1000
                    If frq > frqMax Then Return False
                Case "MHz"
                    frq *= 1
                    If frq > frqMax Or frq < frqMin Then Return False
                Case "kHz"
                    frq /= 1000
                    If frq > frqMax Or frq < frqMin Then Return False
                Case "Hz"
                    frq /= 1000000
                    If frq > frqMax Or frq < frqMin Then Return False
            End Select
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


    Public Sub listCmdErase()
        Label_Frq.Text = ""
        GroupBox_listUpload.Enabled = False
        txCmd("LIST:ERAS:FLASH")
        ' Sleeps for 3 s on the calling thread while the device erases, with the upload group
        ' disabled meanwhile.
        Thread.Sleep(3000)
        GroupBox_listUpload.Enabled = True
    End Sub
    Public Sub listCmdSave()
        txCmd("LIST:SAV")
        ' Waits 1 ms for each list point given in Label_List.
        Thread.Sleep(1 * CInt(Label_List.Text))
    End Sub
    ''' <summary>
    ''' Splits an uploaded list into lines and starts sending from index 1. The length is the line
    ''' count minus 2, so five lines give 3. A length at or above MAX_POINTS is reported and
    ''' replaced by 32767.
    ''' </summary>
    Public Sub setListCmds(ByVal str As String)
        listIndex = 1
        arrayListFile = Split(str, vbCrLf)
        listLength = arrayListFile.Length - 2
        If listLength >= MAX_POINTS Then
            MsgBox("List " + listLength.ToString() + "> max points of " + MAX_POINTS.ToString())
            listLength = 32767
        End If
    End Sub
    Public Sub clrListButtons()
        Button_sendList.BackColor = Color.Transparent
    End Sub
    Public Sub updateListButtons(ByVal sender As Object)
        clrListButtons()
        updateSender(sender)
    End Sub
    ''' <summary>
    ''' Hands control back to the idle timer and stops the list upload timer. It always returns
    ''' True.
    ''' </summary>
    Public Function stopListUpload() As Boolean
        Timer_Idle.Enabled = True
        Timer_list.Enabled = False
        clrListButtons()
        GroupBox_SweepCtrl.Enabled = True
        Return True
    End Function
    Public Sub flash2RAM()
        txCmd("LIST:COPY:REQ")
    End Sub
    Public Sub updateAutoCopy()
        If updateNOVO_info("22") = "YES" Then
            CheckBox_AutoCopy.Checked = True
            Exit Sub
        End If
        CheckBox_AutoCopy.Checked = False
    End Sub
    ''' <summary>
    ''' Sends the new auto-copy state and then reads item "22" back from the device.
    ''' </summary>
    Private Sub CheckBox_AutoCopy_Click(sender As Object, e As EventArgs) Handles CheckBox_AutoCopy.Click
        Dim str = "List:Copy:Auto:"
        If CheckBox_AutoCopy.Checked Then
            str += "YES"
        Else
            str += "NO"
        End If
        txCmd(str)
        updateNOVO_info("22")
    End Sub

    Private Sub CheckBox_RAM2FLASH_Click(sender As Object, e As EventArgs) Handles CheckBox_RAM2FLASH.Click
        listCmdSave()
        CheckBox_RAM2FLASH.Checked = False
    End Sub


    Private Sub Button_listProgManual_Click(sender As Object, e As EventArgs) Handles Button_listProgManual.Click
        Dim str As String
        ' Produces for example "LIST:PVEC 5,100MHz,0," followed by the list dwell time, from point
        ' 5, frequency 100 and unit MHz.
        str = "LIST:PVEC " + TextBox_Points.Text + "," + TextBox_FrqList.Text + Label_param_FrqSet.Text + ",0," + dwellTimeList()

        txCmd(str)
    End Sub

    Public Sub TxSweep(ByVal str As String)
        ' When continuous run is selected, ",RUN" is added to the sweep command.
        If RadioButton_Run.Checked Then str += ",RUN"
        txCmd(str)
    End Sub
End Class
