''' <summary>
''' The program as its start joins it: frmMain's default instance, shown once after the login
''' and the version dialog were answered, and the screens it holds.
''' </summary>
Friend Module Program

    ''' <summary>The user that the start logged in.</summary>
    Public LoggedInAs As String

    Public ReadOnly Property Main As frmMain
        Get
            Return Global.JOYConfigSW.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>Shows the main window once, logging in as a new English-speaking admin.</summary>
    Public Sub Start()
        Dim started As Boolean
        UiThread.Run(Sub() started = Main.Visible)
        If started Then Return
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "user.dat"))
        UiThread.Answer(Of frmLogin)(Sub(f)
                                         f.cbLanguage.SelectedIndex = 1
                                         f.tbUserName.Text = "tester"
                                         f.tbPassword.Text = "pw"
                                         f.cbRights.SelectedIndex = T_USERRIGHTS.ADMIN
                                         f.btAddUser.PerformClick()
                                         f.btLogin.PerformClick()
                                     End Sub)
        ChooseVersion(T_SW_VERSIONS.VERSION_1_6_x)
        UiThread.Run(Sub() Main.Show())
        LoggedInAs = g_s_UName
    End Sub

    ''' <summary>Answers the next version dialog with this version.</summary>
    Public Sub ChooseVersion(ByVal version As T_SW_VERSIONS)
        UiThread.Answer(Of frmSelectVersion)(Sub(f)
                                                 f.lbVersions.SelectedIndex = version
                                                 f.btOK.PerformClick()
                                             End Sub)
    End Sub

    ''' <summary>The screen of this type that the active device description put on the form.</summary>
    Public Function Screen(Of T As Control)() As T
        Return Main.SplitContainer1.Panel2.Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>The Modbus panel of the active device description.</summary>
    Public Function PortPanel() As uctlModBusParam
        Return Main.pnlCommon.Controls.OfType(Of uctlModBusParam)().Single()
    End Function

    ''' <summary>Opens the stand-in's line on the Modbus panel as a person would.</summary>
    Public Sub OpenPort()
        Main.g_ModBusDevDesc.InitComPort()
        With PortPanel()
            .cbChooseComPort.SelectedItem = Device.PortName
            .cbParity.SelectedIndex = 0
            .cbBaudRate.SelectedIndex = 1
            .cbOpenComPort.SelectedIndex = 1
        End With
    End Sub

    ''' <summary>
    ''' Works through the form's timers until neither reading nor writing runs, or for the time
    ''' given while the monitor keeps reading.
    ''' </summary>
    Public Sub WaitWhileBusy(Optional ByVal milliseconds As Integer = 30000)
        UiThread.Pump(milliseconds, Function() Main.Tm_PollDevice.Enabled OrElse Main.Tm_WriteValues.Enabled)
    End Sub

    ''' <summary>Chooses a device on the Device menu, answering the version dialog.</summary>
    Public Sub UseDevice(ByVal item As Func(Of ToolStripMenuItem), Optional ByVal version As T_SW_VERSIONS = T_SW_VERSIONS.VERSION_1_6_x)
        Program.Start()
        ChooseVersion(version)
        UiThread.Run(Sub() item().PerformClick())
    End Sub

    ''' <summary>Selects the tree node of this topic, which shows its screen.</summary>
    Public Sub ShowTopic(ByVal name As String)
        Main.tvTopics.SelectedNode = Main.tvTopics.Nodes.Find(name, False).Single()
    End Sub

End Module
