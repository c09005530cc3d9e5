''' <summary>
''' Reading and writing the controller stand-in through frmMain's buttons and JOY_MB_FC_DevDesc.
''' </summary>
Public Class DeviceTests
    Implements IDisposable

    ''' <summary>
    ''' Runs before each test. The device starts from the shipped registers with three
    ''' "register;value" lines appended, then the window is shown, old messages are dropped and the
    ''' port is opened. The tests read these values back: register 20 = 210 gives a setpoint after
    ''' reset of 21, 514 = 215 gives "21.5" and 515 = 198 gives "19.8".
    ''' </summary>
    Public Sub New()
        Device.Start("20;210", "514;215", "515;198")
        Program.Start()
        UiThread.Messages.Clear()
        UiThread.Run(AddressOf Program.OpenPort)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Index 0 closes the port that OpenPort opened with index 1. The next test's constructor
        ' can then open it again on a new line.
        UiThread.Run(Sub() PortPanel().cbOpenComPort.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub PollFillsTheScreensWithTheDeviceRegisters()
        UiThread.Run(Sub()
                         Main.btRead1.PerformClick()
                         ' No page, time channels 2 and 3 included, takes edits while the read runs.
                         Dim timeChannels = Main.SplitContainer1.Panel2.Controls.OfType(Of uctlTimeChannel)().ToArray()
                         ' The read runs on the form's timers, which nothing has pumped yet, so
                         ' the time channel controls are still locked here.
                         Assert.All(timeChannels, Sub(t) Assert.False(t.nudSetPointPeriod1.Enabled))
                         Program.WaitWhileBusy()
                         Assert.All(timeChannels, Sub(t) Assert.True(t.nudSetPointPeriod1.Enabled))
                         ' The firmware text comes from the shipped registers, which the
                         ' constructor left unchanged.
                         Assert.Equal("1.6.x", Screen(Of uctlCommon)().tbFirmware.Text)
                         Assert.Equal("21.5", Screen(Of uctlCommon)().lblTemperatureInternValue.Text)
                         Assert.Equal("19.8", Screen(Of uctlController)().lblActualValueExtern.Text)
                         Assert.Equal(21D, Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value)
                     End Sub)
        ' Messages gathers the texts of the message boxes shown, so an empty list means the read
        ' raised no error.
        Assert.Empty(UiThread.Messages)
    End Sub

    <Fact>
    Public Sub MonitorKeepsTheScreensCurrent()
        UiThread.Run(Sub()
                         Main.cbMonitor.Checked = True
                         ' With the monitor on, the poll timer keeps running, so each wait ends
                         ' after the 1000 ms given rather than when reading stops.
                         Program.WaitWhileBusy(1000)
                         ' Writes holding register 255 on slave 1 past the form. The next monitor
                         ' cycle must show 235 as 23.5.
                         master.WriteMultipleRegisters(1, 255, New UShort() {235})
                         Program.WaitWhileBusy(1000)
                         Assert.Equal(23.5D, Screen(Of uctlSetpoint)().nudSetPointBaseInput.Value)
                         Main.cbMonitor.Checked = False
                         ' The unlimited wait lets the last read finish after the monitor is
                         ' turned off, so the port is idle when Dispose closes it.
                         Program.WaitWhileBusy()
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

    <Fact>
    Public Sub WriteParameterAndWriteValuesChangeTheDevice()
        UiThread.Run(Sub()
                         ' Reads first so every screen holds the device's values before one
                         ' control is edited.
                         Main.btRead1.PerformClick()
                         Program.WaitWhileBusy()
                         Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value = 23.5D
                         Main.btWriteParams.PerformClick()
                         Program.WaitWhileBusy()
                         ' Write parameter sent the setpoint after reset as configuration register
                         ' 20, with 23.5 becoming 235.
                         Assert.Equal(235US, master.ReadHoldingRegisters(1, 20, 1)(0))
                         Screen(Of uctlSetpoint)().nudSetPointBaseInput.Value = 22.5D
                         Main.btWriteValues.PerformClick()
                         Program.WaitWhileBusy()
                         ' Write values sent the base setpoint as holding register 255, with 22.5
                         ' becoming 225. The screen still shows 22.5 afterwards.
                         Assert.Equal(225US, master.ReadHoldingRegisters(1, 255, 1)(0))
                         Assert.Equal(22.5D, Screen(Of uctlSetpoint)().nudSetPointBaseInput.Value)
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

    ''' <summary>
    ''' A device of older firmware read after a newer one with the format "Off" chosen: the
    ''' shorter format lists show their first item instead.
    ''' </summary>
    <Fact>
    Public Sub OlderFirmwareReadAfterFormatOffKeepsTheFormatLists()
        UiThread.Run(Sub()
                         Dim common = Screen(Of uctlCommon)()
                         ' Index 2 is a third item, present in the lists of the 1.6.x firmware
                         ' chosen at the start.
                         common.cbFormatHour.SelectedIndex = 2
                         common.cbFormatDate.SelectedIndex = 2
                         ' Register 1 is given 17, which the read must show as firmware "1.1.x".
                         ' The hour format list then has two items, and the date format falls back
                         ' to its first item.
                         master.WriteMultipleRegisters(1, 1, New UShort() {17})
                         Main.btRead1.PerformClick()
                         Program.WaitWhileBusy()
                         Assert.Equal("1.1.x", common.tbFirmware.Text)
                         Assert.Equal(2, common.cbFormatHour.Items.Count)
                         Assert.Equal(0, common.cbFormatDate.SelectedIndex)
                         ' Chooses 1.6.x again on the shared form, so later tests start from the
                         ' newer version's lists.
                         Program.ChooseVersion(T_SW_VERSIONS.VERSION_1_6_x)
                         Main.btSelectSwVersion.PerformClick()
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

    <Fact>
    Public Sub SilentDeviceGivesTheCommunicationError()
        ' Only the device process stops; the line and the open port stay, so the read gets no
        ' answer rather than a closed port.
        Device.Silence()
        UiThread.Run(Sub()
                         Main.btRead1.PerformClick()
                         Program.WaitWhileBusy()
                         ' The read button is enabled again after the failed read, and the first
                         ' message is the communication error.
                         Assert.True(Main.btRead1.Enabled)
                     End Sub)
        Assert.Equal("Communication error. Please check connection!", UiThread.Messages.First())
    End Sub

End Class
