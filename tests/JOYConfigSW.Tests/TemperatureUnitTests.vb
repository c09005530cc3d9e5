''' <summary>
''' °F chosen on the Common screen reaches the other screens on the temperature-unit tick.
''' </summary>
Public Class TemperatureUnitTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one: it hands
    ''' Program.UseDevice the Fancoil Modbus menu item and clears the recorded message box texts so
    ''' the closing empty check sees only this test's boxes.
    ''' </summary>
    Public Sub New()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        UiThread.Messages.Clear()
    End Sub

    <Fact>
    Public Sub FahrenheitAndBackConvertTemperaturesAndDifferences()
        UiThread.Run(Sub()
                         Dim setpoint = Screen(Of uctlSetpoint)()
                         Dim controller = Screen(Of uctlController)()
                         Dim fanCoil = Screen(Of uctlFanCoil)()
                         ' Values start in °C; with °F shown, temperatures take ×9/5 + 32 and
                         ' differences only ×1.8, so 21 → 69.8, 5 → 41, dead band 1.5 → 2.7 and
                         ' threshold 2 → 3.6.
                         setpoint.nudSetPointAfterReset.Value = 21D
                         controller.nudFrostProtection.Value = 5D
                         controller.nudControllerDeadBand.Value = 1.5D
                         fanCoil.nudFanStage2Treshold.Value = 2D
                         ' A sensor offset of &H7FFF marks a sensor fault and stays so in either unit.
                         Main.g_ModBusDevDesc.AnalyzeResponse(4, 2, T_REGISTER_ENUM.CONFIGREGS, New UShort() {&H7FFF, 25})

                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 1
                         ' The conversion runs on a timer tick of the forms' thread, so the test
                         ' pumps its messages for 300 ms before reading the controls.
                         UiThread.Pump(300)
                         Assert.Equal(122D, setpoint.nudSetPointAfterReset.Maximum)
                         Assert.Equal(69.8D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(41D, controller.nudFrostProtection.Value)
                         Assert.Equal(2.7D, controller.nudControllerDeadBand.Value)
                         Assert.Equal(3.6D, fanCoil.nudFanStage2Treshold.Value)
                         ' The register holding 25 becomes 45, the ×1.8 of a difference without
                         ' the 32 offset, while &H7FFF is left as it is.
                         Assert.Equal(New UShort() {&H7FFF, 45}, Main.g_ModBusDevDesc.ReadConfiguration(4, 2))

                         ' Switching back to °C must restore each value exactly, so no rounding
                         ' may survive the round trip.
                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 0
                         UiThread.Pump(300)
                         Assert.Equal(50D, setpoint.nudSetPointAfterReset.Maximum)
                         Assert.Equal(21D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(5D, controller.nudFrostProtection.Value)
                         Assert.Equal(1.5D, controller.nudControllerDeadBand.Value)
                         Assert.Equal(2D, fanCoil.nudFanStage2Treshold.Value)
                         Assert.Equal(New UShort() {&H7FFF, 25}, Main.g_ModBusDevDesc.ReadConfiguration(4, 2))

                         ' Setpoints below 32 °F come to the Celsius minimum, 0 °C.
                         Dim timeChannel = Main.SplitContainer1.Panel2.Controls.OfType(Of uctlTimeChannel)().First()
                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 1
                         UiThread.Pump(300)
                         ' 14 °F is (14 − 32) × 5/9 = −10 °C, below the Celsius minimum, so both
                         ' controls end at 0.
                         setpoint.nudSetPointAfterReset.Value = 14D
                         timeChannel.nudSetPointPeriod1.Value = 14D
                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 0
                         UiThread.Pump(300)
                         Assert.Equal(0D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(0D, timeChannel.nudSetPointPeriod1.Value)
                     End Sub)
        ' Checked outside Run, after the forms' thread has finished: any message box shown during
        ' the test would have been recorded here.
        Assert.Empty(UiThread.Messages)
    End Sub

    ''' <summary>
    ''' A parameter file of the other unit loads as its registers hold it: with °F shown the
    ''' default file in °C, with °C shown a file saved in °F, time channels 2 and 3 included.
    ''' </summary>
    <Fact>
    Public Sub FilesOfTheOtherUnitLoadUnconvertedAndSaveBackUnchanged()
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim fahrenheit As String = IO.Path.Combine(folder, "fahrenheit.csv")
        Dim saved As String = IO.Path.Combine(folder, "saved.csv")
        ' Removed first so that a save which writes nothing cannot pass on an old file.
        IO.File.Delete(fahrenheit)
        UiThread.Run(Sub()
                         Main.btSetToDefault.PerformClick()
                         ' Time channels 2 and 3 convert on the switch as channel 1 does.
                         Dim timeChannels = Main.SplitContainer1.Panel2.Controls.OfType(Of uctlTimeChannel)().ToArray()
                         ' Set to 21 °C so that, after the switch, channels 2 and 3 hold 69.8 °F
                         ' and appear in the saved file.
                         timeChannels(1).nudSetPointPeriod1.Value = 21D
                         timeChannels(2).nudSetPointPeriod1.Value = 21D
                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 1
                         UiThread.Pump(300)
                         UiThread.NextFileName = fahrenheit
                         Main.tsiSaveParameter.PerformClick()
                         Dim lines As String() = IO.File.ReadAllLines(fahrenheit)
                         ' Each expected line pairs a number with a value in tenths, 698 being the
                         ' 69.8 °F of 21 °C.
                         For Each line As String In {"20;698", "37;320", "58;698", "79;698"}
                             Assert.Contains(line, lines)
                         Next

                         For Each file As String In {IO.Path.Combine(folder, "data", "default.csv"), fahrenheit}
                             UiThread.NextFileName = file
                             Main.tsiLoadParameter.PerformClick()
                             UiThread.Pump(300)
                             ' Deleted before each save so the comparison cannot read the
                             ' saved.csv of a previous pass.
                             IO.File.Delete(saved)
                             UiThread.NextFileName = saved
                             Main.tsiSaveParameter.PerformClick()
                             ' Equal files show that register values were converted neither on
                             ' load nor on save, whichever unit was shown.
                             Assert.Equal(IO.File.ReadAllLines(file), IO.File.ReadAllLines(saved))
                         Next
                         Assert.True(Main.Visible)
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

End Class
