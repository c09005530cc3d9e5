Partial Public Class JOY_MB_FC_DevDesc

    ''' <summary>
    ''' Reads the register defined in the memory layout from the configuration page of the controller
    ''' For HR registers only.
    ''' Uses the Controller Value as source data, not the value on the user interface!
    ''' </summary>
    ''' <param name="startAddress">Start address to read from</param>
    ''' <param name="numRegisters">Number of registers to read</param>
    ''' <returns>Array with data in the correct byte order</returns>
    ''' <remarks></remarks>
    Public Function ReadConfiguration(ByVal startAddress As T_ADDRESS_CONFIGREG, ByVal numRegisters As Integer) As UShort()
        Dim retval(numRegisters - 1) As UShort
        For i As Integer = startAddress To startAddress + numRegisters - 1
            Select Case i
                Case T_ADDRESS_CONFIGREG.ADR_UNIT_CODE
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.tbUnitCode)
                Case T_ADDRESS_CONFIGREG.ADR_FIRMWARE_VERSION
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.tbFirmware)
                Case T_ADDRESS_CONFIGREG.ADR_WV_TYPE_OR_MODBUS_LOCATION
                    If (base.g_subdevice = base.T_SUBDEVICE.HC_6WV) Or (base.g_subdevice = base.T_SUBDEVICE.HC_3AO_6WV) Or (base.g_subdevice = base.T_SUBDEVICE.JOY_3AO) Then
                        retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cb6WvType)
                    Else
                        retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.nudLocation)
                    End If
                Case T_ADDRESS_CONFIGREG.ADR_DEFAULT_LANGUAGE
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbLanguage)
                Case T_ADDRESS_CONFIGREG.ADR_INT_TEMP_OFFSET
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.nudInternalSensorOffset)
                Case T_ADDRESS_CONFIGREG.ADR_EXT_TEMP_OFFSET
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.nudExternalSensorOffset)
                Case T_ADDRESS_CONFIGREG.ADR_TEMP_UNIT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbUnitTemperature)
                Case T_ADDRESS_CONFIGREG.ADR_TIME_FORMAT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbFormatHour)
                Case T_ADDRESS_CONFIGREG.ADR_DATE_FORMAT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbFormatDate)
                Case T_ADDRESS_CONFIGREG.ADR_BACKLIGHT_MODE
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbShowMainScreen)
                Case T_ADDRESS_CONFIGREG.ADR_FIRST_ICON
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol1)
                Case T_ADDRESS_CONFIGREG.ADR_SECOND_ICON
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol2)
                Case T_ADDRESS_CONFIGREG.ADR_THIRD_ICON
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol3)
                Case T_ADDRESS_CONFIGREG.ADR_FOURTH_ICON
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol4)
                Case T_ADDRESS_CONFIGREG.ADR_FIFTH_ICON
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbFooterSymbol5)
                Case T_ADDRESS_CONFIGREG.ADR_LCD_BRIGHTNESS
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudBrightnessLCD)
                Case T_ADDRESS_CONFIGREG.ADR_RING_BRIGHTNESS
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.nudBrightnessRing)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_DEAD_BAND
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudControllerDeadBand)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_SETPOINT_DEAD_BAND
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudControllerDeadBandEco)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_STANDBY
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudSetpointStandby)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_HYSTERESIS
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudControllerHysteresis)
                Case T_ADDRESS_CONFIGREG.ADR_FROST_PROTECTION_TEMP
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudFrostProtection)
                Case T_ADDRESS_CONFIGREG.ADR_HEAT_PROTECTION_TEMP
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudHeatProtection)
                Case T_ADDRESS_CONFIGREG.ADR_CONTROLLER_MODE_AFTER_RESET
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbControllerModeAfterReset)
                Case T_ADDRESS_CONFIGREG.ADR_VALVE_PROTECTION
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbValveProtection)
                Case T_ADDRESS_CONFIGREG.ADR_NUMBER_FAN_STAGES
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbNrOfFanStages)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE1_BAND_OR_MAX_FAN_OUTPUT_TEMPERATURE
                    If base.g_subdevice = base.T_SUBDEVICE.HYDRONIC Then
                        retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStage1Treshold)
                    Else
                        retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudMaxFanOutputAtTemperature)
                    End If
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE2_BAND
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStage2Treshold)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE3_BAND
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFanStage3Treshold)
                Case T_ADDRESS_CONFIGREG.ADR_UNIVERSAL_INPUT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbUniversalInput)
                Case T_ADDRESS_CONFIGREG.ADR_230V_INPUT
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cb230VInput)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_AFTER_RESET
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointAfterReset)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_RANGE
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointRange)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_STEP
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.nudSetPointStepRange)
                Case T_ADDRESS_CONFIGREG.ADR_TIME_CHANNEL1_TEXT
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtTimeChannelText)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_1_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_1_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_1_CH
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_1_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD1_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_2_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_2_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_2_CH
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_2_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD2_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_3_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_3_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_3_CH
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_3_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD3_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_4_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartHourPeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_4_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudStartMinutePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_4_CH
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.cbFanStagePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_4_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.nudSetPointPeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD4_CH_1
                    retval(i - startAddress) = uctlTimeChannel1.ReadValueFromCtrl(uctlTimeChannel1.txtEcoModePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_TIME_CHANNEL2_TEXT
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtTimeChannelText)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_1_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_1_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_1_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_1_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD1_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_2_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_2_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_2_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_2_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD2_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_3_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_3_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_3_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_3_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD3_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_4_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartHourPeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_4_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudStartMinutePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_4_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.cbFanStagePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_4_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.nudSetPointPeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD4_CH_2
                    retval(i - startAddress) = uctlTimeChannel2.ReadValueFromCtrl(uctlTimeChannel2.txtEcoModePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_TIME_CHANNEL3_TEXT
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtTimeChannelText)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_1_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_1_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_1_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_1_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD1_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod1)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_2_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_2_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_2_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_2_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD2_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod2)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_3_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_3_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_3_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_3_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD3_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod3)
                Case T_ADDRESS_CONFIGREG.ADR_HOUR_PERIOD_4_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartHourPeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_MINUTES_PERIOD_4_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudStartMinutePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_4_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.cbFanStagePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_PERIOD_4_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.nudSetPointPeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_ECO_AS_OCCUP_PERIOD4_CH_3
                    retval(i - startAddress) = uctlTimeChannel3.ReadValueFromCtrl(uctlTimeChannel3.txtEcoModePeriod4)
                Case T_ADDRESS_CONFIGREG.ADR_DAY_LIGHT_SAVING
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbDaylightSaving)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_STAGE_ASSIGN_1_CH1
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbFanStageAssign)
                Case T_ADDRESS_CONFIGREG.ADR_MAX_HEAT_LOAD
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbMaxHeatLoad)
                Case T_ADDRESS_CONFIGREG.ADR_MAX_COOL_LOAD
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbMaxCoolLoad)
                Case T_ADDRESS_CONFIGREG.ADR_PROPORTIONAL_BAND_HEAT
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudProportionalBandHeat)
                Case T_ADDRESS_CONFIGREG.ADR_RESET_TIME_HEAT
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudResetTimeHeat)
                Case T_ADDRESS_CONFIGREG.ADR_MIN_ACTUATING_VALUE_HEAT
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMinActuatingValueHeat)
                Case T_ADDRESS_CONFIGREG.ADR_MAX_ACTUATING_VALUE_HEAT
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMaxActuatingValueHeat)
                Case T_ADDRESS_CONFIGREG.ADR_ACTUATING_VALUE_BEHAVIOUR
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbActuatingValueBehaviour)
                Case T_ADDRESS_CONFIGREG.ADR_PWM_CYCLE_TIME
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudPwmCycleTime)
                Case T_ADDRESS_CONFIGREG.ADR_HEAT_CONTROLLER_FUNCTIONALITY
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbHeatControllerFunctionality)
                Case T_ADDRESS_CONFIGREG.ADR_COOL_CONTROLLER_FUNCTIONALITY
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbCoolControllerFunctionality)
                Case T_ADDRESS_CONFIGREG.ADR_FANCOIL_STEPS
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.cbFanCoilSteps)
                Case T_ADDRESS_CONFIGREG.ADR_FANCOIL_MINIMUM_VALUE
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFancoilMinimum)
                Case T_ADDRESS_CONFIGREG.ADR_FANCOIL_MAXIMUM_VALUE
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFancoilMaximum)
                Case T_ADDRESS_CONFIGREG.ADR_FANCOIL_STARTUPTIME
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudFancoilStartupTime)
                Case T_ADDRESS_CONFIGREG.ADR_SHOW_SIGN_ADJ
                    If base.g_swVersion < 2 Then Continue For
                    retval(i - startAddress) = uctlDisplay1.ReadValueFromCtrl(uctlDisplay1.cbShowSetpointAdjustment)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_CONTROL
                    If base.g_swVersion < 4 Then Continue For
                    retval(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbKeyCenterCenter)
                Case T_ADDRESS_CONFIGREG.ADR_PARAM_MENU_ENABLE
                    If base.g_swVersion < 5 Then Continue For
                    retval(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbParamMenuEnable)
                Case T_ADDRESS_CONFIGREG.ADR_PROPORTIONAL_BAND_COOL
                    If base.g_swVersion < 5 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudProportionalBandCool)
                Case T_ADDRESS_CONFIGREG.ADR_RESET_TIME_COOL
                    If base.g_swVersion < 5 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudResetTimeCool)
                Case T_ADDRESS_CONFIGREG.ADR_MIN_ACTUATING_VALUE_COOL
                    If base.g_swVersion < 5 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMinActuatingValueCool)
                Case T_ADDRESS_CONFIGREG.ADR_MAX_ACTUATING_VALUE_COOL
                    If base.g_swVersion < 5 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.nudMaxActuatingValueCool)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_SWITCH_BEHAV
                    If base.g_swVersion < 5 Then Continue For
                    retval(i - startAddress) = uctlFanCoil1.ReadValueFromCtrl(uctlFanCoil1.nudSwitchBehaviourFan)
                Case T_ADDRESS_CONFIGREG.ADR_DEVICE_STATUS_AFTER_RESET
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbDeviceStateAfterReset)
                Case T_ADDRESS_CONFIGREG.ADR_VALUES_AFTER_RESET
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbValuesAfterReset)
                Case T_ADDRESS_CONFIGREG.ADR_HEAT_VALVE_ACTION
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbHeatRelayDirection)
                Case T_ADDRESS_CONFIGREG.ADR_COOL_VALVE_ACTION
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlController1.ReadValueFromCtrl(uctlController1.cbCoolRelayDirection)
                Case T_ADDRESS_CONFIGREG.ADR_FAN_KEY_AUTO
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlKey1.ReadValueFromCtrl(uctlKey1.cbFanKeyAuto)
                Case T_ADDRESS_CONFIGREG.ADR_SETPOINT_OFFSET_BEHAV
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlSetpoint1.ReadValueFromCtrl(uctlSetpoint1.cbSetOffsetBehaviour)
                Case T_ADDRESS_CONFIGREG.ADR_OCCUP_ECO_CONTEXT
                    If base.g_swVersion < 6 Then Continue For
                    retval(i - startAddress) = uctlCommon1.ReadValueFromCtrl(uctlCommon1.cbOccupEcoContext)
            End Select

        Next
        Return retval
    End Function

End Class
