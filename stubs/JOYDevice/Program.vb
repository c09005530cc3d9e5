' Stand-in for a JOY room controller: a Modbus RTU slave answering function codes 3, 4 and 16
' from its own register memory. Usage: JOYDevice.exe PORT [SLAVE (default 1)] [FILE of "address;value" lines]
Module Program
    ' Configuration registers 0..136 and holding registers 255..272 (fc 3 and 16), input registers 511..526 (fc 4).
    ReadOnly regs(526) As UShort
    Private port As SerialPort
    Private slave As Byte = 1

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: JOYDevice.exe PORT [SLAVE] [REGISTERS_FILE]")
            Return 2
        End If
        If args.Length > 1 Then slave = CByte(args(1))
        If args.Length > 2 Then LoadRegisters(args(2))
        port = New SerialPort(args(0), 19200, Parity.None, 8, StopBits.One)
        port.Open()
        Console.WriteLine("JOY device stand-in: slave {0} on {1}", slave, args(0))
        Try
            Do
                ServeOneFrame()
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is InvalidOperationException
            Console.WriteLine("serial line closed: " & ex.Message)
            Return 0
        End Try
    End Function

    Sub LoadRegisters(path As String)
        For Each raw In File.ReadAllLines(path)
            Dim line = raw.Trim()
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim parts = line.Split(";"c)
            Dim addr = CInt(parts(0).Trim())
            Dim value = CInt(parts(1).Trim())
            If addr >= 0 AndAlso addr <= 526 Then regs(addr) = CUShort(value And &HFFFF)
        Next
    End Sub

    Function InRange(fc As Integer, first As Integer, count As Integer) As Boolean
        Dim last = first + count - 1
        If fc = 4 Then Return first >= 511 AndAlso last <= 526
        Return (first >= 0 AndAlso last <= 136) OrElse (first >= 255 AndAlso last <= 272)
    End Function

    ' Reads exactly count bytes; the first byte of a frame may wait for ever, later ones 500 ms.
    Function ReadBytes(buf As Byte(), offset As Integer, count As Integer, waitForever As Boolean) As Boolean
        Dim got = 0
        While got < count
            Try
                port.ReadTimeout = 500
                got += port.Read(buf, offset + got, count - got)
            Catch ex As TimeoutException
                If Not (waitForever AndAlso got = 0) Then Return False
            End Try
        End While
        Return True
    End Function

    Sub ServeOneFrame()
        Dim frame(259) As Byte
        If Not ReadBytes(frame, 0, 1, True) Then Return
        If Not ReadBytes(frame, 1, 1, False) Then Return
        Dim fc = frame(1)
        Dim length As Integer
        ' Frames are cut by the known lengths of fc 3, 4 and 16 and a 500 ms wait per byte,
        ' whereas Modbus RTU ends a frame at a silence of 3.5 character times.
        If fc = 3 OrElse fc = 4 Then
            length = 8
            If Not ReadBytes(frame, 2, 6, False) Then Resync("incomplete frame") : Return
        ElseIf fc = 16 Then
            If Not ReadBytes(frame, 2, 5, False) Then Resync("incomplete frame") : Return
            length = 9 + frame(6)
            If Not ReadBytes(frame, 7, length - 7, False) Then Resync("incomplete frame") : Return
        Else
            ' Unknown length: take what arrives within a short pause.
            Threading.Thread.Sleep(50)
            length = 2 + Math.Min(port.BytesToRead, 250)
            If length > 2 Then ReadBytes(frame, 2, length - 2, False)
        End If

        Dim crc = ModbusSerialTransport.Crc16(frame, length - 2)
        If length < 4 OrElse frame(length - 2) <> (crc And &HFF) OrElse frame(length - 1) <> (crc >> 8) Then
            Resync("bad CRC, no answer")
            Return
        End If
        ' Address 0 counts as another slave here, so it gets no answer and no action, whereas
        ' under the Modbus standard every slave carries out a broadcast write (fc 16 to address 0)
        ' without answering.
        If frame(0) <> slave Then
            Console.WriteLine("request for slave {0} fc {1}: not mine, no answer", frame(0), fc)
            Return
        End If
        If fc <> 3 AndAlso fc <> 4 AndAlso fc <> 16 Then
            Console.WriteLine("fc {0}: exception 1", fc)
            Send({slave, CByte(fc Or &H80), 1})
            Return
        End If

        Dim start = frame(2) * 256 + frame(3)
        Dim count = frame(4) * 256 + frame(5)
        Dim maxCount = If(fc = 16, 123, 125)
        If count < 1 OrElse count > maxCount OrElse (fc = 16 AndAlso frame(6) <> 2 * count) Then
            Console.WriteLine("fc {0} {1}+{2}: exception 3", fc, start, count)
            Send({slave, CByte(fc Or &H80), 3})
            Return
        End If
        If Not InRange(fc, start, count) Then
            Console.WriteLine("fc {0} {1}..{2}: exception 2", fc, start, start + count - 1)
            Send({slave, CByte(fc Or &H80), 2})
            Return
        End If

        If fc = 16 Then
            For i = 0 To count - 1
                regs(start + i) = CUShort(frame(7 + 2 * i) * 256 + frame(8 + 2 * i))
            Next
            Console.WriteLine("fc 16 write {0}..{1}: {2}", start, start + count - 1, String.Join(",", regs.Skip(start).Take(count)))
            Send({slave, 16, frame(2), frame(3), frame(4), frame(5)})
        Else
            Dim answer(2 + 2 * count) As Byte
            answer(0) = slave : answer(1) = fc : answer(2) = CByte(2 * count)
            For i = 0 To count - 1
                answer(3 + 2 * i) = CByte(regs(start + i) >> 8)
                answer(4 + 2 * i) = CByte(regs(start + i) And &HFF)
            Next
            Console.WriteLine("fc {0} read {1}..{2}", fc, start, start + count - 1)
            Send(answer)
        End If
    End Sub

    Sub Resync(reason As String)
        Console.WriteLine(reason)
        Threading.Thread.Sleep(50)
        port.DiscardInBuffer()
    End Sub

    Sub Send(pdu As Byte())
        Dim crc = ModbusSerialTransport.Crc16(pdu, pdu.Length)
        Dim frame(pdu.Length + 1) As Byte
        Array.Copy(pdu, frame, pdu.Length)
        frame(pdu.Length) = CByte(crc And &HFF)
        frame(pdu.Length + 1) = CByte(crc >> 8)
        port.Write(frame, 0, frame.Length)
    End Sub
End Module
