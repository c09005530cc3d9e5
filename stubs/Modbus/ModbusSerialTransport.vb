' Stand-in for the NModbus RTU serial transport (Modbus.IO): frames, CRC-16, timeout, retries.
Namespace Modbus.IO
    Public Class ModbusSerialTransport
        Private ReadOnly _port As SerialPort

        ''' <summary>Time in ms the whole answer may take; SerialPort.InfiniteTimeout (-1) waits for ever.</summary>
        Public Property ReadTimeout As Integer = 1000
        ''' <summary>How many times a request is sent again after a timeout or a broken answer.</summary>
        Public Property Retries As Integer = 3
        Public Property WaitToRetryMilliseconds As Integer = 250
        ''' <summary>Check CRC, slave address and function code of each answer.</summary>
        Public Property CheckFrame As Boolean = True

        Friend Sub New(port As SerialPort)
            If port Is Nothing Then Throw New ArgumentNullException(NameOf(port))
            _port = port
        End Sub

        Public Shared Function Crc16(data As Byte(), count As Integer) As UShort
            Dim crc As Integer = &HFFFF
            For i = 0 To count - 1
                crc = crc Xor data(i)
                For b = 1 To 8
                    If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc = crc >> 1
                Next
            Next
            Return CUShort(crc)
        End Function

        ''' <summary>Sends request (without CRC), returns the whole answer frame of answerLength bytes (with CRC).</summary>
        Friend Function Transact(request As Byte(), answerLength As Integer) As Byte()
            Dim frame(request.Length + 1) As Byte
            Array.Copy(request, frame, request.Length)
            Dim crc = Crc16(request, request.Length)
            frame(request.Length) = CByte(crc And &HFF)
            frame(request.Length + 1) = CByte(crc >> 8)

            Dim lastError As Exception = Nothing
            Dim attempts = Math.Max(0, Retries) + 1
            For attempt = 1 To attempts
                If attempt > 1 AndAlso WaitToRetryMilliseconds > 0 Then Thread.Sleep(WaitToRetryMilliseconds)
                _port.DiscardInBuffer()
                _port.Write(frame, 0, frame.Length)
                Try
                    Return ReadAnswer(request(0), request(1), answerLength)
                Catch ex As TimeoutException
                    lastError = ex
                Catch ex As System.IO.IOException
                    lastError = ex
                End Try
            Next
            ' After the last attempt the stub throws a new exception that carries the attempt
            ' count and holds the last error inside it; NModbus rethrows the last error itself.
            Dim msg = lastError.Message.TrimEnd("."c) & String.Format(" ({0} attempts).", attempts)
            If TypeOf lastError Is TimeoutException Then Throw New TimeoutException(msg, lastError)
            Throw New System.IO.IOException(msg, lastError)
        End Function

        Private Function ReadAnswer(slave As Byte, fc As Byte, answerLength As Integer) As Byte()
            Dim clock = Stopwatch.StartNew()
            ' Every answer (normal or exception reply) is at least 5 bytes; the first 3 tell which kind it is.
            Dim head(2) As Byte
            ReadExactly(head, 0, 3, clock, slave, fc, answerLength)
            Dim isException = (head(1) = (fc Or &H80))
            Dim total = If(isException, 5, answerLength)
            Dim answer(total - 1) As Byte
            Array.Copy(head, answer, 3)
            ReadExactly(answer, 3, total - 3, clock, slave, fc, total)

            If CheckFrame Then
                Dim crc = Crc16(answer, total - 2)
                If answer(total - 2) <> (crc And &HFF) OrElse answer(total - 1) <> (crc >> 8) Then
                    Throw New System.IO.IOException(String.Format("Bad answer from slave {0} to function code {1}: CRC error.", slave, fc))
                End If
                If answer(0) <> slave Then
                    Throw New System.IO.IOException(String.Format("Bad answer to function code {0}: slave address {1} instead of {2}.", fc, answer(0), slave))
                End If
                If Not isException AndAlso answer(1) <> fc Then
                    Throw New System.IO.IOException(String.Format("Bad answer from slave {0}: function code {1} instead of {2}.", slave, answer(1), fc))
                End If
            End If
            ' An exception reply is thrown at once with no retry, even for code 6; NModbus sends
            ' the request again when the slave answers busy.
            If isException Then Throw New SlaveException(slave, fc, answer(2))
            Return answer
        End Function

        Private Sub ReadExactly(buffer As Byte(), offset As Integer, count As Integer, clock As Stopwatch,
                                slave As Byte, fc As Byte, expected As Integer)
            Dim got = 0
            While got < count
                Dim remaining = SerialPort.InfiniteTimeout
                If ReadTimeout >= 0 Then
                    remaining = CInt(ReadTimeout - clock.ElapsedMilliseconds)
                    If remaining <= 0 Then Throw NoAnswer(slave, fc, offset + got, expected)
                End If
                ' The stub keeps its own ReadTimeout, 1000 ms by default and counted over the
                ' whole answer, and writes it into the port before every read; in NModbus the
                ' transport's ReadTimeout is the serial port's own timeout, applied to each read.
                _port.ReadTimeout = remaining
                Dim n As Integer
                Try
                    n = _port.Read(buffer, offset + got, count - got)
                Catch ex As TimeoutException
                    Throw NoAnswer(slave, fc, offset + got, expected)
                End Try
                got += n
            End While
        End Sub

        Private Function NoAnswer(slave As Byte, fc As Byte, got As Integer, expected As Integer) As TimeoutException
            If got = 0 Then
                Return New TimeoutException(String.Format("No answer from slave {0} to function code {1} within {2} ms.", slave, fc, ReadTimeout))
            End If
            Return New TimeoutException(String.Format("Incomplete answer from slave {0} to function code {1}: {2} of {3} bytes within {4} ms.",
                                                      slave, fc, got, expected, ReadTimeout))
        End Function
    End Class
End Namespace
