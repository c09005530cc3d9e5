Imports System.IO.Ports

''' <summary>
''' The Modbus master's rules as InitDevice sets it up: exception replies, the frame check and
''' the requests sent again after a broken answer.
''' </summary>
Public Class MasterTests
    Implements IDisposable

    Public Sub New()
        ' No register lines are added, so the device answers from the shipped registers only.
        Device.Start()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        UiThread.Run(AddressOf Program.OpenPort)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UiThread.Run(Sub() PortPanel().cbOpenComPort.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub ExceptionReplyIsRaisedWithoutSendingAgain()
        Dim clock As Stopwatch = Stopwatch.StartNew()
        ' Modbus exception code 2 is the standard illegal data address reply. The 400 ms bound
        ' shows it is raised at once, without asking again or waiting for a timeout.
        Dim exceptionReply = Assert.Throws(Of Modbus.SlaveException)(Function() master.ReadHoldingRegisters(1, 130, 10))
        Assert.Equal(2, exceptionReply.SlaveExceptionCode)
        Assert.InRange(clock.ElapsedMilliseconds, 0, 400)
    End Sub

    <Fact>
    Public Sub BrokenAnswersAreAskedForAgainUntilOneIsWhole()
        ' The device process stops, so this test answers on the line's other end itself.
        Device.Silence()
        ' A valid answer from slave 1 to function 3: a byte count of 2, two data bytes holding 7,
        ' then its CRC.
        Dim good() As Byte = Frame(1, 3, 2, 0, 7)
        Dim badCrc() As Byte = good.ToArray()
        ' Byte 4 is the value's low byte. Changing 7 to 8 without a new CRC makes the frame check
        ' fail.
        badCrc(4) = 8
        ' The CRC is correct but the slave address is 2, so a request to slave 1 cannot take it.
        Dim otherSlave() As Byte = Frame(2, 3, 2, 0, 7)
        Using slave As New SerialPort("/tmp/joy-device", 19200, Parity.None)
            slave.Open()
            ' Bad CRC, then wrong slave, then a whole frame: the master asks three times and
            ' returns 7.
            Assert.Equal(New UShort() {7}, Answering(slave, {badCrc, otherSlave, good}, Function() master.ReadHoldingRegisters(1, 20, 1)))
            ' Three bad frames in a row end the request with an IOException that counts the three
            ' attempts.
            Dim broken = Assert.Throws(Of IO.IOException)(Sub() Answering(slave, {badCrc, badCrc, badCrc}, Function() master.ReadHoldingRegisters(1, 20, 1)))
            Assert.Contains("CRC error (3 attempts)", broken.Message)
        End Using
    End Sub

    ''' <summary>Runs the request while the line's other end gives one answer to each request.</summary>
    Private Function Answering(ByVal slave As SerialPort, ByVal answers As Byte()(), ByVal request As Func(Of UShort())) As UShort()
        ' For each answer, the thread waits for one whole 8-byte request (the length of a read
        ' request with its CRC) and then writes that answer.
        Dim other As New Threading.Thread(Sub()
                                              slave.ReadTimeout = 5000
                                              For Each reply In answers
                                                  Dim got As Integer
                                                  Dim buffer(7) As Byte
                                                  Do While got < 8
                                                      got += slave.Read(buffer, got, 8 - got)
                                                  Loop
                                                  ' Counted anew for each request.
                                                  got = 0
                                                  slave.Write(reply, 0, reply.Length)
                                              Next
                                          End Sub)
        other.Start()
        Try
            Return request()
        Finally
            ' Joined even when the request throws, so all answers are written before the next call
            ' uses the port.
            other.Join()
        End Try
    End Function

    ''' <summary>An RTU frame: the bytes given and their CRC-16, low byte first.</summary>
    Private Function Frame(ByVal ParamArray bytes() As Byte) As Byte()
        ' CRC-16 as Modbus RTU uses it: it starts at FFFF and uses the reflected polynomial A001,
        ' with eight shift steps for each byte.
        Dim crc As Integer = &HFFFF
        For Each b As Byte In bytes
            crc = crc Xor b
            For i As Integer = 1 To 8
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return bytes.Concat({CByte(crc And &HFF), CByte(crc >> 8)}).ToArray()
    End Function

End Class
