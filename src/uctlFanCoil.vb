Public Class uctlFanCoil
    ''' <summary>
    ''' ParamChanged covers the configuration registers. ValueChanged and the two per-control
    ''' flags cover the fan stage holding register. These flags are only ever set to True by this
    ''' class.
    ''' </summary>
    Public ValueChanged As Boolean
    Public FanStageInput_ValueChanged As Boolean
    Public FanStageInputEC_ValueChanged As Boolean
    Public ParamChanged As Boolean
    ''' <summary>
    ''' These two flags record the unit now shown, so each conversion runs only once per switch.
    ''' </summary>
    Public SwitchToFahrenheit As Boolean = False
    Public SwitchToCelsius As Boolean = True

    ''' <summary>
    ''' The thresholds and the maximum fan output temperature are temperature differences in
    ''' tenths, so a unit switch converts them with the factor 9/5 only, e.g. 1.5 °C becomes 2.7 °F.
    ''' </summary>
    Private Function TemperatureDifferenceControls() As NumericUpDown()
        Return New NumericUpDown() {nudFanStage1Treshold, nudMaxFanOutputAtTemperature, nudFanStage2Treshold, nudFanStage3Treshold}
    End Function

    Public Function WriteValueToCtrl(ByVal ctrl As Control, ByVal value As UInt16) As Boolean
        Dim strCtrlType As String = TypeName(ctrl)
        Try
            Select Case strCtrlType
                Case "NumericUpDown"
                    Dim nud As NumericUpDown = CType(ctrl, NumericUpDown)
                    Select Case nud.Name
                        Case "nudFanStage1Treshold", "nudMaxFanOutputAtTemperature", "nudFanStage2Treshold", "nudFanStage3Treshold"
                            ' The register holds signed tenths, so 15 displays as 1.5.
                            nud.Value = LimitToRange(nud, ConvertUShortToShort(value) / 10)
                        Case "nudFanStageInputEC"
                            nud.Value = LimitToRange(nud, value)
                            ' Assigning Value above raises nudFanStageInputEC_ValueChanged, which
                            ' sets this flag and a bold font. So the reset has to follow the
                            ' assignment, or a value just read would count as a user edit.
                            FanStageInputEC_ValueChanged = False
                            nudFanStageInputEC.Font = New Font("Tahoma", 8.25!, FontStyle.Regular)
                        Case Else
                            ' Percent, seconds and the switch behaviour are plain integers.
                            nud.Value = LimitToRange(nud, value)
                    End Select

                Case "Label"
                    CType(ctrl, Label).Text = value

                Case "ComboBox"
                    Dim cb As ComboBox = CType(ctrl, ComboBox)
                    ' The register value is the item index. A value past the list selects item 0
                    ' and returns False.
                    Dim inRange As Boolean = value < cb.Items.Count
                    cb.SelectedIndex = If(inRange, CInt(value), 0)
                    If cb Is cbFanStageInput Then
                        ' Same order as for the EC input: the handler has already run, so this
                        ' clears its mark.
                        FanStageInput_ValueChanged = False
                        cbFanStageInput.Font = New Font("Tahoma", 8.25!, FontStyle.Regular)
                    End If
                    Return inRange
            End Select
        Catch
            ' Any failure shows the control name, resets the control to a default and returns
            ' False.
            MsgBox(ctrl.Name)
            Select Case strCtrlType
                Case "NumericUpDown"
                    CType(ctrl, NumericUpDown).Value = CType(ctrl, NumericUpDown).Minimum
                Case "ComboBox"
                    CType(ctrl, ComboBox).SelectedIndex = 0
            End Select
            Return False
        End Try
        Return True
    End Function

    Public Function ReadValueFromCtrl(ByVal ctrl As Control) As Integer
        Try
            Select Case TypeName(ctrl)
                Case "NumericUpDown"
                    With CType(ctrl, NumericUpDown)
                        Select Case .Name
                            Case "nudFanStage1Treshold", "nudMaxFanOutputAtTemperature", "nudFanStage2Treshold", "nudFanStage3Treshold"
                                ' Values travel as tenths: 1.5 is sent as 15.
                                Return ConvertShortToUShort(.Value * 10)
                            Case Else
                                Return CUShort(.Value)
                        End Select
                    End With
                Case "ComboBox"
                    With CType(ctrl, ComboBox)
                        ' A list with nothing selected is sent as 0.
                        If .SelectedIndex < 0 Then Return 0
                        Return CUShort(.SelectedIndex)
                    End With
            End Select
        Catch
            MsgBox(ctrl.Name)
        End Try
        ' Reached for other control types and after an error, so the result cannot be told apart
        ' from a real zero.
        Return 0
    End Function

    ''' <summary>
    ''' Only the two fan stage inputs are sent, and only after a change since the last read;
    ''' every other control returns False.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal ctrl As Control) As Boolean
        Select Case ctrl.Name
            Case "cbFanStageInput"
                Return FanStageInput_ValueChanged
            Case "nudFanStageInputEC"
                Return FanStageInputEC_ValueChanged
        End Select
        Return False
    End Function

    Public Sub SetLimitsToFahrenheit()
        ' Limits are widened before the value is converted, because assigning a Value above
        ' Maximum throws: 10 °C becomes 18 °F, which the Celsius Maximum of 10 would reject.
        For Each nud As NumericUpDown In TemperatureDifferenceControls()
            nud.Maximum = 20
        Next
        If Not Me.SwitchToFahrenheit Then
            For Each nud As NumericUpDown In TemperatureDifferenceControls()
                nud.Value = (nud.Value * 9) / 5
            Next
            Me.SwitchToFahrenheit = True
        End If
        Me.SwitchToCelsius = False
    End Sub

    Public Sub SetLimitsToCelsius()
        ' The value is converted while the Fahrenheit limits still hold, then Maximum narrows to
        ' 10. The flag stops a second call from converting again.
        If Not Me.SwitchToCelsius Then
            For Each nud As NumericUpDown In TemperatureDifferenceControls()
                nud.Value = (nud.Value * 5) / 9
            Next
            Me.SwitchToCelsius = True
        End If
        Me.SwitchToFahrenheit = False
        For Each nud As NumericUpDown In TemperatureDifferenceControls()
            nud.Maximum = 10
        Next
    End Sub

    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        For Each ctrl As Control In New Control() {cbNrOfFanStages, nudFanStage1Treshold, nudMaxFanOutputAtTemperature, _
                nudFanStage2Treshold, nudFanStage3Treshold, cbFanStageAssign, cbFanCoilSteps, nudFancoilMinimum, _
                nudFancoilMaximum, nudFancoilStartupTime, nudSwitchBehaviourFan, cbFanStageInput, nudFanStageInputEC}
            ctrl.Enabled = enabled
        Next
    End Sub

    Public Sub DisableControls()
        SetControlsEnabled(False)
    End Sub

    Public Sub EnableControls()
        SetControlsEnabled(True)
    End Sub

    Public Sub InitControls()

        Me.SwitchToCelsius = True
        ' Only LCID 1033 replaces the German designer texts; every other language keeps German.
        ' Items are replaced in place, so the indexes still match the register values.
        If g_intLanguageLCID = 1033 Then
            lblHeaderFan.Text = "+Fan coil"
            lblConfigurationHeader.Text = "++Configuration register"
            lblInputHeader.Text = "++Holding register"
            lblOutputHeader.Text = "++Input register"

            lblNrOfFanStages.Text = "Number of fan stages"
            lblFanStage1Treshold.Text = "Threshold fan stage 1"
            lblMaxFanOutputAtTemperature.Text = "Max. fan output at deviation"
            lblFanStage2Treshold.Text = "Threshold fan stage 2"
            lblFanStage3Treshold.Text = "Threshold fan stage 3"
            lblFanStageAssign.Text = "Fan assignment"
            cbFanStageAssign.Items.Item(0) = "Heating and cooling"
            cbFanStageAssign.Items.Item(1) = "Heating only"
            cbFanStageAssign.Items.Item(2) = "Cooling only"
            lblFanCoilSteps.Text = "Fan operation"
            cbFanCoilSteps.Items.Item(0) = "Continuous"
            cbFanCoilSteps.Items.Item(1) = "Stepped"
            lblFancoilMinimum.Text = "Fan minimum [%]"
            lblFancoilMaximum.Text = "Fan maximum [%]"
            lblFancoilStartupTime.Text = "Fan start-up time [s]"
            lblSwitchBehaviourFan.Text = "Fan switch behaviour"

            lblFanStageInput.Text = "Fan stage"
            cbFanStageInput.Items.Item(0) = "Off"
            cbFanStageInput.Items.Item(1) = "Stage 1"
            cbFanStageInput.Items.Item(2) = "Stage 2"
            cbFanStageInput.Items.Item(3) = "Stage 3"
            cbFanStageInput.Items.Item(4) = "Auto"
            lblFanStageInputEC.Text = "Fan output [%]"

            lblFanStageText.Text = "Fan stage"
        End If

    End Sub

    Private Sub ConfigurationValue_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cbNrOfFanStages.SelectedIndexChanged, nudFanStage1Treshold.ValueChanged, nudMaxFanOutputAtTemperature.ValueChanged, _
            nudFanStage2Treshold.ValueChanged, nudFanStage3Treshold.ValueChanged, cbFanStageAssign.SelectedIndexChanged, _
            cbFanCoilSteps.SelectedIndexChanged, nudFancoilMinimum.ValueChanged, nudFancoilMaximum.ValueChanged, _
            nudFancoilStartupTime.ValueChanged, nudSwitchBehaviourFan.ValueChanged
        ParamChanged = True
    End Sub

    Private Sub cbFanStageInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFanStageInput.SelectedIndexChanged
        ValueChanged = True
        FanStageInput_ValueChanged = True
        cbFanStageInput.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
    End Sub

    Private Sub nudFanStageInputEC_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFanStageInputEC.ValueChanged
        ValueChanged = True
        FanStageInputEC_ValueChanged = True
        nudFanStageInputEC.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Shows a register's controls only from the firmware version that ReadConfiguration sends it
    ''' for, and of each control pair the one the device variant uses. This runs after every
    ''' version or variant change, so the variant rules live here rather than in InitControls.
    ''' </summary>
    Public Sub SetVersionDependentControlItems()
        Dim fromV1_1 As Boolean = g_swVersion >= T_SW_VERSIONS.VERSION_1_1_x
        lblFanCoilSteps.Visible = fromV1_1
        cbFanCoilSteps.Visible = fromV1_1
        lblFancoilMinimum.Visible = fromV1_1
        nudFancoilMinimum.Visible = fromV1_1
        lblFancoilMaximum.Visible = fromV1_1
        nudFancoilMaximum.Visible = fromV1_1
        lblFancoilStartupTime.Visible = fromV1_1
        nudFancoilStartupTime.Visible = fromV1_1

        Dim fromV1_4 As Boolean = g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x
        lblSwitchBehaviourFan.Visible = fromV1_4
        nudSwitchBehaviourFan.Visible = fromV1_4

        ' The stage 1 threshold register is the maximum fan output temperature on every variant
        ' except the three-stage fan coil.
        Dim threeStages As Boolean = g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
        lblFanStage1Treshold.Visible = threeStages
        nudFanStage1Treshold.Visible = threeStages
        lblMaxFanOutputAtTemperature.Visible = Not threeStages
        nudMaxFanOutputAtTemperature.Visible = Not threeStages

        ' The fan stage holding register is a stage list on the three-stage and 6WV variants and
        ' a percentage on the others.
        Dim stageList As Boolean = threeStages Or g_subdevice = T_SUBDEVICE.HC_6WV Or g_subdevice = T_SUBDEVICE.HC_3AO_6WV
        lblFanStageInput.Visible = stageList
        cbFanStageInput.Visible = stageList
        lblFanStageInputEC.Visible = Not stageList
        nudFanStageInputEC.Visible = Not stageList
    End Sub

End Class
