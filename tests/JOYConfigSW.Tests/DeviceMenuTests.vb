''' <summary>
''' The Device menu's 3DI variants, the software-version button and the About box.
''' </summary>
Public Class DeviceMenuTests
    Implements IDisposable

    ''' <summary>
    ''' Puts the Fancoil Modbus variant back with version 1.6.x answered. Every test shares
    ''' frmMain's default instance, and the tests that follow expect that variant's screens.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub ThreeDIVariantGetsItsTitleTreeAndScreens()
        ' Set inside the UI thread call and kept outside it. This lets the Modbus variant's screen
        ' be compared with the one the 3DI variant builds afterwards.
        Dim modbusCommon As uctlCommon = Nothing
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        UiThread.Run(Sub() modbusCommon = Screen(Of uctlCommon)())
        Program.UseDevice(Function() Main.HC3AO3DIToolStripMenuItem)
        UiThread.Run(Sub()
                         Assert.Equal("JOY HC 3AO 3DI configuration", Main.Text)
                         ' Choosing the 3DI variant rebuilds the topic tree with seven nodes and
                         ' selects Common.
                         Assert.Equal(7, Main.tvTopics.Nodes.Count)
                         Assert.Same(Main.tvTopics.Nodes("Common"), Main.tvTopics.SelectedNode)
                         ' Both the common panel and the Modbus button must be hidden on this
                         ' variant. With Or, either one still shown fails the check.
                         Assert.False(Main.pnlCommon.Visible Or Main.pnlModBusButton.Visible)
                         Dim common = Screen(Of uctlCommon)()
                         ' A different uctlCommon instance shows that choosing the variant
                         ' replaced the screens instead of reusing them.
                         Assert.NotSame(modbusCommon, common)
                         Assert.True(common.cbInput2Potfree.Visible)
                         Program.ShowTopic("Controller")
                         Assert.True(Screen(Of uctlController)().Visible And Not common.Visible)

                         ' The control is changed to 30, and Set default values must bring back
                         ' 21, the default this variant's description holds for it.
                         Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value = 30D
                         Main.btSetToDefault.PerformClick()
                         Assert.Equal(21D, Screen(Of uctlSetpoint)().nudSetPointAfterReset.Value)
                     End Sub)
    End Sub

    ''' <summary>
    ''' The 3DI input 2 list has its keycard items from firmware 1.1 on: choosing a version
    ''' again, older or newer, rebuilds it in English without a missing item.
    ''' </summary>
    <Fact>
    Public Sub ThreeDIInputListFollowsTheVersionAgain()
        ' VERSION_1_0_14 is chosen twice, so the list must be rebuilt on a repeated choice of the
        ' same version; the third pass goes newer. Item 8 stays "Dewpoint NC" each time, and the
        ' count is 9 for the old version and 11 for 1.6.x.
        For Each version As T_SW_VERSIONS In {T_SW_VERSIONS.VERSION_1_0_14, T_SW_VERSIONS.VERSION_1_0_14, T_SW_VERSIONS.VERSION_1_6_x}
            Program.UseDevice(Function() Main.Fancoil3DIToolStripMenuItem, version)
            UiThread.Run(Sub()
                             Dim input2 = Screen(Of uctlCommon)().cbInput2Potfree
                             Assert.Equal("Dewpoint NC", input2.Items(8))
                             Assert.Equal(If(version = T_SW_VERSIONS.VERSION_1_6_x, 11, 9), input2.Items.Count)
                         End Sub)
        Next
    End Sub

    <Fact>
    Public Sub ChosenVersionSetsFirmwareTextLimitsAndControls()
        Program.UseDevice(Function() Main.FancoilModbusToolStripMenuItem)
        For Each version As T_SW_VERSIONS In {T_SW_VERSIONS.VERSION_1_3_x, T_SW_VERSIONS.VERSION_1_4_x}
            ' The answer is queued before the click, because btSelectSwVersion opens the modal
            ' version dialog that the queued answer fills in.
            Program.ChooseVersion(version)
            UiThread.Run(Sub()
                             Main.btSelectSwVersion.PerformClick()
                             Program.ShowTopic("Controller")
                             Dim newer As Boolean = version = T_SW_VERSIONS.VERSION_1_4_x
                             Assert.Equal(If(newer, "Firmware SW:1.4.x", "Firmware SW:1.3.x"), Main.tbFirmwareRevValue.Text)
                             ' The last configuration register grows with the version: 116 for
                             ' 1.3.x and 130 for 1.4.x. The cooling proportional band is shown
                             ' only from 1.4.x on.
                             Assert.Equal(If(newer, 130, 116), Main.g_ModBusDevDesc.END_CONFIGREG)
                             Assert.Equal(newer, Screen(Of uctlController)().nudProportionalBandCool.Visible)
                         End Sub)
        Next
    End Sub

    <Fact>
    Public Sub AboutOpensAndCloses()
        ' Makes sure the main window is shown before the About item is clicked.
        Program.Start()
        UiThread.Run(Sub()
                         Main.tsiAbout.PerformClick()
                         Dim frmAboutBox = Global.JOYConfigSW.My.MyProject.Forms.frmAboutBox
                         Assert.True(frmAboutBox.Visible)
                         ' The About box's version label must end with frmMain's assembly version.
                         Assert.EndsWith(GetType(frmMain).Assembly.GetName().Version.ToString(), frmAboutBox.lblVersion.Text)
                         frmAboutBox.btClose.PerformClick()
                         Assert.False(frmAboutBox.Visible)
                     End Sub)
    End Sub

End Class
