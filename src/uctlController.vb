''' <summary>
''' Maps the controller's register values onto its input and display controls and back, tracks
''' edits, and adapts limits, texts and visible rows. WriteValueToCtrl turns a received 16-bit word
''' into a control value, and ReadValueFromCtrl turns a control value back into a word, with
''' temperatures as signed tenths. Change handlers set ParamChanged for configuration inputs. For
''' the four holding-register inputs they set ValueChanged, a per-control flag and a bold font, and
''' WriteValueToCtrl clears the flag and font after each read. SetLimitsToCelsius and
''' SetLimitsToFahrenheit rescale ranges and values, guarded by the SwitchTo flags. InitControls and
''' SetVersionDependentControlItems set language texts and which rows are visible.
''' </summary>
Public Class uctlController
    ''' <summary>
    ''' ParamChanged covers the configuration registers. ValueChanged and the four per-control
    ''' flags cover the holding registers, which are only sent after an edit.
    ''' </summary>
    Public ValueChanged As Boolean
    ''' <summary>
    ''' Within this class ParamChanged is only ever set to True, by Param_ValueChanged. That handler
    ''' fires on any value change, so reads through WriteValueToCtrl and unit switches set it too
    ''' when they change a value.
    ''' </summary>
    Public ParamChanged As Boolean
    ''' <summary>
    ''' MarkInput is the only writer of these four flags and CheckValueFromCtrl their only reader.
    ''' </summary>
    Private ChangeOverInput_ValueChanged As Boolean
    Private ControllerModeInput_ValueChanged As Boolean
    Private DefaultHeatOutput_ValueChanged As Boolean
    Private DefaultCoolOutput_ValueChanged As Boolean
    ''' <summary>
    ''' These two flags record the unit now shown, so each conversion runs only once per switch.
    ''' </summary>
    Public SwitchToFahrenheit As Boolean = False
    ''' <summary>
    ''' The control starts in Celsius, so a first SetLimitsToCelsius keeps the values and only sets
    ''' the Celsius limits.
    ''' </summary>
    Public SwitchToCelsius As Boolean = True

    ''' <summary>
    ''' Dispatches on the runtime type name, so only exact NumericUpDown, Label and ComboBox
    ''' controls are written; any other control is skipped and True is returned.
    ''' </summary>
    Public Function WriteValueToCtrl(ByVal ctrl As Control, ByVal value As UInt16) As Boolean
        Dim strCtrlType As String = TypeName(ctrl)
        Try
            Select Case strCtrlType
                Case "NumericUpDown"
                    Dim nud As NumericUpDown = CType(ctrl, NumericUpDown)
                    Select Case nud.Name
                        Case "nudResetTimeHeat", "nudResetTimeCool", "nudPwmCycleTime", _
                             "nudMinActuatingValueHeat", "nudMaxActuatingValueHeat", _
                             "nudMinActuatingValueCool", "nudMaxActuatingValueCool"
                            ' Times and percentages are whole numbers in the register.
                            nud.Value = LimitToRange(nud, value)
                        Case "nudDefaultHeatOutput", "nudDefaultCoolOutput"
                            nud.Value = LimitToRange(nud, value)
                            ' Assigning Value raises the ValueChanged handler, which marks the
                            ' control as edited. The mark is cleared after the assignment, so a
                            ' value just read does not count as a user edit.
                            MarkInput(nud, False)
                        ' 10D keeps the division in Decimal, so a tenth such as 21.5 is exact when
                        ' given to NumericUpDown.Value.
                        Case Else
                            ' Temperatures and temperature differences are signed tenths: 215
                            ' shows as 21.5.
                            nud.Value = LimitToRange(nud, ConvertUShortToShort(value) / 10D)
                    End Select

                Case "Label"
                    Dim lbl As Label = CType(ctrl, Label)
                    Select Case lbl.Name
                        Case "lblSetpointHeatValue", "lblSetpointCoolValue", "lblActualValueIntern", "lblActualValueExtern"
                            ' Both operands are integers here and VB's / yields a Double: 210
                            ' gives 21, which TemperatureValue_TextChanged then reformats to
                            ' "21.0".
                            lbl.Text = ConvertUShortToShort(value) / 10
                        Case "lblControllerModeValue"
                            ' The state uses the same numbering as the operating mode combo.
                            If value < cbControllerModeInput.Items.Count Then
                                ' value is unsigned, so only the upper bound needs checking: with
                                ' three items, 2 shows the third item's text and 5 shows "5".
                                lbl.Text = cbControllerModeInput.Items(value)
                            Else
                                lbl.Text = value
                            End If
                        ' Other labels, such as the outputs, show the signed register value
                        ' without scaling.
                        Case Else
                            lbl.Text = ConvertUShortToShort(value)
                    End Select

                Case "ComboBox"
                    Dim cb As ComboBox = CType(ctrl, ComboBox)
                    ' The register value is the item index. A value without an item selects
                    ' the first one.
                    If value < cb.Items.Count Then
                        cb.SelectedIndex = value
                    Else
                        ' With three items a register value of 7 selects index 0, so a later
                        ' ReadValueFromCtrl sends 0 for this combo.
                        cb.SelectedIndex = 0
                    End If
                    If cb Is cbChangeOverInput Or cb Is cbControllerModeInput Then
                        ' Same order as for the output values: clear the mark after the
                        ' assignment.
                        MarkInput(cb, False)
                    End If
            End Select
        Catch
            ' Any exception ends here: the control's name is shown, and False tells the caller
            ' that this write failed.
            MsgBox(ctrl.Name)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the register word to send, as an Integer. Control types other than NumericUpDown and
    ''' ComboBox, labels included, give 0.
    ''' </summary>
    Public Function ReadValueFromCtrl(ByVal ctrl As Control) As Integer
        Try
            Select Case TypeName(ctrl)
                Case "NumericUpDown"
                    With CType(ctrl, NumericUpDown)
                        Select Case .Name
                            Case "nudResetTimeHeat", "nudResetTimeCool", "nudPwmCycleTime", _
                                 "nudMinActuatingValueHeat", "nudMaxActuatingValueHeat", _
                                 "nudMinActuatingValueCool", "nudMaxActuatingValueCool", _
                                 "nudDefaultHeatOutput", "nudDefaultCoolOutput"
                                ' CUShort throws OverflowException below 0 or above 65535; the
                                ' Catch then shows the name and 0 is returned, the same result as
                                ' an empty combo.
                                Return CUShort(.Value)
                            Case Else
                                ' Tenths again: 21.5 is sent as 215.
                                Return ConvertShortToUShort(.Value * 10)
                        End Select
                    End With
                Case "ComboBox"
                    With CType(ctrl, ComboBox)
                        ' With nothing selected the register is sent as 0.
                        If .SelectedIndex < 0 Then Return 0
                        Return CUShort(.SelectedIndex)
                    End With
            End Select
        Catch
            MsgBox(ctrl.Name)
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' True only for the four holding-register inputs, and only after an edit since the last
    ''' read wrote them.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal ctrl As Control) As Boolean
        ' Matching is by name, so configuration controls always give False here; their edits are
        ' tracked only through ParamChanged.
        Select Case ctrl.Name
            Case "cbChangeOverInput"
                Return ChangeOverInput_ValueChanged
            Case "cbControllerModeInput"
                Return ControllerModeInput_ValueChanged
            Case "nudDefaultHeatOutput"
                Return DefaultHeatOutput_ValueChanged
            Case "nudDefaultCoolOutput"
                Return DefaultCoolOutput_ValueChanged
        End Select
        Return False
    End Function

    ''' <summary>
    ''' The limits are the Celsius limits times 9/5, plus 32 for the two protection values. Dead
    ''' band 0..10 °C becomes 0..18 °F and frost protection 0..50 °C becomes 32..122 °F. A frost
    ''' value of 8.0 °C becomes 8 * 9 / 5 + 32 = 46.4 °F.
    ''' </summary>
    Public Sub SetLimitsToFahrenheit()
        ' Differences convert with 9/5 only, absolute temperatures with 9/5 + 32.
        SetTempLimits(nudControllerDeadBand, 0, 18, ToFahrenheit(nudControllerDeadBand.Value, 0))
        SetTempLimits(nudControllerDeadBandEco, 0, 36, ToFahrenheit(nudControllerDeadBandEco.Value, 0))
        SetTempLimits(nudSetpointStandby, 0, 36, ToFahrenheit(nudSetpointStandby.Value, 0))
        SetTempLimits(nudControllerHysteresis, 0, 18, ToFahrenheit(nudControllerHysteresis.Value, 0))
        SetTempLimits(nudProportionalBandHeat, 0, 36, ToFahrenheit(nudProportionalBandHeat.Value, 0))
        SetTempLimits(nudProportionalBandCool, 0, 36, ToFahrenheit(nudProportionalBandCool.Value, 0))
        SetTempLimits(nudFrostProtection, 32, 122, ToFahrenheit(nudFrostProtection.Value, 32))
        SetTempLimits(nudHeatProtection, 32, 122, ToFahrenheit(nudHeatProtection.Value, 32))
        ' The flags change only after all eight conversions, so each ToFahrenheit call above still
        ' sees the old unit; setting them first would leave every value unconverted.
        SwitchToFahrenheit = True
        SwitchToCelsius = False
    End Sub

    ''' <summary>
    ''' Inverse of SetLimitsToFahrenheit: frost protection 46.4 °F gives (46.4 - 32) * 5 / 9 = 8.0
    ''' °C, and a dead band of 18 °F gives 10 °C.
    ''' </summary>
    Public Sub SetLimitsToCelsius()
        SetTempLimits(nudControllerDeadBand, 0, 10, ToCelsius(nudControllerDeadBand.Value, 0))
        SetTempLimits(nudControllerDeadBandEco, 0, 20, ToCelsius(nudControllerDeadBandEco.Value, 0))
        SetTempLimits(nudSetpointStandby, 0, 20, ToCelsius(nudSetpointStandby.Value, 0))
        SetTempLimits(nudControllerHysteresis, 0, 10, ToCelsius(nudControllerHysteresis.Value, 0))
        SetTempLimits(nudProportionalBandHeat, 0, 20, ToCelsius(nudProportionalBandHeat.Value, 0))
        SetTempLimits(nudProportionalBandCool, 0, 20, ToCelsius(nudProportionalBandCool.Value, 0))
        SetTempLimits(nudFrostProtection, 0, 50, ToCelsius(nudFrostProtection.Value, 32))
        SetTempLimits(nudHeatProtection, 0, 50, ToCelsius(nudHeatProtection.Value, 32))
        SwitchToCelsius = True
        SwitchToFahrenheit = False
    End Sub

    ''' <summary>
    ''' The flags make repeated calls from the unit timer convert only once per switch.
    ''' </summary>
    Private Function ToFahrenheit(ByVal v As Decimal, ByVal offset As Decimal) As Decimal
        If SwitchToFahrenheit Then Return v
        Return v * 9 / 5 + offset
    End Function

    Private Function ToCelsius(ByVal v As Decimal, ByVal offset As Decimal) As Decimal
        If SwitchToCelsius Then Return v
        ' The offset is removed before scaling, which undoes v * 9 / 5 + offset apart from the
        ' one-decimal rounding in SetTempLimits.
        Return (v - offset) * 5 / 9
    End Function

    ''' <summary>
    ''' The new value is worked out by the caller before the limits change, so clamping by the
    ''' new limits cannot spoil the conversion.
    ''' </summary>
    Private Sub SetTempLimits(ByVal nud As NumericUpDown, ByVal min As Decimal, ByVal max As Decimal, ByVal newValue As Decimal)
        nud.Minimum = min
        ' Take heat protection at 95 °F: setting Maximum to 50 clamps Value to 50, and the next
        ' line then writes 35, worked out beforehand as (95 - 32) * 5 / 9.
        nud.Maximum = max
        ' Rounding to one decimal keeps values on tenths, as the registers hold tenths: 1.5 °C
        ' gives 2.7 °F, and 0.3 °C gives 0.54, stored as 0.5.
        nud.Value = LimitToRange(nud, Math.Round(newValue, 1))
    End Sub

    ''' <summary>
    ''' Lists the user-editable inputs of both register groups, so DisableControls and
    ''' EnableControls never touch the read-only display labels.
    ''' </summary>
    Private Function EditControls() As Control()
        Return New Control() {cb6WvType, nudControllerDeadBand, nudControllerDeadBandEco, _
            nudSetpointStandby, nudFrostProtection, nudHeatProtection, nudControllerHysteresis, _
            cbControllerModeAfterReset, cbValveProtection, nudPwmCycleTime, cbActuatingValueBehaviour, _
            cbHeatControllerFunctionality, nudProportionalBandHeat, nudResetTimeHeat, _
            nudMinActuatingValueHeat, nudMaxActuatingValueHeat, cbHeatRelayDirection, _
            cbCoolControllerFunctionality, nudProportionalBandCool, nudResetTimeCool, _
            nudMinActuatingValueCool, nudMaxActuatingValueCool, cbCoolRelayDirection, _
            cbChangeOverInput, cbControllerModeInput, nudDefaultHeatOutput, nudDefaultCoolOutput}
    End Function

    Public Sub DisableControls()
        For Each c As Control In EditControls()
            c.Enabled = False
        Next
    End Sub

    Public Sub EnableControls()
        For Each c As Control In EditControls()
            c.Enabled = True
        Next
    End Sub

    Public Sub InitControls()
        SwitchToCelsius = True
        ' Only LCID 1033 replaces the German designer texts. Items are replaced in place, so the
        ' indexes still match the register values.
        If g_intLanguageLCID = 1033 Then
            lblHeaderCtr.Text = "+Controller"
            lblConfigurationHeader.Text = "++Configuration register"
            lblInputHeader.Text = "++Holding register"
            lblOutputHeader.Text = "++Input register"

            lbl6WvType.Text = "6-way valve type"
            lblControllerDeadBand.Text = "Dead band"
            lblControllerDeadBandEco.Text = "Dead band ECO"
            lblSetpointStandby.Text = "Setpoint shift standby"
            lblFrostProtection.Text = "Frost protection"
            lblHeatProtection.Text = "Heat protection"
            lblControllerHysteresis.Text = "Hysteresis"
            lblControllerModeAfterReset.Text = "Operating mode after reset"
            lblValveProtection.Text = "Valve protection"
            lblPwmCycleTime.Text = "PWM cycle time"
            lblActuatingValueBehaviour.Text = "Behaviour below min. actuating value"
            lblHeatControllerFunctionality.Text = "Controller type heating"
            lblProportionalBandHeat.Text = "Proportional band heating"
            lblResetTimeHeat.Text = "Reset time heating"
            lblMinActuatingValueHeat.Text = "Min. actuating value heating (%)"
            lblMaxActuatingValueHeat.Text = "Max. actuating value heating (%)"
            lblHeatRelayDirection.Text = "Relay heating"
            lblCoolControllerFunctionality.Text = "Controller type cooling"
            lblProportionalBandCool.Text = "Proportional band cooling"
            lblResetTimeCool.Text = "Reset time cooling"
            lblMinActuatingValueCool.Text = "Min. actuating value cooling (%)"
            lblMaxActuatingValueCool.Text = "Max. actuating value cooling (%)"
            lblCoolRelayDirection.Text = "Relay cooling"

            lblChangeOverInput.Text = "Change-over"
            lblControllerModeInput.Text = "Operating mode"
            lblDefaultHeatOutput.Text = "Default output heating (%)"
            lblDefaultCoolOutput.Text = "Default output cooling (%)"

            lblSetpointHeatText.Text = "Setpoint heating"
            lblSetpointCoolText.Text = "Setpoint cooling"
            lblActualValueInternText.Text = "Actual value internal"
            lblActualValueExternText.Text = "Actual value external"
            lblControllerModeText.Text = "Operating mode"
            lblControllerHeatText.Text = "Output heating"
            lblControllerCoolText.Text = "Output cooling"
            lbl6WvOutputText.Text = "Output 6-way valve"
            lblActuatingValueText.Text = "Actuating value"

            ' Each Items(n) assignment needs that item to exist in the designer's list, or it
            ' throws ArgumentOutOfRangeException.
            cb6WvType.Items(0) = "No 6-way valve"
            cb6WvType.Items(1) = "6-way valve normal"
            cb6WvType.Items(2) = "6-way valve inverted"
            ' lblControllerModeValue takes its text from cbControllerModeInput's items, so this
            ' translation also changes how the read state is shown.
            For Each cb As ComboBox In New ComboBox() {cbControllerModeAfterReset, cbControllerModeInput}
                cb.Items(0) = "Heating"
                cb.Items(1) = "Cooling"
                cb.Items(2) = "Heating and cooling"
            Next
            cbChangeOverInput.Items(0) = "Heating"
            cbChangeOverInput.Items(1) = "Cooling"
            cbValveProtection.Items(0) = "Off"
            cbValveProtection.Items(1) = "On"
            cbActuatingValueBehaviour.Items(0) = "Output to 0 %"
            cbActuatingValueBehaviour.Items(1) = "Hold minimum"
            For Each cb As ComboBox In New ComboBox() {cbHeatControllerFunctionality, cbCoolControllerFunctionality}
                cb.Items(0) = "2-point"
                cb.Items(1) = "PI continuous"
                cb.Items(2) = "PI PWM"
            Next
            For Each cb As ComboBox In New ComboBox() {cbHeatRelayDirection, cbCoolRelayDirection}
                cb.Items(0) = "Normal (NO)"
                cb.Items(1) = "Inverted (NC)"
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows a register's controls only from the firmware version that ReadConfiguration sends
    ''' it for, and only on the variants that AnalyzeConfiguration, AnalyzeHolding and
    ''' AnalyzeInputReg fill them for.
    ''' </summary>
    Public Sub SetVersionDependentControlItems()
        ' HC_3AO_6WV counts as both a 6-way and a 3AO variant. JOY_3AO shows the 6-way valve type
        ' combo but not the 6-way output label.
        Dim is6Wv As Boolean = (g_subdevice = T_SUBDEVICE.HC_6WV) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV)
        Dim is3Ao As Boolean = (g_subdevice = T_SUBDEVICE.JOY_3AO) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV)

        SetVisible(is6Wv Or (g_subdevice = T_SUBDEVICE.JOY_3AO), lbl6WvType, cb6WvType)
        SetVisible(is3Ao, lblDefaultHeatOutput, nudDefaultHeatOutput, lblDefaultCoolOutput, nudDefaultCoolOutput)
        SetVisible(is6Wv, lbl6WvOutputText, lbl6WvOutputValue)

        ' The version groups use >= and so rely on T_SW_VERSIONS values rising with the firmware.
        ' A device at VERSION_1_4_x shows the 1.1 and 1.4 groups but hides the relay direction
        ' combos.
        SetVisible(g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x, _
            lblHeatControllerFunctionality, cbHeatControllerFunctionality, _
            lblCoolControllerFunctionality, cbCoolControllerFunctionality, _
            lblProportionalBandHeat, nudProportionalBandHeat, lblResetTimeHeat, nudResetTimeHeat, _
            lblMinActuatingValueHeat, nudMinActuatingValueHeat, lblMaxActuatingValueHeat, nudMaxActuatingValueHeat, _
            lblActuatingValueBehaviour, cbActuatingValueBehaviour, lblPwmCycleTime, nudPwmCycleTime, _
            lblActuatingValueText, lblActuatingValue, lblControllerModeText, lblControllerModeValue)
        SetVisible(g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x, _
            lblProportionalBandCool, nudProportionalBandCool, lblResetTimeCool, nudResetTimeCool, _
            lblMinActuatingValueCool, nudMinActuatingValueCool, lblMaxActuatingValueCool, nudMaxActuatingValueCool)
        SetVisible(g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x, _
            lblHeatRelayDirection, cbHeatRelayDirection, lblCoolRelayDirection, cbCoolRelayDirection)
    End Sub

    ''' <summary>
    ''' ParamArray lets each call above pass any number of controls that share one visibility.
    ''' </summary>
    Private Sub SetVisible(ByVal visible As Boolean, ByVal ParamArray ctrls() As Control)
        For Each c As Control In ctrls
            c.Visible = visible
        Next
    End Sub

    ''' <summary>
    ''' Sets or clears the edit mark of a holding-register input: its flag and a bold font.
    ''' </summary>
    Private Sub MarkInput(ByVal ctrl As Control, ByVal changed As Boolean)
        ' A control not in this list gets only the font change and no flag.
        Select Case ctrl.Name
            Case "cbChangeOverInput"
                ChangeOverInput_ValueChanged = changed
            Case "cbControllerModeInput"
                ControllerModeInput_ValueChanged = changed
            Case "nudDefaultHeatOutput"
                DefaultHeatOutput_ValueChanged = changed
            Case "nudDefaultCoolOutput"
                DefaultCoolOutput_ValueChanged = changed
        End Select
        If changed Then
            ' A new Tahoma 8.25 font is set on every call, replacing whatever font the control had
            ' from the designer.
            ctrl.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        Else
            ctrl.Font = New Font("Tahoma", 8.25!, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Fires for changes made by code too, which is why WriteValueToCtrl clears the mark right
    ''' after its own assignment. If a read leaves the value unchanged, no event fires, and the
    ''' clearing still removes an earlier edit mark.
    ''' </summary>
    Private Sub Input_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cbChangeOverInput.SelectedIndexChanged, cbControllerModeInput.SelectedIndexChanged, _
            nudDefaultHeatOutput.ValueChanged, nudDefaultCoolOutput.ValueChanged
        ValueChanged = True
        MarkInput(CType(sender, Control), True)
    End Sub

    ''' <summary>
    ''' Any value change of a configuration input, whether typed, read from the device or caused by
    ''' a unit switch, sets the single ParamChanged flag.
    ''' </summary>
    Private Sub Param_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cb6WvType.SelectedIndexChanged, nudControllerDeadBand.ValueChanged, nudControllerDeadBandEco.ValueChanged, _
            nudSetpointStandby.ValueChanged, nudFrostProtection.ValueChanged, nudHeatProtection.ValueChanged, _
            nudControllerHysteresis.ValueChanged, cbControllerModeAfterReset.SelectedIndexChanged, _
            cbValveProtection.SelectedIndexChanged, nudPwmCycleTime.ValueChanged, _
            cbActuatingValueBehaviour.SelectedIndexChanged, cbHeatControllerFunctionality.SelectedIndexChanged, _
            nudProportionalBandHeat.ValueChanged, nudResetTimeHeat.ValueChanged, nudMinActuatingValueHeat.ValueChanged, _
            nudMaxActuatingValueHeat.ValueChanged, cbHeatRelayDirection.SelectedIndexChanged, _
            cbCoolControllerFunctionality.SelectedIndexChanged, nudProportionalBandCool.ValueChanged, _
            nudResetTimeCool.ValueChanged, nudMinActuatingValueCool.ValueChanged, nudMaxActuatingValueCool.ValueChanged, _
            cbCoolRelayDirection.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub TemperatureValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            lblSetpointHeatValue.TextChanged, lblSetpointCoolValue.TextChanged, _
            lblActualValueIntern.TextChanged, lblActualValueExtern.TextChanged
        ' Setting Text here raises the event once more, but the second pass yields the same text.
        Dim lbl As Label = CType(sender, Label)
        ' CDbl and Format both use the current culture, matching the Double-to-String conversion
        ' that wrote the text, so "21" becomes "21.0".
        lbl.Text = Format(CDbl(lbl.Text), "0.0")
    End Sub

End Class
