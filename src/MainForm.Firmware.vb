' Validates hex commands typed into a combo box and packs or unpacks firmware images for a board
' upgrade. On the packing side, Timer_Upgrade_Tick calls srecFileUpdate to move a fresh FILE_SREC
' into its address slot, then calls saveSrecInOneFile to join both slots with a version string
' into one gzipped package. On the unpacking side, splitSrecFile decompresses that package, asks
' txCmdRet which region is current and writes out only the other image. Both sides share one
' layout: version, "#" plus CR, first image, "#" plus CR, second image. Hover handlers choose the
' form's Enter-key button, and the script helpers reset a script file in SOLLATIX_FOLDER.
Imports System.IO
Imports System.IO.Compression

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Const MLVS_FOLDER As String = "C:\MLVS\"
    Private Const MLVS_CFG As String = "E:\MLVS\MLVS-0520\src\config.h"
    Private Const MLVS_VER As String = "C:\MLVS\FW.txt"

#Region "Str cmd"
    '行为 cmd_str cmd_value
    Function checkWrCmd(str As String) As Boolean
        Dim i As Integer = 0
        str = str.Replace(" ", "")
        ' The first two hex digits select how many data bytes must follow the opcode. Any prefix
        ' not listed is accepted without a length check.
        Select Case str.Substring(0, 2)
            Case "0E"
                i = 0
            Case "0C"
                i = 6
            Case "06"
                i = 1
            Case "07"
                i = 1
            Case "1B"

                i = 2
            Case "26"
                i = 1
            Case "27"
                i = 1
            Case "4B"
                i = 0
            Case "4C"
                i = 0
            Case "22"
                i = 0
            Case "4A"
                i = 14
            Case "14"
                i = 2
            Case "21"
                i = 2
            Case "20"
                i = 0
            Case "15"
                i = 3
            Case "17"
                i = 23
            Case "1C"
                i = 27
            Case Else
                Return True
        End Select
        ' The opcode counts as one more byte, and each byte takes two hex characters. For example,
        ' "0C" gives (6 + 1) * 2 = 14 characters, while "0E" must be exactly its own 2 characters.
        i += 1
        i = i * 2
        If str.Length = i Then
            Return True
        Else
            Return False
        End If
    End Function

    Function checkValidCmd(sender As Object, str As String) As Boolean
        ' Rejects empty text and odd lengths, so "0C1" fails because a byte would be split.
        If str.Length Mod 2 > 0 Or str = "" Then
            Return False
        End If
        Return True
    End Function

    Private Sub ComboBox_BIN_Tx_TextChanged(sender As Object, e As System.EventArgs) Handles ComboBox_BIN_Tx.TextChanged
        If ComboBox_BIN_Tx.Text <> "" Then
            Dim str As String
            str = ComboBox_BIN_Tx.Text
            str = str.Replace(" ", "")
            ' Upper case is needed for the Select Case in checkWrCmd, which only matches
            ' upper-case hex such as "0C", not "0c".
            str = str.ToUpper
            ComboBox_BIN_Tx.Text = str
            Button_SendBin.Enabled = checkValidCmd(sender, str)
            ' checkWrCmd runs only after the even-length test passes on text that is not empty once
            ' the spaces are gone, so the Substring(0, 2) in it always has two characters.
            If Button_SendBin.Enabled Then
                Button_SendBin.Enabled = checkWrCmd(str)
            End If
            ' Green means the text passed both the even-length test and the opcode length test.
            If Button_SendBin.Enabled Then
                ComboBox_BIN_Tx.ForeColor = Color.Green
            Else
                ComboBox_BIN_Tx.ForeColor = Color.Red
            End If
        End If

    End Sub
#End Region

#Region "Edit"
    Private Sub ComboBox_listEdit_Click(sender As Object, e As System.EventArgs) Handles ComboBox_listEdit.Click
        updateFiles(sender, ".csv")
    End Sub
#End Region

#Region "Get Focus"
    Private Sub textBox_Frq_MouseHover(sender As Object, e As System.EventArgs) Handles textBox_Frq.MouseHover
        ' Pointing at a field makes Enter press the send button that belongs to that field.
        Me.AcceptButton = Button_send_FRQ
    End Sub

    Private Sub ComboBox_SCPI_MouseHover(sender As Object, e As System.EventArgs) Handles ComboBox_SCPI.MouseHover
        Me.AcceptButton = Button_SendSCPIcmd
    End Sub

    Private Sub ComboBox_cmd_Tx_MouseHover(sender As Object, e As System.EventArgs) Handles ComboBox_cmd_Tx.MouseHover
        Me.AcceptButton = Button_Tx
    End Sub
#End Region

    Private Sub CheckBox_ClearLog_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox_ClearLog.CheckedChanged
    End Sub

    Private Sub Label_List_Click(sender As Object, e As System.EventArgs) Handles Label_List.Click

        ' The label shows the raw reply that txCmdRet returns for the "LIST:PVEC:Size?" query.
        Label_List.Text = txCmdRet("LIST:PVEC:Size?")
    End Sub

    Private Sub GroupBox_Sweep_DoubleClick(sender As Object, e As System.EventArgs) Handles GroupBox_Sweep.DoubleClick
        GroupBox_CTRL.Visible = Not GroupBox_CTRL.Visible
    End Sub

    Public Sub newZip()
        '为真则其提示绿色提示
        CheckBox_FW_Download.Visible = System.IO.File.Exists(FILE_ZIP_APP)
        ' The Revert box is shown together with the download box, but it is never hidden here when
        ' the package file is missing.
        If CheckBox_FW_Download.Visible Then
            CheckBox_FW_Download.ForeColor = Color.Green
            CheckBox_Revert.Visible = CheckBox_FW_Download.Visible
        End If
    End Sub

#Region "AutoSRec File"
    Public Sub deleteFile(file As String)
        If System.IO.File.Exists(file) Then
            System.IO.File.Delete(file)
        End If
    End Sub

    Function getSrecAddr(str As String)
        ' Skips the line break (CR LF) and the first four characters of the second line, then
        ' takes three characters. For example, this gives "200" where srecFileRd takes "200000"
        ' from the same offset.
        str = str.Substring(str.IndexOf(vbNewLine) + 6, 3)
        Return str
    End Function

    Function getCurrentAddr() As String
        getCurrentAddr = txCmdRet("R99")
    End Function

    ''' <summary>
    ''' 在2个srec文件中进行选择（1组flash是270K，剩下的是62K)，只更新一组升级地址
    ''' </summary>
    ''' <param name="strAddr1">第一个文文件的地址</param>
    ''' <param name="strAddr2">第二个文件的地址</param>
    Function getAvailibleAddr(ByVal strAddr1 As String, ByVal strAddr2 As String) As String
        Dim currentAddr As String
        currentAddr = getCurrentAddr()
        strAddr1 = getSrecAddr(strAddr1)
        strAddr2 = getSrecAddr(strAddr2)
        ' When the reply to "R99" is "000", the reply to "R98" is used as the current region
        ' instead.
        If currentAddr = "000" Then
            currentAddr = txCmdRet("R98")
        End If
        ' Picks the image whose address differs from the current one. For example, current "200"
        ' with files "200" and "300" returns "300"; any other current value returns the first
        ' file's address.
        If currentAddr = strAddr1 Then
            getAvailibleAddr = strAddr2
        Else
            getAvailibleAddr = strAddr1
        End If
    End Function
    ''' <summary>
    ''' 有个问题，ZCPU必须从FILE0001中读取，我们只能通过单片机老版本来实现这个功能
    ''' </summary>
    Function getAvailibleFile(AvailibleAddr As String) As String
        Dim AvaibleFile As String = "FILE0001"
        ' Only "300" selects FILE0002. Every other value, including "200", keeps FILE0001.
        If AvailibleAddr = "200" Then
            AvaibleFile = "FILE0001"
        End If
        If AvailibleAddr = "300" Then
            AvaibleFile = "FILE0002"
        End If
        Label_FileProg.Text = AvailibleAddr & "K " & AvaibleFile
        Label_FileProg.Visible = CheckBox_debug.Visible
        Return AvaibleFile
    End Function

    Function splitSrecFile() As String
        Dim sDir As String
        Dim sFiles() As String
        DecompressFile(SOLLATIX_FOLDER, "FILE0000.srec")
        ' Index 0 holds the version string, and indexes 1 and 2 hold the two images, in the order
        ' that saveSrecInOneFile writes them.
        sFiles = Split(System.IO.File.ReadAllText("C:\SOLLATIX\FILE0000.srec"), "#" & vbCr)
        sDir = getAvailibleFile(getAvailibleAddr(sFiles(1), sFiles(2)))
        sDir = SOLLATIX_FOLDER & sDir & ".srec"
        System.IO.File.Delete("C:\SOLLATIX\FILE0000.srec")
        ' Only the chosen image is written. The other image is discarded together with the
        ' combined file.
        If sDir = "C:\SOLLATIX\FILE0001.srec" Then
            System.IO.File.WriteAllText(sDir, sFiles(1))
        End If
        If sDir = "C:\SOLLATIX\FILE0002.srec" Then
            System.IO.File.WriteAllText(sDir, sFiles(2))
        End If

        Return sDir
    End Function

    Sub renameSrecFile(ByVal fileDst As String)
        ' The old target is removed first because File.Move throws if the destination already
        ' exists.
        deleteFile(FOLDER_DBG & fileDst)
        System.IO.File.Move(FILE_SREC, FOLDER_DBG & fileDst)
    End Sub

    Function srecFileRd() As String
        Try
            If Not System.IO.File.Exists(FILE_SREC) Then
                Return ""
            End If
            ' The text is split on CR, so the second piece starts with LF. Substring(5, 6) skips
            ' the LF and four characters to read the six-digit address, such as "200000". A
            ' missing file or a short file returns "".
            Return Split(System.IO.File.ReadAllText(FILE_SREC), vbCr)(1).Substring(5, 6)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Sub deleteSrecFiles()
        deleteFile(FILE_SREC0)
        deleteFile(FILE_SREC1)
        deleteFile(FILE_SREC2)

    End Sub
#End Region

#Region "FW_Ver"
    Function updateFW_ver() As String
        Dim fwInCfg As String
        ' The version file is always rewritten, with "" when the config header is absent.
        fwInCfg = updateCfg()

        If System.IO.File.Exists(SOLLATIX_VER) Then System.IO.File.Delete(SOLLATIX_VER)
        System.IO.File.WriteAllText(SOLLATIX_VER, fwInCfg)
        Return fwInCfg
    End Function
#End Region

    Function saveSrecInOneFile() As Boolean
        Dim fw_Version As String
        If (System.IO.File.Exists(FILE_SREC1)) And (System.IO.File.Exists(FILE_SREC2)) Then
            fw_Version = updateFW_ver()
            ' Runs only when both slot files exist. The "#" plus CR separators must match the
            ' split in splitSrecFile.
            System.IO.File.WriteAllText(FILE_SREC0, fw_Version & "#" & vbCr & System.IO.File.ReadAllText(FILE_SREC1) & "#" & vbCr & System.IO.File.ReadAllText(FILE_SREC2))
            CompressFile(FOLDER_DBG, "FILE0000.srec")
            deleteFile(FILE_SREC1)
            deleteFile(FILE_SREC2)
            deleteFile(FILE_ZIP_APP)
            ' The zip file is moved into place only after the slot files have been packed and
            ' deleted, so the next tick finds no pair and does not pack again.
            System.IO.File.Move(FILE_ZIP_DBG, FILE_ZIP_APP)
            Return True
        Else
            ' With no pair to pack, the result reports whether an earlier package is still
            ' present.
            Return System.IO.File.Exists(FILE_ZIP_APP)
        End If
    End Function

    Sub srecFileUpdate()
        ' Each slot is cleared before the move, so a new image replaces the older one for the same
        ' address.
        If srecFileRd() = "200000" Then
            deleteFile(FILE_SREC1)
            renameSrecFile("FILE0001.srec")
        ElseIf srecFileRd() = "300000" Then
            deleteFile(FILE_SREC2)
            renameSrecFile("FILE0002.srec")
        End If
    End Sub

    Function updateCfg() As String
        If System.IO.File.Exists(SOLLATIX_CFG) Then
            Dim str As String
            str = System.IO.File.ReadAllText(SOLLATIX_CFG)
            ' Expects "#define FW_VER" to be present. It takes the first "0" after it, skips four
            ' characters and returns the next ten.
            str = str.Substring(str.IndexOf("#define FW_VER"))
            str = str.Substring(str.IndexOf("0"))
            Return str.Substring(4, 10)
        End If
        Return ""
    End Function

    Private Sub Timer_Upgrade_Tick(sender As Object, e As System.EventArgs) Handles Timer_Upgrade.Tick
        ' Runs only in debug mode. The order matters because the slots must be filled before
        ' saveSrecInOneFile checks for both of them.
        If CheckBox_debug.Visible Then

            srecFileUpdate()
            saveSrecInOneFile()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As System.EventArgs) Handles Button4.Click
        setTxData("SR")
    End Sub

#Region "GZIP"
    Sub CompressFile(ByVal dirpath As String, ByVal fileName As String)
        Compress(New FileInfo(dirpath & fileName))
        ' The source file is deleted once its ".gz" copy has been written.
        System.IO.File.Delete(dirpath & fileName)
    End Sub

    Sub DecompressFile(ByVal dirpath As String, ByVal fileName As String)
        Dim di As New DirectoryInfo(dirpath)
        ' Every ".gz" file in the folder is expanded, not only fileName. The named archive is then
        ' kept only when debug mode is visible.
        For Each fi As FileInfo In di.GetFiles("*.gz")
            Decompress(fi)
        Next
        Dim gzFile As String
        gzFile = dirpath & fileName & ".gz"
        If Not CheckBox_debug.Visible Then
            System.IO.File.Delete(gzFile)
        End If
    End Sub

    Private Sub Compress(ByVal fi As FileInfo)
        Using inFile = fi.OpenRead()
            ' Hidden files and files that are already ".gz" are skipped, and no archive is created
            ' for them.
            If (File.GetAttributes(fi.FullName) And FileAttributes.Hidden) <> FileAttributes.Hidden _
                            And fi.Extension <> ".gz" Then
                Using outFile = File.Create(fi.FullName & ".gz")
                    Using Compress = New GZipStream(outFile, CompressionMode.Compress)
                        inFile.CopyTo(Compress)
                    End Using
                End Using
            End If
        End Using
    End Sub

    Private Sub Decompress(ByVal fi As FileInfo)
        Using inFile = fi.OpenRead()
            Dim curFile = fi.FullName
            ' The output name is the input name with its last extension removed, so
            ' "FILE0000.srec.gz" becomes "FILE0000.srec". File.Create overwrites any existing file
            ' with that name.
            Dim origName = curFile.Remove(curFile.Length - fi.Extension.Length)

            Using outFile = File.Create(origName)
                Using decompress = New GZipStream(inFile, CompressionMode.Decompress)
                    decompress.CopyTo(outFile)
                End Using
            End Using
        End Using
    End Sub

#End Region

#Region "SCRIPT"
    Private Sub Button_ScriptRead_Click(sender As Object, e As System.EventArgs) Handles Button_ScriptRead.Click
        If File.Exists(SOLLATIX_FOLDER & Tx_SCRIPT) Then
            System.Diagnostics.Process.Start(SOLLATIX_FOLDER & Tx_SCRIPT)
        End If

    End Sub

    Sub killApp(app As String)
        Dim proc As Process
        ' Every process with this name is killed, not only the one that has the script open.
        For Each proc In Process.GetProcesses
            If proc.ProcessName = app Then
                proc.Kill()
            End If
        Next
    End Sub

    Sub deleteScriptFile()
        killApp("notepad")
        ' File.Delete does not throw when the file is already absent.
        System.IO.File.Delete(SOLLATIX_FOLDER & Tx_SCRIPT)
    End Sub

    Private Sub Button_ScriptDelete_Click(sender As Object, e As System.EventArgs) Handles Button_ScriptDelete.Click
        deleteScriptFile()
    End Sub

    Sub scriptFileCreat()
        Dim str As String
        str = SOLLATIX_FOLDER & Tx_SCRIPT
        If Not System.IO.File.Exists(str) Then
            ' File.Create returns an open stream. Closing it releases the new empty file so that
            ' later writes can open it.
            System.IO.File.Create(str).Close()
        End If
    End Sub

    Private Sub CheckBox_ScriptRecord_Click(sender As Object, e As System.EventArgs) Handles CheckBox_ScriptRecord.Click
        If CheckBox_ScriptRecord.Checked Then
            ' Starting a recording always begins with an empty script, because the old file is
            ' deleted and then created again.
            deleteScriptFile()
            scriptFileCreat()
        End If
    End Sub
#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Finally block makes sure the base form is disposed even if disposing the
            ' components throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
