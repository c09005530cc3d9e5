''' <summary>
''' °F chosen on the Common screen reaches the other screens on the temperature-unit tick.
''' </summary>
Public Class TemperatureUnitTests

    Public Sub New()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub FahrenheitAndBackConvertTemperaturesAndDifferences()
        UiThread.Run(Sub()
                         Dim setpoint = Screen(Of uctlSetpoint)()
                         Dim controller = Screen(Of uctlController)()
                         Dim fanCoil = Screen(Of uctlFanCoil)()
                         setpoint.nudSetPointAfterReset.Value = 21D
                         controller.nudFrostProtection.Value = 5D
                         controller.nudControllerDeadBand.Value = 1.5D
                         fanCoil.nudFanStage2Treshold.Value = 2D

                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 1
                         UiThread.Pump(300)
                         Assert.Equal(122D, setpoint.nudSetPointAfterReset.Maximum)
                         Assert.Equal(69.8D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(41D, controller.nudFrostProtection.Value)
                         Assert.Equal(2.7D, controller.nudControllerDeadBand.Value)
                         Assert.Equal(3.6D, fanCoil.nudFanStage2Treshold.Value)

                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 0
                         UiThread.Pump(300)
                         Assert.Equal(50D, setpoint.nudSetPointAfterReset.Maximum)
                         Assert.Equal(21D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(5D, controller.nudFrostProtection.Value)
                         Assert.Equal(1.5D, controller.nudControllerDeadBand.Value)
                         Assert.Equal(2D, fanCoil.nudFanStage2Treshold.Value)
                     End Sub)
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
        IO.File.Delete(fahrenheit)
        UiThread.Messages.Clear()
        UiThread.Run(Sub()
                         Main.btSetToDefault.PerformClick()
                         ' Time channels 2 and 3 convert on the switch as channel 1 does.
                         Dim timeChannels = Main.SplitContainer1.Panel2.Controls.OfType(Of uctlTimeChannel)().ToArray()
                         timeChannels(1).nudSetPointPeriod1.Value = 21D
                         timeChannels(2).nudSetPointPeriod1.Value = 21D
                         Screen(Of uctlCommon)().cbUnitTemperature.SelectedIndex = 1
                         UiThread.Pump(300)
                         UiThread.NextFileName = fahrenheit
                         Main.tsiSaveParameter.PerformClick()
                         Dim lines As String() = IO.File.ReadAllLines(fahrenheit)
                         For Each line As String In {"20;698", "37;320", "58;698", "79;698"}
                             Assert.Contains(line, lines)
                         Next

                         For Each file As String In {IO.Path.Combine(folder, "data", "default.csv"), fahrenheit}
                             UiThread.NextFileName = file
                             Main.tsiLoadParameter.PerformClick()
                             UiThread.Pump(300)
                             IO.File.Delete(saved)
                             UiThread.NextFileName = saved
                             Main.tsiSaveParameter.PerformClick()
                             Assert.Equal(IO.File.ReadAllLines(file), IO.File.ReadAllLines(saved))
                         Next
                         Assert.True(Main.Visible)
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

End Class
