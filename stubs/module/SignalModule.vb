' Stand-in for the signal-generator module, not the real device: a console program that the
' start script joins to the program's serial port (COM3) through socat. It reads CR-ended
' commands on standard input, answers the queries (R<digits>, T and anything holding "?") with
' one line ending in CR from the state that the other commands set, and answers nothing else.
' Every command it receives is written to standard error, one a line, as a trace of the run.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text

Module SignalModule
    Const MODEL As String = "VS-6000", SN As String = "SN000123"
    Const FRQ_MIN As Double = 100, FRQ_MAX As Double = 16000, TEMP_LIMIT As Integer = 70

    ' Output frequency (MHz), output on/off, reference source, reference DAC, auto copy.
    Dim frq As Double, power As Boolean, ref As String, dac As Integer, autoCopy As Boolean
    ' User slots: frequency, reference and power; slot 0 holds the factory defaults.
    Dim slots As New Dictionary(Of Integer, Object())
    ' List points, "freq unit,0,dwell unit" by index, in RAM and in flash.
    Dim ram As New SortedDictionary(Of Integer, String), flash As New SortedDictionary(Of Integer, String)
    ' The set-up sweep: its points (MHz), dwell per point (s), sweeps (0 = infinite), trigger.
    Dim points As New List(Of Double), dwells As New List(Of Double)
    Dim sweeps As Integer, trigger As Integer, running As Boolean, started As DateTime, pointIndex As Integer
    ' Firmware banks ("200", "300") with their versions, the bank in use and a download.
    Dim versions As New Dictionary(Of String, String) From {{"200", "2019051315"}, {"300", "2019043010"}}
    Dim bank As String = "200", dlDate As String = "", dlBank As String = ""

    Sub Main()
        Factory()
        slots(0) = New Object() {frq, ref, power}
        Dim input = Console.OpenStandardInput(), output = Console.OpenStandardOutput()
        Dim line As New StringBuilder()
        Do
            Dim b = input.ReadByte()
            If b < 0 Then Exit Do
            If b <> 13 AndAlso b <> 10 Then line.Append(ChrW(b)) : Continue Do
            If line.Length = 0 Then Continue Do
            Dim cmd = line.ToString().Replace(" ", "")
            line.Clear()
            Console.Error.WriteLine(cmd)
            Dim answer = Execute(cmd)
            If answer IsNot Nothing Then
                Dim bytes = Encoding.ASCII.GetBytes(answer & vbCr)
                output.Write(bytes, 0, bytes.Length)
                output.Flush()
            End If
        Loop
    End Sub

    Sub Factory()
        frq = 1000 : power = True : ref = "INT" : dac = 3000 : running = False
    End Sub

    Function IsQuery(c As String) As Boolean
        Return c = "T" OrElse c.Contains("?") OrElse (c.Length > 1 AndAlso c(0) = "R"c AndAlso c.Substring(1).All(AddressOf Char.IsDigit))
    End Function

    ' Answers a query, or changes the state and returns Nothing.
    Function Execute(cmd As String) As String
        Dim c = cmd.ToUpperInvariant()
        If IsQuery(c) Then Return Query(c)
        If c.StartsWith("FREQ") Then
            frq = ToMHz(cmd.Substring(4))
        ElseIf c.StartsWith("F") AndAlso IsNumeric(c.Substring(1)) Then
            frq = Val(c.Substring(1))
        ElseIf c = "POWERON" OrElse c = "OUTP:STATON" Then
            power = True
        ElseIf c = "POWEROFF" OrElse c = "OUTP:STATOFF" Then
            power = False
        ElseIf c = "*RST" Then
            Factory()
        ElseIf c.StartsWith("*SAV") Then
            slots(CInt(Val(c.Substring(4)))) = New Object() {frq, ref, power}
        ElseIf c.StartsWith("*RCL") AndAlso slots.ContainsKey(CInt(Val(c.Substring(4)))) Then
            Dim s = slots(CInt(Val(c.Substring(4))))
            frq = s(0) : ref = s(1) : power = s(2) : running = False
        ElseIf c.StartsWith("*") Then
            dlDate = c.Substring(1) : dlBank = ""
        ElseIf c.StartsWith("=") Then
            Download(c.Substring(1))
        ElseIf c.StartsWith("ROSC:SOUR") Then
            ref = c.Substring(9)
        ElseIf c = "SR" Then
            running = False
        ElseIf c.StartsWith("DIAG:CAL:REF:DAC") Then
            dac = CInt(Val(c.Substring(16)))
        ElseIf c.StartsWith(">") Then
            bank = If(bank = "200", "300", "200")
        ElseIf c.StartsWith("LIST:PVEC:RUN") Then
            Dim n = CInt(Val(c.Substring(13)))
            If ram.ContainsKey(n) Then frq = ToMHz(ram(n).Split(","c)(0))
        ElseIf c.StartsWith("LIST:PVEC") Then
            Dim f = cmd.Substring(9).Split(","c)
            Dim point = f(1) & ",0," & f(3)
            ram(CInt(Val(f(0)))) = point
            If c.EndsWith(",_,_,F") Then flash(CInt(Val(f(0)))) = point
        ElseIf c = "LIST:ERAS" Then
            ram.Clear()
        ElseIf c = "LIST:ERAS:FLASH" Then
            ram.Clear() : flash.Clear()
        ElseIf c = "LIST:SAV" Then
            flash = New SortedDictionary(Of Integer, String)(ram)
        ElseIf c = "LIST:COPY:REQ" Then
            ram = New SortedDictionary(Of Integer, String)(flash)
        ElseIf c.StartsWith("LIST:COPY:AUTO:") Then
            autoCopy = c.EndsWith("YES")
        ElseIf c.Contains("SETUP") Then
            SetUp(c)
        ElseIf c.Contains("START") Then
            Start(CInt(Val(c.Substring(c.IndexOf("START") + 5))))
        ElseIf c.Contains("STOP") Then
            Present()
            running = False
        End If
        Return Nothing
    End Function

    Function Query(c As String) As String
        Dim frqNow = Present()
        Select Case c
            Case "T", "DIAG:MEAS?" : Return Temperature().ToString("+00.0;-00.0")
            Case "?" : Return "LOCKED" & Locked() & Locked()
            Case "STAT?" : Return ((If(power, 0, &H80)) Or (If(running, &H40, 0))).ToString("X2")
            Case "SWE:BUSY?" : Return "SWE:BUSY:" & If(running, "YES", "NO")
            Case "ROSC:SOUR?", "R52" : Return ref
            Case "LIST:PVEC:SIZE?", "R19" : Return ram.Count.ToString()
            Case "LIST:PVEC:GET?" : Return String.Join(";", ram.Select(Function(p) p.Key & "," & p.Value))
            Case "FREQ?" : Return frqNow.ToString("0.000000###") & "MHz"
            Case "R16" : Return frqNow.ToString("0.000000###")
            Case "OUTP:STAT?" : Return If(power, "ON", "OFF")
            Case "*IDN?" : Return "SOLLATIX," & MODEL & "," & SN & "," & versions(bank)
            Case "DIAG:CAL:REF:DAC?" : Return dac.ToString()
            Case "R0" : Return "SOLLATIX " & MODEL
            Case "R00" : Return MODEL
            Case "R01" : Return SN
            Case "R3" : Return FRQ_MIN.ToString()
            Case "R4" : Return FRQ_MAX.ToString()
            Case "R12" : Return "VER:" & versions(bank)
            Case "R95" : Return "VER:" & versions("200")
            Case "R96" : Return "VER:" & versions("300")
            Case "R15" : Return If(Temperature() < TEMP_LIMIT, "Pass", "Fail")
            Case "R22" : Return If(autoCopy, "YES", "NO")
            Case "R61" : Return TEMP_LIMIT.ToString()
            Case "R98", "R99" : Return bank
        End Select
        If c.StartsWith("R") Then Return "0"
        Return "?"
    End Function

    ' The module warms up while its output is on.
    Function Temperature() As Double
        Return If(power, 45.2, 31.5)
    End Function

    ' There is no external reference on the stand-in, so both loops lock on the internal one only.
    Function Locked() As String
        Return If(ref = "INT", "1", "0")
    End Function

    ReadOnly Units As String() = {"mlHz", "GHz", "MHz", "kHz", "Hz"}
    ReadOnly UnitMHz As Double() = {0.000000001, 1000, 1, 0.001, 0.000001}

    Function ToMHz(text As String) As Double
        For i = 0 To Units.Length - 1
            If text.EndsWith(Units(i), StringComparison.OrdinalIgnoreCase) Then Return Val(text.Substring(0, text.Length - Units(i).Length)) * UnitMHz(i)
        Next
        Return Val(text)
    End Function

    Function ToSeconds(text As String) As Double
        If text.EndsWith("US", StringComparison.OrdinalIgnoreCase) Then Return Val(text) / 1000000.0
        If text.EndsWith("MS", StringComparison.OrdinalIgnoreCase) Then Return Val(text) / 1000.0
        Return Val(text)
    End Function

    ' LIST:SETUP<dwell>,<sweeps>,<trigger>,<direction>, or SWE:NORM|FAST:FREQ:SETUP<start>,<stop>,
    ' <step or points>,0,<dwell>,<sweeps>,<trigger>,<direction>; ",RUN" at the end runs it.
    Sub SetUp(c As String)
        Dim f = c.Substring(c.IndexOf("SETUP") + 5).Split(","c).ToList()
        Dim run = f.Last() = "RUN"
        If run Then f.RemoveAt(f.Count - 1)
        Dim p As New List(Of Double), d As New List(Of Double), dwell = ToSeconds(f(f.Count - 4))
        If c.StartsWith("LIST") Then
            For Each point In ram.Values
                Dim v = point.Split(","c)
                p.Add(ToMHz(v(0)))
                d.Add(If(dwell > 0, dwell, ToSeconds(v(2))))
            Next
        Else
            Dim first = ToMHz(f(0)), last = ToMHz(f(1))
            Dim n = If(c.StartsWith("SWE:FAST"), CInt(Val(f(2))) - 1, CInt(Math.Round((last - first) / ToMHz(f(2)))))
            For i = 0 To Math.Min(Math.Max(n, 0), 32767)
                p.Add(If(n > 0, first + (last - first) * i / n, first))
                d.Add(dwell)
            Next
        End If
        Dim direction = CInt(Val(f(f.Count - 1)))
        Dim down = Enumerable.Reverse(p).ToList()
        If direction = 1 Then p = down
        If direction = 2 Then p = p.Concat(down.Skip(1)).ToList()
        If direction = 3 Then p = down.Concat(p.Skip(1)).ToList()
        While d.Count < p.Count
            d.Add(d(0))
        End While
        points = p : dwells = d
        sweeps = CInt(Val(f(f.Count - 3))) : trigger = CInt(Val(f(f.Count - 2)))
        running = False : pointIndex = -1
        If run Then Start(sweeps)
    End Sub

    ' Under a point trigger (2 HW, 3 SW) each START moves to the next point; otherwise it runs
    ' the given number of sweeps (0: until stopped).
    Sub Start(count As Integer)
        If points.Count = 0 Then Return
        running = True
        If trigger = 2 OrElse trigger = 3 Then
            pointIndex = (pointIndex + 1) Mod points.Count
            frq = points(pointIndex)
        Else
            sweeps = count : started = DateTime.Now
        End If
    End Sub

    ' The present frequency: a software-triggered sweep steps through its points by their dwell
    ' times and ends after its sweeps; a hardware-triggered one waits on its first point.
    Function Present() As Double
        If running AndAlso (trigger = 0 OrElse trigger = 1) Then
            Dim t = If(trigger = 0, (DateTime.Now - started).TotalSeconds, 0), total = dwells.Sum()
            If sweeps > 0 AndAlso t >= total * sweeps Then
                running = False : frq = points.Last()
                Return frq
            End If
            If total > 0 Then t = t Mod total
            Dim i = 0
            While i < points.Count - 1 AndAlso t >= dwells(i)
                t -= dwells(i) : i += 1
            End While
            frq = points(i)
        End If
        Return frq
    End Function

    ' A download sends one image, its bank given by the S2 records' address; its end record
    ' makes that bank the one in use, with the download's date as its version.
    Sub Download(record As String)
        If record.StartsWith("S2") AndAlso dlBank = "" AndAlso record.Length >= 10 Then dlBank = record.Substring(4, 3)
        If (record.StartsWith("S8") OrElse record.StartsWith("S9") OrElse record.StartsWith("S7")) AndAlso versions.ContainsKey(dlBank) Then
            versions(dlBank) = dlDate.Substring(0, Math.Min(10, dlDate.Length))
            bank = dlBank : dlBank = ""
        End If
    End Sub
End Module
