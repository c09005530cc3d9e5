''' <summary>
''' File → Save and Load parameter, and Set default values, through frmMain's handlers.
''' </summary>
Public Class ParameterFileTests

    ''' <summary>
    ''' Each test writes this file itself. The constructor puts back the Fancoil Modbus variant and
    ''' empties the recorded messages and file dialogs.
    ''' </summary>
    Private ReadOnly file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "parameters.csv")

    Public Sub New()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        UiThread.Messages.Clear()
        UiThread.FileDialogs.Clear()
    End Sub

    <Fact>
    Public Sub SavedParametersLoadBackAndDefaultsRestoreTheStart()
        IO.File.Delete(file)
        UiThread.Run(Sub()
                         Dim setpoint = Screen(Of uctlSetpoint)()
                         Dim controller = Screen(Of uctlController)()
                         setpoint.nudSetPointAfterReset.Value = 23.5D
                         controller.nudControllerDeadBand.Value = 1.2D
                         UiThread.NextFileName = file
                         Main.tsiSaveParameter.PerformClick()
                         ' The file holds "register;value" lines. The setpoint after reset of 23.5
                         ' is saved as register 20 with 235.
                         Assert.Contains("20;235", IO.File.ReadAllLines(file))

                         ' Set default values gives 21 and 0 here, so the load below visibly
                         ' brings the saved values back.
                         Main.btSetToDefault.PerformClick()
                         Assert.Equal(21D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(0D, controller.nudControllerDeadBand.Value)

                         UiThread.NextFileName = file
                         Main.tsiLoadParameter.PerformClick()
                         Assert.Equal(23.5D, setpoint.nudSetPointAfterReset.Value)
                         Assert.Equal(1.2D, controller.nudControllerDeadBand.Value)

                         ' No file name is set for this third dialog, and the values stay as the
                         ' second load left them.
                         Main.tsiLoadParameter.PerformClick()
                         Assert.Equal(23.5D, setpoint.nudSetPointAfterReset.Value)
                     End Sub)
        ' Each dialog is recorded as its title followed by its filter, in the order the dialogs
        ' opened.
        Assert.Equal({"Save parameter file CSV files (*.csv)|*.csv", "Open parameter file CSV files (*.csv)|*.csv", "Open parameter file CSV files (*.csv)|*.csv"}, UiThread.FileDialogs)
        Assert.Empty(UiThread.Messages)
    End Sub

    <Fact>
    Public Sub BrokenLineGivesAMessageAndChangesNothing()
        ' The second line lacks the ";" separator.
        IO.File.WriteAllLines(file, {"20;250", "21 30"})
        UiThread.Run(Sub()
                         Dim before As Decimal = Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value
                         UiThread.NextFileName = file
                         Main.tsiLoadParameter.PerformClick()
                         ' The valid first line, 250 for register 20, is not applied either, so
                         ' the whole file is refused.
                         Assert.Equal(before, Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value)
                     End Sub)
        Assert.Equal("Invalid line in parameter file: 21 30", Assert.Single(UiThread.Messages))
    End Sub

End Class
