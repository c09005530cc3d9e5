''' <summary>
''' The Controller and Fan coil screens' part of reading and writing, with their variant rules.
''' </summary>
Public Class ScreenTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Puts the Fancoil Modbus variant back for the tests that follow on the shared form.
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub ControllerReadsItsRegistersAndSendsOnlyEditedInputs()
        Program.UseDevice(Function() Main.JOY3AOModbusToolStripMenuItem)
        UiThread.Run(Sub()
                         Dim desc As JOY_MB_FC_DevDesc = Main.g_ModBusDevDesc
                         Program.ShowTopic("Controller")
                         Dim controller = Screen(Of uctlController)()
                         ' One array feeds three blocks: register 2 from index 0, registers 23 to
                         ' 29 from indexes 2 to 8, and register 33 from index 12.
                         Dim config() As UShort = {2, 3, 15, 30, 20, 50, 350, 5, 2, 0, 0, 0, 1}
                         desc.AnalyzeResponse(2, 1, T_REGISTER_ENUM.CONFIGREGS, config)
                         ' The call is given a count of 7 while the array has 11 values. The
                         ' read-back below compares only these 7.
                         desc.AnalyzeResponse(23, 7, T_REGISTER_ENUM.CONFIGREGS, config.Skip(2).ToArray())
                         desc.AnalyzeResponse(33, 1, T_REGISTER_ENUM.CONFIGREGS, config.Skip(12).ToArray())
                         ' Register 2's value 2 selects the valve type, 350 in register 27 gives a
                         ' heat protection of 35, and 2 in register 29 gives the mode after reset.
                         Assert.Equal(2, controller.cb6WvType.SelectedIndex)
                         Assert.Equal(35D, controller.nudHeatProtection.Value)
                         Assert.Equal(2, controller.cbControllerModeAfterReset.SelectedIndex)
                         ' The seven values come back from the controls as received, and register
                         ' 2 reads back as 2.
                         Assert.Equal(config.Skip(2).Take(7).ToArray(), desc.ReadConfiguration(23, 7))
                         Assert.Equal(2US, desc.ReadConfiguration(2, 1)(0))

                         ' Changeover input 1 goes into register 260, heat output 40 into 271 and
                         ' cool output 60 into 272.
                         desc.AnalyzeResponse(260, 1, T_REGISTER_ENUM.HOLDINGREGS, New UShort() {1})
                         desc.AnalyzeResponse(271, 2, T_REGISTER_ENUM.HOLDINGREGS, New UShort() {40, 60})
                         ' Values just received count as unedited.
                         Assert.False(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_CHANGEOVER))
                         Assert.False(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_OUTPUT))
                         ' Only changeover and cool output are edited; heat output must stay
                         ' reported as unedited.
                         controller.cbChangeOverInput.SelectedIndex = 0
                         controller.nudDefaultCoolOutput.Value = 75
                         Assert.True(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_CHANGEOVER))
                         Assert.True(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_COOL_OUTPUT))
                         Assert.False(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_HEAT_OUTPUT))
                         Assert.Equal(New UShort() {0}, desc.ReadHolding(260, 1))
                         ' Register 260 reads back 0 from the edited list, 271 keeps 40, and 272
                         ' carries the new 75.
                         Assert.Equal(New UShort() {40, 75}, desc.ReadHolding(271, 2))
                         ' On the 3AO variant, both the heat output control and the valve type
                         ' control are shown.
                         Assert.True(controller.nudDefaultHeatOutput.Visible And controller.cb6WvType.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub FanCoilUsesTheStageControlsOnlyOnTheThreeStageVariant()
        ' True uses the three-stage Fancoil variant and False the EC variant. The same registers
        ' go to different controls.
        For Each threeStages As Boolean In {True, False}
            Program.UseDevice(If(threeStages, Function() Main.FancoilModbusToolStripMenuItem, Function() Main.FancoilECModbusToolStripMenuItem))
            UiThread.Run(Sub()
                             Dim desc As JOY_MB_FC_DevDesc = Main.g_ModBusDevDesc
                             Program.ShowTopic("Fancoil")
                             Dim fanCoil = Screen(Of uctlFanCoil)()
                             ' 15 in configuration register 30 is shown as 1.5, and 3 in holding
                             ' register 270 as stage input 3.
                             desc.AnalyzeResponse(30, 1, T_REGISTER_ENUM.CONFIGREGS, New UShort() {15})
                             desc.AnalyzeResponse(270, 1, T_REGISTER_ENUM.HOLDINGREGS, New UShort() {3})
                             Assert.Equal(15US, desc.ReadConfiguration(30, 1)(0))
                             Assert.Equal(New UShort() {3}, desc.ReadHolding(270, 1))
                             ' Register 30 belongs to the stage 1 threshold on the three-stage
                             ' variant and to the maximum fan output control on EC. Only that one
                             ' is shown.
                             Dim stage1 As NumericUpDown = If(threeStages, fanCoil.nudFanStage1Treshold, fanCoil.nudMaxFanOutputAtTemperature)
                             Dim other As NumericUpDown = If(threeStages, fanCoil.nudMaxFanOutputAtTemperature, fanCoil.nudFanStage1Treshold)
                             Assert.Equal(1.5D, stage1.Value)
                             Assert.True(stage1.Visible And Not other.Visible)
                             ' Register 270 is a list index on the three-stage variant and a
                             ' number on EC.
                             Assert.Equal(3, If(threeStages, fanCoil.cbFanStageInput.SelectedIndex, CInt(fanCoil.nudFanStageInputEC.Value)))
                             Assert.False(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_FANCOIL))
                             ' The edit is 4 as a list index or 80 as a number, and register 270
                             ' must read back the value edited.
                             If threeStages Then fanCoil.cbFanStageInput.SelectedIndex = 4 Else fanCoil.nudFanStageInputEC.Value = 80
                             Assert.True(desc.CheckValueFromCtrl(JOY_MB_FC_DevDesc.T_ADDRESS_HOLDINGREG.MB_HR_REGOS_FANCOIL))
                             Assert.Equal(New UShort() {If(threeStages, 4US, 80US)}, desc.ReadHolding(270, 1))
                         End Sub)
        Next
    End Sub

    <Fact>
    Public Sub TimeChannelEditsOnEveryPageAreReportedOnce()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        UiThread.Run(Sub()
                         Dim desc As JOY_MB_FC_DevDesc = Main.g_ModBusDevDesc
                         Dim timeChannels = Main.SplitContainer1.Panel2.Controls.OfType(Of uctlTimeChannel)().ToArray()
                         ' Called once first to drop any change left by earlier tests, so the next
                         ' result counts only the edit below.
                         desc.CheckParams()
                         timeChannels(0).nudStartMinutePeriod2.Value = 30
                         Assert.True(desc.CheckParams())
                         ' An edit on the third time channel counts just as one on the first does.
                         timeChannels(2).nudStartHourPeriod1.Value = 7
                         Assert.True(desc.CheckParams())
                         ' No edit was made since the last call, so this call reports none: each
                         ' edit is reported once.
                         Assert.False(desc.CheckParams())
                     End Sub)
    End Sub

End Class
