' Moves thermostat register values between the form's user controls and a Modbus device, one block
' per call. The sio_ read functions fetch a block starting at g_lastReq.nextAddrToRead, capped at
' MAX_REGISTERS_TO_READ, and pass it to AnalyzeResponse on frmMain's g_ModBusDevDesc. They then
' advance the address and recompute the remaining count, while g_lastReq.sendState marks which
' sequence is under way, and a change of state resets the address to that sequence's start. The
' write functions follow the same pattern with nextAddrToWrite, taking values from
' ReadConfiguration or, for holding registers, from CheckValueFromCtrl and ReadHolding. Each
' transfer stops the matching form timer and restarts it only on success, while a failure shows a
' German or English message chosen by g_intLanguageLCID and ends the sequence through
' StopReadDevice or StopWriteValues.
Partial Public Class JOY_MB_FC_DevDesc

#Region "Check Register on Control"
    ''' <summary>
    ''' Reports whether the control bound to one holding register has changed by delegating to the
    ''' owning user control's CheckValueFromCtrl; only the matching Case runs, so the answer
    ''' concerns exactly one control. sio_writeHoldingRegs calls it per address so that only changed
    ''' registers are sent.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal address As T_ADDRESS_HOLDINGREG) As Boolean
        ' Starts False, so an address with no Case, and an output register on a subdevice that
        ' lacks it, both report no change.
        Dim changed As Boolean
        Select Case address
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_BASE                   '=255
                If uctlSetpoint1.CheckValueFromCtrl(uctlSetpoint1.nudSetPointBaseInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_OFFSET                   '=256
                If uctlSetpoint1.CheckValueFromCtrl(uctlSetpoint1.nudSetPointOffsetInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_OCCUPANCY                  '=257
                If uctlCommon1.CheckValueFromCtrl(uctlCommon1.cbOccupancyInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DEWPOINT                   '=258
                If uctlCommon1.CheckValueFromCtrl(uctlCommon1.cbDewpointInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_WINDOW                   '=259
                'V1.4 Value from Ctrl and register has different length.
                If uctlCommon1.CheckValueFromCtrl(uctlCommon1.cbEnergyHoldOffInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DEVICE_STATE                   '=261
                If uctlCommon1.CheckValueFromCtrl(uctlCommon1.cbDeviceState) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_CHANGEOVER                   '=260
                If uctlController1.CheckValueFromCtrl(uctlController1.cbChangeOverInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_COOL                   '=269
                If uctlController1.CheckValueFromCtrl(uctlController1.cbControllerModeInput) Then
                    changed = True
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_OUTPUT                   '=271
                ' The default heat output is checked only on JOY_3AO and HC_3AO_6WV; for any other
                ' subdevice the Case does nothing and the register counts as unchanged, so it is
                ' never written.
                If (g_subdevice = T_SUBDEVICE.JOY_3AO) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
                    If uctlController1.CheckValueFromCtrl(uctlController1.nudDefaultHeatOutput) Then
                        changed = True
                    End If
                End If

            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_COOL_OUTPUT                   '=272
                ' Same subdevice gate as the heat output, applied to the default cool output
                ' control.
                If (g_subdevice = T_SUBDEVICE.JOY_3AO) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
                    If uctlController1.CheckValueFromCtrl(uctlController1.nudDefaultCoolOutput) Then
                        changed = True
                    End If
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_KEYLOCK
                If uctlKey1.CheckValueFromCtrl(uctlKey1.cbLockKeys) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_ALARM
                If uctlDisplay1.CheckValueFromCtrl(uctlDisplay1.cbxAlarm) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_TIME_HOUR
                If uctlDisplay1.CheckValueFromCtrl(uctlDisplay1.nudHour) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_TIME_MINUTE
                If uctlDisplay1.CheckValueFromCtrl(uctlDisplay1.nudMinute) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_DAY
                If uctlDisplay1.CheckValueFromCtrl(uctlDisplay1.nudDay) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_MONTH
                If uctlDisplay1.CheckValueFromCtrl(uctlDisplay1.nudMonth) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_YEAR
                If uctlDisplay1.CheckValueFromCtrl(uctlDisplay1.nudYear) Then
                    changed = True
                End If
            Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_FANCOIL         '=270
                ' The fan stage comes from the combo box on THREE_STAGES_FANCOIL, HC_6WV and
                ' HC_3AO_6WV and from the numeric EC input otherwise; ReadHolding makes the same
                ' choice, so the control checked here is the one whose value gets written.
                If (g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL) Or (g_subdevice = T_SUBDEVICE.HC_6WV) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
                    If uctlFanCoil1.CheckValueFromCtrl(uctlFanCoil1.cbFanStageInput) Then
                        changed = True
                    End If

                Else
                    If uctlFanCoil1.CheckValueFromCtrl(uctlFanCoil1.nudFanStageInputEC) Then
                        changed = True
                    End If
                End If
        End Select

        Return changed
    End Function
#End Region

#Region "Read Holding Register from Control"
    '   Reads the reigsters Holding-Registers of the attached devices
    '    into a code-friendly device model
    ' Where a register value contains coded values, they are enums
    Public Function ReadHolding(ByVal startAddress As T_ADDRESS_HOLDINGREG,
                     ByVal numRegisters As Integer) As UInt16()
        'V1.4 Change Data Type of Register
        Dim RegisterValue(numRegisters - 1) As UInt16
        ' With numRegisters 0 the array is empty and the loop runs zero times, so an empty array
        ' is returned.
        Dim i As Integer

        '--------------------------
        '   Holding Register
        '---------------------------
        'Neue Version  s. Datenblatt
        For i = startAddress To startAddress + numRegisters - 1
            ' Each value lands at offset i - startAddress: with startAddress at the setpoint base
            ' (255 per the Case comments) and numRegisters 3, slots 0, 1 and 2 receive the base,
            ' the offset and occupancy. An address with no Case keeps the default 0 in its slot.
            Select Case i
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_BASE '255, setpoint
                    RegisterValue(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointBaseInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_OFFSET '256, setpoint offset, total between min and max heating or cooling
                    RegisterValue(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointOffsetInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_OCCUPANCY '257
                    RegisterValue(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbOccupancyInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DEWPOINT '258
                    RegisterValue(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbDewpointInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_WINDOW '259
                    RegisterValue(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbEnergyHoldOffInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_CHANGEOVER '260
                    RegisterValue(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbChangeOverInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DEVICE_STATE '261
                    RegisterValue(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbDeviceState)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_KEYLOCK '262
                    RegisterValue(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbLockKeys)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_ALARM '263
                    RegisterValue(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbxAlarm)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_TIME_HOUR '264
                    RegisterValue(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudHour)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_TIME_MINUTE '265
                    RegisterValue(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudMinute)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_DAY '266
                    RegisterValue(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudDay)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_MONTH '267
                    RegisterValue(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudMonth)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_YEAR '268
                    RegisterValue(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudYear)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_COOL '269
                    RegisterValue(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbControllerModeInput)
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_FANCOIL
                    ' Same subdevice test as in CheckValueFromCtrl, so the value read comes from
                    ' the same control whose change triggered the write.
                    If (g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL) Or (g_subdevice = T_SUBDEVICE.HC_6WV) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
                        RegisterValue(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbFanStageInput)
                    Else
                        RegisterValue(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStageInputEC)
                    End If
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_OUTPUT '= 271
                    ' On other subdevices this slot stays 0; CheckValueFromCtrl reports no change
                    ' for this address there, so sio_writeHoldingRegs never sends that 0.
                    If (g_subdevice = T_SUBDEVICE.JOY_3AO) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
                        RegisterValue(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudDefaultHeatOutput)
                    End If

                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_COOL_OUTPUT '= 272
                    If (g_subdevice = T_SUBDEVICE.JOY_3AO) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
                        RegisterValue(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudDefaultCoolOutput)
                    End If
            End Select
        Next
        Return RegisterValue
    End Function

#End Region

    ''' <summary>
    ''' Reads one block of the registers below START_CONFIGREG and hands it to AnalyzeResponse as
    ''' configuration data. It shares the REQ_READ_CONFIG_REGS state with
    ''' sio_readConfigurationParam, so whichever of the two runs next continues from the same
    ''' nextAddrToRead instead of restarting.
    ''' </summary>
    Public Function sio_readFirmwareRevision(ByVal slaveId As Integer)
        Dim RegisterValue() As UInt16
        Dim reqNumRegsMax As UInt16

        ' Restarts at register 0 unless a configuration read is under way. The firmware revision
        ' spans registers 0 and 1 only, so at most 2 registers are requested and the 40 cap never
        ' applies.
        If g_lastReq.sendState <> T_STATE.REQ_READ_CONFIG_REGS Then

            g_lastReq.nextAddrToRead = START_READCONFIGREG
            ' cntRegsToRead holds what is left of the range; it is recomputed from nextAddrToRead
            ' after every block rather than decremented.
            g_lastReq.cntRegsToRead = START_CONFIGREG - g_lastReq.nextAddrToRead

            g_lastReq.sendState = T_STATE.REQ_READ_CONFIG_REGS
        End If
        ' 40 Register (80 Byte) können jeweils gelesen werden
        reqNumRegsMax = START_CONFIGREG - g_lastReq.nextAddrToRead
        If reqNumRegsMax > MAX_REGISTERS_TO_READ Then
            reqNumRegsMax = MAX_REGISTERS_TO_READ
        End If
        ' The poll timer is held off for the whole exchange and restarted only after the response
        ' has been analyzed and the address advanced, so a failure leaves it stopped.
        Try
            ' Timer stoppen
            My.Forms.frmMain.Tm_PollDevice.Stop()
            My.Forms.frmMain.Tm_PollDevice.Enabled = False

            ' slaveId is narrowed with CByte, so a value outside 0 to 255 throws inside the Try
            ' and is reported as a communication error.
            RegisterValue = master.ReadHoldingRegisters(CByte(slaveId),
                                                       CUShort(g_lastReq.nextAddrToRead),
                                                       reqNumRegsMax)
            ' The third argument tags the block: the firmware registers count as configuration.
            My.Forms.frmMain.g_ModBusDevDesc.AnalyzeResponse(g_lastReq.nextAddrToRead,
                                                     reqNumRegsMax,
                                                     T_REGISTER_ENUM.CONFIGREGS, RegisterValue)

            ' The address moves only after AnalyzeResponse returns; an exception leaves
            ' nextAddrToRead on the block that failed.
            g_lastReq.nextAddrToRead += reqNumRegsMax                                  'Adressbereich erhöhen
            g_lastReq.cntRegsToRead = START_CONFIGREG - g_lastReq.nextAddrToRead           'Anzahl auf zulesende Register veringern

            My.Forms.frmMain.Tm_PollDevice.Start()
            My.Forms.frmMain.Tm_PollDevice.Enabled = True

            ' The function declares no return type, so 1 for success and 0 for failure come back
            ' as Object.
            Return 1
        Catch ex As Exception

            If g_intLanguageLCID = 1031 Then
                MsgBox("Kommunikationsfehler. Bitte Verbindung prüfen!")
            Else
                MsgBox("Communication error. Please check connection!")
            End If
            ' MsgBox is modal, so StopReadDevice runs only after the user has closed the message.
            StopReadDevice()
            Return 0
        End Try
    End Function

#Region "Configuration Register read from Control"
    ''' <summary>
    ''' Reads the next block of configuration registers from the current address up to
    ''' END_CONFIGREG, one block per call; cntRegsToRead falls to 0 once the last block has been
    ''' read. Returns 1 on success and 0 after a failure.
    ''' </summary>
    Public Function sio_readConfigurationParam(ByVal slaveId As Integer)

        Dim reqNumRegsMax As UInt16
        Dim RegisterValue() As UInt16

        ' Same rule as for the firmware read: the sequence goes back to register 0 unless a
        ' configuration read is under way.
        If g_lastReq.sendState <> T_STATE.REQ_READ_CONFIG_REGS Then

            ' Starts at START_READCONFIGREG, whereas the configuration write sequence starts at
            ' START_CONFIGREG.
            g_lastReq.nextAddrToRead = START_READCONFIGREG
            g_lastReq.cntRegsToRead = END_CONFIGREG - g_lastReq.nextAddrToRead 'enum

            g_lastReq.sendState = T_STATE.REQ_READ_CONFIG_REGS
        End If
        ' 40 Register (80 Byte) können jeweils gelesen werden
        reqNumRegsMax = END_CONFIGREG - g_lastReq.nextAddrToRead
        ' Each call moves one block only. Example: with END_CONFIGREG = 100 three calls read 0-39,
        ' 40-79 and 80-99, leaving cntRegsToRead at 60, 20 and 0.
        If reqNumRegsMax > MAX_REGISTERS_TO_READ Then
            reqNumRegsMax = MAX_REGISTERS_TO_READ
        End If
        Try
            ' Timer stoppen
            My.Forms.frmMain.Tm_PollDevice.Stop()
            My.Forms.frmMain.Tm_PollDevice.Enabled = False

            RegisterValue = master.ReadHoldingRegisters(CByte(slaveId), CUShort(g_lastReq.nextAddrToRead), reqNumRegsMax)
            ' The block counts as configuration even though it is read with ReadHoldingRegisters.
            My.Forms.frmMain.g_ModBusDevDesc.AnalyzeResponse(g_lastReq.nextAddrToRead, reqNumRegsMax, T_REGISTER_ENUM.CONFIGREGS, RegisterValue)

            g_lastReq.nextAddrToRead += reqNumRegsMax                                  'Adressbereich erhöhen
            g_lastReq.cntRegsToRead = END_CONFIGREG - g_lastReq.nextAddrToRead           'Anzahl auf zulesende Register veringern


            My.Forms.frmMain.Tm_PollDevice.Start()
            My.Forms.frmMain.Tm_PollDevice.Enabled = True
            Return 1
        Catch ex As Exception
            If g_intLanguageLCID = 1031 Then
                MsgBox("Kommunikationsfehler! Bitte Verbindung prüfen!")
            Else
                MsgBox("Communication error. Please check connection!")
            End If
            StopReadDevice()
            Return 0
        End Try
    End Function
#End Region

#Region "Holding Register read from Control"
    ''' <summary>
    ''' Reads holding registers from START_HOLDREG up to END_HOLDREG in capped blocks, one per call,
    ''' tagging them HOLDINGREGS for AnalyzeResponse. Because it uses its own sendState, switching
    ''' here from any other sequence restarts at START_HOLDREG, and a sequence interrupted by
    ''' another read starts over when resumed.
    ''' </summary>
    Public Function sio_readHoldingRegs(ByVal slaveId As Integer)
        Dim RegisterValue() As UInt16
        Dim reqNumRegsMax As UInt16

        If g_lastReq.sendState <> T_STATE.REQ_READ_HOLDING_REGS Then

            g_lastReq.nextAddrToRead = START_HOLDREG
            g_lastReq.cntRegsToRead = END_HOLDREG - g_lastReq.nextAddrToRead 'enum

            g_lastReq.sendState = T_STATE.REQ_READ_HOLDING_REGS
        End If
        ' 40 Register (80 Byte) können jeweils gelesen werden
        reqNumRegsMax = END_HOLDREG - g_lastReq.nextAddrToRead
        ' For example, with a cap of 40 and 18 registers left, the block is 18 long and
        ' cntRegsToRead becomes 0 after this call.
        If reqNumRegsMax > MAX_REGISTERS_TO_READ Then
            reqNumRegsMax = MAX_REGISTERS_TO_READ
        End If

        Try
            My.Forms.frmMain.Tm_PollDevice.Stop()
            My.Forms.frmMain.Tm_PollDevice.Enabled = False

            ' Modbus master read holding register
            RegisterValue = master.ReadHoldingRegisters(CByte(slaveId), CUShort(g_lastReq.nextAddrToRead), reqNumRegsMax)
            My.Forms.frmMain.g_ModBusDevDesc.AnalyzeResponse(g_lastReq.nextAddrToRead, reqNumRegsMax, T_REGISTER_ENUM.HOLDINGREGS, RegisterValue)

            g_lastReq.nextAddrToRead += reqNumRegsMax                                  'Adressbereich erhöhen
            g_lastReq.cntRegsToRead = END_HOLDREG - g_lastReq.nextAddrToRead           'Anzahl auf zu lesende Register veringern

            My.Forms.frmMain.Tm_PollDevice.Start()
            My.Forms.frmMain.Tm_PollDevice.Enabled = True
            Return 1
        Catch
            If g_intLanguageLCID = 1031 Then
                MsgBox("Fehler beim Auslesen der Holding Register!")
            Else
                MsgBox("Error polling Holding Register!")
            End If
            My.Forms.frmMain.Tm_PollDevice.Stop()
            My.Forms.frmMain.Tm_PollDevice.Enabled = False
            g_cntrlTmPoll.flgPoll = False
            StopReadDevice()
            Return 0
        End Try
    End Function
#End Region

#Region "Input Register read from Control"
    ''' <summary>
    ''' Same block scheme over START_INPUTREG to END_INPUTREG, but using the Modbus input-register
    ''' read and tagging the block INPUTREGS.
    ''' </summary>
    Public Function sio_readInputRegister(ByVal slaveId As Integer)
        Dim RegisterValue() As UInt16
        Dim reqNumRegsMax As UInt16

        If g_lastReq.sendState <> T_STATE.REQ_READ_INPUT_REGS Then

            g_lastReq.nextAddrToRead = START_INPUTREG
            g_lastReq.cntRegsToRead = END_INPUTREG - g_lastReq.nextAddrToRead 'enum

            g_lastReq.sendState = T_STATE.REQ_READ_INPUT_REGS
        End If
        ' 40 Register (80 Byte) können jeweils gelesen werden
        reqNumRegsMax = END_INPUTREG - g_lastReq.nextAddrToRead
        If reqNumRegsMax > MAX_REGISTERS_TO_READ Then
            reqNumRegsMax = MAX_REGISTERS_TO_READ
        End If
        Try
            My.Forms.frmMain.Tm_PollDevice.Stop()
            My.Forms.frmMain.Tm_PollDevice.Enabled = False

            ' Modbus master read input register
            RegisterValue = master.ReadInputRegisters(CByte(slaveId), CUShort(g_lastReq.nextAddrToRead), reqNumRegsMax)
            My.Forms.frmMain.g_ModBusDevDesc.AnalyzeResponse(g_lastReq.nextAddrToRead, reqNumRegsMax, T_REGISTER_ENUM.INPUTREGS, RegisterValue)

            ' As in the other reads, the address advances only after a successful read and
            ' analysis.
            g_lastReq.nextAddrToRead += reqNumRegsMax                                  'Adressbereich erhöhen
            g_lastReq.cntRegsToRead = END_INPUTREG - g_lastReq.nextAddrToRead           'Anzahl auf zu lesende Register veringern

            My.Forms.frmMain.Tm_PollDevice.Start()
            My.Forms.frmMain.Tm_PollDevice.Enabled = True

            Return 1
        Catch
            If g_intLanguageLCID = 1031 Then
                MsgBox("Fehler beim Aulsesen der Input Register!")
            Else
                MsgBox("Error polling Input Register!")
            End If
            My.Forms.frmMain.Tm_PollDevice.Stop()
            My.Forms.frmMain.Tm_PollDevice.Enabled = False
            g_cntrlTmPoll.flgPoll = False
            StopReadDevice()

            Return 0
        End Try
    End Function
#End Region

#Region "Config Register write to Control"
    ''' <summary>
    ''' Writes the next block of configuration registers from START_CONFIGREG up to END_CONFIGREG,
    ''' capped at MAX_REGISTERS_TO_WRITE, with values taken from ReadConfiguration on frmMain's
    ''' device description. It is paced by Tm_WriteValues rather than the poll timer, and a failure
    ''' ends the write sequence through StopWriteValues.
    ''' </summary>
    Public Function sio_writeConfigurationRegs(ByVal slaveId As Integer)
        Dim reqNumRegsMax As UInt16
        Dim RegisterValue() As UInt16

        If g_lastReq.sendState <> T_STATE.REQ_WRITE_CONFIG_REGS Then

            ' No function here writes the registers between START_READCONFIGREG and
            ' START_CONFIGREG; they are only read.
            g_lastReq.nextAddrToWrite = START_CONFIGREG 'Enum des ersten Registers
            g_lastReq.cntRegsToWrite = END_CONFIGREG - g_lastReq.nextAddrToWrite 'enum

            g_lastReq.sendState = T_STATE.REQ_WRITE_CONFIG_REGS
        End If
        ' 40 Register (80 Byte) können jeweils gelesen werden
        reqNumRegsMax = END_CONFIGREG - g_lastReq.nextAddrToWrite
        If reqNumRegsMax > MAX_REGISTERS_TO_WRITE Then
            reqNumRegsMax = MAX_REGISTERS_TO_WRITE
        End If

        Try
            My.Forms.frmMain.Tm_WriteValues.Stop()
            My.Forms.frmMain.Tm_WriteValues.Enabled = False

            ' write multiple registers
            RegisterValue = My.Forms.frmMain.g_ModBusDevDesc.ReadConfiguration(g_lastReq.nextAddrToWrite, reqNumRegsMax)

            ' ReadConfiguration is asked for exactly reqNumRegsMax values, and
            ' WriteMultipleRegisters sends as many registers as that array holds.
            master.WriteMultipleRegisters(CByte(slaveId), CUShort(g_lastReq.nextAddrToWrite), RegisterValue)
            ' The address advances only once the write has returned; a throw leaves
            ' nextAddrToWrite on the failed block.
            g_lastReq.nextAddrToWrite += reqNumRegsMax
            g_lastReq.cntRegsToWrite = END_CONFIGREG - g_lastReq.nextAddrToWrite

            My.Forms.frmMain.Tm_WriteValues.Start()
            My.Forms.frmMain.Tm_WriteValues.Enabled = True
            Return 1
        Catch
            If g_intLanguageLCID = 1031 Then
                MsgBox("Fehler beim Schreiben der Konfiguration!")
            Else
                MsgBox("Error writing configuration!")
            End If
            My.Forms.frmMain.Tm_WriteValues.Stop()
            My.Forms.frmMain.Tm_WriteValues.Enabled = False
            StopWriteValues()

            Return 0
        End Try
    End Function
#End Region

#Region "Holding Register write to Control"
    ''' <summary>
    ''' Handles one holding register per call: it writes the register only when its control reports
    ''' a change and advances to the next address either way. For example, starting at START_HOLDREG
    ''' the sequence takes END_HOLDREG - START_HOLDREG calls, with cntRegsToWrite dropping by 1 each
    ''' time until it reaches 0.
    ''' </summary>
    Public Function sio_writeHoldingRegs(ByVal slaveId As Integer)
        Dim reqNumRegsMax As UInt16
        Dim RegisterValue() As UInt16

        ' Init coding
        If g_lastReq.sendState <> T_STATE.REQ_WRITE_HOLDING_REGS Then

            g_lastReq.nextAddrToWrite = START_HOLDREG
            g_lastReq.cntRegsToWrite = END_HOLDREG - g_lastReq.nextAddrToWrite 'enum

            g_lastReq.sendState = T_STATE.REQ_WRITE_HOLDING_REGS
        End If
        ' Real coding
        reqNumRegsMax = 1
        Try
            My.Forms.frmMain.Tm_WriteValues.Stop()
            My.Forms.frmMain.Tm_WriteValues.Enabled = False

            ' nextAddrToWrite is passed as a T_ADDRESS_HOLDINGREG; an address with no Case in
            ' CheckValueFromCtrl returns False and is skipped without a write.
            If My.Forms.frmMain.g_ModBusDevDesc.CheckValueFromCtrl(g_lastReq.nextAddrToWrite) Then
                ' Asking for a single register yields a one-element array, so
                ' WriteMultipleRegisters sends just this address.
                RegisterValue = My.Forms.frmMain.g_ModBusDevDesc.ReadHolding(g_lastReq.nextAddrToWrite, reqNumRegsMax)

                ' Modbus master write multiple registers
                master.WriteMultipleRegisters(CByte(slaveId), CUShort(g_lastReq.nextAddrToWrite), RegisterValue)
            End If
            ' Skipped and written registers advance alike, so an unchanged register still uses up
            ' one call but sends nothing on the bus.
            g_lastReq.nextAddrToWrite += reqNumRegsMax
            g_lastReq.cntRegsToWrite = END_HOLDREG - g_lastReq.nextAddrToWrite

            My.Forms.frmMain.Tm_WriteValues.Start()
            My.Forms.frmMain.Tm_WriteValues.Enabled = True

            Return 1
        Catch
            If g_intLanguageLCID = 1031 Then
                MsgBox("Fehler beim Schreiben der Holding Register!")
            Else
                MsgBox("Error writing Holding Register!")
            End If
            My.Forms.frmMain.Tm_WriteValues.Stop()
            My.Forms.frmMain.Tm_WriteValues.Enabled = False
            ' StopWriteValues runs after the modal message has been closed and after
            ' Tm_WriteValues has been halted.
            StopWriteValues()

            Return 0
        End Try
    End Function
#End Region

End Class
