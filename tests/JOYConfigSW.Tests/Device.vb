''' <summary>
''' The device stand-in on a socat line: the program sees /dev/ttyUSB0, the stand-in answers on
''' /tmp/joy-device from its own registers.
''' </summary>
Friend Module Device

    Public Const PortName As String = "/dev/ttyUSB0"
    Private socat As Process
    Private standIn As Process

    ''' <summary>Starts a new line and a stand-in with the shipped registers, changed by the lines given.</summary>
    Public Sub Start(ByVal ParamArray registers() As String)
        [Stop]()
        If socat Is Nothing Then AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() [Stop]()
        Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "test-registers.csv")
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registers.csv")).Concat(registers))
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PortName & " pty,raw,echo=0,link=/tmp/joy-device") With {.UseShellExecute = False})
        Do Until IO.File.Exists(PortName) AndAlso IO.File.Exists("/tmp/joy-device")
            Threading.Thread.Sleep(20)
        Loop
        Dim ready As New Threading.ManualResetEvent(False)
        standIn = New Process With {.StartInfo = New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JOYDevice.exe") & """ /tmp/joy-device 1 """ & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler standIn.OutputDataReceived, Sub(o, e) ready.Set()
        standIn.Start()
        standIn.BeginOutputReadLine()
        ready.WaitOne(10000)
    End Sub

    ''' <summary>The stand-in stops answering; the line stays.</summary>
    Public Sub Silence()
        If standIn IsNot Nothing AndAlso Not standIn.HasExited Then standIn.Kill()
        standIn?.WaitForExit()
    End Sub

    Public Sub [Stop]()
        Silence()
        If socat IsNot Nothing AndAlso Not socat.HasExited Then socat.Kill()
        socat?.WaitForExit()
    End Sub

End Module
