''' <summary>
''' Register blocks spread over the screens by AnalyzeResponse, and read back from them.
''' </summary>
Public Class RegisterTests

    Public Sub New()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        UiThread.Messages.Clear()
    End Sub

    <Fact>
    Public Sub BlocksLandInTheirControlsAndConfigurationReadsBack()
        UiThread.Run(Sub()
                         Dim desc As JOY_MB_FC_DevDesc = Main.g_ModBusDevDesc
                         ' The current 137 configuration registers, 0 to 136, are the base, and
                         ' only the entries set below differ from them.
                         Dim config() As UShort = desc.ReadConfiguration(0, 137)
                         config(0) = T_SUBDEVICE.JOY_3AO
                         config(1) = &H105
                         config(3) = 1
                         config(20) = 225
                         config(23) = 15
                         config(30) = 12
                         config(98) = 2
                         config(125) = 35
                         config(136) = 1
                         ' Fed in blocks of at most 40, starting at 0, 40, 80 and 120. The last
                         ' block has 137 − 120 = 17 registers.
                         For start As Integer = 0 To 136 Step 40
                             Dim count As Integer = Math.Min(40, 137 - start)
                             desc.AnalyzeResponse(start, count, T_REGISTER_ENUM.CONFIGREGS, config.Skip(start).Take(count).ToArray())
                         Next
                         ' Register 0 holds JOY_3AO, shown as this unit code, and &H105 in
                         ' register 1 is shown as "1.5.x".
                         Assert.Equal("3AO Fancoil EC", Screen(Of uctlCommon)().tbUnitCode.Text)
                         Assert.Equal("1.5.x", Screen(Of uctlCommon)().tbFirmware.Text)
                         ' Values are in tenths: 225 in register 20 gives 22.5, 15 in 23 gives
                         ' 1.5, 12 in 30 gives 1.2 and 35 in 125 gives 3.5.
                         Assert.Equal(22.5D, Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value)
                         Assert.Equal(1.5D, Screen(Of uctlController)().nudControllerDeadBand.Value)
                         Assert.Equal(1.2D, Screen(Of uctlFanCoil)().nudFanStage1Treshold.Value)
                         Assert.Equal(3.5D, Screen(Of uctlController)().nudProportionalBandCool.Value)
                         ' Registers 2 to 136 must read back from the controls exactly as given.
                         Assert.Equal(config.Skip(2).ToArray(), desc.ReadConfiguration(2, 135))

                         ' Holding block from register 255. Index 0 is register 255, so 215 gives
                         ' a base setpoint of 21.5; index 2 (register 257) gives occupancy input
                         ' 1, and index 15 (register 270) gives fan stage input 2.
                         Dim holding(17) As UShort
                         holding(0) = 215
                         holding(2) = 1
                         holding(9) = 15
                         holding(10) = 12
                         holding(11) = 24
                         holding(12) = 6
                         holding(13) = 26
                         holding(15) = 2
                         desc.AnalyzeResponse(255, 18, T_REGISTER_ENUM.HOLDINGREGS, holding)
                         Assert.Equal(21.5D, Screen(Of uctlSetpoint)().nudSetPointBaseInput.Value)
                         Assert.Equal(1, Screen(Of uctlCommon)().cbOccupancyInput.SelectedIndex)
                         Assert.Equal(2, Screen(Of uctlFanCoil)().cbFanStageInput.SelectedIndex)
                         ' Right after a reply, the control matches the value received, so it is
                         ' not reported as edited.
                         Assert.False(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_SETPOINT_BASE))

                         ' Input block from register 511. Index 3 is register 514, whose 215 is
                         ' shown as "21.5" on both screens; index 10 gives "Occupied", and &HFFFF
                         ' at index 11 gives "Not used".
                         Dim input(15) As UShort
                         input(3) = 215
                         input(10) = 1
                         input(11) = &HFFFF
                         desc.AnalyzeResponse(511, 16, T_REGISTER_ENUM.INPUTREGS, input)
                         Assert.Equal("21.5", Screen(Of uctlCommon)().lblTemperatureInternValue.Text)
                         Assert.Equal("21.5", Screen(Of uctlController)().lblActualValueIntern.Text)
                         Assert.Equal("Occupied", Screen(Of uctlCommon)().lblOccupancyValue.Text)
                         Assert.Equal("Not used", Screen(Of uctlCommon)().lblDewPointValue.Text)
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

    <Fact>
    Public Sub DeviceCodesWithoutAVariantAreNotSpecified()
        UiThread.Run(Sub()
                         ' Device code 3 with firmware &H106 has no variant name, so the unit code
                         ' field shows this text.
                         Main.g_ModBusDevDesc.AnalyzeResponse(0, 2, T_REGISTER_ENUM.CONFIGREGS, New UShort() {3, &H106})
                         Assert.Equal("Nicht spezifiziert", Screen(Of uctlCommon)().tbUnitCode.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub YearBeyondTheFieldFallsBackWithAMessage()
        UiThread.Run(Sub()
                         ' The year field cannot take 150 from register 268. It falls back to
                         ' 2000, and one message names the control.
                         Main.g_ModBusDevDesc.AnalyzeResponse(268, 1, T_REGISTER_ENUM.HOLDINGREGS, New UShort() {150})
                         Assert.Equal(2000D, Screen(Of uctlDisplay)().nudYear.Value)
                     End Sub)
        Assert.Equal("nudYear", Assert.Single(UiThread.Messages))
    End Sub

End Class
