Imports System.IO
Imports Xunit

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    <Fact>
    Public Sub Protocol_ExtractsFramesAndCountsEmptyReads()
        ' Returns the text between the two markers, and empty when either marker is missing.
        Assert.Equal("ab", Protocol.GetStrBetween("x[ab]y", "[", "]"))
        Assert.Equal("", Protocol.GetStrBetween("x[ab", "[", "]"))
        Assert.Equal("", Protocol.GetStrBetween("xab]", "[", "]"))
        ' A frame with five dot fields after the header comes back space-joined; shorter frames or
        ' text without brackets give an empty string.
        Assert.Equal("a b c d e", Protocol.setRxData("[h.a.b.c.d.e]"))
        Assert.Equal("", Protocol.setRxData("[h.a.b]"))
        Assert.Equal("", Protocol.setRxData("no frame"))
        Dim rx = "A"
        ' Appends the chunk to the buffer passed ByRef and returns its length.
        Assert.Equal(2, Protocol.RxData("BC", rx))
        Assert.Equal("ABC", rx)
        ' Empty reads return −1 four times in a row, then 0 on the fifth, and leave the buffer
        ' unchanged.
        Assert.Equal({-1, -1, -1, -1, 0}, Enumerable.Range(0, 5).Select(Function(i) Protocol.RxData("", rx)))
        ' The checksum of "AB" is expected to be 3.
        Assert.Equal(CByte(3), Protocol.CalcChecksum("AB"))
    End Sub

    <Fact>
    Public Sub Frequencies_ScaleByUnitAndCheckThePoints()
        Using rig As New Rig(False)
            ' Results are in millihertz: 2.5 GHz = 2.5e12, 1 kHz = 1e6, and the unit "mlHz" passes
            ' the value through.
            Assert.Equal(2500000000000.0, rig.Form.getSelectedFrq("GHz", "2.5"))
            Assert.Equal(1000000.0, rig.Form.getSelectedFrq("KHz", "1"))
            Assert.Equal(7.0, rig.Form.getSelectedFrq("mlHz", "7"))
            ' An unknown unit or a non-number gives 0 rather than an error.
            Assert.Equal(0.0, rig.Form.getSelectedFrq("THz", "1"))
            Assert.Equal(0.0, rig.Form.getSelectedFrq("MHz", "abc"))
            rig.Ctl(Of TextBox)("txtStartFreqNorm").Text = "2"
            rig.Ctl(Of TextBox)("txtStopFreqNorm").Text = "1"
            rig.Ctl(Of TextBox)("txtFreqStep").Text = "1"
            rig.Form.checkValidSweep_Norm()
            ' Points are (stop − start) / step: (1 − 2) / 1 = −1, shown as an error in red.
            Assert.Equal("Attention!Error in Freq. Settings=-1", rig.Text("Label_points"))
            Assert.Equal(Color.Red, rig.Ctl(Of Label)("Label_points").BackColor)
            rig.Ctl(Of TextBox)("txtStopFreqNorm").Text = "40"
            rig.Ctl(Of TextBox)("txtFreqStep").Text = "1"
            rig.Ctl(Of TextBox)("txtStartFreqNorm").Text = "0"
            rig.Form.checkValidSweep_Norm()
            ' With start 0, stop 40 and step 1 there are 40 points, which passes.
            Assert.Equal("Max Points are in OK 40", rig.Text("Label_points"))
            rig.Ctl(Of TextBox)("txtStopFreqNorm").Text = "40000"
            rig.Ctl(Of TextBox)("txtFreqStep").Text = "1"
            rig.Form.checkValidSweep_Norm()
            ' 40000 points is over the limit and shows as an error with its count.
            Assert.Equal("Attention!Error in Freq. Settings=40000", rig.Text("Label_points"))
        End Using
    End Sub

    <Fact>
    Public Sub SweepParameters_TriggerDirectionAndCommands()
        Using rig As New Rig(False)
            ' Dwell and count are followed by two zero fields.
            Assert.Equal("10S, 3, 0, 0", rig.Form.params("10S", "3"))
            rig.Ctl(Of RadioButton)("RadioButton_TrigHW").Checked = True
            rig.Ctl(Of RadioButton)("RadioButton_trigPoint").Checked = True
            rig.Ctl(Of RadioButton)("rdoSweepDownUp").Checked = True
            ' Hardware trigger per point gives 2, and down-up direction gives 3.
            Assert.Equal("2", rig.Form.SweepTrigger())
            Assert.Equal("3", rig.Form.SweepDirection())
            rig.Ctl(Of RadioButton)("RadioButton_TrigSW").Checked = True
            ' Software trigger per point gives 3.
            Assert.Equal("3", rig.Form.SweepTrigger())
            rig.Ctl(Of RadioButton)("RadioButton_trigFull").Checked = True
            rig.Ctl(Of RadioButton)("RadioButton_TrigHW").Checked = True
            ' Hardware trigger for the full sweep gives 1.
            Assert.Equal("1", rig.Form.SweepTrigger())
            rig.Ctl(Of RadioButton)("rdoSweepDownUp").Checked = False
            Assert.Equal("2", rig.Form.SweepDirection())
            ' A non-numeric count throws InvalidCastException instead of being checked.
            Assert.Throws(Of InvalidCastException)(Function() rig.Form.params("1S", "x"))
            rig.Ctl(Of TextBox)("txtStartFreqFast").Text = "1"
            rig.Ctl(Of TextBox)("txtStopFreqFast").Text = "2"
            rig.Ctl(Of TextBox)("txtFreqPoints").Text = "100"
            ' Fast mode builds the command from the start and stop in GHz, the point count and a
            ' fixed dwell; its last two fields are the trigger 1 and direction 2 set above.
            ' Building it also selects the Fast radio button.
            Assert.Equal("SWE:FAST:FREQ : SETUP1GHz,2GHz,100,0,100uS, 1, 1, 2", rig.Form.txSweepMode("FAST", ""))
            Assert.True(rig.Ctl(Of RadioButton)("RadioButton_Fast").Checked)
            ' List mode ends in the same trigger and direction fields.
            Assert.Equal("LIST: SETUP0S, 0, 1, 2", rig.Form.txListMode())
            rig.Ctl(Of TextBox)("TextBox_Sweeps").Text = "5"
            rig.Form.startRun()
            ' startRun pads the sweep count to four digits: 5 becomes 0005.
            Assert.Equal("0005", rig.Text("TextBox_Sweeps"))
        End Using
    End Sub

    <Fact>
    Public Sub CommandFilters_HistoryAndQueries()
        Using rig As New Rig(False)
            ' Frequency commands, queries and DIAG:BIN:YES are accepted, while a leading "?" and
            ' LIST:SAV are rejected.
            Assert.True(rig.Form.filterCmd("F12"))
            Assert.True(rig.Form.filterCmd("FREQ?"))
            Assert.True(rig.Form.filterCmd("DIAG:BIN:YES"))
            Assert.False(rig.Form.filterCmd("?ABC"))
            Assert.False(rig.Form.filterCmd("LIST:SAV"))
            ' A lowercase r16 and SWE:BUSY? count as queries; FREQ? and *RST do not.
            Assert.True(rig.Form.QueryCmd("r16"))
            Assert.True(rig.Form.QueryCmd("SWE:BUSY?"))
            Assert.False(rig.Form.QueryCmd("FREQ?"))
            Assert.False(rig.Form.QueryCmd("*RST"))
        End Using
    End Sub

    <Fact>
    Public Sub BinaryCommands_EncodeAndCheckLength()
        Using rig As New Rig(False)
            ' After the two-character code the rest is split into fields that depend on the code:
            ' 15 takes a 4- and a 2-character field, each followed by a space, and an unknown code
            ' keeps the rest whole.
            Assert.Equal("15 AABB CC ", rig.Form.encodeBinCmd("15AABBCC"))
            Assert.Equal("99 ABC", rig.Form.encodeBinCmd("99ABC"))
            ' Fields the input is too short for are left out, and a single character throws.
            Assert.Equal("15 ", rig.Form.encodeBinCmd("15AA"))
            Assert.Throws(Of ArgumentOutOfRangeException)(Function() rig.Form.encodeBinCmd("1"))
            ' 0C needs its fields spaced out; the same data run together fails.
            Assert.True(rig.Form.checkWrCmd("0C 0102030405 06"))
            Assert.False(rig.Form.checkWrCmd("0C0102030405"))
            Assert.True(rig.Form.checkWrCmd("0E"))
            Assert.True(rig.Form.checkWrCmd("99ABCDEF"))
            ' The field layout for 4A, with its double space kept as produced.
            Assert.Equal("4A 01020304  05060708090A 0B0C 0D0E", rig.Form.encodeBinCmd("4A0102030405060708090A0B0C0D0E"))
            rig.Form.ComboBox_BIN_Tx.Text = "   "
            ' Text that is only spaces disables the send button.
            Assert.False(rig.Ctl(Of Button)("Button_SendBin").Enabled)
            rig.Form.updateListBox({"[h.a.b.c.d.e]", "[h.f.g.h.i.j]"})
            ' Each frame is unpacked as setRxData does before it is listed.
            Assert.Equal({"a b c d e", "f g h i j"}, rig.Form.ListBoxRx.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub ListLines_CountAndFormat()
        Using rig As New Rig()
            rig.Form.setListCmds("Point,Frequency,Unit,Dwell,Unit" & vbCrLf & "7, 1.5,GHz, 20,uS" & vbCrLf & "8,900,MHz,1,S" & vbCrLf)
            ' Each call sends the next line with spaces trimmed and returns False while lines
            ' remain.
            Assert.False(rig.Form.setListCmd(True))
            Assert.True(rig.Got("LIST:PVEC7,1.5GHz,0,20uS"))
            ' The last line returns True; the label shows the last point (8), while the count and
            ' the run use the number of lines (2).
            Assert.True(rig.Form.setListCmd(False))
            Assert.Equal("100% List:8", rig.Text("Label_Load"))
            Assert.Equal("2", rig.Text("Label_List"))
            Assert.True(rig.Got("LIST:PVEC:RUN2"))
            rig.Form.setListCmds("h" & vbCrLf & "1,1000" & vbCrLf)
            ' Called directly, a line that is short of fields throws rather than showing a
            ' message.
            Assert.Throws(Of IndexOutOfRangeException)(Function() rig.Form.setListCmd(True))
        End Using
    End Sub

    <Fact>
    Public Sub Firmware_BankChoiceAndSplit()
        Using rig As New Rig()
            ' Both forms of the S2 line yield bank 300.
            Assert.Equal("300", rig.Form.getSrecAddr("S0" & vbCrLf & "S214300000"))
            Assert.Equal("300", rig.Form.getSrecAddr("S2143300"))
            Assert.Equal("300", rig.Form.getAvailibleAddr(JobTests.Image("200"), JobTests.Image("300")))
            ' The order of the two images doesn't change the choice.
            Assert.Equal("300", rig.Form.getAvailibleAddr(JobTests.Image("300"), JobTests.Image("200")))
            rig.Form.setTxData(">")
            Assert.True(rig.Got(">"))
            ' Once ">" has been sent, the choice becomes 200.
            Assert.Equal("200", rig.Form.getAvailibleAddr(JobTests.Image("200"), JobTests.Image("300")))
            JobTests.WritePackage()
            ' Unpacks the package, writes the image for the chosen bank (200 here) to
            ' FILE0001.srec and labels it, then deletes both the package and the unpacked file.
            Assert.Equal("C:\SOLLATIX\FILE0001.srec", rig.Form.splitSrecFile())
            Assert.Equal(JobTests.Image("200"), File.ReadAllText("C:\SOLLATIX\FILE0001.srec"))
            Assert.Equal("200K FILE0001", rig.Text("Label_FileProg"))
            Assert.False(File.Exists("C:\SOLLATIX\FILE0000.srec"))
            Assert.False(File.Exists("C:\SOLLATIX\FILE0000.srec.gz"))
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareVersion_ReadFromConfig()
        Const CFG = "E:\SOLLATIX\SOLLATIX-0520\src\config.h"
        Using rig As New Rig(False)
            File.Delete(CFG)
            ' A missing config gives an empty version.
            Assert.Equal("", rig.Form.updateCfg())
            Try
                File.WriteAllText(CFG, "#define X 1" & vbLf & "#define FW_VER ""05202019120101""")
                ' The FW_VER value is found past other defines, and its first four characters are
                ' dropped.
                Assert.Equal("2019120101", rig.Form.updateCfg())
                File.WriteAllText(CFG, "#define FW 1")
                ' A config with no FW_VER throws ArgumentOutOfRangeException.
                Assert.Throws(Of ArgumentOutOfRangeException)(Function() rig.Form.updateCfg())
            Finally
                File.Delete(CFG)
            End Try
        End Using
    End Sub
End Class
