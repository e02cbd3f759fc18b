Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a MainForm as the program does, in the run folder, against a fresh module stand-in on
''' COM3 (stubs/start.sh module), and reads back what the stand-in received.
''' </summary>
Public Class Rig
    Implements IDisposable

    Public ReadOnly Form As MainForm
    Private ReadOnly standIn As Process

    Public Sub New(Optional connect As Boolean = True, Optional port As String = "COM3")
        InRunFolder()
        File.Delete("module.log")
        File.Delete(port)
        standIn = Process.Start(New ProcessStartInfo("bash", "../stubs/start.sh module " & port) With {.UseShellExecute = False})
        Wait(Function() File.Exists(port), 10000)
        Form = New MainForm()
        Form.Show()
        If connect Then Assert.True(Wait(Function() Form.cboComPort.Text = port AndAlso Ctl(Of Label)("Label_Model").Text <> "", 20000), "no connection")
    End Sub

    ''' <summary>Makes the run folder (where the test assembly's folder lies) the working folder.</summary>
    Public Shared Sub InRunFolder()
        Directory.SetCurrentDirectory(Path.GetDirectoryName(Path.GetDirectoryName(GetType(Rig).Assembly.Location)))
    End Sub

    ''' <summary>Pumps the form's messages (its timers) until the condition holds.</summary>
    Public Function Wait(condition As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim t = Stopwatch.StartNew()
        While t.ElapsedMilliseconds < ms
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>The commands the stand-in received, in order.</summary>
    Public Function Sent() As String()
        Using r As New StreamReader(New FileStream("module.log", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return r.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>Waits until the stand-in has received the command.</summary>
    Public Function Got(command As String) As Boolean
        Return Wait(Function() Sent().Contains(command), 3000)
    End Function

    Public Function Ctl(Of T As Control)(name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Function Text(name As String) As String
        Return Ctl(Of Control)(name).Text
    End Function

    ''' <summary>A user's click: the control's own OnClick (check boxes toggle first).</summary>
    Public Sub Click(name As String, Optional handler As String = "OnClick")
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(Of Control)(name), {EventArgs.Empty})
    End Sub

    ''' <summary>Does what the user does and closes the message box that it brings up; gives that
    ''' box's caption, or Nothing when none came up.</summary>
    Public Function Message(action As Action) As String
        Dim shown As String = Nothing
        Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms
                                            If Not TypeOf f Is MainForm Then shown = f.Text : f.Close() : Exit For
                                        Next
                                    End Sub
            closer.Start()
            action()
            Wait(Function() shown IsNot Nothing, 5000)
        End Using
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        standIn.Kill()
        standIn.WaitForExit()
        Thread.Sleep(200)
    End Sub
End Class
