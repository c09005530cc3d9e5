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

End Class
