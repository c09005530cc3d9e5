' Maps 16-bit register values to and from the controls of a device settings panel.
' WriteValueToCtrl and ReadValueFromCtrl pick a conversion by the control's type name and then by
' its Name, using paired calculate*Index and calculate*ReturnVal tables. CheckValueFromCtrl
' reports which of four value combos the user has changed. Change tracking runs through public
' flags: handlers set ParamChanged for configuration controls and a per-combo flag for the value
' combos, and WriteValueToCtrl clears those per-combo flags after a device write. New fills German
' text tables, SetVersionDependentControlItems rebuilds item lists by firmware version, and
' InitControls sets visibility and English texts from the global device, subdevice and language
' values.
Partial Public Class uctlCommon

    ''' <summary>
    ''' Set to True by the handlers of the four value combos (device state, occupancy, dewpoint,
    ''' window contact); this class never sets it back to False.
    ''' </summary>
    Public ValueChanged As Boolean
    ''' <summary>
    ''' Set by cbDeviceState's change handler on any index change and cleared again by
    ''' WriteValueToCtrl right after it loads the combo, so it stays True only for a change made
    ''' after the last device write. CheckValueFromCtrl reads it, and the next three flags work the
    ''' same way for their combos.
    ''' </summary>
    Public DeviceState_ValueChanged As Boolean
    Public OccupancyInput_ValueChanged As Boolean
    Public DewpointInput_ValueChanged As Boolean
    Public EnergyHoldOffInput_ValueChanged As Boolean
    ''' <summary>
    ''' Set to True by the change handlers of the configuration controls, including changes made
    ''' through WriteValueToCtrl or the unit conversion; this class only sets it and never clears
    ''' it.
    ''' </summary>
    Public ParamChanged As Boolean
    ''' <summary>
    ''' Indexed text tables used by the value-to-text functions. New sizes them and fills them in
    ''' German, and InitControls overwrites the occupancy and dewpoint texts with English ones.
    ''' </summary>
    Dim utfDeviceCode As New UserTextField
    Dim utfOccupancy As New UserTextField
    Dim utfDewpointEnergyHoldOff As New UserTextField
    ''' <summary>
    ''' Holds the unit-code register between calls. WriteValueToCtrl stores it for tbUnitCode and
    ''' turns it into text only when tbFirmware is written, so the unit code must be written before
    ''' the firmware register or the text uses whatever was stored before.
    ''' </summary>
    Private buffer As UInt16
    ''' <summary>
    ''' What a sensor offset field shows for the sensor-fault register value &H7FFF.
    ''' </summary>
    Private Const SENSOR_FAULT_SHOWN As Decimal = 999.9D


    ''' <summary>
    ''' Puts one register value into a control, choosing the conversion first by TypeName and then
    ''' by the control's Name. TypeName is the runtime class name, so a subclass of one of these
    ''' controls matches no case and is left unchanged. Returns True on success. Any exception shows
    ''' the control name, puts a NumericUpDown, TextBox or ComboBox into a neutral state and returns
    ''' False. The assignments raise the controls' change events, so configuration controls set
    ''' ParamChanged here too.
    ''' </summary>
    Public Function WriteValueToCtrl(ByVal ctrl As Control, ByVal value As UInt16) As Boolean
        Dim type As String = TypeName(ctrl)

        Try
            Select Case type
                Case "NumericUpDown"
                    Dim ud As NumericUpDown = DirectCast(ctrl, NumericUpDown)
                    Select Case ctrl.Name
                        Case "nudLocation"
                            ' The location value is shown unscaled; a value outside the control's
                            ' Minimum and Maximum makes the assignment throw and ends in the Catch
                            ' below.
                            ud.Value = value
                        Case "nudInternalSensorOffset"
                            ' The register holds signed tenths. &H7FFF marks a sensor fault and is
                            ' shown as 999.9, which ReadValueFromCtrl turns back into &H7FFF. The
                            ' maximum is widened for it, and the unit limits keep it while it shows.
                            If (value = &H7FFF) Then         ' Sensorfehler 32767
                                ud.Maximum = SENSOR_FAULT_SHOWN
                                ud.Value = SENSOR_FAULT_SHOWN            ' Anzeige in Form: 999.9
                            Else
                                ' Dividing by ten gives one decimal place: a converted value of 25
                                ' shows as 2.5. A result outside the current limits throws and is
                                ' handled in the Catch.
                                ud.Value = Wandeln.ConvertUShortToShort(value) / 10   ' Konvertierung: UInt16 nach Short mit Dezimalstelle
                            End If
                        ' Same handling as the internal offset, including the widened maximum for
                        ' the fault marker.
                        Case "nudExternalSensorOffset"
                            If (value = &H7FFF) Then         ' Sensorfehler 32767
                                ud.Maximum = SENSOR_FAULT_SHOWN
                                ud.Value = SENSOR_FAULT_SHOWN            ' Anzeige in Form: 999.9
                            Else
                                ud.Value = Wandeln.ConvertUShortToShort(value) / 10   ' Konvertierung: UInt16 nach Short mit Dezimalstelle
                            End If
                        Case Else
                            ' Other NumericUpDowns hold tenths as well: a register of 215 is
                            ' passed as 21.5 to Wandeln.LimitToRange together with the control,
                            ' and its result becomes the value.
                            ud.Value = Wandeln.LimitToRange(ud, value / 10.0)
                    End Select
                Case "Label"
                    Dim lbl As Label = DirectCast(ctrl, Label)

                    Select Case ctrl.Name
                        Case "lblTemperatureInternValue"
                            ' Raw values above &H3E8 (1000, which would show as 100.0) print "NC"
                            ' instead of a temperature; this label's TextChanged handler skips
                            ' non-numeric text.
                            If (value < &H0) Or (value > &H3E8) Then
                                lbl.Text = "NC"
                            Else
                                lbl.Text = Wandeln.ConvertUShortToShort(value) / 10
                            End If

                        Case "lblTemperatureExternValue"
                            ' Out-of-range raw values here print a fixed number rather than text,
                            ' which the label's TextChanged handler then formats as "-10.0".
                            If (value < &H0) Or (value > &H3E8) Then
                                lbl.Text = -10.0
                            Else
                                lbl.Text = Wandeln.ConvertUShortToShort(value) / 10
                            End If

                        ' The input state labels show the raw register number without scaling.
                        Case "lblInput1Value"
                            lbl.Text = value

                        Case "lbl230VInputValue"
                            lbl.Text = value

                        ' Occupancy and the two dewpoint-style labels turn the register into a
                        ' table text through the same index mapping as their combos; the window
                        ' contact label also uses the dewpoint table.
                        Case "lblOccupancyValue"
                            lbl.Text = convertOccupValueToText(value)

                        Case "lblDewPointValue"
                            lbl.Text = convertDewpointEnergyHoldOffValueToText(value)

                        Case "lblWindowContactValue"
                            lbl.Text = convertDewpointEnergyHoldOffValueToText(value)

                        Case Else
                            ' Any other label is treated like the temperatures: the register is
                            ' converted and divided by ten, so a converted 123 shows as 12.3.
                            lbl.Text = Wandeln.ConvertUShortToShort(value) / 10

                    End Select

                Case "TextBox"
                    Dim tb As TextBox = DirectCast(ctrl, TextBox)
                    Select Case ctrl.Name
                        Case "tbUnitCode"
                            buffer = value
                        Case "tbFirmware"
                            tb.Text = calculateFirmwareRevision(value)
                            ' tbUnitCode is filled from the stored unit-code value at this point,
                            ' so both boxes update in the same call.
                            tbUnitCode.Text = assembleDeviceCodeText(buffer)
                        Case Else
                            tb.Text = Wandeln.ConvertUShortToShort(value) / 10
                    End Select

                Case "ComboBox"
                    Dim cb As ComboBox = DirectCast(ctrl, ComboBox)
                    Select Case ctrl.Name
                        Case "cbFormatHour"
                            ' The index helpers return their number as a String, which is
                            ' converted on assignment. An unmapped register in the input mappings
                            ' returns text instead, the conversion throws, and the Catch selects
                            ' the first item.
                            cb.SelectedIndex = calculateFormatHourIndex(value)
                        Case "cbFormatDate"
                            cb.SelectedIndex = calculateFormatDateIndex(value)
                        Case "cbInput2Potfree"
                            cb.SelectedIndex = calculateInput2PotfreeIndex(value)
                        Case "cb230VInput"
                            cb.SelectedIndex = calculateInput230VIndex(value)
                        Case "cbDeviceState"
                            ' A value past the last item would throw on assignment, so the first
                            ' item is selected instead and the control name is shown.
                            If value >= cb.Items.Count Then
                                cb.SelectedIndex = 0
                                ' MsgBox blocks until it is closed, so a loop that loads many
                                ' controls pauses at each such value.
                                MsgBox(ctrl.Name)
                            Else
                                cb.SelectedIndex = value
                            End If
                            ' Assigning SelectedIndex above runs the matching change handler,
                            ' which marks the combo as user-changed and makes it bold. Clearing
                            ' the flag and restoring the regular font afterwards keeps a device
                            ' load from counting as an edit. The three combos below follow the
                            ' same order.
                            DeviceState_ValueChanged = False
                            ' A new Font is built on each load; family and size match the bold one
                            ' from the change handler, so only the weight differs.
                            cbDeviceState.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "cbOccupancyInput"
                            cb.SelectedIndex = calculateOccupancyIndex(value)
                            OccupancyInput_ValueChanged = False
                            cbOccupancyInput.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "cbDewpointInput"
                            cb.SelectedIndex = calculateDewpointIndex(value)
                            DewpointInput_ValueChanged = False
                            cbDewpointInput.Font = New Font("Tahoma", 8.25, FontStyle.Regular)

                        Case "cbEnergyHoldOffInput"
                            cb.SelectedIndex = calculateEnergyHoldOffIndex(value)
                            EnergyHoldOffInput_ValueChanged = False
                            cbEnergyHoldOffInput.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "cbUnitTemperature"
                            ' The register counts units from 1: 1 selects the first item and 2 the
                            ' second, while 0 or anything above 2 falls back to the first item.
                            ' ReadValueFromCtrl adds the 1 back.
                            If ((value < 1) Or (value > 2)) Then
                                cb.SelectedIndex = 0
                            Else
                                cb.SelectedIndex = value - 1
                            End If
                        ' Every other combo takes the register value directly as its item index,
                        ' which matches ReadValueFromCtrl returning the index for such combos.
                        Case Else
                            'If the number of items is lower than the value of the device state,
                            'the joy freezes.
                            If value >= cb.Items.Count Then
                                cb.SelectedIndex = 0
                                MsgBox(ctrl.Name)
                            Else
                                cb.SelectedIndex = value
                            End If
                    End Select
                Case "CheckBox"
                    Dim chk As CheckBox = DirectCast(ctrl, CheckBox)
                    ' Any non-zero register checks the box. ReadValueFromCtrl gives back 1 for a
                    ' checked box, so a register of 5 is written back as 1.
                    If value = 0 Then
                        chk.Checked = False
                    Else
                        chk.Checked = True
                    End If
            End Select
        Catch
            ' Labels and check boxes are left as they were; the other three types are set to 0,
            ' "Fehler" or the first item.
            MsgBox(ctrl.Name)
            Select Case type
                Case "NumericUpDown"
                    DirectCast(ctrl, NumericUpDown).Value = 0
                Case "TextBox"
                    DirectCast(ctrl, TextBox).Text = "Fehler"
                Case "ComboBox"
                    DirectCast(ctrl, ComboBox).SelectedIndex = 0
            End Select
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Inverse of WriteValueToCtrl: reads a control back into a register value, again choosing by
    ''' TypeName and Name. UInt16 or String results from the helpers are converted to Integer on
    ''' return. An exception shows the control name and yields 0. Control types with no case here,
    ''' such as Label and TextBox, also yield 0.
    ''' </summary>
    Public Function ReadValueFromCtrl(ByVal ctrl As Control) As Integer
        Dim type As String = TypeName(ctrl)

        Try
            Select Case type
                Case "NumericUpDown"
                    Dim ud As NumericUpDown = DirectCast(ctrl, NumericUpDown)
                    Select Case ctrl.Name
                        Case "nudLocation"
                            ' CType to UInt16 rounds a fractional value to a whole number and
                            ' throws for a negative one, which the Catch turns into 0.
                            Return CType(ud.Value, UInt16)
                        Case "nudInternalSensorOffset"
                            ' The fault marker is recognised by exact equality, so only an
                            ' unchanged 999.9 is sent as &H7FFF. Any other value goes out as
                            ' tenths: -1.5 becomes -15 before the conversion.
                            If ud.Value = SENSOR_FAULT_SHOWN Then   'Sensorfehler 32767
                                Return &H7FFF
                            Else
                                Return Wandeln.ConvertShortToUShort(ud.Value * 10)   'Konvertierung nach UInt16 und DatenStelle für Komma anpassen
                            End If
                        Case "nudExternalSensorOffset"
                            If ud.Value = SENSOR_FAULT_SHOWN Then   'Sensorfehler 32767
                                Return &H7FFF
                            Else
                                Return Wandeln.ConvertShortToUShort(ud.Value * 10)   'Konvertierung nach UInt16 und DatenStelle für Komma anpassen
                            End If
                        ' Other NumericUpDowns return tenths: 21.5 gives 215. A finer value such
                        ' as 21.55 is rounded to a whole number when the Decimal becomes the
                        ' Integer result.
                        Case Else
                            ' Rückrechnen: von "Wert je nach Increment" auf Hex*10 um Komma
                            ' zu berücksichtigen
                            Return (ud.Value * 10)
                    End Select
                Case "ComboBox"
                    Dim cb As ComboBox = DirectCast(ctrl, ComboBox)
                    Select Case ctrl.Name

                        Case "cbFormatHour"
                            ' Indexes 0, 1 and 2 give 0, 64 and 255; -1 (nothing selected) or any
                            ' other index gives 0.
                            Return CUShort(calculateFormatHourValue(cb.SelectedIndex))
                        Case "cbFormatDate"
                            Return CUShort(calculateFormatDateValue(cb.SelectedIndex))
                        Case "cbInput2Potfree"
                            ' The input mappings return text for an index they do not list, such
                            ' as -1; converting that text on return throws, and the Catch returns
                            ' 0.
                            Return calculateInput2PotfreeReturnVal(cb.SelectedIndex)
                        Case "cb230VInput"
                            Return calculateInput230VReturnVal(cb.SelectedIndex)
                        Case "cbOccupancyInput"
                            Return calculateOccupancyReturnVal(cb.SelectedIndex)
                        Case "cbDewpointInput"
                            Return calculateDewpointReturnVal(cb.SelectedIndex)

                        Case "cbEnergyHoldOffInput"
                            Return calculateEnergyHoldOffReturnVal(cb.SelectedIndex)
                        Case "cbUnitTemperature"
                            ' Index 0 (°C) sends 1 and index 1 (°F) sends 2.
                            Return CUShort(cb.SelectedIndex) + 1
                        ' With no selection the index is -1, which CUShort rejects, so the Catch
                        ' returns 0.
                        Case Else
                            'Kommt ein realer Wert, dann ist der Index der Wert des Wertes
                            Return CUShort(cb.SelectedIndex)
                    End Select
                Case "CheckBox"
                    Dim chk As CheckBox = DirectCast(ctrl, CheckBox)
                    ' True is -1 in Visual Basic, so -Checked is 1 for a checked box and 0
                    ' otherwise; And 1 keeps only the lowest bit.
                    Return -chk.Checked And 1

            End Select
        Catch
            MsgBox(ctrl.Name)
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Tells whether one of the four value combos was changed since WriteValueToCtrl last loaded
    ''' it, by returning that combo's flag. Every other control, including the other combos, returns
    ''' False.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal ctrl As Control) As Boolean
        Dim type As String = TypeName(ctrl)

        Try
            Select Case type
                Case "ComboBox"
                    Select Case ctrl.Name
                        Case "cbDeviceState"
                            If DeviceState_ValueChanged Then
                                Return True
                            End If
                        Case "cbOccupancyInput"
                            If OccupancyInput_ValueChanged Then
                                Return True
                            End If
                        Case "cbDewpointInput"
                            If DewpointInput_ValueChanged Then
                                Return True
                            End If
                        Case "cbEnergyHoldOffInput"
                            If EnergyHoldOffInput_ValueChanged Then
                                Return True
                            End If
                    End Select

            End Select

        Catch
            MsgBox(ctrl.Name)
            Return False
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Builds the firmware text from a version word: the bits above the low byte give the first
    ''' number and the low byte the second, so 258 (&amp;H102) gives "1.2.x". The values 16 and 17
    ''' are answered directly as "1.0.x" and "1.1.x", where the byte split would give "0.16.x" and
    ''' "0.17.x".
    ''' </summary>
    Public Function calculateFirmwareRevision(ByVal v As Integer) As String
        Dim min As String
        Dim f As Integer
        Select Case v
            Case 16
                Return ("1.0.x")

            Case 17
                Return ("1.1.x")

            Case Else
                f = v >> 8
                min = v And &HFF
                Return (f & "." & min & "." & "x")
        End Select
    End Function

    ''' <summary>
    ''' Device-code text for the unit-code register, which holds the T_SUBDEVICE value.
    ''' </summary>
    Public Function assembleDeviceCodeText(ByVal v As Integer) As String
        ' Any unit-code value that is not one of the five listed subdevices falls to the sixth
        ' entry.
        Select Case v
            Case T_SUBDEVICE.THREE_STAGES_FANCOIL
                Return utfDeviceCode(0)
            Case T_SUBDEVICE.EC_FANCOIL
                Return utfDeviceCode(1)
            Case T_SUBDEVICE.HC_6WV
                Return utfDeviceCode(2)
            Case T_SUBDEVICE.JOY_3AO
                Return utfDeviceCode(3)
            Case T_SUBDEVICE.HC_3AO_6WV
                Return utfDeviceCode(4)
            Case Else
                Return utfDeviceCode(5)
        End Select
    End Function

    ''' <summary>
    ''' Occupancy text for a register value, indexed as the occupancy input combo.
    ''' </summary>
    Public Function convertOccupValueToText(ByVal v As Integer) As String
        ' Relies on calculateOccupancyIndex returning 0, 1 or 2 for the register values 0, 1 and
        ' &HFFFF; other values pass its fallback text on as the index.
        Return utfOccupancy(calculateOccupancyIndex(v))
    End Function

    ''' <summary>
    ''' Dewpoint or window text for a register value, indexed as the dewpoint input combo.
    ''' </summary>
    Public Function convertDewpointEnergyHoldOffValueToText(ByVal v As Integer) As String
        ' Uses the dewpoint index mapping, which matches the energy hold-off mapping: both take 0,
        ' 1 and &HFFFF to 0, 1 and 2.
        Return utfDewpointEnergyHoldOff(calculateDewpointIndex(v))
    End Function

    ''' <summary>
    ''' Maps the occupancy register to a combo index: 0 and 1 keep their number, and &amp;HFFFF (all
    ''' sixteen bits set) selects the third item. Results are returned as String and converted by
    ''' the caller. Any other value returns non-numeric text, which makes the caller's conversion
    ''' throw.
    ''' </summary>
    Public Function calculateOccupancyIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (&HFFFF)
                Return (2)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of calculateOccupancyIndex: index 2 goes back to &amp;HFFFF (65535), so reading and
    ''' writing again keeps the register unchanged for 0, 1 and &amp;HFFFF.
    ''' </summary>
    Public Function calculateOccupancyReturnVal(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (2)
                Return (&HFFFF)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Same mapping as calculateOccupancyIndex. It serves the dewpoint combo and, through
    ''' convertDewpointEnergyHoldOffValueToText, the dewpoint and window contact labels.
    ''' </summary>
    Public Function calculateDewpointIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (&HFFFF)
                Return (2)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of calculateDewpointIndex; index 2 returns 65535.
    ''' </summary>
    Public Function calculateDewpointReturnVal(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (2)
                Return (&HFFFF)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Same table as the dewpoint index, used for the window contact (energy hold-off) combo.
    ''' </summary>
    Public Function calculateEnergyHoldOffIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (&HFFFF)
                Return (2)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of calculateEnergyHoldOffIndex; index -1 or any index above 2 returns the
    ''' non-numeric fallback.
    ''' </summary>
    Public Function calculateEnergyHoldOffReturnVal(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (2)
                Return (&HFFFF)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Maps the time-format register to a combo index: 0 and 64 select the first two items, and any
    ''' unknown value selects the first item rather than failing.
    ''' </summary>
    Public Function calculateFormatHourIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (64)
                Return (1)
            Case (255)              ' New in Version 0.3
                ' Register 255 (the third item) only exists from firmware 1.2.x on. Older versions
                ' show it as the first item.
                If g_swVersion >= T_SW_VERSIONS.VERSION_1_2_x Then
                    Return (2)
                Else
                    Return (0)
                End If
            Case Else
                Return (0)
        End Select
    End Function

    ''' <summary>
    ''' Inverse of calculateFormatHourIndex for ReadValueFromCtrl; index 1 gives 64.
    ''' </summary>
    Public Function calculateFormatHourValue(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (64)
            Case (2)            ' New in Version 0.3
                ' Index 2 is the item that SetVersionDependentControlItems adds for firmware 1.2.x
                ' and later.
                Return (255)
            Case Else
                Return (0)
        End Select
    End Function

    ''' <summary>
    ''' The date format uses 0 and 1 directly, unlike the hour format, which uses 64 for its second
    ''' item.
    ''' </summary>
    Public Function calculateFormatDateIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            ' Same rule as calculateFormatHourIndex: 255 maps to the third item only from
            ' firmware 1.2.x on.
            Case (255)              ' New in Version 0.3
                If g_swVersion >= T_SW_VERSIONS.VERSION_1_2_x Then
                    Return (2)
                Else
                    Return (0)
                End If
            Case Else
                Return (0)
        End Select
    End Function

    ''' <summary>
    ''' Inverse of calculateFormatDateIndex; unknown indexes, including -1, give 0.
    ''' </summary>
    Public Function calculateFormatDateValue(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (1)
            Case (2)            ' New in Version 0.3
                Return (255)
            Case Else
                Return (0)
        End Select
    End Function


    ''' <summary>
    ''' Maps the potential-free input register to an item: 0 stays 0, and codes 3 to 12 become items
    ''' 1 to 10, so the item is the code minus 2. The codes match the universal input list, whose
    ''' items 1 and 2 (the NTC entries) have no counterpart here. Code 12 maps to item 10, which
    ''' exists only when the list holds eleven items; otherwise the assignment throws and
    ''' WriteValueToCtrl falls back to the first item.
    ''' </summary>
    Public Function calculateInput2PotfreeIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (3)
                Return (1)
            Case (4)
                Return (2)
            Case (5)
                Return (3)
            Case (6)
                Return (4)
            Case (7)
                Return (5)
            Case (8)
                Return (6)
            Case (9)
                Return (7)
            Case (10)
                Return (8)
            Case (11)
                Return (9)
            Case (12)
                Return (10)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Inverse mapping: an item n above 0 returns n + 2, so item 3 ("Occupancy NO") returns 5.
    ''' </summary>
    Public Function calculateInput2PotfreeReturnVal(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (3)
            Case (2)
                Return (4)
            Case (3)
                Return (5)
            Case (4)
                Return (6)
            Case (5)
                Return (7)
            Case (6)
                Return (8)
            Case (7)
                Return (9)
            Case (8)
                Return (10)
            Case (9)
                Return (11)
            Case (10)
                Return (12)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Same code scheme for the 230V input, but only up to 10, because its list has nine items and
    ''' no keycard entries: codes 3 to 10 give items 1 to 8.
    ''' </summary>
    Public Function calculateInput230VIndex(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (3)
                Return (1)
            Case (4)
                Return (2)
            Case (5)
                Return (3)
            Case (6)
                Return (4)
            Case (7)
                Return (5)
            Case (8)
                Return (6)
            Case (9)
                Return (7)
            Case (10)
                Return (8)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of calculateInput230VIndex; item 8 returns 10.
    ''' </summary>
    Public Function calculateInput230VReturnVal(ByVal v As Integer) As String
        Select Case v
            Case (0)
                Return (0)
            Case (1)
                Return (3)
            Case (2)
                Return (4)
            Case (3)
                Return (5)
            Case (4)
                Return (6)
            Case (5)
                Return (7)
            Case (6)
                Return (8)
            Case (7)
                Return (9)
            Case (8)
                Return (10)
            Case Else
                Return "Should never see this"
        End Select
    End Function

    ''' <summary>
    ''' Track which unit the offset values are currently scaled for, so that each conversion runs at
    ''' most once per switch: calling SetLimitsToFahrenheit twice scales the values only the first
    ''' time.
    ''' </summary>
    Public SwitchToFahrenheit As Boolean = False
    Public SwitchToCelsius As Boolean = True

    ''' <summary>
    ''' Switches both sensor offsets to Fahrenheit with limits of ±30 and steps of 0.1. Each
    ''' non-fault value is multiplied by 9/5 without adding 32, because the value is an offset. For
    ''' example, 5.0 becomes 9.0, and the old limit of 15 becomes 27, which is inside the new
    ''' maximum. Changing the values raises their ValueChanged handlers, which set ParamChanged.
    ''' </summary>
    Public Sub SetLimitsToFahrenheit()

        ' The limits are widened before the value is scaled. Otherwise an offset such as 10 °C,
        ' which becomes 18 °F, would exceed the old maximum of 15.
        ' The sensor-fault marker 999.9 keeps its maximum and is not converted.
        nudInternalSensorOffset.Minimum = -30
        nudInternalSensorOffset.Maximum = If(nudInternalSensorOffset.Value = SENSOR_FAULT_SHOWN, SENSOR_FAULT_SHOWN, 30)
        nudInternalSensorOffset.Increment = 0.1

        nudExternalSensorOffset.Minimum = -30
        nudExternalSensorOffset.Maximum = If(nudExternalSensorOffset.Value = SENSOR_FAULT_SHOWN, SENSOR_FAULT_SHOWN, 30)
        nudExternalSensorOffset.Increment = 0.1

        ' Guarded so that a repeated call does not scale an already converted value again.
        If (SwitchToFahrenheit = False) Then
            If nudExternalSensorOffset.Value <> SENSOR_FAULT_SHOWN Then nudExternalSensorOffset.Value = (nudExternalSensorOffset.Value * 9) / 5
            If nudInternalSensorOffset.Value <> SENSOR_FAULT_SHOWN Then nudInternalSensorOffset.Value = (nudInternalSensorOffset.Value * 9) / 5
            SwitchToFahrenheit = True
        End If
        SwitchToCelsius = False

    End Sub

    ''' <summary>
    ''' Reverse of SetLimitsToFahrenheit: each non-fault value is multiplied by 5/9 before the
    ''' limits narrow to ±15, so 27.0 becomes 15.0 and just fits.
    ''' </summary>
    Public Sub SetLimitsToCelsius()
        ' The value is scaled down before the limits narrow, e.g. 18 °F becomes 10 °C. A value
        ' still above 15 after scaling is clamped when the maximum is set.
        ' The sensor-fault marker 999.9 is not converted and keeps its maximum.
        If (SwitchToCelsius = False) Then
            If nudInternalSensorOffset.Value <> SENSOR_FAULT_SHOWN Then nudInternalSensorOffset.Value = (nudInternalSensorOffset.Value * 5) / 9
            If nudExternalSensorOffset.Value <> SENSOR_FAULT_SHOWN Then nudExternalSensorOffset.Value = (nudExternalSensorOffset.Value * 5) / 9
            SwitchToCelsius = True
        End If
        SwitchToFahrenheit = False

        nudInternalSensorOffset.Minimum = -15
        nudInternalSensorOffset.Maximum = If(nudInternalSensorOffset.Value = SENSOR_FAULT_SHOWN, SENSOR_FAULT_SHOWN, 15)
        nudInternalSensorOffset.Increment = 0.1

        nudExternalSensorOffset.Minimum = -15
        nudExternalSensorOffset.Maximum = If(nudExternalSensorOffset.Value = SENSOR_FAULT_SHOWN, SENSOR_FAULT_SHOWN, 15)
        nudExternalSensorOffset.Increment = 0.1

    End Sub

    ''' <summary>
    ''' Disables the same nineteen controls that EnableControls enables; cbInput2Potfree is in
    ''' neither list and keeps its state.
    ''' </summary>
    Public Sub DisableControls()
        nudLocation.Enabled = False
        nudInternalSensorOffset.Enabled = False
        nudExternalSensorOffset.Enabled = False
        cbUniversalInput.Enabled = False
        cb230VInput.Enabled = False
        cbLanguage.Enabled = False
        cbFormatDate.Enabled = False
        cbFormatHour.Enabled = False
        cbDaylightSaving.Enabled = False
        cbUnitTemperature.Enabled = False
        cbDeviceState.Enabled = False

        cbMaxCoolLoad.Enabled = False
        cbMaxHeatLoad.Enabled = False
        cbOccupancyInput.Enabled = False
        cbDewpointInput.Enabled = False
        cbEnergyHoldOffInput.Enabled = False
        cbDeviceStateAfterReset.Enabled = False
        cbValuesAfterReset.Enabled = False
        cbOccupEcoContext.Enabled = False

    End Sub

    ''' <summary>
    ''' Must stay in step with DisableControls so that a disable followed by an enable restores
    ''' every control.
    ''' </summary>
    Public Sub EnableControls()
        nudLocation.Enabled = True
        nudInternalSensorOffset.Enabled = True
        nudExternalSensorOffset.Enabled = True
        cbUniversalInput.Enabled = True
        cb230VInput.Enabled = True
        cbLanguage.Enabled = True
        cbFormatDate.Enabled = True
        cbFormatHour.Enabled = True
        cbDaylightSaving.Enabled = True
        cbUnitTemperature.Enabled = True
        cbDeviceState.Enabled = True
        cbMaxCoolLoad.Enabled = True
        cbMaxHeatLoad.Enabled = True
        cbOccupancyInput.Enabled = True
        cbDewpointInput.Enabled = True
        cbEnergyHoldOffInput.Enabled = True
        cbDeviceStateAfterReset.Enabled = True
        cbValuesAfterReset.Enabled = True
        cbOccupEcoContext.Enabled = True

    End Sub

    ''' <summary>
    ''' Sets visibility from the global device and subdevice values. Then, only when the language
    ''' LCID is &amp;H409, it replaces label, item and table texts with English ones; for any other
    ''' LCID the texts already set remain.
    ''' </summary>
    Sub InitControls()
        SwitchToCelsius = True

        ' The two HC subdevices hide the location setting.
        If (g_subdevice = T_SUBDEVICE.HC_6WV Or g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
            lblLocation.Visible = False
            nudLocation.Visible = False
        Else
            lblLocation.Visible = True
            nudLocation.Visible = True
        End If


        ' The potential-free second input exists only on the 3DI device.
        If (g_device = T_DEVICE.DEVICE_3DI) Then
            cbInput2Potfree.Visible = True
            lblInput2Potfree.Visible = True
        Else
            cbInput2Potfree.Visible = False
            lblInput2Potfree.Visible = False
        End If

        ' For the 3AO subdevices the third input is named "Eingang 3" instead of the 230V input;
        ' the English block below repeats this choice with English words.
        If (T_SUBDEVICE.JOY_3AO = g_subdevice Or T_SUBDEVICE.HC_3AO_6WV = g_subdevice) Then
            lbl230VInput.Text = "Eingang 3"
            lbl230VInputText.Text = "Zustand Eingang 3"
        Else
            lbl230VInput.Text = "Eingang 230V"
            lbl230VInputText.Text = "Zustand Eingang 230V"
        End If

        If g_intLanguageLCID = &H409S Then ' = english
            lblHeaderCom.Text = "+Common"
            lblConfigurationHeader.Text = ("++Configuration register")
            lblInputHeader.Text = ("++Holding register")
            lblOutputHeader.Text = ("++Input register")
            lblUnitCode.Text = ("Device code")
            lblLocation.Text = ("Location")
            lblFirmware.Text = ("Firmware")
            lblLanguage.Text = ("Language")
            lblFormatDate.Text = ("Format date")
            lblFormatTime.Text = ("Format time")
            lblDaylightSaving.Text = ("Daylight saving")
            lblInternalSensorOffset.Text = ("Internal sensor offset")
            lblExternalSensorOffset.Text = ("External sensor offset")
            lblUnitTemperature.Text = ("Unit temperature")
            lblDeviceState.Text = ("Device state")
            lblTemperatureInternText.Text = ("Internal temperature")
            lblTemperatureExternText.Text = ("External temperature")
            lblOccupancyInput.Text = ("Occupancy")
            lblDewpointInput.Text = ("Dewpoint")
            lblEnergyHoldOffInput.Text = ("Window contact")
            lblOccupancyText.Text = ("Occupancy")
            lblDewPointText.Text = ("Dewpoint")
            lblWindowContactText.Text = ("Window contact")
            ' Setting items by index needs the lists to hold that many items already: three for
            ' these combos, at least eleven for cbUniversalInput and nine for cbInput2Potfree. A
            ' missing index makes the assignment throw.
            cbOccupancyInput.Items(0) = ("Unoccupied")
            cbOccupancyInput.Items(1) = ("Occupied")
            cbOccupancyInput.Items(2) = ("Disabled")
            cbDewpointInput.Items(0) = ("Inactive")
            cbDewpointInput.Items(1) = ("Active")
            cbDewpointInput.Items(2) = ("Disabled")
            cbEnergyHoldOffInput.Items(0) = ("Inactive")
            cbEnergyHoldOffInput.Items(1) = ("Active")
            cbEnergyHoldOffInput.Items(2) = ("Disabled")
            lblUniversalInput.Text = ("Input 1 universal")
            lblUniversalInput.Text = ("Input 1 universal")
            If (T_SUBDEVICE.JOY_3AO = g_subdevice Or T_SUBDEVICE.HC_3AO_6WV = g_subdevice) Then
                lbl230VInput.Text = ("Input 3")
                lbl230VInputText.Text = ("State Input 3")
            Else
                lbl230VInput.Text = ("230V input")
                lbl230VInputText.Text = ("State Input 230V")
            End If
            lblInput1Text.Text = ("State Input 1 universal")

            cbUniversalInput.Items(0) = ("Not used")
            cbUniversalInput.Items(1) = ("Ext.Sensor(NTC10k)")
            cbUniversalInput.Items(2) = ("Ch-Over NTC10k")
            cbUniversalInput.Items(3) = ("Ch-Over NO")
            cbUniversalInput.Items(4) = ("Window contact NO")
            cbUniversalInput.Items(5) = ("Occupancy NO")
            cbUniversalInput.Items(6) = ("Dewpoint NO")
            cbUniversalInput.Items(7) = ("Ch-Over NC")
            cbUniversalInput.Items(8) = ("Window contact NC")
            cbUniversalInput.Items(9) = ("Occupancy NC")
            cbUniversalInput.Items(10) = ("Dewpoint NC")

            ' cb230VInput gets nine texts, one for each index that calculateInput230VIndex can
            ' return.
            cb230VInput.Items(0) = ("Not used")
            cb230VInput.Items(1) = ("Ch-Over NO")
            cb230VInput.Items(2) = ("Window contact NO")
            cb230VInput.Items(3) = ("Occupancy NO")
            cb230VInput.Items(4) = ("Dewpoint NO")
            cb230VInput.Items(5) = ("Ch-Over NC")
            cb230VInput.Items(6) = ("Window contact NC")
            cb230VInput.Items(7) = ("Occupancy NC")
            cb230VInput.Items(8) = ("Dewpoint NC")
            If (g_device = T_DEVICE.DEVICE_3DI) Then
                lblInput2Potfree.Text = "Input 2 potential-free"
                cbInput2Potfree.Items(0) = "Not used"
                cbInput2Potfree.Items(1) = "Ch-Over NO"
                cbInput2Potfree.Items(2) = "Window contact NO"
                cbInput2Potfree.Items(3) = "Occupancy NO"
                cbInput2Potfree.Items(4) = "Dewpoint NO"
                cbInput2Potfree.Items(5) = "Ch-Over NC"
                cbInput2Potfree.Items(6) = "Window contact NC"
                cbInput2Potfree.Items(7) = "Occupancy NC"
                cbInput2Potfree.Items(8) = "Dewpoint NC"
                ' The keycard items 9 and 10 are there only while the list holds them (firmware
                ' 1.1.x and later, see SetVersionDependentControlItems).
                If (cbInput2Potfree.Items.Count > 10) Then
                    cbInput2Potfree.Items(9) = "Keycard NO"
                    cbInput2Potfree.Items(10) = "Keycard NC"
                End If
            End If


            lblMaxCoolLoad.Text = ("Max cool load")
            lblMaxHeatLoad.Text = ("Max heat load")

            cbLanguage.Items(0) = ("german/deutsch")
            cbLanguage.Items(1) = ("english/englisch")

            cbFormatDate.Items(0) = ("DD.MM.YY")
            cbFormatDate.Items(1) = ("YY/MM/DD")

            cbFormatHour.Items(0) = ("24h(pm)")
            cbFormatHour.Items(1) = ("12h(am)")

            cbDaylightSaving.Items(0) = ("Off")
            cbDaylightSaving.Items(1) = ("CET")

            cbUnitTemperature.Items(0) = ("°C")
            cbUnitTemperature.Items(1) = ("°F")

            ' Item 0 is On and item 1 is Off, so a device-state register of 0 shows On.
            cbDeviceState.Items(0) = ("On")
            cbDeviceState.Items(1) = ("Off")

            cbMaxCoolLoad.Items(0) = ("<2A")
            cbMaxCoolLoad.Items(1) = ("<4A")
            cbMaxCoolLoad.Items(2) = ("<6A")

            cbMaxHeatLoad.Items(0) = ("<2A")
            cbMaxHeatLoad.Items(1) = ("<4A")
            cbMaxHeatLoad.Items(2) = ("<6A")

            ' Overwrites the German tables from New, so only labels written after this call show
            ' English texts.
            utfOccupancy(0) = ("Unoccupied")
            utfOccupancy(1) = ("Occupied")
            utfOccupancy(2) = ("Not used")

            utfDewpointEnergyHoldOff(0) = ("Inactive")
            utfDewpointEnergyHoldOff(1) = ("Active")
            utfDewpointEnergyHoldOff(2) = ("Not used")

            cbDeviceStateAfterReset.Text = ("Device state after power-Object")
            cbValuesAfterReset.Text = ("Value state after reset")
            lblDeviceStateAfterReset.Text = ("Device state after reset")
            cbDeviceStateAfterReset.Items(0) = ("Standby")
            cbDeviceStateAfterReset.Items(1) = ("Last state")
            cbDeviceStateAfterReset.Items(2) = ("On")
            lblValuesAfterReset.Text = ("Values after reset")
            cbValuesAfterReset.Items(0) = ("Keep last values")
            cbValuesAfterReset.Items(1) = ("Reset")
            lblOccupEcoContext.Text = ("Occupancy ECO context")
            cbOccupEcoContext.Items(0) = ("No overwrite")
            cbOccupEcoContext.Items(1) = ("OCCUPIED overwrites ECO")
        End If

    End Sub

    ''' <summary>
    ''' Reformats the box to one decimal, so "21" becomes "21.0". The text must be numeric, because
    ''' CType to Double throws on anything else.
    ''' </summary>
    Private Sub tbTemperatureIntern_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTemperatureIntern.TextChanged
        tbTemperatureIntern.Text = Format(CType(tbTemperatureIntern.Text, Double), "0.0")
    End Sub

    Private Sub tbTemperatureExtern_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTemperatureExtern.TextChanged
        tbTemperatureExtern.Text = Format(CType(tbTemperatureExtern.Text, Double), "0.0")
    End Sub


    ''' <summary>
    ''' Guarded with IsNumeric because WriteValueToCtrl can write "NC" to this label. Numeric text
    ''' is shown with one decimal: 21 becomes "21.0".
    ''' </summary>
    Private Sub lblTemperatureInternValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTemperatureInternValue.TextChanged
        If IsNumeric(lblTemperatureInternValue.Text) Then
            lblTemperatureInternValue.Text = Format(CType(lblTemperatureInternValue.Text, Double), "0.0")
        End If
    End Sub

    ''' <summary>
    ''' No numeric check here: WriteValueToCtrl writes only numbers to this label, including -10 for
    ''' out-of-range readings.
    ''' </summary>
    Private Sub lblTemperatureExternValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTemperatureExternValue.TextChanged
        lblTemperatureExternValue.Text = Format(CType(lblTemperatureExternValue.Text, Double), "0.0")
    End Sub


    ''' <summary>
    ''' Each configuration control sets ParamChanged on any change, whether typed by the user or
    ''' written by code.
    ''' </summary>
    Private Sub nudLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLocation.ValueChanged
        ParamChanged = True
    End Sub

    Private Sub nudInternalSensorOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInternalSensorOffset.ValueChanged
        ParamChanged = True
    End Sub

    Private Sub nudExternalSensorOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudExternalSensorOffset.ValueChanged
        ParamChanged = True
    End Sub

    Private Sub cbFormatDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormatDate.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbFormatTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormatHour.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbDaylightSaving_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDaylightSaving.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbMaxHeatLoad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMaxHeatLoad.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbMaxCoolLoad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMaxCoolLoad.SelectedIndexChanged
        ParamChanged = True
    End Sub

    ''' <summary>
    ''' Also switches the two unit labels; with no selection (-1) they keep their text.
    ''' </summary>
    Private Sub cbUnitTemperature_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUnitTemperature.SelectedIndexChanged
        ParamChanged = True
        If cbUnitTemperature.SelectedIndex = 0 Then
            lblTempUnit1.Text = "°C"
            lblTempUnit2.Text = "°C"
        ElseIf cbUnitTemperature.SelectedIndex = 1 Then
            lblTempUnit1.Text = "°F"
            lblTempUnit2.Text = "°F"
        End If
    End Sub

    Private Sub cbUniversalInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUniversalInput.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbInput2Potfree_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInput2Potfree.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbDeviceStateAfterReset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDeviceStateAfterReset.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbValuesAfterReset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbValuesAfterReset.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cb230VInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb230VInput.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbOccupEcoContext_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOccupEcoContext.SelectedIndexChanged
        ParamChanged = True
    End Sub

    ''' <summary>
    ''' Runs on every index change, including those made by WriteValueToCtrl, which clears the flag
    ''' and the bold font straight afterwards. Whatever remains marks a user change for
    ''' CheckValueFromCtrl.
    ''' </summary>
    Private Sub cbDeviceState_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDeviceState.SelectedIndexChanged
        ValueChanged = True
        DeviceState_ValueChanged = True
        cbDeviceState.Font = New Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Handles SelectedValueChanged rather than SelectedIndexChanged, and otherwise works like
    ''' cbDeviceState_ValueChanged.
    ''' </summary>
    Private Sub cbOccupancyInput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOccupancyInput.SelectedValueChanged
        ValueChanged = True
        OccupancyInput_ValueChanged = True
        cbOccupancyInput.Font = New Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub

    Private Sub cbDewpointInput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDewpointInput.SelectedValueChanged
        ValueChanged = True
        DewpointInput_ValueChanged = True
        cbDewpointInput.Font = New Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub

    Private Sub cbEnergyHoldOffInput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnergyHoldOffInput.SelectedValueChanged
        ValueChanged = True
        EnergyHoldOffInput_ValueChanged = True
        cbEnergyHoldOffInput.Font = New Font("Tahoma", 8.25, FontStyle.Bold)

    End Sub


    ''' <summary>
    ''' Rebuilds the item lists that depend on g_swVersion, comparing it with the T_SW_VERSIONS
    ''' members in order: keycard items from 1.1.x, an "Off" format item from 1.2.x, and the reset
    ''' and ECO controls from 1.5.x. German texts are added first and replaced by English ones when
    ''' the LCID is &amp;H409. Clearing and refilling the lists raises SelectedIndexChanged, so
    ''' ParamChanged becomes True.
    ''' </summary>
    Public Sub SetVersionDependentControlItems()
        Dim selIndex As Short
        If (g_swVersion < T_SW_VERSIONS.VERSION_1_1_x) Then
            selIndex = 0
            ' Without keycard items the universal input holds 11 entries, so register codes 11 and
            ' 12 cannot be shown below firmware 1.1.x.
            cbUniversalInput.Items.Clear()
            cbUniversalInput.Items.Add("Nicht verwendet")
            cbUniversalInput.Items.Add("Ext.Sensor(NTC10k)")
            cbUniversalInput.Items.Add("Ch-Over NTC10k")
            cbUniversalInput.Items.Add("Ch-Over Schließer")
            cbUniversalInput.Items.Add("Fenster Schließer")
            cbUniversalInput.Items.Add("Präsenz Schließer")
            cbUniversalInput.Items.Add("Taupunkt Schließer")
            cbUniversalInput.Items.Add("Ch-Over Öffner")
            cbUniversalInput.Items.Add("Fenster Öffner")
            cbUniversalInput.Items.Add("Präsenz Öffner")
            cbUniversalInput.Items.Add("Taupunkt Öffner")
            ' The universal input always restarts at the first item, so any setting shown before
            ' is lost until a value is written again.
            cbUniversalInput.SelectedIndex = selIndex

            ' Nine items cover codes 0 and 3 to 10 through calculateInput2PotfreeIndex. Codes 11
            ' and 12 find no item, and WriteValueToCtrl falls back to the first one.
            If (g_device = T_DEVICE.DEVICE_3DI) Then
                cbInput2Potfree.Items.Clear()
                cbInput2Potfree.Items.Add("Nicht verwendet")
                cbInput2Potfree.Items.Add("Ch-Over Schließer")
                cbInput2Potfree.Items.Add("Fenster Schließer")
                cbInput2Potfree.Items.Add("Präsenz Schließer")
                cbInput2Potfree.Items.Add("Taupunkt Schließer")
                cbInput2Potfree.Items.Add("Ch-Over Öffner")
                cbInput2Potfree.Items.Add("Fenster Öffner")
                cbInput2Potfree.Items.Add("Präsenz Öffner")
                cbInput2Potfree.Items.Add("Taupunkt Öffner")
                cbInput2Potfree.SelectedIndex = selIndex
            End If

            If (g_intLanguageLCID = &H409S) Then
                cbUniversalInput.Items(0) = ("Not used")
                cbUniversalInput.Items(1) = ("Ext.Sensor(NTC10k)")
                cbUniversalInput.Items(2) = ("Ch-Over NTC10k")
                cbUniversalInput.Items(3) = ("Ch-Over NO")
                cbUniversalInput.Items(4) = ("Window contact NO")
                cbUniversalInput.Items(5) = ("Occupancy NO")
                cbUniversalInput.Items(6) = ("Dewpoint NO")
                cbUniversalInput.Items(7) = ("Ch-Over NC")
                cbUniversalInput.Items(8) = ("Window contact NC")
                cbUniversalInput.Items(9) = ("Occupancy NC")
                cbUniversalInput.Items(10) = ("Dewpoint NC")

                If (g_device = T_DEVICE.DEVICE_3DI) Then
                    cbInput2Potfree.Items(0) = ("Not used")
                    cbInput2Potfree.Items(1) = ("Ch-Over NO")
                    cbInput2Potfree.Items(2) = ("Window contact NO")
                    cbInput2Potfree.Items(3) = ("Occupancy NO")
                    cbInput2Potfree.Items(4) = ("Dewpoint NO")
                    cbInput2Potfree.Items(5) = ("Ch-Over NC")
                    cbInput2Potfree.Items(6) = ("Window contact NC")
                    cbInput2Potfree.Items(7) = ("Occupancy NC")
                    cbInput2Potfree.Items(8) = ("Dewpoint NC")
                End If
            End If
        Else
            selIndex = 0
            ' From firmware 1.1.x on, the universal input has 13 entries, and items 11 and 12 are
            ' the keycard codes.
            cbUniversalInput.Items.Clear()
            cbUniversalInput.Items.Add("Nicht verwendet")
            cbUniversalInput.Items.Add("Ext.Sensor(NTC10k)")
            cbUniversalInput.Items.Add("Ch-Over NTC10k")
            cbUniversalInput.Items.Add("Ch-Over Schließer")
            cbUniversalInput.Items.Add("Fenster Schließer")
            cbUniversalInput.Items.Add("Präsenz Schließer")
            cbUniversalInput.Items.Add("Taupunkt Schließer")
            cbUniversalInput.Items.Add("Ch-Over Öffner")
            cbUniversalInput.Items.Add("Fenster Öffner")
            cbUniversalInput.Items.Add("Präsenz Öffner")
            cbUniversalInput.Items.Add("Taupunkt Öffner")
            cbUniversalInput.Items.Add("Keycard Switch Schließer")
            cbUniversalInput.Items.Add("Keycard Switch Öffner")
            cbUniversalInput.SelectedIndex = selIndex

            ' The English names replace the German ones only after the items are added, so the
            ' item count and order are the same in both languages.
            If (g_intLanguageLCID = &H409S) Then
                cbUniversalInput.Items(0) = ("Not used")
                cbUniversalInput.Items(1) = ("Ext.Sensor(NTC10k)")
                cbUniversalInput.Items(2) = ("Ch-Over NTC10k")
                cbUniversalInput.Items(3) = ("Ch-Over NO")
                cbUniversalInput.Items(4) = ("Window contact NO")
                cbUniversalInput.Items(5) = ("Occupancy NO")
                cbUniversalInput.Items(6) = ("Dewpoint NO")
                cbUniversalInput.Items(7) = ("Ch-Over NC")
                cbUniversalInput.Items(8) = ("Window contact NC")
                cbUniversalInput.Items(9) = ("Occupancy NC")
                cbUniversalInput.Items(10) = ("Dewpoint NC")
                cbUniversalInput.Items(11) = ("Keycard NO")
                cbUniversalInput.Items(12) = ("Keycard NC")
            End If

            ' Eleven items here, so the potential-free mapping reaches codes 11 and 12 as items 9
            ' and 10.
            If (g_device = T_DEVICE.DEVICE_3DI) Then
                cbInput2Potfree.Items.Clear()
                cbInput2Potfree.Items.Add("Nicht verwendet")
                cbInput2Potfree.Items.Add("Ch-Over Schließer")
                cbInput2Potfree.Items.Add("Fenster Schließer")
                cbInput2Potfree.Items.Add("Präsenz Schließer")
                cbInput2Potfree.Items.Add("Taupunkt Schließer")
                cbInput2Potfree.Items.Add("Ch-Over Öffner")
                cbInput2Potfree.Items.Add("Fenster Öffner")
                cbInput2Potfree.Items.Add("Präsenz Öffner")
                cbInput2Potfree.Items.Add("Taupunkt Öffner")
                cbInput2Potfree.Items.Add("Keycard Schliesser")
                cbInput2Potfree.Items.Add("Keycard Öffner")
                cbInput2Potfree.SelectedIndex = selIndex
                If (g_intLanguageLCID = &H409S) Then
                    cbInput2Potfree.Items(0) = ("Not used")
                    cbInput2Potfree.Items(1) = ("Ch-Over NO")
                    cbInput2Potfree.Items(2) = ("Window contact NO")
                    cbInput2Potfree.Items(3) = ("Occupancy NO")
                    cbInput2Potfree.Items(4) = ("Dewpoint NO")
                    cbInput2Potfree.Items(5) = ("Ch-Over NC")
                    cbInput2Potfree.Items(6) = ("Window contact NC")
                    cbInput2Potfree.Items(7) = ("Occupancy NC")
                    cbInput2Potfree.Items(8) = ("Dewpoint NC")
                    cbInput2Potfree.Items(9) = ("Keycard NO")
                    cbInput2Potfree.Items(10) = ("Keycard NC")
                End If

            End If


        End If

        ' The hour and date format lists keep the current selection across the rebuild, unlike the
        ' input lists above, which restart at the first item.
        If (g_swVersion < T_SW_VERSIONS.VERSION_1_2_x) Then
            ' The previous selection is kept across the rebuild. The third item "Aus" is not in
            ' these lists and shows as the first, as calculateFormatHourIndex does for 255.
            selIndex = cbFormatHour.SelectedIndex
            cbFormatHour.Items.Clear()
            cbFormatHour.Items.Add("24h(pm)")
            cbFormatHour.Items.Add("12h(am)")
            ' When nothing was selected before, selIndex is -1, which is a valid SelectedIndex and
            ' leaves the list without a selection.
            cbFormatHour.SelectedIndex = If(selIndex = 2, 0, selIndex)

            selIndex = cbFormatDate.SelectedIndex
            cbFormatDate.Items.Clear()
            cbFormatDate.Items.Add("TT.MM.JJ")
            cbFormatDate.Items.Add("JJ/MM/TT")
            cbFormatDate.SelectedIndex = If(selIndex = 2, 0, selIndex)

            If (g_intLanguageLCID = &H409S) Then
                cbFormatHour.Items(0) = ("24h(pm)")
                cbFormatHour.Items(1) = ("12h(am)")
                cbFormatDate.Items(0) = ("DD.MM.YY")
                cbFormatDate.Items(1) = ("YY/MM/DD")
            End If

        Else
            ' >= 0.3
            selIndex = cbFormatHour.SelectedIndex
            ' From firmware 1.2.x on, a third "Aus"/"Off" item is added. It matches register 255 in
            ' the index mappings.
            cbFormatHour.Items.Clear()
            cbFormatHour.Items.Add("24h(pm)")
            cbFormatHour.Items.Add("12h(am)")
            cbFormatHour.Items.Add("Aus")
            cbFormatHour.SelectedIndex = selIndex

            selIndex = cbFormatDate.SelectedIndex
            cbFormatDate.Items.Clear()
            cbFormatDate.Items.Add("TT.MM.JJ")
            cbFormatDate.Items.Add("JJ/MM/TT")
            cbFormatDate.Items.Add("Aus")
            cbFormatDate.SelectedIndex = selIndex

            If (g_intLanguageLCID = &H409S) Then
                cbFormatHour.Items(0) = ("24h(pm)")
                cbFormatHour.Items(1) = ("12h(am)")
                cbFormatHour.Items(2) = ("Off")
                cbFormatDate.Items(0) = ("DD.MM.YY")
                cbFormatDate.Items(1) = ("YY/MM/DD")
                cbFormatDate.Items(2) = ("Off")
            End If

        End If

        'Firmware 0.6 newly added texts
        If (g_swVersion < T_SW_VERSIONS.VERSION_1_5_x) Then
            ' The reset-behaviour and ECO settings are only shown from firmware 1.5.x on.
            lblValuesAfterReset.Visible = False
            lblDeviceStateAfterReset.Visible = False
            lblOccupEcoContext.Visible = False
            cbValuesAfterReset.Visible = False
            cbDeviceStateAfterReset.Visible = False
            cbOccupEcoContext.Visible = False
        Else
            ' From 1.5.x on, the six reset and ECO controls are shown again, so the shown controls
            ' follow the version in either direction.
            lblValuesAfterReset.Visible = True
            lblDeviceStateAfterReset.Visible = True
            lblOccupEcoContext.Visible = True
            cbValuesAfterReset.Visible = True
            cbDeviceStateAfterReset.Visible = True
            cbOccupEcoContext.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so that the controls exist. The text tables start in
    ''' German, with six device codes and three entries each for occupancy and dewpoint/window.
    ''' Their indexes must stay in line with assembleDeviceCodeText and the index mappings.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Der Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        utfDeviceCode.ChangeSize(6)
        utfDeviceCode(0) = ("Fancoil")
        utfDeviceCode(1) = ("Fancoil EC")
        utfDeviceCode(2) = ("HC 6WV Thermostat")
        utfDeviceCode(3) = ("3AO Fancoil EC")
        utfDeviceCode(4) = ("HC 3AO Thermostat")
        ' Index 5 is the fallback for unknown unit codes in assembleDeviceCodeText.
        utfDeviceCode(5) = ("Nicht spezifiziert")

        utfOccupancy.ChangeSize(3)
        utfOccupancy(0) = ("Unbelegt")
        utfOccupancy(1) = ("Belegt")
        utfOccupancy(2) = ("Nicht verwendet")

        utfDewpointEnergyHoldOff.ChangeSize(3)
        utfDewpointEnergyHoldOff(0) = ("Inaktiv")
        utfDewpointEnergyHoldOff(1) = ("Aktiv")
        utfDewpointEnergyHoldOff(2) = ("Nicht verwendet")
    End Sub


End Class
