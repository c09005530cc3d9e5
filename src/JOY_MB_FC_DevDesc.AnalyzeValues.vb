' Maps a block of received register values onto the controls of the form's user controls, one
' address at a time. AnalyzeHolding handles holding registers and fills the input controls, while
' AnalyzeInputReg handles input registers and fills the value labels. Both walk the same address
' range the caller read, so rcvBuf(0) must hold the value for startAddress and the buffer must
' hold at least numRegisters entries. The shared fields g_subdevice and g_swVersion decide which
' control receives a value, or whether it is shown at all, so they need to be set before either
' method runs.
Partial Public Class JOY_MB_FC_DevDesc

    ''' <summary>
    ''' Addresses inside the range that match no Case are skipped with no effect, so a read block
    ''' may span gaps or registers this form does not show. rcvBuf is passed ByRef but is only read
    ''' here, never changed.
    ''' </summary>
    Public Sub AnalyzeHolding(startAddress As T_ADDRESS_HOLDINGREG, numRegisters As Integer, ByRef rcvBuf As UShort())
        ' The loop runs over absolute register addresses, and i - startAddress turns each one back
        ' into a buffer index. With startAddress 5 and numRegisters 3, i takes 5, 6 and 7 and
        ' reads rcvBuf(0), rcvBuf(1) and rcvBuf(2). A count of zero or less skips the loop
        ' entirely, while a buffer shorter than the count raises IndexOutOfRangeException once the
        ' index passes its end.
        For i As Integer = startAddress To CInt(startAddress) + numRegisters - 1
            Select Case i
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_BASE
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.nudSetPointBaseInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_OFFSET
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.nudSetPointOffsetInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_OCCUPANCY
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbOccupancyInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DEWPOINT
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbDewpointInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_WINDOW
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbEnergyHoldOffInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_CHANGEOVER
                    uctlController1.WriteValueToCtrl(uctlController1.cbChangeOverInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DEVICE_STATE
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbDeviceState, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_KEYLOCK
                    uctlKey1.WriteValueToCtrl(uctlKey1.cbLockKeys, rcvBuf(i - startAddress))

                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_ALARM
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbxAlarm, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_TIME_HOUR
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudHour, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_TIME_MINUTE
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudMinute, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_DAY
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudDay, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_MONTH
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudMonth, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_DATE_YEAR
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudYear, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_COOL
                    uctlController1.WriteValueToCtrl(uctlController1.cbControllerModeInput, rcvBuf(i - startAddress))
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_FANCOIL
                    ' The same register feeds two different controls. The three listed subdevices
                    ' get the stage combo box, and every other subdevice gets the numeric EC fan
                    ' input. A new subdevice with discrete stages has to be added to this
                    ' condition, or its value lands in the numeric control.
                    If g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL Or g_subdevice = T_SUBDEVICE.HC_6WV Or g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.cbFanStageInput, rcvBuf(i - startAddress))
                    Else
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFanStageInputEC, rcvBuf(i - startAddress))
                    End If
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_OUTPUT
                    ' For subdevices other than JOY_3AO and HC_3AO_6WV the value is dropped, and
                    ' the default heat output control keeps whatever it showed before. The cool
                    ' output case below applies the same check.
                    If g_subdevice = T_SUBDEVICE.JOY_3AO Or g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                        uctlController1.WriteValueToCtrl(uctlController1.nudDefaultHeatOutput, rcvBuf(i - startAddress))
                    End If
                Case T_ADDRESS_HOLDINGREG.MB_HR_REGOS_COOL_OUTPUT
                    If g_subdevice = T_SUBDEVICE.JOY_3AO Or g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                        uctlController1.WriteValueToCtrl(uctlController1.nudDefaultCoolOutput, rcvBuf(i - startAddress))
                    End If

            End Select
        Next
    End Sub
    ''' <summary>
    ''' Works like AnalyzeHolding, with the same address-to-index mapping and buffer length rule,
    ''' but it handles input registers and writes to display labels.
    ''' </summary>
    Public Sub AnalyzeInputReg(startAddress As T_ADDRESS_INPUTREG, numRegisters As Integer, ByRef rcvBuf As UShort())
        For i As Integer = startAddress To CInt(startAddress) + numRegisters - 1
            Select Case i
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_SETPOINT_HEAT
                    ' Setpoint and measured values are written to labels on two user controls. One
                    ' read then updates both pages, so they always show the same reading.
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.lblSetPointHeatValue, rcvBuf(i - startAddress))
                    uctlController1.WriteValueToCtrl(uctlController1.lblSetpointHeatValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_SETPOINT_COOL
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.lblSetPointCoolValue, rcvBuf(i - startAddress))
                    uctlController1.WriteValueToCtrl(uctlController1.lblSetpointCoolValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_SETPOINT_OFFSET
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.lblSetPointOffsetValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_SENSOR_INTERN
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lblTemperatureInternValue, rcvBuf(i - startAddress))
                    uctlController1.WriteValueToCtrl(uctlController1.lblActualValueIntern, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_SENSOR_EXTERN
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lblTemperatureExternValue, rcvBuf(i - startAddress))
                    uctlController1.WriteValueToCtrl(uctlController1.lblActualValueExtern, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_OUTPUT_HEATING
                    uctlController1.WriteValueToCtrl(uctlController1.lblControllerHeatValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_OUTPUT_COOLING
                    uctlController1.WriteValueToCtrl(uctlController1.lblControllerCoolValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_OUTPUT_FANCOIL
                    ' For HC_6WV and HC_3AO_6WV this register drives lbl6WvOutputValue on the
                    ' controller control. All other subdevices show it in the fan stage label
                    ' instead, so each read updates only one of the two labels and the other keeps
                    ' its old text.
                    If T_SUBDEVICE.HC_6WV = g_subdevice Or g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                        uctlController1.WriteValueToCtrl(uctlController1.lbl6WvOutputValue, rcvBuf(i - startAddress))
                    Else
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.lblFanStageValue, rcvBuf(i - startAddress))
                    End If
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_INPUT_POTENTIAL_FREE
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lblInput1Value, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_INPUT_230V
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lbl230VInputValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_OCCUPANCY
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lblOccupancyValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_DEWPOINT
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lblDewPointValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_WINDOW
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.lblWindowContactValue, rcvBuf(i - startAddress))
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_CTR_Y
                    ' This register is shown only from firmware 1.1.x on. For lower versions the
                    ' received value is ignored and the label is left unchanged. The controller
                    ' mode register below follows the same rule.
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.lblActuatingValue, rcvBuf(i - startAddress))
                    End If
                Case T_ADDRESS_INPUTREG.MB_IR_REGOS_CTR_STATE
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.lblControllerModeValue, rcvBuf(i - startAddress))
                    End If
            End Select
        Next
    End Sub
End Class
