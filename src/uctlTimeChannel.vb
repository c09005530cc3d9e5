''' <summary>
''' A user control for editing one time channel of a device: a weekday range and four periods, each
''' with a start hour and minute, a temperature setpoint, a fan stage and an eco flag. Raw 16-bit
''' words come in through WriteValueToCtrl and go out through ReadValueFromCtrl, which pick the
''' conversion from the control's type name and its Name. The weekday word is turned into from/to
''' day selections by calculateWeekDayIndex and rebuilt from them by calculateWeekDayMask. The event
''' handlers keep the whole-week and working-week checkboxes in step with the day combos, and set
''' ParamChanged on any edit. The two Switch flags record which unit the setpoints hold, so each
''' unit switch converts the values only once.
''' </summary>
Public Class uctlTimeChannel

#Region " Declarations "

    Public ValueChanged As Boolean
    ''' <summary>
    ''' Set to True by every edit and reset handler below and never set back to False in this class.
    ''' Programmatic loads through WriteValueToCtrl also raise those handlers whenever a value
    ''' actually changes.
    ''' </summary>
    Public ParamChanged As Boolean
    ''' <summary>
    ''' Paired with SwitchToCelsius: True means the setpoint controls already hold Fahrenheit, so
    ''' SetLimitsToFahrenheit must not convert them again.
    ''' </summary>
    Public SwitchToFahrenheit As Boolean = False
    ''' <summary>
    ''' True means the setpoint controls hold Celsius; it starts True because values are written in
    ''' Celsius until a switch to Fahrenheit.
    ''' </summary>
    Public SwitchToCelsius As Boolean = True


#End Region

#Region " Enums and Structures "

    Private utfFanStage As New UserTextField
    Private utfWeekDayMask As New UserTextField

#End Region

#Region " Constructors, Destructors and Shared New's "

    Public Sub New()

        Me.InitializeComponent()

        ' Sized to five entries so indexes 0 to 4 exist for the assignments below, in the same
        ' order as the five-item fan-stage combo in InitControls.
        Me.utfFanStage.ChangeSize(5)
        utfFanStage(0) = "Aus"
        utfFanStage(1) = "Stufe 1"
        utfFanStage(2) = "Stufe 2"
        utfFanStage(3) = "Stufe 3"
        utfFanStage(4) = "Auto"

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Pushes one raw device word into a control. The target is chosen by TypeName (for example
    ''' "NumericUpDown") and then by the control's Name. Names not listed here leave the control
    ''' untouched and still return True. Any exception, such as NumericUpDown rejecting a value
    ''' outside Minimum..Maximum, is caught. The control is then reset to a neutral value and the
    ''' function returns False.
    ''' </summary>
    Public Function WriteValueToCtrl(ByVal ctrl As Control, ByVal value As UInt16) As Boolean

        Dim CtrlType As String = TypeName(ctrl)

        Try
            Select Case CtrlType

                Case "TextBox"

                    Select Case ctrl.Name

                        Case "txtTimeChannelText"
                            ' The weekday text box is not written itself; its word is a day
                            ' bitmask that is spread over the from/to combos and the week
                            ' checkboxes.
                            Me.calculateWeekDayIndex(value)
                        Case "txtEcoModePeriod1"
                            ' Only the lowest bit decides the eco flag: 1 or 3 check the box, 0 or
                            ' 2 clear it.
                            If value Mod 2 = 1 Then
                                Me.cbxEcoModePeriod1.Checked = True
                            Else
                                Me.cbxEcoModePeriod1.Checked = False
                            End If
                        Case "txtEcoModePeriod2"
                            If value Mod 2 = 1 Then
                                Me.cbxEcoModePeriod2.Checked = True
                            Else
                                Me.cbxEcoModePeriod2.Checked = False
                            End If
                        Case "txtEcoModePeriod3"
                            If value Mod 2 = 1 Then
                                Me.cbxEcoModePeriod3.Checked = True
                            Else
                                Me.cbxEcoModePeriod3.Checked = False
                            End If
                        Case "txtEcoModePeriod4"
                            If value Mod 2 = 1 Then
                                Me.cbxEcoModePeriod4.Checked = True
                            Else
                                Me.cbxEcoModePeriod4.Checked = False
                            End If
                    End Select

                Case "NumericUpDown"

                    Dim ndTmp = DirectCast(ctrl, NumericUpDown)
                    Select Case ctrl.Name
                        'StartTime
                        Case "nudStartHourPeriod1"
                            ' Hours and minutes are copied unscaled; a value beyond the control's
                            ' Maximum throws and ends in the Catch below.
                            ndTmp.Value = value
                        Case "nudStartHourPeriod2"
                            ndTmp.Value = value
                        Case "nudStartHourPeriod3"
                            ndTmp.Value = value
                        Case "nudStartHourPeriod4"
                            ndTmp.Value = value

                        Case "nudStartMinutePeriod1"
                            ndTmp.Value = value
                        Case "nudStartMinutePeriod2"
                            ndTmp.Value = value
                        Case "nudStartMinutePeriod3"
                            ndTmp.Value = value
                        Case "nudStartMinutePeriod4"
                            ndTmp.Value = value
                            'Setpont
                        Case "nudSetPointPeriod1"
                            ' Setpoints are stored in tenths of a degree: the word passes through
                            ' Wandeln.ConvertUShortToShort and is divided by ten, so a converted
                            ' 215 shows as 21.5. ReadValueFromCtrl reverses both steps.
                            ndTmp.Value = CType(Wandeln.ConvertUShortToShort(value) / 10, Decimal)
                        Case "nudSetPointPeriod2"
                            ndTmp.Value = CType(Wandeln.ConvertUShortToShort(value) / 10, Decimal)
                        Case "nudSetPointPeriod3"
                            ndTmp.Value = CType(Wandeln.ConvertUShortToShort(value) / 10, Decimal)
                        Case "nudSetPointPeriod4"
                            ndTmp.Value = CType(Wandeln.ConvertUShortToShort(value) / 10, Decimal)
                    End Select

                Case "ComboBox"

                    Dim cbxTmp = DirectCast(ctrl, ComboBox)

                    ' Guards the index: with the two-item fan list from InitControls, a stored 4
                    ' is out of range, so the first item is selected and a message is shown.
                    If value >= cbxTmp.Items.Count Then
                        cbxTmp.SelectedIndex = 0
                        MsgBox("ComboBox TimeChannel IN")
                    Else
                        cbxTmp.SelectedIndex = value
                    End If

            End Select

        Catch

            ' The control name is shown first so the user learns which field failed before it is
            ' overwritten with the fallback value.
            MsgBox(ctrl.Name)
            Select Case CtrlType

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
    ''' Inverse of WriteValueToCtrl for the same control names. It returns 0 for any name it does
    ''' not recognise. It also returns 0 for a combo with no valid selection and for any exception,
    ''' after showing a message. A real 0 and a failure therefore look the same to the caller.
    ''' </summary>
    Public Function ReadValueFromCtrl(ByVal ctrl As Control) As UInt16

        Dim CtrlType As String = TypeName(ctrl)
        Try
            Select Case CtrlType

                Case "NumericUpDown"

                    Dim ndTmp = DirectCast(ctrl, NumericUpDown)
                    Select Case ndTmp.Name
                        'StartTime

                        Case "nudStartHourPeriod1"
                            Return CType(ndTmp.Value, UInt16)
                        Case "nudStartHourPeriod2"
                            Return CType(ndTmp.Value, UInt16)
                        Case "nudStartHourPeriod3"
                            Return CType(ndTmp.Value, UInt16)
                        Case "nudStartHourPeriod4"
                            Return CType(ndTmp.Value, UInt16)

                        Case "nudStartMinutePeriod1"
                            Return CType(ndTmp.Value, UInt16)
                        Case "nudStartMinutePeriod2"
                            Return CType(ndTmp.Value, UInt16)
                        Case "nudStartMinutePeriod3"
                            Return CType(ndTmp.Value, UInt16)
                        Case "nudStartMinutePeriod4"
                            Return CType(ndTmp.Value, UInt16)
                            'Setpont
                        Case "nudSetPointPeriod1"
                            ' Tenths again: 21.5 × 10 = 215 is narrowed with CShort, which rounds
                            ' to the nearest integer, before Wandeln.ConvertShortToUShort packs it
                            ' into the unsigned word.
                            Return Wandeln.ConvertShortToUShort(CShort(ndTmp.Value * 10))
                        Case "nudSetPointPeriod2"
                            Return Wandeln.ConvertShortToUShort(CShort(ndTmp.Value * 10))
                        Case "nudSetPointPeriod3"
                            Return Wandeln.ConvertShortToUShort(CShort(ndTmp.Value * 10))
                        Case "nudSetPointPeriod4"
                            Return Wandeln.ConvertShortToUShort(CShort(ndTmp.Value * 10))
                        Case Else
                            ' Any other NumericUpDown is scaled by ten and converted straight to
                            ' UInt16; a negative value throws OverflowException and ends in the
                            ' Catch, returning 0.
                            Return CType(ndTmp.Value * 10, UInt16)
                    End Select


                Case "TextBox"

                    Select Case ctrl.Name

                        Case "txtTimeChannelText"
                            ' The weekday word is recomputed from the from/to combos on every
                            ' read, so the checkboxes themselves are never read.
                            Return Me.calculateWeekDayMask()
                        Case "txtEcoModePeriod1"
                            If Me.cbxEcoModePeriod1.Checked Then
                                Return 1
                            Else
                                Return 0
                            End If

                        Case "txtEcoModePeriod2"
                            If Me.cbxEcoModePeriod2.Checked Then
                                Return 1
                            Else
                                Return 0
                            End If

                        Case "txtEcoModePeriod3"
                            If Me.cbxEcoModePeriod3.Checked Then
                                Return 1
                            Else
                                Return 0
                            End If

                        Case "txtEcoModePeriod4"
                            If Me.cbxEcoModePeriod4.Checked Then
                                Return 1
                            Else
                                Return 0
                            End If

                    End Select

                Case "ComboBox"

                    Dim cbxTmp = DirectCast(ctrl, ComboBox)
                    Select Case ctrl.Name

                        Case Else
                            ' SelectedIndex is -1 when nothing is selected. That case shows a
                            ' message and falls through to the final Return 0.
                            If cbxTmp.SelectedIndex >= 0 And cbxTmp.SelectedIndex < cbxTmp.Items.Count Then
                                Return CType(cbxTmp.SelectedIndex, UInt16)
                            Else
                                MsgBox("ComboBox Controller OUT")
                            End If
                    End Select

            End Select

        Catch
            ' Exceptions here are only reported; execution continues to Return 0.
            MsgBox(ctrl.Name)
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Turns a weekday bitmask (bit 0 Monday … bit 6 Sunday) into a from/to range. Masks 31 and 127
    ''' also tick the working-week or whole-week box. Any other mask maps its lowest set bit to
    ''' "from" and its highest set bit to "to". Mask 28 (bits 2–4) gives Wednesday to Friday. Gaps
    ''' are lost: mask 5 (Monday and Wednesday) becomes Monday to Wednesday, which reads back as 7.
    ''' Index 7 is the "---" entry used for an empty mask.
    ''' </summary>
    Public Function calculateWeekDayIndex(ByVal i As Integer) As UInt16

        Select Case i
            Case 31
                'Mo - Fr
                cbxTimeChannelWeek.Checked = False
                ' Setting Checked raises cbxTimeChannelWorkingWeek_CheckedChanged, which itself
                ' selects Monday to Friday. The two index assignments after it only confirm that
                ' state.
                cbxTimeChannelWorkingWeek.Checked = True
                cbTimeChannelFromDay.SelectedIndex = 0
                cbTimeChannelToDay.SelectedIndex = 4

            Case 127
                'Mo - So
                cbxTimeChannelWeek.Checked = True
                cbxTimeChannelWorkingWeek.Checked = False
                cbTimeChannelFromDay.SelectedIndex = 0
                cbTimeChannelToDay.SelectedIndex = 6

            Case Else
                cbxTimeChannelWeek.Checked = False
                ' Both boxes are cleared first. The day-combo handlers may re-check one of them if
                ' the range set below comes out as Monday to Friday or Monday to Sunday.
                cbxTimeChannelWorkingWeek.Checked = False

                'calculate From Day
                If (i And (1 << 0)) Then
                    'Mon
                    cbTimeChannelFromDay.SelectedIndex = 0
                ElseIf (i And (1 << 1)) Then
                    'Tue
                    cbTimeChannelFromDay.SelectedIndex = 1
                ElseIf (i And (1 << 2)) Then
                    'Wed
                    cbTimeChannelFromDay.SelectedIndex = 2
                ElseIf (i And (1 << 3)) Then
                    'Thu
                    cbTimeChannelFromDay.SelectedIndex = 3
                ElseIf (i And (1 << 4)) Then
                    'Fri
                    cbTimeChannelFromDay.SelectedIndex = 4
                ElseIf (i And (1 << 5)) Then
                    'Sat
                    cbTimeChannelFromDay.SelectedIndex = 5
                ElseIf (i And (1 << 6)) Then
                    'Sun
                    cbTimeChannelFromDay.SelectedIndex = 6

                Else
                    'Nothing
                    cbTimeChannelFromDay.SelectedIndex = 7
                End If

                'calculate To Day
                If i >= 64 Then
                    'Sun
                    cbTimeChannelToDay.SelectedIndex = 6
                ElseIf i >= 32 Then
                    'Sat
                    cbTimeChannelToDay.SelectedIndex = 5
                ElseIf i >= 16 Then
                    'Fri
                    cbTimeChannelToDay.SelectedIndex = 4
                ElseIf i >= 8 Then
                    'Thu
                    cbTimeChannelToDay.SelectedIndex = 3
                ElseIf i >= 4 Then
                    'Wed
                    cbTimeChannelToDay.SelectedIndex = 2
                ElseIf i >= 2 Then
                    'Tue
                    cbTimeChannelToDay.SelectedIndex = 1
                ElseIf i >= 1 Then
                    'Mon
                    cbTimeChannelToDay.SelectedIndex = 0
                Else
                    'Nothing
                    cbTimeChannelToDay.SelectedIndex = 7
                End If
        End Select

        ' The result is always 1 and WriteValueToCtrl ignores it.
        Return 1
    End Function

    ''' <summary>
    ''' Sets one bit per day from the "from" index to the "to" index inclusive. For example, from 2
    ''' to 4 gives 4 + 8 + 16 = 28. If "from" is after "to", the loop does not run and the mask is
    ''' 0. If either combo has no selection (-1), the UInt16 loop variable overflows and the
    ''' exception surfaces in ReadValueFromCtrl as a 0 with a message.
    ''' </summary>
    Public Function calculateWeekDayMask() As UInt16

        calculateWeekDayMask = 0

        ' "---" on either side means no days. Both combos are forced to "---" so the display
        ' matches the 0 returned. Because this changes the selections, a read can raise the change
        ' handlers and set ParamChanged.
        If cbTimeChannelFromDay.SelectedIndex = 7 Or cbTimeChannelToDay.SelectedIndex = 7 Then
            cbTimeChannelFromDay.SelectedIndex = 7
            cbTimeChannelToDay.SelectedIndex = 7
        Else
            For i As UInt16 = cbTimeChannelFromDay.SelectedIndex To cbTimeChannelToDay.SelectedIndex
                ' 2 ^ i is computed as Double and added back into the UInt16 result; with indexes
                ' 0–6 the largest total is 127.
                calculateWeekDayMask += 2 ^ i
            Next

        End If
        Return calculateWeekDayMask
    End Function

    ''' <summary>
    ''' Passes 0–4 through unchanged and maps every other input to 0, so callers always get a valid
    ''' five-stage index.
    ''' </summary>
    Public Function calculateFanStage(ByVal i As Integer) As UInt16
        Select Case i

            Case 0
                calculateFanStage = 0
            Case 1
                calculateFanStage = 1
            Case 2
                calculateFanStage = 2
            Case 3
                calculateFanStage = 3
            Case 4
                calculateFanStage = 4
            Case Else
                calculateFanStage = 0
        End Select
    End Function

    ''' <summary>
    ''' Same mapping as calculateFanStage with a Short result: 0–4 unchanged, anything else 0.
    ''' </summary>
    Public Function calculateFanStageIndex(ByVal i As Integer) As Short
        Select Case i

            Case 0
                calculateFanStageIndex = 0
            Case 1
                calculateFanStageIndex = 1
            Case 2
                calculateFanStageIndex = 2
            Case 3
                calculateFanStageIndex = 3
            Case 4
                calculateFanStageIndex = 4
            Case Else
                calculateFanStageIndex = 0
        End Select
    End Function

    ''' <summary>
    ''' The range is widened to 0–122 before any conversion. 50 °C, the Celsius maximum, converts to
    ''' 50 × 9/5 + 32 = 122 °F, so a converted value never exceeds the new Maximum. The assignments
    ''' below cannot throw for values from the Celsius range.
    ''' </summary>
    Public Sub SetLimitsToFahrenheit()
        Me.nudSetPointPeriod1.Minimum = 0
        Me.nudSetPointPeriod1.Maximum = 122
        Me.nudSetPointPeriod1.Increment = 0.1D

        Me.nudSetPointPeriod2.Minimum = 0
        Me.nudSetPointPeriod2.Maximum = 122
        Me.nudSetPointPeriod2.Increment = 0.1D

        Me.nudSetPointPeriod3.Minimum = 0
        Me.nudSetPointPeriod3.Maximum = 122
        Me.nudSetPointPeriod3.Increment = 0.1D

        Me.nudSetPointPeriod4.Minimum = 0
        Me.nudSetPointPeriod4.Maximum = 122
        Me.nudSetPointPeriod4.Increment = 0.1D

        ' Converts only when the values are not already Fahrenheit, so repeated calls do not stack
        ' conversions. For example, 21.5 °C becomes 21.5 × 9/5 + 32 = 70.7 °F.
        If SwitchToFahrenheit = False Then
            Me.nudSetPointPeriod1.Value = Me.nudSetPointPeriod1.Value * 9 / 5 + 32
            Me.nudSetPointPeriod2.Value = Me.nudSetPointPeriod2.Value * 9 / 5 + 32
            Me.nudSetPointPeriod3.Value = Me.nudSetPointPeriod3.Value * 9 / 5 + 32
            Me.nudSetPointPeriod4.Value = Me.nudSetPointPeriod4.Value * 9 / 5 + 32

            SwitchToFahrenheit = True
        End If

        ' Cleared so that the next SetLimitsToCelsius call converts the Fahrenheit values back.
        SwitchToCelsius = False

    End Sub

    ''' <summary>
    ''' Inverse of SetLimitsToFahrenheit, for example 70.7 °F → (70.7 − 32) × 5/9 = 21.5 °C, and a
    ''' value below 32 °F comes to 0 °C. The values are converted only if they currently hold
    ''' Fahrenheit.
    ''' </summary>
    Public Sub SetLimitsToCelsius()

        ' Conversion happens while the old 0–122 range is still in force. Narrowing to 0–50 first
        ' would clamp 70.7 °F to 50 before converting it, leaving 10 °C instead of 21.5 °C.
        If SwitchToCelsius = False Then
            Me.nudSetPointPeriod1.Value = Wandeln.LimitToRange(Me.nudSetPointPeriod1, (Me.nudSetPointPeriod1.Value - 32) * 5 / 9)
            Me.nudSetPointPeriod2.Value = Wandeln.LimitToRange(Me.nudSetPointPeriod2, (Me.nudSetPointPeriod2.Value - 32) * 5 / 9)
            Me.nudSetPointPeriod3.Value = Wandeln.LimitToRange(Me.nudSetPointPeriod3, (Me.nudSetPointPeriod3.Value - 32) * 5 / 9)
            Me.nudSetPointPeriod4.Value = Wandeln.LimitToRange(Me.nudSetPointPeriod4, (Me.nudSetPointPeriod4.Value - 32) * 5 / 9)

            SwitchToCelsius = True
        End If

        ' Cleared so that a later SetLimitsToFahrenheit converts again.
        SwitchToFahrenheit = False

        ' Lowering Maximum to 50 makes NumericUpDown clamp any larger value, so a leftover of 122
        ' °F would end at 50.
        Me.nudSetPointPeriod1.Minimum = 0
        Me.nudSetPointPeriod1.Maximum = 50
        Me.nudSetPointPeriod1.Increment = 0.1D

        Me.nudSetPointPeriod2.Minimum = 0
        Me.nudSetPointPeriod2.Maximum = 50
        Me.nudSetPointPeriod2.Increment = 0.1D

        Me.nudSetPointPeriod3.Minimum = 0
        Me.nudSetPointPeriod3.Maximum = 50
        Me.nudSetPointPeriod3.Increment = 0.1D

        Me.nudSetPointPeriod4.Minimum = 0
        Me.nudSetPointPeriod4.Maximum = 50
        Me.nudSetPointPeriod4.Increment = 0.1D
    End Sub

    ''' <summary>
    ''' Locks every editable control and all reset buttons at once; EnableControls below is its
    ''' exact mirror over the same set.
    ''' </summary>
    Public Sub DisableControls()

        Me.cbFanStagePeriod1.Enabled = False
        Me.cbFanStagePeriod2.Enabled = False
        Me.cbFanStagePeriod3.Enabled = False
        Me.cbFanStagePeriod4.Enabled = False
        Me.cbTimeChannelFromDay.Enabled = False
        Me.cbTimeChannelToDay.Enabled = False
        Me.cbxTimeChannelWeek.Enabled = False
        Me.cbxTimeChannelWorkingWeek.Enabled = False
        Me.cbxEcoModePeriod1.Enabled = False
        Me.cbxEcoModePeriod2.Enabled = False
        Me.cbxEcoModePeriod3.Enabled = False
        Me.cbxEcoModePeriod4.Enabled = False
        Me.nudSetPointPeriod1.Enabled = False
        Me.nudSetPointPeriod2.Enabled = False
        Me.nudSetPointPeriod3.Enabled = False
        Me.nudSetPointPeriod4.Enabled = False
        Me.nudStartHourPeriod1.Enabled = False
        Me.nudStartHourPeriod2.Enabled = False
        Me.nudStartHourPeriod3.Enabled = False
        Me.nudStartHourPeriod4.Enabled = False
        Me.nudStartMinutePeriod1.Enabled = False
        Me.nudStartMinutePeriod2.Enabled = False
        Me.nudStartMinutePeriod3.Enabled = False
        Me.nudStartMinutePeriod4.Enabled = False
        Me.btnResetPeriod1.Enabled = False
        Me.btnResetPeriod2.Enabled = False
        Me.btnResetPeriod3.Enabled = False
        Me.btnResetPeriod4.Enabled = False
        Me.btnResetAllPeriods.Enabled = False
    End Sub

    Public Sub EnableControls()

        Me.cbFanStagePeriod1.Enabled = True
        Me.cbFanStagePeriod2.Enabled = True
        Me.cbFanStagePeriod3.Enabled = True
        Me.cbFanStagePeriod4.Enabled = True
        Me.cbTimeChannelFromDay.Enabled = True
        Me.cbTimeChannelToDay.Enabled = True
        Me.cbxTimeChannelWeek.Enabled = True
        Me.cbxTimeChannelWorkingWeek.Enabled = True
        Me.cbxEcoModePeriod1.Enabled = True
        Me.cbxEcoModePeriod2.Enabled = True
        Me.cbxEcoModePeriod3.Enabled = True
        Me.cbxEcoModePeriod4.Enabled = True
        Me.nudSetPointPeriod1.Enabled = True
        Me.nudSetPointPeriod2.Enabled = True
        Me.nudSetPointPeriod3.Enabled = True
        Me.nudSetPointPeriod4.Enabled = True
        Me.nudStartHourPeriod1.Enabled = True
        Me.nudStartHourPeriod2.Enabled = True
        Me.nudStartHourPeriod3.Enabled = True
        Me.nudStartHourPeriod4.Enabled = True
        Me.nudStartMinutePeriod1.Enabled = True
        Me.nudStartMinutePeriod2.Enabled = True
        Me.nudStartMinutePeriod3.Enabled = True
        Me.nudStartMinutePeriod4.Enabled = True
        Me.btnResetPeriod1.Enabled = True
        Me.btnResetPeriod2.Enabled = True
        Me.btnResetPeriod3.Enabled = True
        Me.btnResetPeriod4.Enabled = True
        Me.btnResetAllPeriods.Enabled = True

    End Sub

    ''' <summary>
    ''' Prepares the control for the device type in g_subdevice and the UI language. Marking the
    ''' values as Celsius here means setpoints are assumed to be written in Celsius afterwards.
    ''' SwitchToFahrenheit is left as it is.
    ''' </summary>
    Public Sub InitControls()
        Me.SwitchToCelsius = True

        ' This device type gets a five-entry fan list (off, stages 1–3, auto). The selected index
        ' is the value read and written by WriteValueToCtrl and ReadValueFromCtrl.
        If g_subdevice = T_SUBDEVICE.JOY_3AO_4AI_HKE Then
            Me.cbFanStagePeriod1.Visible = True
            Me.cbFanStagePeriod2.Visible = True
            Me.cbFanStagePeriod3.Visible = True
            Me.cbFanStagePeriod4.Visible = True
            Me.lblHeaderFanStage.Visible = True

            Me.cbFanStagePeriod1.Items.Clear()
            Me.cbFanStagePeriod1.Items.Add("AUS")
            Me.cbFanStagePeriod1.Items.Add("STUFE 1")
            Me.cbFanStagePeriod1.Items.Add("STUFE 2")
            Me.cbFanStagePeriod1.Items.Add("STUFE 3")
            Me.cbFanStagePeriod1.Items.Add("AUTO")

            Me.cbFanStagePeriod2.Items.Clear()
            Me.cbFanStagePeriod2.Items.Add("AUS")
            Me.cbFanStagePeriod2.Items.Add("STUFE 1")
            Me.cbFanStagePeriod2.Items.Add("STUFE 2")
            Me.cbFanStagePeriod2.Items.Add("STUFE 3")
            Me.cbFanStagePeriod2.Items.Add("AUTO")

            Me.cbFanStagePeriod3.Items.Clear()
            Me.cbFanStagePeriod3.Items.Add("AUS")
            Me.cbFanStagePeriod3.Items.Add("STUFE 1")
            Me.cbFanStagePeriod3.Items.Add("STUFE 2")
            Me.cbFanStagePeriod3.Items.Add("STUFE 3")
            Me.cbFanStagePeriod3.Items.Add("AUTO")

            Me.cbFanStagePeriod4.Items.Clear()
            Me.cbFanStagePeriod4.Items.Add("AUS")
            Me.cbFanStagePeriod4.Items.Add("STUFE 1")
            Me.cbFanStagePeriod4.Items.Add("STUFE 2")
            Me.cbFanStagePeriod4.Items.Add("STUFE 3")
            Me.cbFanStagePeriod4.Items.Add("AUTO")

        ElseIf g_subdevice = T_SUBDEVICE.EC_FANCOIL Or g_subdevice = T_SUBDEVICE.JOY_3AO Then
            Me.cbFanStagePeriod1.Visible = True
            Me.cbFanStagePeriod2.Visible = True
            Me.cbFanStagePeriod3.Visible = True
            Me.cbFanStagePeriod4.Visible = True
            Me.lblHeaderFanStage.Visible = True

            Me.cbFanStagePeriod1.Items.Clear()
            Me.cbFanStagePeriod1.Items.Add("AUS")
            Me.cbFanStagePeriod1.Items.Add("AUTO")

            Me.cbFanStagePeriod2.Items.Clear()
            Me.cbFanStagePeriod2.Items.Add("AUS")
            Me.cbFanStagePeriod2.Items.Add("AUTO")

            Me.cbFanStagePeriod3.Items.Clear()
            Me.cbFanStagePeriod3.Items.Add("AUS")
            Me.cbFanStagePeriod3.Items.Add("AUTO")

            Me.cbFanStagePeriod4.Items.Clear()
            Me.cbFanStagePeriod4.Items.Add("AUS")
            Me.cbFanStagePeriod4.Items.Add("AUTO")

        ElseIf g_subdevice = T_SUBDEVICE.HC_6WV Or T_SUBDEVICE.HC_3AO_6WV = g_subdevice Then

            Me.cbFanStagePeriod1.Visible = False
            Me.cbFanStagePeriod2.Visible = False
            Me.cbFanStagePeriod3.Visible = False
            Me.cbFanStagePeriod4.Visible = False
            Me.lblHeaderFanStage.Visible = False
        End If

        ' LCID 1033 is US English. The texts are replaced in place, and any other LCID keeps the
        ' designer texts.
        If g_intLanguageLCID = 1033 Then

            Me.lblHeaderTc.Text = "+Timechannel"
            Me.lblConfigurationHeader.Text = "++Configuration register"
            Me.lblHeaderWeekDayMask.Text = "++Weekday mask"
            Me.lblHeaderPeriods.Text = "++Periods"
            Me.lblTimeChannel1Period1.Text = "Period 1"
            Me.lblTimeChannel1Period2.Text = "Period 2"
            Me.lblTimeChannel1Period3.Text = "Period 3"
            Me.lblTimeChannel1Period4.Text = "Period 4"
            Me.lblHeaderStartTime.Text = "Start"
            Me.lblHeaderFanStage.Text = "Fan stage"
            Me.lblHeaderSetpoint.Text = "Temperature"
            Me.lblHeaderEcoMode.Text = "Eco mode"

            btnResetPeriod1.Text = "Reset"
            btnResetPeriod2.Text = "Reset"
            btnResetPeriod3.Text = "Reset"
            btnResetPeriod4.Text = "Reset"
            btnResetAllPeriods.Text = "Reset all Periods"

            Me.lblTimeChannelFromDay.Text = "from"
            Me.lblTimeChannelToDay.Text = "to"

            ' Items are overwritten by index rather than added. The branches must match those
            ' above so the combos already hold five or two entries; otherwise Items.Item(n) would
            ' throw.
            If g_subdevice = T_SUBDEVICE.JOY_3AO_4AI_HKE Then
                Me.cbFanStagePeriod1.Items.Item(0) = "Off"
                Me.cbFanStagePeriod1.Items.Item(1) = "Stage 1"
                Me.cbFanStagePeriod1.Items.Item(2) = "Stage 2"
                Me.cbFanStagePeriod1.Items.Item(3) = "Stage 3"
                Me.cbFanStagePeriod1.Items.Item(4) = "Auto"

                Me.cbFanStagePeriod2.Items.Item(0) = "Off"
                Me.cbFanStagePeriod2.Items.Item(1) = "Stage 1"
                Me.cbFanStagePeriod2.Items.Item(2) = "Stage 2"
                Me.cbFanStagePeriod2.Items.Item(3) = "Stage 3"
                Me.cbFanStagePeriod2.Items.Item(4) = "Auto"

                Me.cbFanStagePeriod3.Items.Item(0) = "Off"
                Me.cbFanStagePeriod3.Items.Item(1) = "Stage 1"
                Me.cbFanStagePeriod3.Items.Item(2) = "Stage 2"
                Me.cbFanStagePeriod3.Items.Item(3) = "Stage 3"
                Me.cbFanStagePeriod3.Items.Item(4) = "Auto"

                Me.cbFanStagePeriod4.Items.Item(0) = "Off"
                Me.cbFanStagePeriod4.Items.Item(1) = "Stage 1"
                Me.cbFanStagePeriod4.Items.Item(2) = "Stage 2"
                Me.cbFanStagePeriod4.Items.Item(3) = "Stage 3"
                Me.cbFanStagePeriod4.Items.Item(4) = "Auto"

            ElseIf g_subdevice = T_SUBDEVICE.EC_FANCOIL Or g_subdevice = T_SUBDEVICE.JOY_3AO Then
                Me.cbFanStagePeriod1.Items.Item(0) = "Off"
                Me.cbFanStagePeriod1.Items.Item(1) = "Auto"

                Me.cbFanStagePeriod2.Items.Item(0) = "Off"
                Me.cbFanStagePeriod2.Items.Item(1) = "Auto"

                Me.cbFanStagePeriod3.Items.Item(0) = "Off"
                Me.cbFanStagePeriod3.Items.Item(1) = "Auto"

                Me.cbFanStagePeriod4.Items.Item(0) = "Off"
                Me.cbFanStagePeriod4.Items.Item(1) = "Auto"
            End If

            ' Relies on the day combos already holding eight items from the designer, with index 7
            ' as the "---" entry that means no days.
            Me.cbTimeChannelFromDay.Items.Item(0) = "Monday"
            Me.cbTimeChannelFromDay.Items.Item(1) = "Tuesday"
            Me.cbTimeChannelFromDay.Items.Item(2) = "Wednesday"
            Me.cbTimeChannelFromDay.Items.Item(3) = "Thursday"
            Me.cbTimeChannelFromDay.Items.Item(4) = "Friday"
            Me.cbTimeChannelFromDay.Items.Item(5) = "Saturday"
            Me.cbTimeChannelFromDay.Items.Item(6) = "Sunday"
            Me.cbTimeChannelFromDay.Items.Item(7) = "---"

            Me.cbTimeChannelToDay.Items.Item(0) = "Monday"
            Me.cbTimeChannelToDay.Items.Item(1) = "Tuesday"
            Me.cbTimeChannelToDay.Items.Item(2) = "Wednesday"
            Me.cbTimeChannelToDay.Items.Item(3) = "Thursday"
            Me.cbTimeChannelToDay.Items.Item(4) = "Friday"
            Me.cbTimeChannelToDay.Items.Item(5) = "Saturday"
            Me.cbTimeChannelToDay.Items.Item(6) = "Sunday"
            Me.cbTimeChannelToDay.Items.Item(7) = "---"

        End If

    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Each fan-stage handler only flags the edit. This also fires when WriteValueToCtrl or a reset
    ''' changes the selection.
    ''' </summary>
    Private Sub cbFanStagePeriod1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFanStagePeriod1.SelectedIndexChanged
        Me.ParamChanged = True
    End Sub

    Private Sub cbFanStagePeriod2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFanStagePeriod2.SelectedIndexChanged
        Me.ParamChanged = True
    End Sub

    Private Sub cbFanStagePeriod3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFanStagePeriod3.SelectedIndexChanged
        Me.ParamChanged = True
    End Sub

    Private Sub cbFanStagePeriod4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFanStagePeriod4.SelectedIndexChanged
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Keeps the week checkboxes consistent with the chosen range, ticking one for Monday–Sunday or
    ''' Monday–Friday. These handlers and the checkbox handlers set each other's properties. The
    ''' chain stops because setting a property to its current value raises no change event.
    ''' </summary>
    Private Sub cbTimeChannelToDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTimeChannelToDay.SelectedIndexChanged
        If Me.cbTimeChannelFromDay.SelectedIndex = 0 And Me.cbTimeChannelToDay.SelectedIndex = 6 Then
            'Mo-So
            Me.cbxTimeChannelWeek.Checked = True
            Me.cbxTimeChannelWorkingWeek.Checked = False
        ElseIf Me.cbTimeChannelFromDay.SelectedIndex = 0 And Me.cbTimeChannelToDay.SelectedIndex = 4 Then
            'Mo-FR
            Me.cbxTimeChannelWeek.Checked = False
            Me.cbxTimeChannelWorkingWeek.Checked = True
        Else
            Me.cbxTimeChannelWeek.Checked = False
            Me.cbxTimeChannelWorkingWeek.Checked = False
        End If

        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Same check as the "to" handler, because either combo can complete or break a Monday–Sunday
    ''' or Monday–Friday range.
    ''' </summary>
    Private Sub cbTimeChannelFromDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTimeChannelFromDay.SelectedIndexChanged
        If Me.cbTimeChannelFromDay.SelectedIndex = 0 And Me.cbTimeChannelToDay.SelectedIndex = 6 Then
            'Mo-So
            Me.cbxTimeChannelWeek.Checked = True
            Me.cbxTimeChannelWorkingWeek.Checked = False
        ElseIf Me.cbTimeChannelFromDay.SelectedIndex = 0 And Me.cbTimeChannelToDay.SelectedIndex = 4 Then
            'Mo-FR
            Me.cbxTimeChannelWeek.Checked = False
            Me.cbxTimeChannelWorkingWeek.Checked = True
        Else
            Me.cbxTimeChannelWeek.Checked = False
            Me.cbxTimeChannelWorkingWeek.Checked = False
        End If

        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Acts only on checking, which selects Monday to Sunday. Unchecking leaves the chosen days as
    ''' they are.
    ''' </summary>
    Private Sub cbxTimeChannelWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTimeChannelWeek.CheckedChanged
        If Me.cbxTimeChannelWeek.Checked Then
            Me.cbTimeChannelFromDay.SelectedIndex = 0
            Me.cbTimeChannelToDay.SelectedIndex = 6
            Me.cbxTimeChannelWorkingWeek.Checked = False
        End If
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Checking selects Monday to Friday and clears the whole-week box. Unchecking leaves the
    ''' chosen days unchanged.
    ''' </summary>
    Private Sub cbxTimeChannelWorkingWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTimeChannelWorkingWeek.CheckedChanged
        If Me.cbxTimeChannelWorkingWeek.Checked Then
            Me.cbTimeChannelFromDay.SelectedIndex = 0
            Me.cbTimeChannelToDay.SelectedIndex = 4
            Me.cbxTimeChannelWeek.Checked = False
        End If
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Each eco checkbox handler only flags the edit; the checked state itself is read back as 1 or
    ''' 0 by ReadValueFromCtrl.
    ''' </summary>
    Private Sub cbxEcoModePeriod1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxEcoModePeriod1.CheckedChanged
        Me.ParamChanged = True
    End Sub

    Private Sub cbxEcoModePeriod2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxEcoModePeriod2.CheckedChanged
        Me.ParamChanged = True

    End Sub

    Private Sub cbxEcoModePeriod3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxEcoModePeriod3.CheckedChanged
        Me.ParamChanged = True

    End Sub

    Private Sub cbxEcoModePeriod4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxEcoModePeriod4.CheckedChanged
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' One handler per period serves both the hour and the minute control of that period.
    ''' </summary>
    Private Sub nudStartHourPeriod1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudStartHourPeriod1.ValueChanged, nudStartMinutePeriod1.ValueChanged
        Me.ParamChanged = True
    End Sub

    Private Sub nudStartHourPeriod2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudStartHourPeriod2.ValueChanged, nudStartMinutePeriod2.ValueChanged
        Me.ParamChanged = True
    End Sub

    Private Sub nudStartHourPeriod3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudStartHourPeriod3.ValueChanged, nudStartMinutePeriod3.ValueChanged
        Me.ParamChanged = True
    End Sub

    Private Sub nudStartHourPeriod4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudStartHourPeriod4.ValueChanged, nudStartMinutePeriod4.ValueChanged
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Setpoint handlers also fire when a unit switch converts or clamps the value, so switching
    ''' units marks the control as changed.
    ''' </summary>
    Private Sub nudSetPointPeriod1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointPeriod1.ValueChanged
        Me.ParamChanged = True
    End Sub

    Private Sub nudSetPointPeriod2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointPeriod2.ValueChanged
        Me.ParamChanged = True
    End Sub

    Private Sub nudSetPointPeriod3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointPeriod3.ValueChanged
        Me.ParamChanged = True
    End Sub

    Private Sub nudSetPointPeriod4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointPeriod4.ValueChanged
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Clears the day range to "---", which reads back as mask 0. Every period gets fan index 0,
    ''' eco off, start 00:00 and setpoint 21. The setpoint is taken in whatever unit is active, so
    ''' in Fahrenheit mode it means 21 °F.
    ''' </summary>
    Private Sub btnResetAllPeriods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAllPeriods.Click

        Me.cbTimeChannelFromDay.SelectedIndex = 7
        Me.cbTimeChannelToDay.SelectedIndex = 7
        Me.cbxTimeChannelWeek.Checked = False
        Me.cbxTimeChannelWorkingWeek.Checked = False

        Me.cbFanStagePeriod1.SelectedIndex = 0
        Me.cbxEcoModePeriod1.Checked = False
        Me.nudSetPointPeriod1.Value = 21
        Me.nudStartHourPeriod1.Value = 0
        Me.nudStartMinutePeriod1.Value = 0

        Me.cbFanStagePeriod2.SelectedIndex = 0
        Me.cbxEcoModePeriod2.Checked = False
        Me.nudSetPointPeriod2.Value = 21
        Me.nudStartHourPeriod2.Value = 0
        Me.nudStartMinutePeriod2.Value = 0

        Me.cbFanStagePeriod3.SelectedIndex = 0
        Me.cbxEcoModePeriod3.Checked = False
        Me.nudSetPointPeriod3.Value = 21
        Me.nudStartHourPeriod3.Value = 0
        Me.nudStartMinutePeriod3.Value = 0

        Me.cbFanStagePeriod4.SelectedIndex = 0
        Me.cbxEcoModePeriod4.Checked = False
        Me.nudSetPointPeriod4.Value = 21
        Me.nudStartHourPeriod4.Value = 0
        Me.nudStartMinutePeriod4.Value = 0

        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Resets only period 1, with the same defaults as btnResetAllPeriods_Click; the day range is
    ''' left alone.
    ''' </summary>
    Private Sub btnResetPeriod1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPeriod1.Click
        Me.cbFanStagePeriod1.SelectedIndex = 0
        Me.cbxEcoModePeriod1.Checked = False
        Me.nudSetPointPeriod1.Value = 21
        Me.nudStartHourPeriod1.Value = 0
        Me.nudStartMinutePeriod1.Value = 0
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Same per-period reset for period 2.
    ''' </summary>
    Private Sub btnResetPeriod2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPeriod2.Click
        Me.cbFanStagePeriod2.SelectedIndex = 0
        Me.cbxEcoModePeriod2.Checked = False
        Me.nudSetPointPeriod2.Value = 21
        Me.nudStartHourPeriod2.Value = 0
        Me.nudStartMinutePeriod2.Value = 0
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Same per-period reset for period 3.
    ''' </summary>
    Private Sub btnResetPeriod3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPeriod3.Click
        Me.cbFanStagePeriod3.SelectedIndex = 0
        Me.cbxEcoModePeriod3.Checked = False
        Me.nudSetPointPeriod3.Value = 21
        Me.nudStartHourPeriod3.Value = 0
        Me.nudStartMinutePeriod3.Value = 0
        Me.ParamChanged = True
    End Sub

    ''' <summary>
    ''' Same per-period reset for period 4.
    ''' </summary>
    Private Sub btnResetPeriod4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPeriod4.Click
        Me.cbFanStagePeriod4.SelectedIndex = 0
        Me.cbxEcoModePeriod4.Checked = False
        Me.nudSetPointPeriod4.Value = 21
        Me.nudStartHourPeriod4.Value = 0
        Me.nudStartMinutePeriod4.Value = 0
        Me.ParamChanged = True
    End Sub

#End Region

End Class
