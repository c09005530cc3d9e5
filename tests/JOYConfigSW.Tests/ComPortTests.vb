''' <summary>
''' Opening and closing the COM port on the Modbus panel as frmMain holds it.
''' </summary>
Public Class ComPortTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs before every test and each one
    ''' starts with an empty message list.
    ''' </summary>
    Public Sub New()
        Device.Start()
        Program.Start()
        UiThread.Messages.Clear()
    End Sub

    <Fact>
    Public Sub OpenShowsTheButtonsCloseHidesThemAndTheSettingsAreKept()
        ' Deleting any settings file left by an earlier run means that one cannot decide the
        ' checks on the fresh panel below.
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "settings.xml"))
        UiThread.Run(Sub()
                         Program.OpenPort()
                         Assert.True(Main.SerialPort1.IsOpen)
                         Assert.Equal("Open", PortPanel().lblComStatus.Text)
                         Assert.True(Main.btRead1.Visible And Main.cbMonitor.Visible And Main.btWriteParams.Visible)
                         ' Index 0 of cbOpenComPort is the close choice, as the three asserts
                         ' after it show.
                         PortPanel().cbOpenComPort.SelectedIndex = 0
                         Assert.False(Main.SerialPort1.IsOpen)
                         Assert.Equal("Closed", PortPanel().lblComStatus.Text)
                         Assert.False(Main.btRead1.Visible)

                         ' A new panel stands for the next start: it must come up with the port
                         ' just used, parity index 0 and 19200 baud.
                         Dim nextStart As New uctlModBusParam
                         nextStart.InitControls()
                         Assert.Equal(Device.PortName, nextStart.cbChooseComPort.Text)
                         Assert.Equal(0, nextStart.cbParity.SelectedIndex)
                         Assert.Equal("19200", nextStart.cbBaudRate.SelectedItem)
                     End Sub)
        Assert.Empty(UiThread.Messages)
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenGivesAMessageAndStaysClosed()
        UiThread.Run(Sub()
                         With PortPanel()
                             .cbChooseComPort.Items.Add("/dev/ttyJOYmissing")
                             .cbChooseComPort.SelectedItem = "/dev/ttyJOYmissing"
                             ' Index 1 asks to open; after the failure the list has to fall back
                             ' to index 0.
                             .cbOpenComPort.SelectedIndex = 1
                             Assert.Equal(0, .cbOpenComPort.SelectedIndex)
                         End With
                         Assert.False(Main.SerialPort1.IsOpen)
                     End Sub)
        ' Exactly one message is expected, and it must begin with this text.
        Assert.StartsWith("Could not open COM port!", Assert.Single(UiThread.Messages))
    End Sub

End Class
