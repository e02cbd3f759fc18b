Imports System.IO
Imports System.Globalization
Imports System.IO.Compression
Imports System.Threading
Imports Xunit

''' <summary>One test for each job of the main window, through the window as a user drives it.</summary>
Public Class JobTests
    ''' <summary>
    ''' Frequency text the live display shows once connected; several tests wait for the display to
    ''' come back to it after a reset or power-on.
    ''' </summary>
    Const FRQ As String = "1000.000000000MHz"

    <Fact>
    Public Sub Start_MakesTheListFromTheTemplate()
        Rig.InRunFolder()
        ' The list file is deleted first, so the assert passes only if starting the form writes it
        ' again with the same content as the run folder's List.csv.
        File.Delete("C:\SOLLATIX\List.csv")
        ' False skips the connection wait, so the copy must come from constructing and showing the
        ' form alone.
        Using rig As New Rig(False)
            Assert.Equal(File.ReadAllText("List.csv"), File.ReadAllText("C:\SOLLATIX\List.csv"))
        End Using
    End Sub

    <Fact>
    Public Sub Connect_FindsTheModuleOnCom3()
        Using rig As New Rig()
            ' Rig() has already waited for the connection on COM3, so the first command in the
            ' module log is the one the scan sent to find it.
            Assert.Equal("R0", rig.Sent()(0))
            Assert.Equal(Color.YellowGreen, rig.Form.ButtonCom.BackColor)
        End Using
        ' A port that opens but never answers is closed again, and the scan goes on to the module.
        Dim silent As New ProcessStartInfo("socat", "pty,link=COM3,raw,echo=0 EXEC:""sleep 60""") With {.UseShellExecute = False}
        ' Drops the preload variable inherited from the test process, so socat starts without it.
        silent.EnvironmentVariables.Remove("LD_PRELOAD")
        ' Removing a leftover COM3 link lets socat create it fresh; sleep keeps the pty open for
        ' 60 s without ever answering.
        File.Delete("COM3")
        Dim quiet = Process.Start(silent)
        ' The module now listens on COM4, so reaching it proves the scan gave up on the silent
        ' COM3; 20 s leaves room for that port's timeout.
        Using rig As New Rig(False, "COM4")
            Assert.True(rig.Wait(Function() rig.Form.cboComPort.Text = "COM4" AndAlso rig.Text("Label_Model") <> "", 20000))
        End Using
        ' Killed by hand because sleep would otherwise hold COM3 for the full 60 s.
        quiet.Kill()
    End Sub

    <Fact>
    Public Sub UnitInfo_ShownOnConnectAndOnUpdate()
        Using rig As New Rig()
            ' All these labels are filled from the module's answers during the connection that
            ' Rig() waits for.
            Assert.Equal("Model:VS-6000 SN:SN000123", rig.Text("Label_Model"))
            Assert.Equal("FW:2019051315", rig.Text("Label_FW"))
            Assert.Equal("FW:2019043010 (2nd Ver.)", rig.Text("Label_New_FW"))
            Assert.Equal("Pass", rig.Text("txtHealth"))
            Assert.Equal("Locked", rig.Text("TextBox_PLL"))
            Assert.Equal("100-16000", rig.Text("txtFminMax"))
            Assert.Equal("+45.2", rig.Text("Label_Temp"))
            Assert.True(rig.Wait(Function() rig.Form.CheckBox_SrcInt.Checked))
            ' Switches the module to the external reference directly, so only the fresh read that
            ' CheckBox_info triggers can change the PLL box.
            rig.Form.setTxData("ROSC:SOUR EXT")
            rig.Click("CheckBox_info")
            Assert.True(rig.Wait(Function() rig.Text("TextBox_PLL") = "UnLocked"))
        End Using
    End Sub

    <Fact>
    Public Sub LiveDisplay_FollowsTheModule()
        Using rig As New Rig()
            ' Wait pumps the form's messages, so the timer-driven display refresh runs while it
            ' polls.
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = FRQ))
            ' Changes the frequency without the form's own controls; the display must catch up on
            ' its own.
            rig.Form.setTxData("F1500")
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "1500.000000000MHz"))
            Assert.Equal(Color.Green, rig.Ctl(Of Label)("Label_Temp").ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub Power_ButtonTurnsTheOutputOffAndOn()
        Using rig As New Rig()
            ' Once connected, ButtonCom acts as the power toggle; Got waits up to 3 s for the
            ' module to log the command.
            rig.Click("ButtonCom")
            Assert.True(rig.Got("POWEROFF"))
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "RF Module OFF"))
            Assert.True(rig.Ctl(Of Label)("Label_PowerOn").Visible)
            ' getState must report the output as off while the display shows the OFF text.
            Assert.False(rig.Form.getState())
            rig.Click("ButtonCom")
            Assert.True(rig.Got("POWERON"))
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = FRQ))
        End Using
    End Sub

    <Fact>
    Public Sub SetFrequency_SendsAndRejectsNonNumbers()
        Using rig As New Rig()
            rig.Ctl(Of TextBox)("textBox_Frq").Text = "1234.5"
            ' The typed value goes out unchanged after F, and the display shows it in MHz with
            ' nine decimals.
            rig.Click("Button_send_FRQ")
            Assert.Contains("F1234.5", rig.Sent())
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "1234.500000000MHz"))
            rig.Ctl(Of TextBox)("textBox_Frq").Text = "12x"
            rig.Click("Button_send_FRQ")
            ' Non-numeric input turns the box red, and the whole log is checked to show it was
            ' never sent.
            Assert.Equal(Color.Red, rig.Ctl(Of TextBox)("textBox_Frq").BackColor)
            Assert.DoesNotContain("F12x", rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub BasicCommands_ShowAnswersAndMarkPower()
        Using rig As New Rig()
            rig.Form.ComboBox_SCPI.Text = "OUTP:STAT ?"
            rig.Click("Button_SendSCPIcmd")
            ' The answer to a query typed in the SCPI box appears in label_cmd_Rx.
            Assert.Equal("ON", rig.Text("label_cmd_Rx"))
            rig.Form.ComboBox_SCPI.Text = "POWEROFF"
            rig.Click("Button_SendSCPIcmd")
            ' POWEROFF typed as a command marks ButtonCom red, as the power button does.
            Assert.Equal(Color.Red, rig.Form.ButtonCom.BackColor)
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "RF Module OFF"))
            rig.Form.ComboBox_SCPI.Text = "POWERON"
            rig.Click("Button_SendSCPIcmd")
            ' After POWERON sent this way, the display is expected at this frequency, not at FRQ.
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "12345.123456789MHz"))
        End Using
    End Sub

    <Fact>
    Public Sub Resets_SendTheirCommands()
        Using rig As New Rig()
            ' Moving off FRQ first means the display can only return to FRQ if the synth reset
            ' took effect.
            rig.Form.setTxData("F2000")
            rig.Click("Button_RstSynth")
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = FRQ))
            rig.Click("Button4")
            ' Button4 is clicked before the factory restore; afterwards *RCL0, *RST and SR must
            ' each appear in the log, in any order.
            rig.Click("Button_FactoryRestore")
            Assert.True(rig.Got("*RCL0"))
            Assert.Contains("*RST", rig.Sent())
            Assert.Contains("SR", rig.Sent())
        End Using
    End Sub

    <Fact>
    Public Sub UserDefaults_SaveAndRecallSlot()
        Using rig As New Rig()
            ' RadioButton20 picks the slot that the *SAV2 and *RCL2 checks below expect.
            rig.Ctl(Of RadioButton)("RadioButton20").Checked = True
            rig.Form.setTxData("F1500")
            rig.Click("Button_saveCur")
            rig.Form.setTxData("F1700")
            ' The frequency is saved at 1500, moved to 1700 and recalled, so reading 1500 proves
            ' the slot kept the saved state.
            rig.Click("Button_Recall")
            Assert.Contains("*SAV2", rig.Sent())
            Assert.Contains("*RCL2", rig.Sent())
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "1500.000000000MHz"))
        End Using
    End Sub

    <Fact>
    Public Sub Reference_SetAndReadBack()
        Using rig As New Rig()
            rig.Click("CheckBox_SrcExt")
            ' The logged command is expected in exactly this spacing and case.
            Assert.Contains("ROSC:SOURExt", rig.Sent())
            Assert.True(rig.Form.CheckBox_SrcExt.Checked)
            Assert.False(rig.Form.CheckBox_SrcInt.Checked)
            ' With the external reference selected, the PLL box reads UnLocked and Button_REF
            ' turns red.
            Assert.Equal("UnLocked", rig.Text("TextBox_PLL"))
            Assert.Equal(Color.Red, rig.Form.Button_REF.BackColor)
            rig.Click("CheckBox_SrcInt")
            Assert.True(rig.Form.CheckBox_SrcInt.Checked)
            Assert.Equal("Locked", rig.Text("TextBox_PLL"))
        End Using
    End Sub

    <Fact>
    Public Sub MemoryData_ReadsTheTypedAddress()
        Using rig As New Rig()
            ' Setting the address text alone triggers the read, with no click; the answer shows in
            ' TextBox_RdNovo and R61 is the last command sent.
            rig.Ctl(Of TextBox)("TextBox_addr_NOVO").Text = "61"
            Assert.Equal("70", rig.Text("TextBox_RdNovo"))
            Assert.Equal("R61", rig.Sent().Last())
        End Using
    End Sub

    <Fact>
    Public Sub SweepSetup_BuildsTheCommandAndChecksPoints()
        Using rig As New Rig()
            rig.Ctl(Of TextBox)("txtStartFreqNorm").Text = "1000"
            rig.Ctl(Of TextBox)("txtStopFreqNorm").Text = "2000"
            rig.Ctl(Of TextBox)("txtFreqStep").Text = "1"
            ' Each edit rebuilds the sweep command shown in ComboBox_cmdLog; the point count is
            ' (2000 − 1000) / 1 = 1000, which passes.
            Assert.True(rig.Wait(Function() rig.Form.ComboBox_cmdLog.Text = "SWE:NORM:FREQ : SETUP1000MHz,2000MHz,1MHz,0,500mS, 0, 0, 0"))
            Assert.Equal("Max Points are in OK 1000", rig.Text("Label_points"))
            rig.Click("RadioButton_TrigHW")
            ' Choosing the hardware trigger puts a warning on a yellow background.
            Assert.True(rig.Wait(Function() rig.Text("Label_msg").EndsWith("Make sure the Ext. trigger is connected!")))
            Assert.Equal(Color.Yellow, rig.Ctl(Of Label)("Label_msg").BackColor)
            rig.Ctl(Of TextBox)("txtFreqStep").Text = "0"
            ' A step of 0 gives an error label showing 0 rather than a point count.
            Assert.True(rig.Wait(Function() rig.Text("Label_points") = "Attention!Error in Freq. Settings=0"))
        End Using
    End Sub

    <Fact>
    Public Sub SweepRun_LocksUntilStopped()
        Using rig As New Rig()
            ' Only the stop changes; start 100 and step 50 come from the form's defaults, as the
            ' built command shows.
            rig.Ctl(Of TextBox)("txtStopFreqNorm").Text = "200"
            Assert.True(rig.Wait(Function() rig.Form.ComboBox_cmdLog.Text.Contains("200MHz,50MHz")))
            rig.Click("Button_Sweep")
            ' The command actually sent has no spaces and gets ",RUN" appended, unlike the text
            ' shown in the log box.
            Assert.Equal("SWE:NORM:FREQ:SETUP100MHz,200MHz,50MHz,0,500mS,0,0,0,RUN", rig.Sent().Last())
            Assert.False(rig.Ctl(Of GroupBox)("GroupBox_Mode").Enabled)
            ' While the sweep runs, the mode group is locked and the module reports itself busy.
            Assert.Equal("SWE:BUSY:YES", rig.Form.txCmdRet("SWE:BUSY?"))
            rig.Click("Button_Stop")
            Assert.True(rig.Got("LIST:STOP"))
            Assert.True(rig.Ctl(Of GroupBox)("GroupBox_Mode").Enabled)
            rig.Click("RadioButton_Run")
            Assert.True(rig.Wait(Function() rig.Form.Button_Start.Enabled))
            rig.Click("Button_Start")
            ' The Start command carries the sweep count padded to four digits, the same padding
            ' startRun gives in RuleTests.
            Assert.True(rig.Got("SWE:NORM:FREQ:START0001"))
        End Using
    End Sub

    <Fact>
    Public Sub ListUpload_SendsEveryPointThenRunsTheLast()
        Using rig As New Rig()
            ' Three points in three units, so the upload can be checked against each unit as
            ' written.
            File.WriteAllText("C:\SOLLATIX\Three.csv", "Point,Frequency,Unit,Dwell,Unit" & vbCrLf & "1,1100,MHz,5,mS" & vbCrLf & "2,1.2,GHz,5,mS" & vbCrLf & "3,1300000,kHz,5,mS" & vbCrLf)
            rig.Click("RadioButton_List")
            rig.Form.ComboBox_listEdit.Text = "Three.csv"
            rig.Click("CheckBox_saveFLASH")
            Assert.True(rig.Wait(Function() rig.Sent().Contains("LIST:PVEC:RUN3")))
            Assert.Equal("100% List:3", rig.Text("Label_Load"))
            ' Commands logged before the first point line are dropped, so only the upload sequence
            ' is compared.
            Dim sent = rig.Sent().SkipWhile(Function(c) Not c.StartsWith("LIST:PVEC")).ToArray()
            ' Each row becomes LIST:PVEC<point>,<value><unit>,0,<dwell><unit>,_,_,F with the value
            ' kept as typed (1.2GHz is not converted); LIST:SAV follows for the FLASH save, then
            ' the run of the last point.
            Assert.Equal({"LIST:PVEC1,1100MHz,0,5mS,_,_,F", "LIST:PVEC2,1.2GHz,0,5mS,_,_,F", "LIST:PVEC3,1300000kHz,0,5mS,_,_,F", "LIST:SAV", "LIST:PVEC:RUN3"}, sent)
            ' Point 3 is 1300000 kHz, which the display shows as 1300 MHz.
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "1300.000000000MHz"))
            ' A line short of fields, or a file that can't be read, stops with a message and gives
            ' the controls back.
            File.WriteAllText("C:\SOLLATIX\Bad.csv", "Point,Frequency,Unit,Dwell,Unit" & vbCrLf & "1,1100,MHz,5,mS" & vbCrLf & "2,1200" & vbCrLf)
            rig.Form.ComboBox_listEdit.Text = "Bad.csv"
            ' Message closes the box it finds and returns its caption; NotNull only checks that
            ' some box came up.
            Assert.NotNull(rig.Message(Sub() rig.Click("CheckBox_saveRAM")))
            Assert.True(rig.Ctl(Of GroupBox)("GroupBox_listUpload").Enabled)
            Assert.True(rig.Form.GroupBox_SweepCtrl.Enabled AndAlso rig.Form.Timer_Idle.Enabled)
            ' Missing.csv is never written, so reading it fails.
            rig.Form.ComboBox_listEdit.Text = "Missing.csv"
            Assert.NotNull(rig.Message(Sub() rig.Click("CheckBox_saveRAM")))
            Assert.True(rig.Form.GroupBox_SweepCtrl.Enabled AndAlso rig.Form.Timer_Idle.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ListUpkeep_RecallCopyEraseAndSize()
        Using rig As New Rig()
            ' Two points are written straight to the module, so the count read below comes from
            ' the module itself.
            rig.Form.setTxData("LIST:PVEC 1,1100MHz,0,1mS")
            rig.Form.setTxData("LIST:PVEC 2,1200MHz,0,1mS")
            ' Clicking the count label reads the number of stored points.
            rig.Click("Label_List")
            Assert.Equal("2", rig.Text("Label_List"))
            rig.Ctl(Of TextBox)("TextBox_Points").Text = "2"
            rig.Click("Button_sendList")
            ' Sending 2 points runs up to point 2, which is 1200 MHz.
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "1200.000000000MHz"))
            rig.Click("CheckBox_RAM2FLASH")
            rig.Click("CheckBox_AutoCopy")
            ' After auto-copy is switched on, its read-back (R22 in the log) shows YES.
            Assert.Equal("YES", rig.Text("TextBox_RdNovo"))
            rig.Click("Button1")
            ' Button1 erases the list, and the count reads 0 again.
            Assert.Equal("0", rig.Text("Label_List"))
            Dim upkeep = {"LIST:PVEC:RUN2", "LIST:SAV", "List:Copy:Auto:YES", "R22", "LIST:ERAS:FLASH"}
            Assert.True(rig.Got("LIST:ERAS:FLASH"))
            ' Starting at the run command, only the five listed commands are kept, each once, and
            ' they must come in this order; any other commands between them are ignored.
            Assert.Equal(upkeep, rig.Sent().SkipWhile(Function(c) c <> upkeep(0)).Where(Function(c) upkeep.Contains(c)).Distinct())
        End Using
    End Sub

    <Fact>
    Public Sub CommandLog_SendsAndClears()
        Using rig As New Rig()
            rig.Form.ComboBox_cmd_Tx.Text = "FREQ 1.5GHz"
            rig.Click("Button_Tx")
            ' The space typed in the command is gone in what is sent; 1.5 GHz then shows as 1500
            ' MHz.
            Assert.Contains("FREQ1.5GHz", rig.Sent())
            Assert.True(rig.Wait(Function() rig.Text("Label_Frq") = "1500.000000000MHz"))
            ' The history keeps the command in its sent form.
            Assert.Contains("FREQ1.5GHz", rig.Form.ComboBox_cmd_Tx.Items.Cast(Of String))
            rig.Click("CheckBox_ClearLog")
            Assert.Equal(0, rig.Form.ComboBox_cmd_Tx.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Script_SendsItsLinesOnePerTick()
        Using rig As New Rig()
            ' Only the outcomes asserted below are pinned: the line starting with a slash is never
            ' sent, F1300 goes out before F1400, and the answer to R61 reaches the receive
            ' history.
            File.WriteAllText("C:\SOLLATIX\SCRIPT.txt", "0): R61" & vbCrLf & "/1): F900" & vbCrLf & "1): F1300" & vbCrLf & "no marker" & vbCrLf & "2): F1400" & vbCrLf)
            ' A double-click on the sweep group reveals the otherwise hidden control group that
            ' holds the script box.
            rig.Click("GroupBox_Sweep", "OnDoubleClick")
            Assert.True(rig.Ctl(Of GroupBox)("GroupBox_CTRL").Visible)
            rig.Click("CheckBox_Script")
            Assert.True(rig.Wait(Function() rig.Text("Label_Script") = "100%"))
            Assert.True(rig.Got("F1400"))
            Dim sent = rig.Sent()
            Assert.DoesNotContain("F900", sent)
            ' A lower bound of 0 also proves F1300 was sent at all.
            Assert.InRange(Array.IndexOf(sent, "F1300"), 0, Array.IndexOf(sent, "F1400"))
            Assert.True(rig.Wait(Function() rig.Form.ComboBox_cmd_Rx.Items.Contains("70")))
            File.WriteAllText("C:\SOLLATIX\SCRIPT.txt", "F1700" & vbCrLf)
            rig.Click("CheckBox_Script")
            ' Clicking the script box a second time, even with a fresh script on disk, must not
            ' send F1700 within 1.5 s.
            Assert.False(rig.Wait(Function() rig.Sent().Contains("F1700"), 1500))
            rig.Click("CheckBox_ScriptRecord")
            rig.Form.setTxData("F1500")
            ' With recording on, a command sent through setTxData must also land in Tx_Script.txt.
            Assert.True(rig.Got("F1500"))
            Assert.Contains("F1500", File.ReadAllLines("C:\SOLLATIX\Tx_Script.txt"))
        End Using
    End Sub

    ''' <summary>One firmware image for the bank at 200K or 300K.</summary>
    Public Shared Function Image(bank As String) As String
        ' The bank text is spliced into both the S2 and S8 lines, so the two images differ only
        ' there; the bank-choice tests rely on that.
        Return "S00600004844521B" & vbCrLf & "S214" & bank & "0000102030405060708090A0B0C0D0E0F1C2" & vbCrLf & "S804" & bank & "000DB" & vbCrLf
    End Function

    ''' <summary>A package as the packaging job writes it: version, then the 200K and 300K images.</summary>
    Public Shared ReadOnly Package As String = "2019120101#" & vbCr & Image("200") & "#" & vbCr & Image("300")

    ''' <summary>Puts the package where the download job looks for it.</summary>
    Public Shared Sub WritePackage()
        ' Disposing the writer first flushes it into the gzip stream, which then closes the file,
        ' so the form only ever sees a complete package.
        Using gz As New GZipStream(File.Create("C:\SOLLATIX\FILE0000.srec.gz"), CompressionMode.Compress), w As New StreamWriter(gz)
            w.Write(Package)
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareDownload_SendsTheImageForTheFreeBank()
        Using rig As New Rig()
            WritePackage()
            ' The download box shows only once the package file is present.
            Assert.True(rig.Wait(Function() rig.Form.CheckBox_FW_Download.Visible))
            Dim culture = Thread.CurrentThread.CurrentCulture
            ' The click runs under a non-default culture, and the old culture comes back even if
            ' the click throws.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("de-CH")
            Try
                rig.Click("CheckBox_FW_Download")
            Finally
                Thread.CurrentThread.CurrentCulture = culture
            End Try
            Assert.True(rig.Wait(Function() rig.Text("Label_FW_Upgrade") = "FW Upgrade completed !"))
            ' The 300 bank's end line is the last line of the image, so once it arrives the whole
            ' image has been sent.
            Assert.True(rig.Got("=S804300000DB"))
            Dim sent = rig.Sent().SkipWhile(Function(c) Not c.StartsWith("*")).ToArray()
            ' The version stamp opens the download: an asterisk and 14 digits.
            Assert.Matches("^\*\d{14}$", sent(0))
            ' The three lines that follow are the 300 image, each prefixed with "=".
            Assert.Equal(Image("300").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) "=" & l), sent.Skip(1).Take(3))
            ' R12 then reports the first 10 digits of that stamp.
            Assert.Equal("VER:" & sent(0).Substring(1, 10), rig.Form.txCmdRet("R12"))
            rig.Click("CheckBox_Revert")
            Assert.True(rig.Got(">Pr>"))
            ' After the revert (>Pr>), the version is back to the one the FW label showed at
            ' connect.
            Assert.Equal("VER:2019051315", rig.Form.txCmdRet("R12"))
        End Using
    End Sub

    <Fact>
    Public Sub ToolTipsAndAuthorLabel()
        Using rig As New Rig(False)
            Dim tip As Control = Nothing
            ' Records which control the tooltip popped up for.
            AddHandler rig.Form.ToolTip1.Popup, Sub(s, e) tip = e.AssociatedControl
            rig.Click("Button_FactoryRestore", "OnMouseEnter")
            ' With tooltips not yet enabled, hovering must show none within 1.5 s.
            Assert.False(rig.Wait(Function() tip IsNot Nothing, 1500))
            rig.Click("Button_FactoryRestore", "OnMouseLeave")
            rig.Click("CheckBox_enToolTip")
            rig.Click("Button_FactoryRestore", "OnMouseEnter")
            Assert.True(rig.Wait(Function() tip Is rig.Ctl(Of Control)("Button_FactoryRestore"), 2000))
            ' A double-click on the picture reveals the author label.
            rig.Click("PictureBox1", "OnDoubleClick")
            Assert.True(rig.Ctl(Of Label)("Label_name").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Close_ClosesThePort()
        Using rig As New Rig()
            Assert.True(rig.Form.SerialPort1.IsOpen)
            rig.Form.Close()
            ' Closing the form must close the port; Rig's Dispose then closes an already closed
            ' form.
            Assert.False(rig.Form.SerialPort1.IsOpen)
        End Using
    End Sub
    <Fact>
    Public Sub FirmwarePackaging_FilesBuildOutputByAddressAndPacks()
        Const CFG = "E:\SOLLATIX\SOLLATIX-0520\src\config.h", BUILD = "E:\SOLLATIX\SOLLATIX-0520\Debug\SOLLATIX-0520.srec"
        Rig.InRunFolder()
        ' The form takes the version from FW_VER and drops its first four characters, as FW.txt
        ' below shows.
        File.WriteAllText(CFG, "#define FW_VER ""05202019120101""")
        Try
            Using rig As New Rig()
                ' The debug box appears only when the form finds the config file.
                Assert.True(rig.Form.CheckBox_debug.Visible)
                File.WriteAllText(BUILD, Image("200"))
                ' The first build output is taken away and kept until its partner image arrives.
                Assert.True(rig.Wait(Function() Not File.Exists(BUILD)))
                File.WriteAllText(BUILD, Image("300"))
                ' The second build completes the pair, and the package is written.
                Assert.True(rig.Wait(Function() File.Exists("C:\SOLLATIX\FILE0000.srec.gz")))
                Using r As New StreamReader(New GZipStream(File.OpenRead("C:\SOLLATIX\FILE0000.srec.gz"), CompressionMode.Decompress))
                    ' The package must match Package exactly: version, then the 200 image, then
                    ' the 300 image.
                    Assert.Equal(Package, r.ReadToEnd())
                End Using
                Assert.Equal("2019120101", File.ReadAllText("C:\SOLLATIX\FW.txt"))
            End Using
        Finally
            ' Cleans up so other tests don't see the config or a leftover package.
            File.Delete(CFG)
            File.Delete("C:\SOLLATIX\FILE0000.srec.gz")
        End Try
    End Sub
End Class
