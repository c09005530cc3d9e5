Partial Public Class JOY_MB_FC_DevDesc

    ''' <summary>
    ''' Spreads one block of configuration registers over the settings screens. rcvBuf(0) holds the
    ''' register at startAddress, rcvBuf(1) the next one, and so on. Registers without a matching
    ''' Case are skipped. When a version or variant test fails, the register's control is left
    ''' unchanged, so it can keep a value from an earlier read.
    ''' </summary>
    Sub AnalyzeConfiguration(ByVal startAddress As T_ADDRESS_CONFIGREG, ByVal numRegisters As Integer, ByRef rcvBuf() As UInt16)

        ' With numRegisters of zero or less the loop body never runs and no control changes.
        ' rcvBuf is only indexed for registers that have a Case, so a buffer shorter than
        ' numRegisters throws an IndexOutOfRangeException only when such a register lies past its
        ' end. For example, startAddress 30 with numRegisters 10 visits registers 30 to 39 and
        ' reads rcvBuf(0) to rcvBuf(9).
        For regIndex As Int32 = startAddress To startAddress + numRegisters - 1
            ' Select Case compares the Int32 loop counter with each T_ADDRESS_CONFIGREG member by
            ' its numeric value and runs only the first Case that matches. Two members with the
            ' same value would therefore send that register to the earlier Case alone. Every
            ' branch reads the same element, regIndex - startAddress, which turns the register
            ' address back into a position in the received block.
            Select Case regIndex
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DEVICE_CODING
                    ' The buffer position is the distance from the start of the block. With
                    ' startAddress 30 and this register at 32, the value comes from rcvBuf(2).
                    ' Every Case uses the same subtraction, so a caller that passes the wrong
                    ' start shifts every control onto another register's value.
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.tbUnitCode, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FIRMWARE_VERSION

                    ' The firmware value is only displayed here. The version tests further down
                    ' read g_swVersion, which this method never assigns, so reading this register
                    ' does not change which of them pass.
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.tbFirmware, rcvBuf(regIndex - startAddress))

                ' This Case has no test of its own; the variant decision is made inside it.
                ' Whichever control is not chosen keeps whatever it held before, because this
                ' register never writes both.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DEVICE_LOCATION
                    ' This register carries two meanings. For the HC_6WV, HC_3AO_6WV and JOY_3AO
                    ' variants it is the six-way valve type on the controller screen. Every other
                    ' variant gets the same value as the location on the general screen.
                    If T_SUBDEVICE.HC_6WV = g_subdevice Or T_SUBDEVICE.HC_3AO_6WV = g_subdevice Or T_SUBDEVICE.JOY_3AO = g_subdevice Then
                        ' g_subdevice is read here but never assigned in this method, so it must
                        ' hold the connected variant before a block containing this register is
                        ' analysed. Or evaluates all three comparisons, and any one match selects
                        ' the controller screen.
                        uctlController1.WriteValueToCtrl(uctlController1.cb6WvType, rcvBuf(regIndex - startAddress))
                    Else
                        ' On this path cb6WvType on the controller screen is not touched by this
                        ' register, so it keeps whatever it held before.
                        uctlCommon1.WriteValueToCtrl(uctlCommon1.nudLocation, rcvBuf(regIndex - startAddress))
                    End If
                ' WriteValueToCtrl is called in this method with combo boxes, numeric up-downs and
                ' text boxes alike. How a raw register value becomes a selection, a number or text
                ' is therefore settled inside that method for each kind of control, not here.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LANGUAGE
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbLanguage, rcvBuf(regIndex - startAddress))
                ' Each sensor offset has its own register and control, so a block that covers only
                ' one of them refreshes only that one.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_INTERNAL_SENSOR_OFFSET
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.nudInternalSensorOffset, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_EXTERNAL_SENSOR_OFFSET
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.nudExternalSensorOffset, rcvBuf(regIndex - startAddress))
                ' The unit box is written before the Celsius decision below reads its
                ' SelectedIndex. In the other order, every screen would take its unit from the
                ' previous selection rather than from this register.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TEMPERATURE_UNIT
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbUnitTemperature, rcvBuf(regIndex - startAddress))
                    ' The temperature registers hold this unit already: the screens take it as the
                    ' unit shown, without converting, and their limits follow it before they load.
                    Dim celsius As Boolean = (uctlCommon1.cbUnitTemperature.SelectedIndex = 0)
                    ' SelectedIndex 0 means Celsius. Any other index, including -1 when nothing is
                    ' selected, means Fahrenheit. For example, a box left at index 1 gives celsius
                    ' False, so every screen gets SwitchToCelsius False and SwitchToFahrenheit
                    ' True. Each pair is set as opposites, so no screen ends up with both flags or
                    ' with neither.
                    uctlCommon1.SwitchToCelsius = celsius
                    uctlCommon1.SwitchToFahrenheit = Not celsius
                    ' The controller, fan coil and setpoint screens each get their own flag pair.
                    ' A screen that shows temperatures but is left out of this list keeps the
                    ' flags it had before.
                    uctlController1.SwitchToCelsius = celsius
                    uctlController1.SwitchToFahrenheit = Not celsius
                    uctlFanCoil1.SwitchToCelsius = celsius
                    uctlFanCoil1.SwitchToFahrenheit = Not celsius
                    uctlSetpoint1.SwitchToCelsius = celsius
                    uctlSetpoint1.SwitchToFahrenheit = Not celsius
                    ' Each of the three time channel controls gets the flag pair separately,
                    ' because each channel is its own control instance with its own setpoint
                    ' fields.
                    uctlTimeChannel1.SwitchToCelsius = celsius
                    uctlTimeChannel1.SwitchToFahrenheit = Not celsius
                    uctlTimeChannel2.SwitchToCelsius = celsius
                    uctlTimeChannel2.SwitchToFahrenheit = Not celsius
                    uctlTimeChannel3.SwitchToCelsius = celsius
                    uctlTimeChannel3.SwitchToFahrenheit = Not celsius
                    ' The limits are switched only after all seven controls have their flags, and
                    ' only when this register is in the block; a block without it leaves flags and
                    ' limits as they were after the last read. The loop walks upward through the
                    ' addresses, so a temperature register in the same block with a lower address
                    ' has already been written under the old limits when this call runs.
                    SetAllLimitsToTemperatureUnit()
                ' The hour and date formats are plain selections on the general screen. Unlike the
                ' temperature unit, they start no follow-up work on other screens.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_HOUR_FORMAT
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbFormatHour, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DATE_PRESENTATION
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbFormatDate, rcvBuf(regIndex - startAddress))
                ' The display screen's main-screen, footer and brightness registers are written as
                ' received, with no version or variant test.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SHOW_MAIN_SCREEN
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbShowMainScreen, rcvBuf(regIndex - startAddress))
                ' Each footer slot from 1 to 5 has its own register and combo box, and the slot
                ' number in the enum member matches the one in the control name. Changing one
                ' slot's Case does not affect the others.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_1
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbFooterSymbol1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_2
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbFooterSymbol2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_3
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbFooterSymbol3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_4
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbFooterSymbol4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_FOOTER_SYMBOL_5
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbFooterSymbol5, rcvBuf(regIndex - startAddress))
                ' Both brightness values go to numeric up-downs. What happens to a raw value
                ' outside a control's range is left to WriteValueToCtrl.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_LCD_BRIGHTNESS
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudBrightnessLCD, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_RING_BRIGHTNESS
                    uctlDisplay1.WriteValueToCtrl(uctlDisplay1.nudBrightnessRing, rcvBuf(regIndex - startAddress))
                ' The controller screen registers from here to the valve protection Case carry no
                ' version test, so they are refreshed for every firmware.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_DEADBAND
                    uctlController1.WriteValueToCtrl(uctlController1.nudControllerDeadBand, rcvBuf(regIndex - startAddress))
                ' The eco deadband has its own register and control, separate from the normal
                ' deadband above, so reading one never changes the other.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_DEADBAND_ECO
                    uctlController1.WriteValueToCtrl(uctlController1.nudControllerDeadBandEco, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_STANDBY
                    uctlController1.WriteValueToCtrl(uctlController1.nudSetpointStandby, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_HYSTERESIS
                    uctlController1.WriteValueToCtrl(uctlController1.nudControllerHysteresis, rcvBuf(regIndex - startAddress))
                ' Frost and heat protection are two independent setpoints. Nothing here checks
                ' that one lies below the other, so the screen shows them exactly as received.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_FROST_PROTECTION
                    uctlController1.WriteValueToCtrl(uctlController1.nudFrostProtection, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_HEAT_PROTECTION
                    uctlController1.WriteValueToCtrl(uctlController1.nudHeatProtection, rcvBuf(regIndex - startAddress))
                ' The controller mode after reset is a selection index in a combo box, not a
                ' numeric field.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_MODE
                    uctlController1.WriteValueToCtrl(uctlController1.cbControllerModeAfterReset, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_VALVE_PROTECTION
                    uctlController1.WriteValueToCtrl(uctlController1.cbValveProtection, rcvBuf(regIndex - startAddress))

                ' The stage count only sets this combo box. It does not decide how the threshold
                ' register below is shown; that depends on g_subdevice alone.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_STAGES
                    uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.cbNrOfFanStages, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_STAGE1_TRESHOLD
                    ' Only the three-stage fan coil shows this register as the stage 1 fan
                    ' threshold. Any other variant shows it as the maximum fan output at
                    ' temperature. The stage 2 and 3 thresholds below are shown for all variants.
                    If g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL Then
                        ' For any variant other than THREE_STAGES_FANCOIL, nudFanStage1Treshold is
                        ' never written by this method. With HC_6WV, for example, the register
                        ' lands in nudMaxFanOutputAtTemperature and the stage 1 control keeps its
                        ' earlier value.
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFanStage1Treshold, rcvBuf(regIndex - startAddress))
                    Else
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudMaxFanOutputAtTemperature, rcvBuf(regIndex - startAddress))
                    End If

                ' Without a variant test, this control and the stage 3 control are refreshed on
                ' every read, even when the stage 1 control is not.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_STAGE2_TRESHOLD
                    uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFanStage2Treshold, rcvBuf(regIndex - startAddress))

                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_CTR_STAGE3_TRESHOLD
                    uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFanStage3Treshold, rcvBuf(regIndex - startAddress))
                ' The potential-free input and the 230 V input each map to their own combo box on
                ' the general screen.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_INPUT_POTENTIAL_FREE
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbUniversalInput, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_INPUT_230V
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cb230VInput, rcvBuf(regIndex - startAddress))
                ' The setpoint screen's three registers, setpoint after reset, range and step
                ' range, each go into their own numeric up-down, with no version test.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_AFTER_RESET
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.nudSetPointAfterReset, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_RANGE
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.nudSetPointRange, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SETPOINT_STEPRANGE
                    uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.nudSetPointStepRange, rcvBuf(regIndex - startAddress))
                ' Time channel 1 starts here. Each channel is one text register followed by four
                ' periods of five registers: start hour, start minute, setpoint, fan stage, eco
                ' mode. A field's register is channel start + 1 + (period - 1) * 5 + field offset.
                ' For example, channel 2, period 3, start hour is 55 + 1 + 10 + 0 = 66.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_WEEKDAYMASK
                    ' The weekday mask register of channel 1 is written into the channel's text
                    ' control. If the block starts at this register, its value is rcvBuf(0).
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.txtTimeChannelText, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_STARTHOUR
                    ' Start hour and start minute go to two separate numeric up-downs. Nothing
                    ' here combines them or checks them against the previous period's start.
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartHourPeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_STARTMINUTE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartMinutePeriod1, rcvBuf(regIndex - startAddress))
                ' The fan stage case is listed before the setpoint case, but the registers run
                ' setpoint (37) then fan stage (38), and the same holds in every period.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_FANCOIL
                    ' Cases match by value, not by the order in which they appear. The fan stage
                    ' Case can therefore sit before the setpoint Case and still receive only its
                    ' own register.
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.cbFanStagePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_SETPT_HEAT
                    ' This setpoint control takes its Celsius or Fahrenheit flags from the
                    ' temperature unit Case above, not from this Case.
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudSetPointPeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_1_ECO_MODE
                    ' Eco mode goes into a text box, while the fan stage of the same period goes
                    ' into a combo box.
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.txtEcoModePeriod1, rcvBuf(regIndex - startAddress))
                ' Period 2 repeats period 1's five Cases. The period number changes in both the
                ' enum member and the control name, and the two must change together when editing.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_STARTHOUR
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartHourPeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_STARTMINUTE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartMinutePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_FANCOIL
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.cbFanStagePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_SETPT_HEAT
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudSetPointPeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_2_ECO_MODE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.txtEcoModePeriod2, rcvBuf(regIndex - startAddress))
                ' Period 3 of channel 1 follows the same five-field pattern, written into the
                ' Period3 controls.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_STARTHOUR
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartHourPeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_STARTMINUTE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartMinutePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_FANCOIL
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.cbFanStagePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_SETPT_HEAT
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudSetPointPeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_3_ECO_MODE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.txtEcoModePeriod3, rcvBuf(regIndex - startAddress))
                ' Period 4 is the last group of channel 1. Its eco mode Case ends the channel 1
                ' registers handled here.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_STARTHOUR
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartHourPeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_STARTMINUTE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudStartMinutePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_FANCOIL
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.cbFanStagePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_SETPT_HEAT
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.nudSetPointPeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC1_PERIOD_4_ECO_MODE
                    uctlTimeChannel1.WriteValueToCtrl(uctlTimeChannel1.txtEcoModePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_WEEKDAYMASK
                    ' Channel 2 starts 21 registers after channel 1 (34 + 21 = 55) and uses the
                    ' same layout.
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.txtTimeChannelText, rcvBuf(regIndex - startAddress))
                ' Channel 2's Cases mirror channel 1's one for one; only the TC prefix and the
                ' control instance differ. Copying a Case between channels means changing both, or
                ' the value lands on the wrong channel's screen.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_STARTHOUR
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartHourPeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_STARTMINUTE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartMinutePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_FANCOIL
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.cbFanStagePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_SETPT_HEAT
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudSetPointPeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_1_ECO_MODE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.txtEcoModePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_STARTHOUR
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartHourPeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_STARTMINUTE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartMinutePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_FANCOIL
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.cbFanStagePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_SETPT_HEAT
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudSetPointPeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_2_ECO_MODE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.txtEcoModePeriod2, rcvBuf(regIndex - startAddress))
                ' Period 3 of channel 2 writes into uctlTimeChannel2's Period3 controls, so
                ' channel 1's period 3 fields are left as they were.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_STARTHOUR
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartHourPeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_STARTMINUTE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartMinutePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_FANCOIL
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.cbFanStagePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_SETPT_HEAT
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudSetPointPeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_3_ECO_MODE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.txtEcoModePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_STARTHOUR
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartHourPeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_STARTMINUTE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudStartMinutePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_FANCOIL
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.cbFanStagePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_SETPT_HEAT
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.nudSetPointPeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC2_PERIOD_4_ECO_MODE
                    uctlTimeChannel2.WriteValueToCtrl(uctlTimeChannel2.txtEcoModePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_WEEKDAYMASK
                    ' Channel 3 starts at 55 + 21 = 76. Its last register, the period 4 eco mode,
                    ' is 76 + 1 + 15 + 4 = 96.
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.txtTimeChannelText, rcvBuf(regIndex - startAddress))
                ' Channel 3 repeats the same pattern on uctlTimeChannel3, so a block covering only
                ' channel 3 leaves channels 1 and 2 on screen unchanged.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_STARTHOUR
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartHourPeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_STARTMINUTE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartMinutePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_FANCOIL
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.cbFanStagePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_SETPT_HEAT
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudSetPointPeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_1_ECO_MODE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.txtEcoModePeriod1, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_STARTHOUR
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartHourPeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_STARTMINUTE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartMinutePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_FANCOIL
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.cbFanStagePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_SETPT_HEAT
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudSetPointPeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_2_ECO_MODE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.txtEcoModePeriod2, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_STARTHOUR
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartHourPeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_STARTMINUTE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartMinutePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_FANCOIL
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.cbFanStagePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_SETPT_HEAT
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudSetPointPeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_3_ECO_MODE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.txtEcoModePeriod3, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_STARTHOUR
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartHourPeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_STARTMINUTE
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudStartMinutePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_FANCOIL
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.cbFanStagePeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_SETPT_HEAT
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.nudSetPointPeriod4, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_TC3_PERIOD_4_ECO_MODE
                    ' Channel 3's last eco mode field is the last time channel register handled in
                    ' this method.
                    uctlTimeChannel3.WriteValueToCtrl(uctlTimeChannel3.txtEcoModePeriod4, rcvBuf(regIndex - startAddress))
                ' These settings are shown for every firmware version and variant, unlike the
                ' version-tested registers that follow.
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_DAYLIGHT_SAVING
                    ' Daylight saving is a selection on the general screen.
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbDaylightSaving, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_ASSIGNMENT
                    ' The fan stage assignment goes to its own combo box on the fan coil screen,
                    ' separate from the number of fan stages read earlier.
                    uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.cbFanStageAssign, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_LOAD_HEAT
                    ' The maximum heating and cooling loads are separate combo box selections on
                    ' the general screen.
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbMaxHeatLoad, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_LOAD_COOL
                    uctlCommon1.WriteValueToCtrl(uctlCommon1.cbMaxCoolLoad, rcvBuf(regIndex - startAddress))
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PROPORTIONAL_BAND_HEAT
                    ' From here on each register is shown only when g_swVersion is at least the
                    ' named T_SW_VERSIONS. For older firmware the received value is dropped, not
                    ' written as zero, so the control keeps whatever it held before.
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.nudProportionalBandHeat, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_RESET_TIME_HEAT
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' The heating reset time is paired with the heating proportional band
                        ' above, and both use the same VERSION_1_1_x test.
                        uctlController1.WriteValueToCtrl(uctlController1.nudResetTimeHeat, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MIN_ACTUATING_VALUE_HEAT
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' The minimum and maximum heating actuating values are separate controls.
                        ' Nothing here checks that the minimum lies below the maximum.
                        uctlController1.WriteValueToCtrl(uctlController1.nudMinActuatingValueHeat, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_ACTUATING_VALUE_HEAT
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.nudMaxActuatingValueHeat, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MIN_ACTUATING_VALUE_BEHAVE
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' The register named for minimum actuating behaviour is written into the
                        ' cbActuatingValueBehaviour combo box.
                        uctlController1.WriteValueToCtrl(uctlController1.cbActuatingValueBehaviour, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PWM_CYCLE_TIME
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' The PWM cycle time uses the same VERSION_1_1_x test as the heating PI
                        ' values.
                        uctlController1.WriteValueToCtrl(uctlController1.nudPwmCycleTime, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_HEAT_CONTROLLER_FUNCTIONALITY
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' The heating and cooling controller functionality are separate combo
                        ' boxes under the same version test, so they are always refreshed together
                        ' or skipped together when both are in the block.
                        uctlController1.WriteValueToCtrl(uctlController1.cbHeatControllerFunctionality, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_COOL_CONTROLLER_FUNCTIONALITY
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.cbCoolControllerFunctionality, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_STEPS
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' These four fan coil registers are version-tested, while the fan stage
                        ' count and thresholds earlier in the method are not. Older firmware
                        ' therefore refreshes the thresholds but not these.
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.cbFanCoilSteps, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_MINIMUM
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFancoilMinimum, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_MAXIMUM
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFancoilMaximum, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FANCOIL_START_UP_TIME
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudFancoilStartupTime, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SHOW_SETPOINT_ADJUSTMENT
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x Then
                        ' Showing setpoint adjustment is the only display register with a version
                        ' test. The other display registers are refreshed for every firmware.
                        uctlDisplay1.WriteValueToCtrl(uctlDisplay1.cbShowSetpointAdjustment, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_KEY_CENTER_CENTER_SF
                    ' The centre key setting is tested against VERSION_1_3_x, which lies between the
                    ' VERSION_1_1_x group above and the VERSION_1_4_x group below.
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_3_x Then
                        ' Firmware at VERSION_1_1_x refreshes the VERSION_1_1_x group above but
                        ' not this key setting.
                        uctlKey1.WriteValueToCtrl(uctlKey1.cbKeyCenterCenter, rcvBuf(regIndex - startAddress))
                    End If
                    'device version 1.5
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PARAM_MENU_ENABLE
                    ' This Case and the four after it share the VERSION_1_4_x test. Firmware at
                    ' VERSION_1_3_x refreshes the centre key but skips all five.
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x Then
                        uctlDisplay1.WriteValueToCtrl(uctlKey1.cbParamMenuEnable, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_PROPORTIONAL_BAND_COOL
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x Then
                        ' The cooling PI values mirror the heating ones under a later version
                        ' test. With firmware at or above VERSION_1_1_x but below VERSION_1_4_x,
                        ' the heating band is refreshed while the cooling band keeps its earlier
                        ' value.
                        uctlController1.WriteValueToCtrl(uctlController1.nudProportionalBandCool, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_RESET_TIME_COOL
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.nudResetTimeCool, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MIN_ACTUATING_VALUE_COOL
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x Then
                        ' The minimum and maximum cooling actuating values, like the heating pair,
                        ' go to separate controls with no check between them.
                        uctlController1.WriteValueToCtrl(uctlController1.nudMinActuatingValueCool, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_MAX_ACTUATING_VALUE_COOL
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.nudMaxActuatingValueCool, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_SWITCH_BEHAVIOUR_FAN
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x Then
                        ' The fan switch behaviour goes to a numeric up-down on the fan coil
                        ' screen and is the last register under the VERSION_1_4_x test.
                        uctlFanCoil1.WriteValueToCtrl(uctlFanCoil1.nudSwitchBehaviourFan, rcvBuf(regIndex - startAddress))
                    End If
                    'device version 1.6 
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_STATE_AFTER_RESET
                    ' This Case and the six after it form the VERSION_1_5_x group, the newest
                    ' version test in this method. All seven are skipped unless g_swVersion is at
                    ' least that value.
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
                        uctlCommon1.WriteValueToCtrl(uctlCommon1.cbDeviceStateAfterReset, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_VALUES_AFTER_RESET
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
                        ' The device state after reset and the values after reset are two separate
                        ' selections on the general screen.
                        uctlCommon1.WriteValueToCtrl(uctlCommon1.cbValuesAfterReset, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_HEAT_RELAY_DIRECTION
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
                        ' The heating and cooling relay directions have separate registers and
                        ' combo boxes, so one can be refreshed without the other.
                        uctlController1.WriteValueToCtrl(uctlController1.cbHeatRelayDirection, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_COOL_RELAY_DIRECTION
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
                        uctlController1.WriteValueToCtrl(uctlController1.cbCoolRelayDirection, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_FAN_KEY_AUTO
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
                        ' The automatic fan key setting goes to the key screen, like the centre
                        ' key setting above.
                        uctlKey1.WriteValueToCtrl(uctlKey1.cbFanKeyAuto, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_OFFSET_BEHAVIOUR
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
                        ' The offset behaviour goes to the setpoint screen, where the other
                        ' setpoint registers are written without a version test.
                        uctlSetpoint1.WriteValueToCtrl(uctlSetpoint1.cbSetOffsetBehaviour, rcvBuf(regIndex - startAddress))
                    End If
                Case T_ADDRESS_CONFIGREG.MB_CR_REGOS_OCCUPIED_ECO_CONTEXT
                    If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then

                        ' The occupied eco context is the last register with a Case. Any register
                        ' address beyond the handled ones falls through the Select with nothing
                        ' written.
                        uctlCommon1.WriteValueToCtrl(uctlCommon1.cbOccupEcoContext, rcvBuf(regIndex - startAddress))
                    End If

            End Select
        Next

    End Sub

End Class
