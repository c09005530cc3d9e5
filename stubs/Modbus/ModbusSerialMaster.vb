' Stand-in for the NModbus serial master (Modbus.Device): RTU function codes 3, 4 and 16 only.
Imports Modbus.IO

Namespace Modbus.Device
    Public Interface IModbusSerialMaster
        ReadOnly Property Transport As ModbusSerialTransport
        Function ReadHoldingRegisters(slaveAddress As Byte, startAddress As UShort, numberOfPoints As UShort) As UShort()
        Function ReadInputRegisters(slaveAddress As Byte, startAddress As UShort, numberOfPoints As UShort) As UShort()
        Sub WriteMultipleRegisters(slaveAddress As Byte, startAddress As UShort, data As UShort())
    End Interface

    ''' <summary>
    ''' Unlike the NModbus master, this class has no Dispose.
    ''' </summary>
    Public Class ModbusSerialMaster
        Implements IModbusSerialMaster

        Private ReadOnly _transport As ModbusSerialTransport

        Private Sub New(port As SerialPort)
            _transport = New ModbusSerialTransport(port)
        End Sub

        Public Shared Function CreateRtu(serialPort As SerialPort) As IModbusSerialMaster
            Return New ModbusSerialMaster(serialPort)
        End Function

        Public ReadOnly Property Transport As ModbusSerialTransport Implements IModbusSerialMaster.Transport
            Get
                Return _transport
            End Get
        End Property

        Public Function ReadHoldingRegisters(slaveAddress As Byte, startAddress As UShort, numberOfPoints As UShort) As UShort() Implements IModbusSerialMaster.ReadHoldingRegisters
            Return ReadRegisters(3, slaveAddress, startAddress, numberOfPoints)
        End Function

        Public Function ReadInputRegisters(slaveAddress As Byte, startAddress As UShort, numberOfPoints As UShort) As UShort() Implements IModbusSerialMaster.ReadInputRegisters
            Return ReadRegisters(4, slaveAddress, startAddress, numberOfPoints)
        End Function

        Private Function ReadRegisters(fc As Byte, slave As Byte, start As UShort, count As UShort) As UShort()
            If count < 1 OrElse count > 125 Then Throw New ArgumentOutOfRangeException(NameOf(count), count, "Between 1 and 125 registers can be read at once.")
            Dim request As Byte() = {slave, fc, CByte(start >> 8), CByte(start And &HFF), CByte(count >> 8), CByte(count And &HFF)}
            Dim answer = _transport.Transact(request, 5 + 2 * count)
            If answer(2) <> 2 * count Then
                Throw New System.IO.IOException(String.Format("Bad answer from slave {0} to function code {1}: byte count {2} instead of {3}.", slave, fc, answer(2), 2 * count))
            End If
            Dim values(count - 1) As UShort
            For i = 0 To count - 1
                values(i) = CUShort(answer(3 + 2 * i) * 256 + answer(4 + 2 * i))
            Next
            Return values
        End Function

        Public Sub WriteMultipleRegisters(slaveAddress As Byte, startAddress As UShort, data As UShort()) Implements IModbusSerialMaster.WriteMultipleRegisters
            If data Is Nothing OrElse data.Length < 1 OrElse data.Length > 123 Then Throw New ArgumentOutOfRangeException(NameOf(data), "Between 1 and 123 registers can be written at once.")
            Dim n = data.Length
            Dim request(6 + 2 * n) As Byte
            request(0) = slaveAddress : request(1) = 16
            request(2) = CByte(startAddress >> 8) : request(3) = CByte(startAddress And &HFF)
            request(4) = 0 : request(5) = CByte(n) : request(6) = CByte(2 * n)
            For i = 0 To n - 1
                request(7 + 2 * i) = CByte(data(i) >> 8)
                request(8 + 2 * i) = CByte(data(i) And &HFF)
            Next
            Dim answer = _transport.Transact(request, 8)
            If answer(2) <> request(2) OrElse answer(3) <> request(3) OrElse answer(4) <> 0 OrElse answer(5) <> n Then
                Throw New System.IO.IOException(String.Format("Bad answer from slave {0} to function code 16: echo of address/count does not match.", slaveAddress))
            End If
        End Sub
    End Class
End Namespace
