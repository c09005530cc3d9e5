' Manages the panels of a device-description editor and the data it receives. Each panel is a
' user-control field shared by every method here. SelectTopic maps a tree node's name to one
' panel, calls HideControls and then shows that panel docked to fill. DisableAllControls and
' EnableAllControls switch the panels as a group. SetAllLimitsToTemperatureUnit reads the unit
' choice from the Common panel and pushes Celsius or Fahrenheit limits to the other panels.
' AnalyzeResponse hands a received register buffer to the analyzer that matches its register kind.
Partial Public Class JOY_MB_FC_DevDesc



    Public Function SelectTopic(ByVal t As System.Windows.Forms.TreeView) As Boolean Implements IDevDesc.SelectTopic

        ' Names are matched exactly and with case. A name that matches no case skips HideControls,
        ' so whatever panel was showing stays visible.
        Select Case t.SelectedNode.Name

            Case "Common"
                HideControls()
                uctlCommon1.Visible = True
                uctlCommon1.Dock = DockStyle.Fill

            Case "Display"
                HideControls()
                uctlDisplay1.Visible = True
                uctlDisplay1.Dock = DockStyle.Fill

            Case "Fancoil"
                HideControls()
                uctlFanCoil1.Visible = True
                uctlFanCoil1.Dock = DockStyle.Fill

            Case "Controller"
                HideControls()
                uctlController1.Visible = True
                uctlController1.Dock = DockStyle.Fill


            Case "Key"
                HideControls()
                uctlKey1.Visible = True
                uctlKey1.Dock = DockStyle.Fill

            Case "Setpoint"
                HideControls()
                uctlSetpoint1.Visible = True
                uctlSetpoint1.Dock = DockStyle.Fill

            ' The "TimeChannels" node and the "TimeChannel1" node both open uctlTimeChannel1, so
            ' choosing either one gives the same view.
            Case "TimeChannels"
                HideControls()
                uctlTimeChannel1.Visible = True
                uctlTimeChannel1.Dock = DockStyle.Fill


            Case "TimeChannel1"
                HideControls()
                uctlTimeChannel1.Visible = True
                uctlTimeChannel1.Dock = DockStyle.Fill


            Case "TimeChannel2"
                HideControls()
                uctlTimeChannel2.Visible = True
                uctlTimeChannel2.Dock = DockStyle.Fill

            Case "TimeChannel3"
                HideControls()
                uctlTimeChannel3.Visible = True
                uctlTimeChannel3.Dock = DockStyle.Fill

        End Select

        ' Returns True in every case, including when the node name matched nothing, so callers
        ' cannot use the result to tell whether a panel changed.
        Return True
    End Function

    ''' <summary>
    ''' Covers all nine panels, including Display and Key, which SetAllLimitsToTemperatureUnit
    ''' leaves out.
    ''' </summary>
    Public Sub DisableAllControls() Implements IDevDesc.DisableAllControls
        uctlCommon1.DisableControls()
        uctlDisplay1.DisableControls()
        uctlFanCoil1.DisableControls()
        uctlController1.DisableControls()

        uctlKey1.DisableControls()
        uctlSetpoint1.DisableControls()
        uctlTimeChannel1.DisableControls()
        uctlTimeChannel2.DisableControls()
        uctlTimeChannel3.DisableControls()

    End Sub

    ''' <summary>
    ''' Calls EnableControls on the same nine panels, in the same order, as DisableAllControls.
    ''' </summary>
    Public Sub EnableAllControls() Implements IDevDesc.EnableAllControls
        uctlCommon1.EnableControls()
        uctlDisplay1.EnableControls()
        uctlFanCoil1.EnableControls()
        uctlController1.EnableControls()

        uctlKey1.EnableControls()
        uctlSetpoint1.EnableControls()
        uctlTimeChannel1.EnableControls()
        uctlTimeChannel2.EnableControls()
        uctlTimeChannel3.EnableControls()

    End Sub

    ''' <summary>
    ''' Index 0 of cbUnitTemperature means Celsius and index 1 means Fahrenheit. Any other
    ''' index, including -1 when nothing is chosen, leaves every limit unchanged. The Display
    ''' and Key panels get no limits here.
    ''' </summary>
    Public Sub SetAllLimitsToTemperatureUnit() Implements IDevDesc.SetAllLimitsToTemperatureUnit
        If (uctlCommon1.cbUnitTemperature.SelectedIndex = 0) Then
            uctlCommon1.SetLimitsToCelsius()
            uctlController1.SetLimitsToCelsius()
            uctlFanCoil1.SetLimitsToCelsius()
            uctlSetpoint1.SetLimitsToCelsius()
            uctlTimeChannel1.SetLimitsToCelsius()
            uctlTimeChannel2.SetLimitsToCelsius()
            uctlTimeChannel3.SetLimitsToCelsius()

        ElseIf (uctlCommon1.cbUnitTemperature.SelectedIndex = 1) Then
            uctlCommon1.SetLimitsToFahrenheit()
            uctlController1.SetLimitsToFahrenheit()
            uctlFanCoil1.SetLimitsToFahrenheit()
            uctlSetpoint1.SetLimitsToFahrenheit()
            uctlTimeChannel1.SetLimitsToFahrenheit()
            uctlTimeChannel2.SetLimitsToFahrenheit()
            uctlTimeChannel3.SetLimitsToFahrenheit()

        End If
    End Sub



    ''' <summary>
    ''' mode is compared against the T_REGISTER_ENUM values. For example, CONFIGREGS sends
    ''' startAddress, numRegisters and rcvBuf on to AnalyzeConfiguration. A mode that matches none
    ''' of the three cases analyzes nothing.
    ''' </summary>
    Public Function AnalyzeResponse(ByVal startAddress As Integer, ByVal numRegisters As Integer, ByVal mode As Integer, ByRef rcvBuf As UShort()) As Boolean


        Select Case mode
            Case T_REGISTER_ENUM.CONFIGREGS
                AnalyzeConfiguration(startAddress, numRegisters, rcvBuf)
            Case T_REGISTER_ENUM.HOLDINGREGS
                AnalyzeHolding(startAddress, numRegisters, rcvBuf)
            Case T_REGISTER_ENUM.INPUTREGS
                AnalyzeInputReg(startAddress, numRegisters, rcvBuf)

        End Select

        ' Returns True whatever mode was given and whatever the analyzer did.
        Return True

    End Function



End Class
