Partial Public Class JOY_MB_FC_DevDesc

    ''' <summary>
    ''' Builds the configuration registers of the memory layout from the values on the screens.
    ''' </summary>
    ''' <param name="startAddress">Start address to read from</param>
    ''' <param name="numRegisters">Number of registers to read</param>
    ''' <returns>Array with data in the correct byte order</returns>
    ''' <remarks></remarks>
    Public Function ReadConfiguration(ByVal startAddress As T_ADDRESS_CONFIGREG, ByVal numRegisters As Integer) As UShort()
        ' The result holds one slot per requested register, indexed from zero, and every slot
        ' starts at 0. A slot keeps 0 when its address has no Case below or when a version check
        ' skips it, so the caller always receives exactly numRegisters values. With numRegisters 0
        ' the array is empty and the loop body never runs.
        Dim retval(numRegisters - 1) As UShort
        ' The loop walks the absolute register addresses, and i - startAddress turns each one back
        ' into an array slot. For example, startAddress 10 with numRegisters 3 visits addresses
        ' 10, 11 and 12 and fills retval(0) to retval(2). Data flows the opposite way to
        ' AnalyzeHolding and AnalyzeInputReg: they copy received registers onto the screens, while
        ' this reads the screens to build registers.
        For i As Integer = startAddress To startAddress + numRegisters - 1
            ' Each Case compares the integer address with one T_ADDRESS_CONFIGREG member, so the
            ' order of the Cases does not decide which control is read; only the address does. A
            ' control is read only when its address falls inside the requested range.
            Select Case i
                ' Unit code and firmware come from text boxes on the common page; whatever
                ' ReadValueFromCtrl returns for the box is stored in the slot.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DEVICE_CODING
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.tbUnitCode)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FIRMWARE_VERSION
                    ' The firmware box is read back like any other field, so the value placed here
                    ' is whatever the screen currently shows.
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.tbFirmware)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DEVICE_LOCATION
                    ' One register address carries two different settings. For HC_6WV, HC_3AO_6WV
                    ' and JOY_3AO it is taken from the 6-way valve type box on the controller
                    ' page, and for every other subdevice from the location field on the common
                    ' page. g_subdevice must therefore hold the connected subdevice before this
                    ' runs. The subdevice group tested here includes JOY_3AO, which is not the
                    ' group tested for the fan register in AnalyzeHolding.
                    If (g_subdevice = T_SUBDEVICE.HC_6WV) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Or (g_subdevice = T_SUBDEVICE.JOY_3AO) Then
                        retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cb6WvType)
                    Else
                        ' Reached for THREE_STAGES_FANCOIL and any other subdevice not named in
                        ' the test above.
                        retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.nudLocation)
                    End If
                ' Language, sensor offsets, temperature unit and the hour and date formats are
                ' each read from one control on the common page, with no subdevice or version
                ' condition.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LANGUAGE
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbLanguage)
                ' Both sensor offsets come from numeric up-down controls; the value
                ' ReadValueFromCtrl returns is stored straight into the UShort slot with no
                ' further step here.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_INTERNAL_SENSOR_OFFSET
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.nudInternalSensorOffset)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_EXTERNAL_SENSOR_OFFSET
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.nudExternalSensorOffset)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TEMPERATURE_UNIT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbUnitTemperature)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_HOUR_FORMAT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbFormatHour)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DATE_PRESENTATION
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbFormatDate)
                ' The display page supplies whether the main screen is shown, the five footer
                ' symbol choices and the two brightness values; each footer symbol has its own
                ' register and its own combo box, numbered alike.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SHOW_MAIN_SCREEN
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbShowMainScreen)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_1
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_2
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_3
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_4
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_5
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol5)
                ' The LCD and ring brightness each have their own numeric control and their own
                ' register.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_BRIGHTNESS
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudBrightnessLCD)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_RING_BRIGHTNESS
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudBrightnessRing)
                ' Controller page values follow: dead bands, standby setpoint, hysteresis, the
                ' frost and heat protection setpoints, the mode after reset and valve protection.
                ' These are read for every subdevice and firmware version.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_DEADBAND
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudControllerDeadBand)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_DEADBAND_ECO
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudControllerDeadBandEco)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_STANDBY
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudSetpointStandby)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_HYSTERESIS
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudControllerHysteresis)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_FROST_PROTECTION
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudFrostProtection)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_HEAT_PROTECTION
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudHeatProtection)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_MODE
                    ' The mode after reset comes from its own combo box, separate from
                    ' cbControllerModeInput, which AnalyzeHolding fills from the live heat/cool
                    ' holding register.
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbControllerModeAfterReset)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_VALVE_PROTECTION
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbValveProtection)
                ' The number of fan stages comes from the fan coil page for every subdevice.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_STAGES
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbNrOfFanStages)
                ' Like the location register, the stage 1 threshold register is shared. Only
                ' THREE_STAGES_FANCOIL sends the stage 1 threshold; every other subdevice,
                ' including the 6WV ones, sends the value of the maximum fan output temperature
                ' control in this slot.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_STAGE1_TRESHOLD
                    If g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL Then
                        retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStage1Treshold)
                    Else
                        retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudMaxFanOutputAtTemperature)
                    End If
                ' The stage 2 and stage 3 thresholds have no subdevice test and are read for every
                ' subdevice, including those whose stage 1 slot carries the maximum fan output
                ' temperature instead.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_STAGE2_TRESHOLD
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStage2Treshold)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_STAGE3_TRESHOLD
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStage3Treshold)
                ' The two input configurations come from the common page, and the setpoint after
                ' reset, range and step range from the setpoint page.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_INPUT_POTENTIAL_FREE
                    ' cbUniversalInput fills the configuration register that shares its name with
                    ' the input register AnalyzeInputReg shows in lblInput1Value.
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbUniversalInput)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_INPUT_230V
                    ' Likewise, cb230VInput pairs with the 230V input register that
                    ' AnalyzeInputReg shows in lbl230VInputValue.
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cb230VInput)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_AFTER_RESET
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointAfterReset)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_RANGE
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointRange)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_STEPRANGE
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointStepRange)
                ' Time channel 1 starts with its weekday mask, read from the channel text box
                ' rather than a numeric control, followed by four periods. Each period has five
                ' registers in the order start hour, start minute, fan stage, heat setpoint and
                ' eco mode, so each channel maps 21 registers; the eco mode value also comes from
                ' a text box.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_WEEKDAYMASK
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtTimeChannelText)
                ' Period 1 of channel 1; the next three periods repeat these five Cases with the
                ' Period2 to Period4 controls.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_FANCOIL
                    ' The fan stage of a period is a combo box choice, while its start time and
                    ' setpoint are numeric controls.
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_SETPT_HEAT
                    ' Each period carries only a heat setpoint; no cool setpoint register appears
                    ' in the time channel Cases.
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod4)
                ' Time channel 2 uses the same 21-register layout as channel 1, read from
                ' uctlTimeChannel2. The three channel blocks differ only in the address prefix and
                ' the control instance, so they have to be edited together to stay alike.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_WEEKDAYMASK
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtTimeChannelText)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod4)
                ' Time channel 3 repeats the layout once more with uctlTimeChannel3.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_WEEKDAYMASK
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtTimeChannelText)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod1)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod2)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod3)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_STARTHOUR
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_STARTMINUTE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_FANCOIL
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_SETPT_HEAT
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod4)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_ECO_MODE
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod4)
                ' Daylight saving, fan stage assignment and the maximum heat and cool loads are
                ' read without any version or subdevice test.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DAYLIGHT_SAVING
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbDaylightSaving)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_ASSIGNMENT
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbFanStageAssign)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_LOAD_HEAT
                    ' The maximum heat and cool loads are combo box choices on the common page.
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbMaxHeatLoad)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_LOAD_COOL
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbMaxCoolLoad)
                ' From here on each register exists only from a given firmware version. When
                ' g_swVersion is below that version, Continue For jumps straight to the next
                ' address, so the slot keeps its initial 0 and the control is not read at all. For
                ' example, with a version below 1.1.x every register in this group, up to the
                ' setpoint adjustment one, comes back as 0. g_swVersion must be set before the
                ' call.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PROPORTIONAL_BAND_HEAT
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudProportionalBandHeat)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_RESET_TIME_HEAT
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudResetTimeHeat)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MIN_ACTUATING_VALUE_HEAT
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMinActuatingValueHeat)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_ACTUATING_VALUE_HEAT
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMaxActuatingValueHeat)
                ' The minimum actuating value behaviour is a combo box choice, unlike the numeric
                ' heat minimum and maximum before it, but it uses the same 1.1.x gate.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MIN_ACTUATING_VALUE_BEHAVE
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbActuatingValueBehaviour)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PWM_CYCLE_TIME
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudPwmCycleTime)
                ' The heat and cool controller functionality registers both need 1.1.x, while the
                ' cool proportional band, reset time and actuating limits further down need 1.4.x.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_HEAT_CONTROLLER_FUNCTIONALITY
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbHeatControllerFunctionality)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_COOL_CONTROLLER_FUNCTIONALITY
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbCoolControllerFunctionality)
                ' The fan coil steps, minimum, maximum and start-up time are read from the fan
                ' coil page under the same 1.1.x condition, with no subdevice test.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_STEPS
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbFanCoilSteps)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_MINIMUM
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFancoilMinimum)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_MAXIMUM
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFancoilMaximum)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_START_UP_TIME
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFancoilStartupTime)
                ' Setpoint adjustment visibility is the last register gated at 1.1.x.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SHOW_SETPOINT_ADJUSTMENT
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then Continue For
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbShowSetpointAdjustment)
                ' The centre key function needs 1.3.x; below that its slot is left at 0.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_KEY_CENTER_CENTER_SF
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_3_x Then Continue For
                    retval(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbKeyCenterCenter)
                ' The registers from here to the fan switch behaviour need 1.4.x: the parameter
                ' menu switch on the key page, the cool proportional band, reset time and
                ' actuating limits, and the fan switch behaviour.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PARAM_MENU_ENABLE
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_4_x Then Continue For
                    retval(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbParamMenuEnable)
                ' These four cool registers mirror the heat ones gated at 1.1.x above. A device
                ' reporting a version at or above 1.1.x but below 1.4.x therefore gets the screen
                ' values for the heat registers and 0 for their cool counterparts.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PROPORTIONAL_BAND_COOL
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_4_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudProportionalBandCool)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_RESET_TIME_COOL
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_4_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudResetTimeCool)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MIN_ACTUATING_VALUE_COOL
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_4_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMinActuatingValueCool)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_ACTUATING_VALUE_COOL
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_4_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMaxActuatingValueCool)
                ' The fan switch behaviour is the last register of the 1.4.x group and is read
                ' from a numeric control on the fan coil page.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SWITCH_BEHAVIOUR_FAN
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_4_x Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudSwitchBehaviourFan)
                ' The remaining registers need 1.5.x: device state and values after reset, the
                ' heat and cool relay directions, the automatic fan key, offset behaviour and
                ' occupied eco context. They come from four different pages, so the version gate,
                ' not the page, is what groups them.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_STATE_AFTER_RESET
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbDeviceStateAfterReset)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_VALUES_AFTER_RESET
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbValuesAfterReset)
                ' The heat and cool relay directions are read from the controller page for every
                ' subdevice.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_HEAT_RELAY_DIRECTION
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbHeatRelayDirection)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_COOL_RELAY_DIRECTION
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbCoolRelayDirection)
                ' The automatic fan key is a key page setting, read like the centre key and
                ' parameter menu registers above.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FAN_KEY_AUTO
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbFanKeyAuto)
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_OFFSET_BEHAVIOUR
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.cbSetOffsetBehaviour)
                ' Last Case; any address past this one, or any address that matches no Case,
                ' leaves its slot at 0.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_OCCUPIED_ECO_CONTEXT
                    If g_swVersion < T_SW_VERSIONS.VERSION_1_5_x Then Continue For
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbOccupEcoContext)
            End Select

        Next
        ' The caller gets exactly numRegisters values, where slot k belongs to register
        ' startAddress + k. Slots for unmatched or version-gated addresses are 0, so the array
        ' does not show whether a 0 is a real setting or a skipped register.
        Return retval
    End Function

End Class
