' Stand-in for the NModbus exception thrown when a slave answers with a Modbus exception reply.
Namespace Modbus
    Public Class SlaveException
        Inherits Exception

        ''' <summary>
        ''' Unlike NModbus, this stub has no SlaveAddress or FunctionCode property.
        ''' </summary>
        Public ReadOnly Property SlaveExceptionCode As Byte

        Public Sub New(slave As Byte, functionCode As Byte, code As Byte)
            MyBase.New(String.Format("Modbus exception reply from slave {0} to function code {1}: exception code {2} ({3}).",
                                     slave, functionCode, code, CodeName(code)))
            Me.SlaveExceptionCode = code
        End Sub

        Private Shared Function CodeName(code As Byte) As String
            Select Case code
                Case 1 : Return "illegal function"
                Case 2 : Return "illegal data address"
                Case 3 : Return "illegal data value"
                Case 4 : Return "slave device failure"
                Case 6 : Return "slave device busy"
                Case Else : Return "unknown"
            End Select
        End Function
    End Class
End Namespace
